' Maps device system object identifiers (OIDs) to plugin information and fills combo boxes with
' the device models a user can pick. A shared plugin-file collection, filled through the concrete
' subclass, backs the lookup methods. ConvertOidToModelName and both CanLocalFileManagement checks
' first look for an IsTarget match across every entry, and only then for an IsTargetEx match. Both
' CreateInstance overloads build a CReleasePluginControl. The one taking an OID also starts the
' first load, or a reload when no loaded entry shares the OID's prefix. The local-file-management
' combo is built by scanning plugin XML files on disk, dropping listed OIDs, resolving "*"
' placeholders and keeping the highest-numbered OID for each display name.
Imports DRADEVIO.bt.psa.v2.Library.PluginSupportLib.PluginFile
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v4.Core.Library.ComboBoxLib

Namespace Core.Plugin
''' <summary>
''' Base for plugin controls: subclasses supply loading and plugin lookup through the three
''' MustOverride functions, and every other member here works off the shared collection or the
''' plugin files on disk.
''' </summary>
Public MustInherit Class AbstractPluginControl
    ''' <summary>
    ''' Shared by every instance and subclass, so a load done through one control is seen by all of
    ''' them; each method here treats Nothing as "no plugins loaded" and returns an empty or False
    ''' result.
    ''' </summary>
    Protected Shared m_PluginFileCollection As AbstractPluginFileCollection
    ''' <summary>
    ''' Set only by CreateInstance(sysOID), just before initPluginClass runs, so the subclass's
    ''' initialisation can read the requested OID.
    ''' </summary>
    Protected sysOIDForCall As String

    Protected IsCallForAction As Boolean = False

    ''' <summary>
    ''' Called by CreateInstance(sysOID) on first use; the returned collection is not stored there,
    ''' and nothing in this class assigns m_PluginFileCollection, so later lookups find entries only
    ''' once something assigns that shared field.
    ''' </summary>
    Public MustOverride Function initPluginClass() As AbstractPluginFileCollection

    Public MustOverride Function GetPlugin(_DeviceManagementInfo As CDeviceManagementInfo, _iOption As String) As AbstractDevicePlugin

    Public MustOverride Function GetPluginFileList() As AbstractPluginFileCollection


    Public Property Set_IsCallForAction() As Boolean
        Get
            Return IsCallForAction
        End Get
        Set(value As Boolean)
            IsCallForAction = value
        End Set
    End Property


#Region " CreateInstance (static method) "
    ''' <summary>
    ''' Create Instance of Plugin Control
    ''' </summary>
    ''' <returns>Instance data object</returns>
    ''' <remarks>
    ''' Category : Public Shared Function 
    ''' </remarks>
    Public Shared Function CreateInstance() As AbstractPluginControl
        ' This overload loads nothing; its lookups return empty results until the shared
        ' collection has been filled by another call.
        Dim _PluginControl As AbstractPluginControl
        _PluginControl = New DRADEVIO.bt.psa.v4.Core.Plugin.RelasePlugin.CReleasePluginControl

        Return _PluginControl
    End Function
    ''' <summary>
    ''' Create Instance of Plugin Control
    ''' </summary>
    ''' <param name="sysOID"></param>
    ''' <returns>Instance data object</returns>
    ''' <remarks>
    ''' Category : Public Shared Function 
    ''' </remarks>
    Public Shared Function CreateInstance(sysOID As String) As AbstractPluginControl
        Dim _PluginControl As AbstractPluginControl
        _PluginControl = New DRADEVIO.bt.psa.v4.Core.Plugin.RelasePlugin.CReleasePluginControl

        ' First call: hand the OID to the new instance before letting it load, since
        ' initPluginClass may read sysOIDForCall.
        If m_PluginFileCollection Is Nothing Then
            _PluginControl.sysOIDForCall = sysOID
            _PluginControl.initPluginClass()
        Else
            For Each _Info As AbstractPluginFile In m_PluginFileCollection
                If _Info.TargetSysOid.Substring(0, _Info.TargetSysOid.Length - 2).Equals(sysOID.Substring(0, sysOID.Length - 2)) Then Return _PluginControl
            Next
            ' No loaded entry shares the prefix, so the shared reload runs with the new OID; the
            ' instance created above is returned in every branch.
            DRADEVIO.bt.psa.v4.Core.Plugin.RelasePlugin.CReleasePluginControl.ReinitPluginClass(sysOID)
        End If

        Return _PluginControl
    End Function

#End Region


    ''' <summary>
    ''' Two passes: an exact IsTarget match anywhere in the collection beats an IsTargetEx match,
    ''' even one at a lower index; within a pass the lowest index wins, and "" comes back when
    ''' nothing is loaded or nothing matches.
    ''' </summary>
    Public Function ConvertOidToModelName(_sysOID As String) As String
        Dim _Index As Integer

        If m_PluginFileCollection Is Nothing Then Return ""

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTarget(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).TargetModelName
            End If
        Next

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTargetEx(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).TargetModelName
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Same two-pass lookup as ConvertOidToModelName, returning the matched entry's
    ''' CanLocalFileManagement flag, or False when nothing matches.
    ''' </summary>
    Public Function CanLocalFileManagement(_sysOID As String) As Boolean
        Dim _Index As Integer

        If m_PluginFileCollection Is Nothing Then Return False

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTarget(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).CanLocalFileManagement
            End If
        Next

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTargetEx(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).CanLocalFileManagement
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Same two-pass lookup again, returning the entry's flag for local file management from a
    ''' backup file.
    ''' </summary>
    Public Function CanLocalFileManagementFromBackup(_sysOID As String) As Boolean
        Dim _Index As Integer

        If m_PluginFileCollection Is Nothing Then Return False

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTarget(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).CanLocalFileManagmentFromBackupFile
            End If
        Next

        For _Index = 0 To m_PluginFileCollection.Count - 1
            If m_PluginFileCollection(_Index).IsTargetEx(_sysOID) = True Then
                Return m_PluginFileCollection(_Index).CanLocalFileManagmentFromBackupFile
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Lists the loaded plugins as combo items, one per model name, ordered by the text of their
    ''' OIDs; it does nothing when no collection is loaded.
    ''' </summary>
    Public Sub SetSysOidDataSource(ByVal _comboBox As ComboBox)
        Dim objList As ArrayList
        Dim objHash As Hashtable
        Dim _i As Integer
        Dim objItem As CComboBoxListItem

        If m_PluginFileCollection Is Nothing Then Return

        objList = New ArrayList
        objHash = New Hashtable

        ' Keyed by model name, so when two entries share a model name the later entry's OID wins.
        For _i = 0 To m_PluginFileCollection.Count - 1
            objHash.Item(m_PluginFileCollection(_i).TargetModelName) = m_PluginFileCollection(_i).TargetSysOid
        Next
        ' The default comparer orders OIDs as strings, not numerically, so "1.10" sorts before
        ' "1.2"; Add throws ArgumentException if two model names carry the same OID.
        Dim _SortedList As New SortedList
        Dim strSysOid As String
        Dim strTgtSysOid As String
        Dim strTgtModelName As String
        For Each strTgtModelName In objHash.Keys
            strTgtSysOid = Convert.ToString(objHash(strTgtModelName))
            objItem = New CComboBoxListItem(strTgtSysOid, strTgtModelName)
            _SortedList.Add(strTgtSysOid, objItem)
        Next
        For Each strSysOid In _SortedList.Keys
            objList.Add(CType(_SortedList(strSysOid), CComboBoxListItem))
        Next

        If objList Is Nothing Then Return

        ' WinForms binding resolves these names as properties of each list item, so
        ' CComboBoxListItem must expose properties with exactly these names.
        _comboBox.DataSource = objList
        _comboBox.DisplayMember = "DisplayMember"
        _comboBox.ValueMember = "ValueMember"
    End Sub

    ''' <summary>
    ''' Reads one plugin XML file into device keys built from OID, firmware version and display
    ''' name; it returns Nothing when the file is missing or on any error, so the caller skips that
    ''' file instead of stopping the scan.
    ''' </summary>
    Private Shared Function ReadPluginXml(_FileName As String) As CDeviceKeyCollection
        Dim xdoc As System.Xml.XmlDocument
        Dim ndr As System.Xml.XmlNode
        Dim attr As System.Xml.XmlAttribute
        Dim idx As Integer
        Dim dkyObj As CDeviceKey
        Dim dkyCol As CDeviceKeyCollection
        Dim id As String
        Dim fw As String
        Dim di As String
        '
        xdoc = New System.Xml.XmlDocument
        dkyCol = New CDeviceKeyCollection
        id = ""
        fw = ""
        di = ""
        idx = 0
        '
        Try
            If IO.File.Exists(_FileName) = False Then
                Return Nothing
            End If
            '
            xdoc.Load(_FileName)
            '
            For Each ndr In xdoc.DocumentElement.ChildNodes
                If ndr.Name = "SysObjectIds" Then
                    For Each ndr2 As System.Xml.XmlNode In ndr.ChildNodes
                        If ndr2.Name = "SysObjectId" Then
                            ' If a SysObjectId node has no Id attribute, id keeps the value from
                            ' the previous node, or "" for the first one.
                            For Each attr In ndr2.Attributes
                                If attr.Name.Equals("Id") = True Then
                                    id = attr.InnerText
                                End If
                            Next
                            ' The "//" XPath searches the whole document rather than this node, so
                            ' the idx-th FirmwareVersion and DeviceDisplayName in document order
                            ' are paired with the idx-th SysObjectId; when fewer exist, Item
                            ' returns Nothing, InnerText throws, and the whole file yields
                            ' Nothing.
                            fw = ndr2.SelectNodes("//FirmwareVersion").Item(idx).InnerText
                            di = ndr2.SelectNodes("//DeviceDisplayName").Item(idx).InnerText
                            '
                            dkyObj = New CDeviceKey(id, fw, di)
                            ' A copy is stored, so the collection does not hold the object built
                            ' in this iteration.
                            dkyCol.Add(dkyObj.Copy)
                            '
                            idx += 1
                        End If
                    Next
                End If
            Next
            '
        Catch ex As Exception
            ' Partial results are dropped, so the caller sees no keys from a file that failed part
            ' way through.
            dkyCol.Clear()
            dkyCol = Nothing
        End Try
        '
        Return dkyCol
        '
    End Function

    ''' <summary>
    ''' Fills the combo from the plugin files on disk rather than from the loaded collection,
    ''' keeping one OID per display name and resolving "*" placeholders to concrete numbers.
    ''' </summary>
    Public Sub SetSysOidDataSourceForLocalFileManagement(ByVal _comboBox As ComboBox)
        Dim objList As ArrayList = Nothing
        Dim objHash As Hashtable = Nothing
        Dim ignoreSysOidHash As Hashtable
        Dim objItem As CComboBoxListItem
        '
        Dim devKeyCol As CDeviceKeyCollection
        Dim devKeyCol2 As CDeviceKeyCollection
        '
        Dim pluginDirPath As String
        Dim xmlFileList As IEnumerable(Of String)
        Dim xmlFileList2 As List(Of String)
        Dim ignorePluginName() As String
        '
        devKeyCol = New CDeviceKeyCollection
        '
        pluginDirPath = CConst.PLUGIN_PATH
        ' A missing plugin directory raises an exception instead of giving an empty list.
        If IO.Directory.Exists(pluginDirPath) = False Then
            Throw New ApplicationException("Path not found")
        End If
        '
        ignorePluginName = New String(1) {"Phase1Plugin", "Phase1PPlugin"}
        ' Every file in the directory is tried, not only XML files; a file is skipped when its
        ' name without extension equals either ignored name, in any letter case, and files that
        ' fail to parse add nothing.
        xmlFileList = From fn As String In IO.Directory.EnumerateFiles(pluginDirPath)
                      Where Not ignorePluginName.Contains(IO.Path.GetFileNameWithoutExtension(fn), StringComparer.InvariantCultureIgnoreCase)
        xmlFileList2 = New List(Of String)(xmlFileList)
        '
        For Each xmlFilePath As String In xmlFileList2
            devKeyCol2 = New CDeviceKeyCollection
            ' Keys are appended in file enumeration order, which matters below because the first
            ' key seen for a display name seeds its entry.
            devKeyCol2 = ReadPluginXml(xmlFilePath)
            '
            If (devKeyCol Is Nothing) = False And (devKeyCol2 Is Nothing) = False Then
                For idx As Integer = 0 To devKeyCol2.Count - 1
                    devKeyCol.Add(devKeyCol2(idx))
                Next
            End If
        Next
        '
        If devKeyCol Is Nothing Then
            Return
        End If
        '
        ignoreSysOidHash = New Hashtable
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.26.2.2", 1)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.26.5.2", 2)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.26.3.2", 3)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.1.*", 4)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.2.*", 5)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.3.*", 6)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.4.*", 7)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.1.*", 8)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.2.*", 9)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.3.*", 10)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.4.*", 11)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.1.*", 12)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.2.*", 13)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.3.*", 14)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.4.*", 15)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.1.*", 16)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.2.*", 17)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.3.*", 18)
        ignoreSysOidHash.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.4.*", 19)
        '
        Dim targetObjIdNum As Integer
        ' Declared outside the loop, but each iteration resets them before use, through TryParse
        ' or the explicit String.Empty assignments.
        Dim targetObjIdExNum As String = String.Empty
        Dim targetObjIdEx As String = String.Empty
        Dim currentObjIdNum As Integer
        Dim currentObjIdEx As String = String.Empty

        ' objHash maps each display name to the OID currently chosen for it.
        objList = New ArrayList
        objHash = New Hashtable
        For idx As Integer = 0 To devKeyCol.Count - 1
            If ignoreSysOidHash.ContainsKey(devKeyCol(idx).SysObjectId) = False Then
                ' The first key seen for a display name seeds its entry; later keys can only
                ' replace it through the checks below.
                If objHash.ContainsKey(devKeyCol(idx).DeviceDisplayName) = False Then
                    objHash(devKeyCol(idx).DeviceDisplayName) = devKeyCol(idx).SysObjectId
                End If
                targetObjIdExNum = String.Empty
                currentObjIdEx = String.Empty
                '
                Dim sarr() As String = devKeyCol(idx).SysObjectId.Split("."c)
                ' The last OID segment decides which OID a display name keeps: digits parse
                ' directly, "A", "B" and "C" count as 10, 11 and 12, and any other text counts as
                ' 0, because a failed TryParse sets its result to 0.
                currentObjIdEx = sarr(sarr.Length - 1)
                If Integer.TryParse(currentObjIdEx, currentObjIdNum) = False Then
                    If currentObjIdEx.Equals("*") Then
                        ' A "*" placeholder is first looked up in the fixed tables; on a hit the
                        ' "*" is replaced and that OID overwrites the entry, whatever was stored
                        ' before.
                        Dim _MaxNum As Integer = ChgSysOidDataSourceForLocalFileManagement(devKeyCol(idx).SysObjectId)
                        If _MaxNum > 0 Then
                            objHash(devKeyCol(idx).DeviceDisplayName) = _
                                devKeyCol(idx).SysObjectId.Replace("*", _MaxNum.ToString)
                            Continue For
                        Else
                            Dim chgOIDext2 As String = String.Empty
                            chgOIDext2 = devKeyCol(idx).SysObjectId.Substring(0, devKeyCol(idx).SysObjectId.LastIndexOf("."))
                            Dim _MaxCnt As Integer = -1
                            For ix As Integer = 0 To devKeyCol.Count - 1
                                If devKeyCol(ix).SysObjectId.Contains(chgOIDext2) = True Then
                                    Dim lastNumStr As String = devKeyCol(ix).SysObjectId.Substring(devKeyCol(ix).SysObjectId.LastIndexOf(".") + 1)
                                    Dim lastNum As Integer = -1
                                    If Integer.TryParse(lastNumStr, lastNum) = True Then
                                        If _MaxCnt < lastNum Then
                                            _MaxCnt = lastNum
                                        End If
                                    End If
                                End If
                            Next
                            '
                            If _MaxCnt >= 0 Then
                                _MaxCnt += 1
                                objHash(devKeyCol(idx).DeviceDisplayName) = _
                                    devKeyCol(idx).SysObjectId.Replace("*", _MaxCnt.ToString)
                            Else
                                ' With no numeric sibling, the "*" becomes "1".
                                objHash(devKeyCol(idx).DeviceDisplayName) = _
                                    devKeyCol(idx).SysObjectId.Replace("*", "1")
                            End If
                            ' Placeholder entries skip the comparison below, so they keep the OID
                            ' just resolved.
                            Continue For
                        End If
                    ElseIf currentObjIdEx.Equals("A") Then
                        currentObjIdNum = 10
                    ElseIf currentObjIdEx.Equals("B") Then
                        currentObjIdNum = 11
                    ElseIf currentObjIdEx.Equals("C") Then
                        currentObjIdNum = 12
                    End If
                End If
                ' Compares against the OID currently stored for this name; a stored OID of two
                ' characters or fewer is never compared or replaced.
                targetObjIdEx = CStr(objHash(devKeyCol(idx).DeviceDisplayName))
                If targetObjIdEx Is Nothing = False AndAlso targetObjIdEx.Length > 2 Then
                    sarr = targetObjIdEx.Split("."c)
                    targetObjIdExNum = sarr(sarr.Length - 1)
                    If Integer.TryParse(targetObjIdExNum, targetObjIdNum) = False Then
                        If targetObjIdExNum.Equals("A") Then
                            targetObjIdNum = 10
                        ElseIf targetObjIdExNum.Equals("B") Then
                            targetObjIdNum = 11
                        ElseIf targetObjIdExNum.Equals("C") Then
                            targetObjIdNum = 12
                        ElseIf targetObjIdExNum.Equals("*") Then
                            ' A stored "*" is resolved through the same tables and counts as 9
                            ' when none of them matches.
                            Dim _MaxNum As Integer = ChgSysOidDataSourceForLocalFileManagement(targetObjIdEx)
                            If _MaxNum > 0 Then
                                targetObjIdNum = _MaxNum
                            Else
                                targetObjIdNum = 9
                            End If
                        End If
                    End If
                    ' Keeps the higher-numbered OID for each display name. Example: "...2.1" is
                    ' seen first, then "...2.3"; since 1 < 3, "...2.3" replaces it. A later
                    ' "...2.2" would not replace it, and on a tie the earlier OID stays.
                    If targetObjIdNum < currentObjIdNum Then
                        objHash(devKeyCol(idx).DeviceDisplayName) = devKeyCol(idx).SysObjectId
                    End If
                End If
            End If
        Next
        '
        Dim _SortedList As New SortedList
        Dim strSysOid As String
        Dim strTgtSysOid As String
        Dim strTgtModelName As String
        For Each strTgtModelName In objHash.Keys
            strTgtSysOid = Convert.ToString(objHash(strTgtModelName))
            ' Double quotes are removed from display names. When two names resolve to the same
            ' OID, only the one Hashtable enumeration reaches first is kept, and that order is not
            ' defined.
            objItem = New CComboBoxListItem(strTgtSysOid, strTgtModelName.Replace("""", ""))
            If _SortedList.ContainsKey(strTgtSysOid) = False _
                Then _SortedList.Add(strTgtSysOid, objItem)
        Next
        '
        For Each strSysOid In _SortedList.Keys
            objList.Add(CType(_SortedList(strSysOid), CComboBoxListItem))
        Next
        '
        If objList Is Nothing Then Return
        _comboBox.DataSource = objList
        _comboBox.DisplayMember = "DisplayMember"
        _comboBox.ValueMember = "ValueMember"
        '
        devKeyCol = Nothing
    End Sub

    ''' <summary>
    ''' check most large number of Array Data Source and return will be add more 1
    ''' </summary>
    ''' <param name="_SysOid"></param>
    ''' <returns></returns>
    Private Function ChgSysOidDataSourceForLocalFileManagement(ByVal _SysOid As String) As Integer
        Dim objData1 As Hashtable       'e.g 8234 (1. \\(16).............)
        Dim objData2 As Hashtable       'e.g EA-P / EA-P01 / bizhub 165f / 165f+ / bizhub 195 / 195f / ...
        Dim objData3 As Hashtable       'e.g 227 / 287
        Dim objData4 As Hashtable       'e.g bizhub 223 / +PB-502 / bizhub 283 / +PB-502 / ...
        Dim objData5 As Hashtable       'e.g bizhub C280 / bizhub C360 / ... (It's to delete.)
        '
        Dim rtnIdx As Integer = 0
        Dim tgtStr As String = String.Empty
        Dim counter As Integer
        objData1 = New Hashtable
        counter = 0
        counter += 1
        'e.g 8234 (1. \\(16).............)
        objData1.Add("1.3.6.1.4.1.18334.1.1.1.2.1.58.2.2", counter)     'bizhub C658 (FF : Japan)
        counter += 1
        objData1.Add("1.3.6.1.4.1.18334.1.2.1.2.1.58.1.2", counter)     'bizhub C558 (FF : Japan)
        tgtStr = "2"   'EA200
        ' The first table is tried with "2". Example: "P.*" becomes "P.2"; if "P.2" is a key here,
        ' 2 is returned.
        If objData1.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If
        '
        objData3 = New Hashtable
        counter = 0
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.70.2.1", counter)     'bizhub C287
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.70.3.1", counter)     'bizhub C287
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.71.2.1", counter)     'bizhub C367
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.71.3.1", counter)     'bizhub C367
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.72.2.1", counter)     'bizhub C227
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.72.3.1", counter)     'bizhub C227
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.73.2.1", counter)     'bizhub 5020
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.1.1.2.1.73.3.1", counter)     'bizhub 5020
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.70.2.1", counter)     'bizhub C287
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.70.3.1", counter)     'bizhub C287
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.71.2.1", counter)     'bizhub C367
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.71.3.1", counter)     'bizhub C367
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.72.2.1", counter)     'bizhub C227
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.72.3.1", counter)     'bizhub C227
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.73.2.1", counter)     'bizhub 5020
        counter += 1
        objData3.Add("1.3.6.1.4.1.18334.1.2.1.2.1.73.3.1", counter)     'bizhub 5020
        tgtStr = "1"   'EA79
        ' Tables are checked in code order and the first hit wins, so an OID whose substitutions
        ' would match two tables gets the earlier table's digit.
        If objData3.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If

        '
        objData2 = New Hashtable
        counter = 0
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.51.2.1", counter)     'EA-Control (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.51.3.1", counter)     'EA-Control (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.52.2.1", counter)     'EA-FAX (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.52.3.1", counter)     'EA-FAX (Prototype)

        '
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.51.2.1", counter)     'EA-Control (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.51.3.1", counter)     'EA-Control (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.52.2.1", counter)     'EA-FAX (Prototype)
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.52.3.1", counter)     'EA-FAX (Prototype)

        tgtStr = "1"   'EA79
        If objData2.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If
        '

        objData2.Clear()
        counter = 0
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.44.2.3", counter)     'bizhub C552
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.44.3.3", counter)     'bizhub C552
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.45.2.3", counter)     'bizhub C652
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.45.3.3", counter)     'bizhub C652
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.44.2.3", counter)     'bizhub C552
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.44.3.3", counter)     'bizhub C552
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.45.2.3", counter)     'bizhub C652
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.45.3.3", counter)     'bizhub C652
        '
        tgtStr = "3"   'EA127
        If objData2.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If

        '
        objData2.Clear()
        counter = 0
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.48.2.2", counter)     'bizhub 501
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.48.3.2", counter)     'bizhub 501
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.48.2.2", counter)     'bizhub 501
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.48.3.2", counter)     'bizhub 501
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.49.2.2", counter)     'bizhub 421
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.49.3.2", counter)     'bizhub 421
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.50.2.2", counter)     'bizhub 361
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.50.3.2", counter)     'bizhub 361
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.57.2.2", counter)     'bizhub 551
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.1.1.2.1.57.3.2", counter)     'bizhub 551
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.49.2.2", counter)     'bizhub 421
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.49.3.2", counter)     'bizhub 421
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.50.2.2", counter)     'bizhub 361
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.50.3.2", counter)     'bizhub 361
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.57.2.2", counter)     'bizhub 551
        counter += 1
        objData2.Add("1.3.6.1.4.1.18334.1.2.1.2.1.57.3.2", counter)     'bizhub 551
        '
        tgtStr = "2"   'EA200
        If objData2.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If
        '
        objData4 = New Hashtable
        counter = 0
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.39.1.2", counter)     'bizhub C1085
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.39.2.2", counter)     'bizhub C1085
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.39.3.2", counter)     'bizhub 751
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.39.4.2", counter)     'bizhub 751
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.40.1.2", counter)     'bizhub 601
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.40.2.2", counter)     'bizhub 601
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.40.3.2", counter)     'bizhub 501
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.40.4.2", counter)     'bizhub 501
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.41.1.2", counter)     'bizhub 421
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.41.2.2", counter)     'bizhub 421
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.41.3.2", counter)     'bizhub 361
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.41.4.2", counter)     'bizhub 361

        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.39.1.2", counter)     'bizhub C1085
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.39.2.2", counter)     'bizhub C1085
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.39.3.2", counter)     'bizhub 751
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.39.4.2", counter)     'bizhub 751
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.40.1.2", counter)     'bizhub 601
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.40.2.2", counter)     'bizhub 601
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.40.3.2", counter)     'bizhub 501
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.40.4.2", counter)     'bizhub 501
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.41.1.2", counter)     'bizhub 421
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.41.2.2", counter)     'bizhub 421
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.41.3.2", counter)     'bizhub 361
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.41.4.2", counter)     'bizhub 361

        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.1.2", counter)     'bizhub 552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.2.2", counter)     'bizhub 552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.3.2", counter)     'bizhub 452
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.37.4.2", counter)     'bizhub 452
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.1.2", counter)     'bizhub C652
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.2.2", counter)     'bizhub C652
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.3.2", counter)     'bizhub C552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.1.1.2.1.38.4.2", counter)     'bizhub C552

        '
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.1.2", counter)     'bizhub 552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.2.2", counter)     'bizhub 552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.3.2", counter)     'bizhub 452
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.37.4.2", counter)     'bizhub 452
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.1.2", counter)     'bizhub C652
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.2.2", counter)     'bizhub C652
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.3.2", counter)     'bizhub C552
        counter += 1
        objData4.Add("1.3.6.1.4.1.18334.1.2.1.2.1.38.4.2", counter)     'bizhub C552

        '

        tgtStr = "2"   'EA200
        ' The same "2" used for the first table and the earlier objData2 group is tried again
        ' here.
        If objData4.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If
        '
        objData5 = New Hashtable
        counter = 0
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.63.2.1", counter)     'bizhub C288
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.63.3.1", counter)     'bizhub C288
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.64.2.1", counter)     'bizhub C368
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.64.3.1", counter)     'bizhub C368
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.65.2.1", counter)     'bizhub C258
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.65.3.1", counter)     'bizhub C258
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.66.2.1", counter)     'bizhub 6034
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.1.1.2.1.66.3.1", counter)     'bizhub 6034
        '
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.63.2.1", counter)     'bizhub C288
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.63.3.1", counter)     'bizhub C288
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.64.2.1", counter)     'bizhub C368
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.64.3.1", counter)     'bizhub C368
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.65.2.1", counter)     'bizhub C258
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.65.3.1", counter)     'bizhub C258
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.66.2.1", counter)     'bizhub 6034
        counter += 1
        objData5.Add("1.3.6.1.4.1.18334.1.2.1.2.1.66.3.1", counter)     'bizhub 6034
        tgtStr = "1"   'EA79
        ' Last table; the -1 below tells the caller to fall back to scanning sibling OIDs for the
        ' largest number.
        If objData5.ContainsKey(_SysOid.Replace("*", tgtStr)) = True Then
            rtnIdx = Integer.Parse(tgtStr)
            Return rtnIdx
        End If
        '
        Return -1
        '
    End Function

End Class
End Namespace
