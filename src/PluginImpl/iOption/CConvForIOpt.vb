' Converts a device SysOID into a form that carries an option suffix, and classifies plain or
' suffixed SysOIDs into EnumIOptionTypes. ConvertToIOptionOid first asks SerchSysOID. That method
' lazily fills two shared lists from plugin XML files under CConst.PLUGIN_PATH and searches them.
' Only when SerchSysOID returns an empty string does ConvertToIOptionOid fall back to the built-in
' sorted tables through Sys_BSearch. SysOidIdentificationForIOption strips a trailing ".A" and
' looks the base OID up in a loaded list, or in the built-in table when that list is Nothing.
Imports System.Xml
Imports DRADEVIO.bt.psa.v4.Core

Namespace PluginImpl.iOption
Public Class CConvForIOpt

    ''' <summary>
    ''' E_UNDEFINE is returned only for null or too-short input. E_IOPTION and E_IOPTION2 follow
    ''' from the option or the suffix, and the other three from the table lookup.
    ''' </summary>
    Public Enum EnumIOptionTypes
        E_UNDEFINE = -1
        E_MOSEL_WSD = 0
        E_THAMES_FNX = 1
        E_IOPTION = 2
        E_IOPTION2 = 3
        E_OTHER_MODEL = 4
    End Enum

    ''' <summary>
    ''' The WSD and FNX suffixes are both ".A", so the suffix alone cannot tell the two families
    ''' apart; identification strips it and looks the base OID up again.
    ''' </summary>
    Public Const EXTENTION_WSD_SOID As String = ".A"
    Public Const EXTENTION_IOPTION_SOID As String = ".B"
    Public Const EXTENTION_FNX_SOID As String = ".A"
    Public Const EXTENTION_IOPTION2_SOID As String = ".C"

    Private Const XML_WSD As String = "MoselWSDPlugin.xml"
    Private Const XML_IOPT As String = "iOpPh10Plugin.xml"
    Private Const XML_FNX As String = "ThmsFnxPlugin.xml"
    ''' <summary>
    ''' Sys_BSearch searches this table and mySysOidTblFNX with String.Compare, so entries must stay
    ''' sorted in that order or lookups can miss.
    ''' </summary>
    Private Shared mySysOidTblWSD() As String = {"1.3.6.1.4.1.18334.1.1.1.2.1.25.2.3", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.25.3.3", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.27.2.3", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.27.3.3", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.28.2.3", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.28.3.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.25.2.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.25.3.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.27.2.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.27.3.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.28.2.3", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.28.3.3"}  ' SysOID対応表

    Private Shared mySysOidTblFNX() As String = {"1.3.6.1.4.1.18334.1.1.1.2.1.29.2.2", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.29.3.2", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.30.2.2", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.30.3.2", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.31.2.2", _
                                                 "1.3.6.1.4.1.18334.1.1.1.2.1.31.3.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.29.2.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.29.3.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.30.2.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.30.3.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.31.2.2", _
                                                 "1.3.6.1.4.1.18334.1.2.1.2.1.31.3.2"}  ' SysOID対応表

    ''' <summary>
    ''' These lists are read from the plugin XML files and sorted; Nothing means the file was absent
    ''' or failed to load. SerchSysOID uses them only when both are loaded, while IsMoselWSD and
    ''' IsThamesFNX each fall back to the built-in table for a list that is Nothing.
    ''' </summary>
    Private Shared myWsdArray As ArrayList = Nothing
    Private Shared myFnxArray As ArrayList = Nothing



    ''' <summary>
    ''' SysOIDを変換する
    ''' </summary>
    ''' <param name="oSysOid">換前OID</param>
    ''' <param name="oIoption">iOption(値[0,1,2])</param>
    ''' <returns>換後OID</returns>
    Public Shared Function ConvertToIOptionOid(ByVal oSysOid As String, ByVal oIoption As String) As String

        ' A non-empty result is final. When both XML lists are loaded but lack the OID, the input
        ' comes back unchanged and the built-in tables below are not consulted.
        Dim strRetOid As String = SerchSysOID(oSysOid, oIoption)
        If Not strRetOid = "" Then
            Return strRetOid
        End If
        strRetOid = oSysOid ' 変換前のSysOid

        ' Example with no XML lists: "1.3.6.1.4.1.18334.1.1.1.2.1.29.2.2" with option "1" misses
        ' the WSD table, is found at FNX index 0 and becomes that OID plus ".B"; a null or empty
        ' option gives ".A", and any other option gives ".C".
        If IsWsd(oSysOid) <> -1 Then ' WSD機のSysOID
            If oIoption Is Nothing OrElse oIoption.Length = 0 Then
                strRetOid = strRetOid + ".A"  ' 拡張無
            ElseIf oIoption.Equals("1") Then
                strRetOid = strRetOid + EXTENTION_IOPTION_SOID
            Else
                strRetOid = strRetOid + EXTENTION_IOPTION2_SOID
            End If
        ElseIf IsFnx(oSysOid) <> -1 Then 'FNX機のSysOID
            If oIoption Is Nothing OrElse oIoption.Length = 0 Then
                strRetOid = strRetOid + ".A"  ' 拡張無
            ElseIf oIoption.Equals("1") Then
                strRetOid = strRetOid + EXTENTION_IOPTION_SOID
            Else
                strRetOid = strRetOid + EXTENTION_IOPTION2_SOID
            End If
        End If

        ' An OID in neither table comes back unchanged, and a null input comes back as Nothing
        ' because Sys_BSearch returns -1 for it.
        Return strRetOid

    End Function

    ''' <summary>
    ''' WSD機のSysOIDか？
    ''' </summary>
    ''' <param name="oSysOid">判定OID</param>
    ''' <returns>インデックス値 or -1</returns>
    Private Shared Function IsWsd(ByVal oSysOid As String) As Integer

        Return Sys_BSearch(oSysOid, True)

    End Function

    ''' <summary>
    ''' FNX機のSysOIDか？
    ''' </summary>
    ''' <param name="oSysOid">判定OID</param>
    ''' <returns>インデックス値 or -1</returns>
    Private Shared Function IsFnx(ByVal oSysOid As String) As Integer

        Return Sys_BSearch(oSysOid, False)

    End Function


    ''' <summary>
    ''' メンバーのArray内を検索する
    ''' </summary>
    ''' <param name="key">検索する文字列</param>
    ''' <returns>インデックス値 or -1</returns>
    Private Shared Function Sys_BSearch(ByVal key As String, Optional ByVal IsWsd As Boolean = True) As Integer

        Dim low As Integer = 0
        Dim mid As Integer
        Dim high As Integer = 0
        Dim rtn As Integer

        If key Is Nothing OrElse key = "" Then Return -1

        If IsWsd Then
            high = mySysOidTblWSD.Length - 1
            While (low <= high)
                ' The "/" operator divides as floating point and CInt rounds halves to even, so
                ' low 0 and high 11 give 6 while low 0 and high 5 give 2. The result always lies
                ' between low and high, so each pass narrows the range.
                mid = CInt((high + low) / 2)
                ' Example: "1.3.6.1.4.1.18334.1.1.1.2.1.25.2.3" sorts below index 6, then below
                ' index 2, then matches index 0.
                rtn = String.Compare(key, mySysOidTblWSD(mid))
                If rtn = 0 Then
                    Return mid
                ElseIf rtn > 0 Then
                    low = mid + 1
                Else
                    high = mid - 1
                End If
            End While
        Else
            high = mySysOidTblFNX.Length - 1
            While (low <= high)
                mid = CInt((high + low) / 2)
                rtn = String.Compare(key, mySysOidTblFNX(mid))
                If rtn = 0 Then
                    Return mid
                ElseIf rtn > 0 Then
                    low = mid + 1
                Else
                    high = mid - 1
                End If
            End While
        End If

        Return -1

    End Function

    'SysObjectIdsタグの中の値をArrayListに格納する
    Private Shared Function ReadPluginXml(ByVal _FileName As String) As ArrayList

        Dim xmlDoc As New Xml.XmlDocument()
        Dim array As New ArrayList

        Try
            ' Collects the Id attributes of SysObjectId elements under each SysObjectIds child of
            ' the root, in document order; any load or parse error returns Nothing instead of a
            ' partial list.
            xmlDoc.Load(_FileName)
            Dim xmlTopElem As Xml.XmlNode = xmlDoc.DocumentElement
            For Each xmlElem As Xml.XmlNode In xmlTopElem.ChildNodes
                If xmlElem.Name = "SysObjectIds" Then
                    For Each xmlId As Xml.XmlNode In xmlElem.ChildNodes
                        ' Id属性が存在する場合
                        If xmlId.Name = "SysObjectId" Then
                            For Each xmlAttr As Xml.XmlAttribute In xmlId.Attributes
                                If xmlAttr.Name.Equals("Id") Then
                                    array.Add(xmlAttr.InnerText)
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            array.Clear()
            array = Nothing
        End Try
        Return array

    End Function

    Private Shared Sub SetArray()

        ' If PLUGIN_PATH does not exist, nothing is loaded and the built-in tables are used.
        If Not System.IO.Directory.Exists(CConst.PLUGIN_PATH) Then Return
        ' Only file names containing XML_WSD or XML_FNX matter; the list is then read from that
        ' fixed name under PLUGIN_PATH.
        Dim Files() As String = System.IO.Directory.GetFiles(CConst.PLUGIN_PATH, "*.xml")
        Dim str As String

        For Each str In Files
            If str.IndexOf(XML_WSD) > -1 Then
                myWsdArray = ReadPluginXml(CConst.PLUGIN_PATH & System.IO.Path.DirectorySeparatorChar & XML_WSD)
                If Not myWsdArray Is Nothing AndAlso Not myWsdArray.Count <= 0 Then
                    ' ArrayList.BinarySearch needs a sorted list, and both sorting and searching
                    ' use the default comparer, so they agree on the order.
                    myWsdArray.Sort() '二分法サーチをするなら
                End If
            ElseIf str.IndexOf(XML_FNX) > -1 Then
                myFnxArray = ReadPluginXml(CConst.PLUGIN_PATH & System.IO.Path.DirectorySeparatorChar & XML_FNX)
                If Not myFnxArray Is Nothing AndAlso Not myFnxArray.Count <= 0 Then
                    myFnxArray.Sort() '二分法サーチをするなら
                End If
            End If
        Next

    End Sub

    Private Shared Function SerchSysOID(ByVal oSysOid As String, ByVal oIoption As String) As String

        Dim result As Integer
        Dim strRetOid As String

        ' An OID that already ends in ".A", ".B" or ".C" is returned as is, so a second conversion
        ' never stacks suffixes; a null OID throws here.
        Try

            '既に変換済かどうか
            If oSysOid.LastIndexOf(EXTENTION_IOPTION2_SOID) = oSysOid.Length - EXTENTION_IOPTION2_SOID.Length OrElse _
                oSysOid.LastIndexOf(EXTENTION_IOPTION_SOID) = oSysOid.Length - EXTENTION_IOPTION_SOID.Length OrElse _
                oSysOid.LastIndexOf(EXTENTION_WSD_SOID) = oSysOid.Length - EXTENTION_WSD_SOID.Length OrElse _
                oSysOid.LastIndexOf(EXTENTION_FNX_SOID) = oSysOid.Length - EXTENTION_FNX_SOID.Length Then

                Return oSysOid '既に変換済なら引数の入力値を返す
            End If

        Catch ex As Exception
            ' The empty string makes ConvertToIOptionOid fall back to the built-in tables.
            Return ""
        End Try

        ' Loading is attempted only while both lists are Nothing, so a missing directory or
        ' missing files cause a rescan on each call, while a loaded list is never reread.
        If myWsdArray Is Nothing AndAlso myFnxArray Is Nothing Then
            SetArray()
        End If

        strRetOid = oSysOid
        result = -1

        ' With only one list loaded, an empty string is returned and the caller uses the built-in
        ' tables.
        If Not myWsdArray Is Nothing AndAlso Not myFnxArray Is Nothing Then

            'MoselWSDPluginかった場合
            result = myWsdArray.BinarySearch(oSysOid)

            ' A WSD hit wins; the FNX list is searched only on a miss, and an OID in neither list
            ' is returned without a suffix.
            If result > -1 Then

                If oIoption Is Nothing OrElse oIoption.Length = 0 Then
                    strRetOid = strRetOid + EXTENTION_WSD_SOID
                ElseIf oIoption.Equals("1") Then
                    strRetOid = strRetOid + EXTENTION_IOPTION_SOID
                Else
                    strRetOid = strRetOid + EXTENTION_IOPTION2_SOID
                End If

            Else

                'ThmsFnxPluginかった場合
                result = myFnxArray.BinarySearch(oSysOid)

                If result > -1 Then

                    If oIoption Is Nothing OrElse oIoption.Length = 0 Then
                        strRetOid = strRetOid + EXTENTION_FNX_SOID
                    ElseIf oIoption.Equals("1") Then
                        strRetOid = strRetOid + EXTENTION_IOPTION_SOID
                    Else
                        strRetOid = strRetOid + EXTENTION_IOPTION2_SOID
                    End If

                End If

            End If

        Else
            Return ""
        End If

        Return strRetOid

    End Function

    Public Shared Function SysOidIdentificationForIOption(ByVal strSysOid As String, ByVal sIoption As String) As EnumIOptionTypes

        ' A one-character string would otherwise pass the suffix tests, because LastIndexOf
        ' returns -1 and Length minus 2 is also -1.
        If strSysOid Is Nothing OrElse strSysOid.Length < 2 Then
            Return EnumIOptionTypes.E_UNDEFINE
        End If

        Dim enType As EnumIOptionTypes = EnumIOptionTypes.E_UNDEFINE
        If Not strSysOid.LastIndexOf(EXTENTION_IOPTION_SOID) = strSysOid.Length - EXTENTION_IOPTION_SOID.Length AndAlso _
            Not strSysOid.LastIndexOf(EXTENTION_IOPTION2_SOID) = strSysOid.Length - EXTENTION_IOPTION2_SOID.Length Then

            Dim strWork As String = strSysOid

            ' Because both ".A" constants are equal, this first test removes the suffix so the
            ' base OID can be looked up.
            If strSysOid.LastIndexOf(EXTENTION_WSD_SOID) = strSysOid.Length - EXTENTION_WSD_SOID.Length Then
                strWork = strSysOid.Substring(0, strSysOid.Length - EXTENTION_WSD_SOID.Length)
            ElseIf strSysOid.LastIndexOf(EXTENTION_FNX_SOID) = strSysOid.Length - EXTENTION_FNX_SOID.Length Then
                strWork = strSysOid.Substring(0, strSysOid.Length - EXTENTION_FNX_SOID.Length)
            End If

            ' A non-empty option overrides the lookup: "1" gives E_IOPTION and any other value
            ' gives E_IOPTION2.
            If Not sIoption Is Nothing AndAlso Not sIoption.Length = 0 Then
                If sIoption.Equals("1") Then
                    enType = EnumIOptionTypes.E_IOPTION
                Else
                    enType = EnumIOptionTypes.E_IOPTION2
                End If
            Else

                ' Example with no XML lists: "1.3.6.1.4.1.18334.1.1.1.2.1.25.2.3.A" with no option
                ' is stripped, found in the WSD table and classified E_MOSEL_WSD; an OID in
                ' neither table gives E_OTHER_MODEL.
                If IsMoselWSD(strWork) Then

                    enType = EnumIOptionTypes.E_MOSEL_WSD

                ElseIf IsThamesFNX(strWork) Then

                    enType = EnumIOptionTypes.E_THAMES_FNX

                Else
                    'どちらでも無い場合
                    enType = EnumIOptionTypes.E_OTHER_MODEL

                End If
            End If
        Else
            ' Without an option the suffix decides: ".B" is E_IOPTION and ".C" is E_IOPTION2.
            If "1".Equals(sIoption) OrElse (String.IsNullOrEmpty(sIoption) AndAlso _
                strSysOid.LastIndexOf(EXTENTION_IOPTION_SOID) = strSysOid.Length - EXTENTION_IOPTION_SOID.Length) Then
                ' A non-empty option still decides here: "1" gives E_IOPTION even for ".C", and
                ' any other value gives E_IOPTION2 even for ".B".
                enType = EnumIOptionTypes.E_IOPTION
            Else
                enType = EnumIOptionTypes.E_IOPTION2
            End If
        End If

        Return enType

    End Function

    'MoselWSDPluginかった場合
    Private Shared Function IsMoselWSD(ByVal strOid As String) As Boolean
        Dim result As Integer = -1

        Try
            ' This does not call SetArray, so the XML list is used only after SerchSysOID has
            ' loaded it; any exception counts as not found.
            If myWsdArray Is Nothing Then
                result = IsWsd(strOid)
            Else
                result = myWsdArray.BinarySearch(strOid)
            End If
            If result > -1 Then
                Return True
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    'ThmsFnxPluginかった場合
    Private Shared Function IsThamesFNX(ByVal strOid As String) As Boolean
        Dim result As Integer = -1

        Try
            If myFnxArray Is Nothing Then
                result = IsFnx(strOid)
            Else
                result = myFnxArray.BinarySearch(strOid)
            End If
            If result > -1 Then
                Return True
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

End Class
End Namespace
