' Builds the list of installed plugin entries by scanning a folder of XML descriptors and pairing
' each descriptor with a plugin assembly of the same base name. The one-argument constructor loads
' every assembly and makes one entry per device key that the plugin declares. The two-argument
' constructor instead reads the keys from each XML descriptor and keeps, for each assembly, at
' most the first key that matches a given SysOID exactly or through a trailing-asterisk rule.
' Entries from all files are merged in a SortedList ordered by CPluginFileComarer and then added
' in that order. A shared flag records an exact SysOID hit and is cleared after each file.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports System.Xml

Namespace Core.Plugin.RelasePlugin
Public Class CPluginFileCollection : Inherits AbstractPluginFileCollection

    ''' <summary>
    ''' SysOIDが正確にヒットして重複するファイルがないかをチェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared isExactMatchSysOIDFound As Boolean = False

#Region "コンストラクタ"

    Public Sub New()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal _Path As String)

        'パスの存在チェック
        If IO.Directory.Exists(_Path) = False Then
            ' Both folders must exist or ApplicationException is thrown before any file is read;
            ' the XML files themselves are listed from CConst.PLUGIN_PATH, not from _Path.
            Throw New ApplicationException("Path not found")
        End If

        'パスの存在チェック
        If Not System.IO.Directory.Exists(CConst.PLUGIN_PATH) Then
            Throw New ApplicationException("Path not found")
        End If

        Dim files() As String = IO.Directory.GetFiles(CConst.PLUGIN_PATH, "*.xml")
        Dim strFath() As String = New String() {}
        ' Each *.xml file names a dll in PLUGINS_PATH; with no *.xml file strFath stays empty.
        ' For example, "X.xml" gives PLUGINS_PATH\X.dll.
        For i As Integer = 0 To files.Length - 1
            If strFath Is Nothing Then
                ReDim strFath(0)
            Else
                ReDim Preserve strFath(strFath.GetUpperBound(0) + 1)
            End If

            strFath(strFath.GetUpperBound(0)) = CConst.PLUGINS_PATH & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileNameWithoutExtension(files(i)) & ".dll"
        Next

        'プラグインファイルコレクションを生成して返す
        Dim _Col As SortedList = New SortedList(New CPluginFileComarer())

        ' Each derived path is processed in turn; a path whose assembly cannot be loaded or has no
        ' plugin class gives Nothing and is skipped.
        For Each _FullPath As String In strFath
            'プラグインファイルコレクションを生成して返す
            Dim fc As AbstractPluginFileCollection
            fc = CreatePluginFileCollection(_FullPath)

            'アセンブリ名でソート
            If fc IsNot Nothing Then
                For i As Integer = 0 To fc.Count - 1
                    ' Assigning through the SortedList indexer replaces any entry the comparer
                    ' treats as equal, so of two such entries only the later one survives, and no
                    ' exception is raised.
                    _Col(fc.Item(i)) = fc.Item(i)
                Next
            End If

        Next

        'アセンブリの名前でソート済みなのでそのままコレクションへ追加
        For Each plugInFile As CPluginFile In _Col.GetValueList
            ' Values come out in comparer order, which becomes the scan order for later lookups.
            Add(plugInFile)
        Next

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal _Path As String, sysOID As String)

        'パスの存在チェック
        If Not System.IO.Directory.Exists(_Path) Then
            Throw New System.ApplicationException("Path not found")
        End If

        'パスの存在チェック
        If Not System.IO.Directory.Exists(CConst.PLUGIN_PATH) Then
            Throw New System.ApplicationException("Path not found")
        End If

        ' Follows the same steps as the single-argument constructor, except that each assembly
        ' contributes at most one entry, selected against sysOID.
        Dim files As System.Array = System.IO.Directory.GetFiles(CConst.PLUGIN_PATH, "*.xml")
        Dim strFath() As String = New String() {}
        For Each item As String In files
            If strFath Is Nothing Then
                ReDim strFath(0)
            Else
                ReDim Preserve strFath(strFath.GetUpperBound(0) + 1)
            End If

            strFath(strFath.GetUpperBound(0)) = CConst.PLUGINS_PATH & System.IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileNameWithoutExtension(item) & ".dll"

        Next

        'プラグインファイルコレクションを生成して返す
        Dim _Col As SortedList = New SortedList(New CPluginFileComarer())

        For Each _FullPath As String In strFath
            'プラグインファイルコレクションを生成して返す
            Dim fc As AbstractPluginFileCollection
            fc = CreatePluginFileCollection(_FullPath, sysOID)

            'アセンブリ名でソート
            If fc IsNot Nothing Then
                For i As Integer = 0 To fc.Count - 1
                    _Col(fc.Item(i)) = fc.Item(i)
                Next
                ' The shared flag set by an exact match in the file just processed is cleared here
                ' so it does not carry over to the next file; this happens only when that file
                ' produced entries.
                If isExactMatchSysOIDFound = True Then
                    isExactMatchSysOIDFound = False
                End If
            End If

        Next

        'アセンブリの名前でソート済みなのでそのままコレクションへ追加
        For Each plugInFile As CPluginFile In _Col.GetValueList
            Add(plugInFile)
        Next

    End Sub

#End Region

#Region "非公開関数"
    ''' <summary>
    ''' プラグインファイルコレクションを生成する
    ''' </summary>
    ''' <param name="_Path">プラグインファイルのパス</param>
    ''' <returns>プラグインファイルコレクション</returns>
    ''' <remarks></remarks>
    Private Shared Function CreatePluginFileCollection(ByVal _Path As String) As CPluginFileCollection

        Dim newPath As String = _Path


        'アセンブリ
        Dim hAssem As System.Reflection.Assembly = Nothing

        'リターンバリュー
        Dim ret As CPluginFileCollection = New CPluginFileCollection

        Try
            ' プラグインインスタンスを生成して情報を取得する.
            Dim currentPlugIn As AbstractDevicePlugin = CPluginFile.GetPluginFileInstance(newPath)

            Dim fileName As String
            Dim version As String
            Dim pluginFile As CPluginFile
            Dim targetSysOidIndMax As Integer
            Dim targetSysOidInd As Integer


            ' Nothing here means the assembly failed to load or had no usable plugin class, and
            ' then no entries are built from it.
            If (currentPlugIn Is Nothing) Then
                Return Nothing
            End If

            Dim _Col As SortedList = New SortedList(New CPluginFileComarer())

            ' 生成するのは必要な機能が備わっているアセンブリからタイプを取り出し
            hAssem = System.Reflection.Assembly.LoadFrom(newPath)
            ' The file name is rebuilt from the assembly's own name, so it can differ from the
            ' file part of newPath.
            fileName = hAssem.GetName().Name & ".dll"
            version = hAssem.GetName().Version.ToString

            '対象SysOid数だけFor
            targetSysOidIndMax = currentPlugIn.TargetDeviceKeyCollection.Count - 1
            ' One entry per declared device key; an entry that fails to build is skipped and the
            ' others are still added.
            For targetSysOidInd = 0 To targetSysOidIndMax
                Try
                    pluginFile = New CPluginFile(newPath, fileName, version, currentPlugIn.TargetDeviceKeyCollection.Item(targetSysOidInd).SysObjectId, currentPlugIn.TargetDeviceKeyCollection.Item(targetSysOidInd).DeviceDisplayName, currentPlugIn.CanLocalFileManagment, currentPlugIn.CanLocalFileManagmentFromBackupFile)
                    _Col(pluginFile) = pluginFile
                Catch ex As Exception
                    ' エラーは飲み込む
                End Try
            Next

            'アセンブリ名の名前でソート済みなのでそのままコレクションへ追加
            For Each sortedFile As CPluginFile In _Col.GetValueList
                ret.Add(sortedFile)
            Next

            Return ret

        Catch ex As Exception
        Finally
            hAssem = Nothing

        End Try

        ' Any other exception, such as a failure reading assembly data, passes through the empty
        ' Catch and yields Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' プラグインファイルコレクションを生成する
    ''' </summary>
    ''' <param name="_Path">プラグインファイルのパス</param>
    ''' <returns>プラグインファイルコレクション</returns>
    ''' <remarks></remarks>
    Private Shared Function CreatePluginFileCollection(ByVal _Path As String, _sysOID As String) As CPluginFileCollection
        'アセンブリ
        Dim hAssem As System.Reflection.Assembly = Nothing

        'リターンバリュー
        Dim ret As CPluginFileCollection = New CPluginFileCollection

        Dim dkc As CDeviceKeyCollection = New CDeviceKeyCollection()

        Dim xmlPath As String
        Dim fileName As String
        Dim version As String

        Dim path As String = _Path

        Try
            Dim _Col As SortedList = New SortedList(New CPluginFileComarer())

            Dim pluginFile As CPluginFile
            Dim indnex As Integer

            ' 生成するのは必要な機能が備わっているアセンブリからタイプを取り出し
            xmlPath = _Path.Replace("\runtime", "\runtime\plugins")
            ' The descriptor path is derived from the assembly path: a \runtime segment becomes
            ' \runtime\plugins and .dll becomes .xml, e.g. ...\runtime\X.dll gives
            ' ...\runtime\plugins\X.xml.
            xmlPath = xmlPath.Replace(".dll", ".xml")
            ' A descriptor that cannot be read gives Nothing; dkc.Count below then throws, and the
            ' Catch turns that into Nothing for this file.
            dkc = ReadPluginXml(xmlPath)

            'SysOidの数だけAPF生成

            For indnex = 0 To dkc.Count - 1

                ' Ordinal, case-sensitive comparison; a Nothing _sysOID throws here and the whole
                ' file ends in Nothing.
                If (_sysOID.Equals(dkc.Item(indnex).SysObjectId)) Then
                    'プラグインのsysoidが顧客のsysoidと完全一致した場合、同じプラグインがあった時に
                    'SysOIDが完全一致の物を優先して使用する為のフラグ(isExactMatchSysOIDFound)をtrue
                    isExactMatchSysOIDFound = True
                Else

                    If (_sysOID.Substring(0, _sysOID.LastIndexOf(".")).Equals(dkc.Item(indnex).SysObjectId.Substring(0, dkc.Item(indnex).SysObjectId.LastIndexOf("."))) = False) Then
                        Continue For
                    End If

                    ' The key is accepted only if it ends like "1.2.3.*", "1.2.*5" or "1.2.3*".
                    ' Of the part after the customer SysOID's last dot, only the digits before the
                    ' asterisk are compared.
                    If ((".".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 2, 1))) _
                        AndAlso ("*".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 1, 1)))) _
                        OrElse ((".".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 3, 1))) _
                        AndAlso ("*".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 2, 1)))) _
                        OrElse ((".".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 3, 1))) _
                        AndAlso ("*".Equals(dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.Length - 1, 1)))) Then
                        '最後の一文字がアスタリスク、且つ.の後の文字もアスタリスクでない場合がある(例.1.*.*)
                        '.1.* という文字の後のsysoidは文字列比較対象から外しているので.がsysoidの最後から3文字目に存在するかも
                        Dim wildcardHead As String = dkc.Item(indnex).SysObjectId.Substring(dkc.Item(indnex).SysObjectId.LastIndexOf(".") + 1).Split("*"c)(0)
                        If Not _sysOID.Substring(_sysOID.LastIndexOf(".") + 1).StartsWith(wildcardHead, StringComparison.Ordinal) Then
                            Continue For
                        End If
                    Else
                        Continue For
                    End If

                End If

                ' For these descriptors a suffix is appended to the key in dkc, which changes it
                ' in place, so the entry's SysOID no longer equals the unsuffixed device SysOID
                ' under IsTarget. Contains matches anywhere in the path, which is why
                ' GsMiOpPh10Plugin.xml must be excluded explicitly from the iOpPh10Plugin.xml
                ' branch.
                If (xmlPath.Contains("MoselWSDPlugin.xml") Or xmlPath.Contains("ThmsFnxPlugin.xml")) Then
                    'Moselプラグインの場合

                    '共通SysoidにWSD識別の文字を付け加える
                    dkc.Item(indnex).SysObjectId = dkc.Item(indnex).SysObjectId & ".A"

                    'コレクションsortedListに追加されないようにする
                    isExactMatchSysOIDFound = False

                ElseIf ((xmlPath.Contains("iOpPh10Plugin.xml")) And (Not xmlPath.Contains("GsMiOpPh10Plugin.xml"))) Then
                    'iOpPh10プラグインの方に識別子をつける
                    '共通SysoidにiOp識別の文字をを付け加える
                    dkc.Item(indnex).SysObjectId = dkc.Item(indnex).SysObjectId & ".B"

                    'コレクションsortedListに追加されないようにする
                    isExactMatchSysOIDFound = False

                ElseIf (xmlPath.Contains("iOpPh20Plugin.xml")) Then
                    '共通SysoidにiOp識別の文字を付け加える
                    dkc.Item(indnex).SysObjectId = dkc.Item(indnex).SysObjectId & ".C"

                    'コレクションsortedListに追加されないようにする
                    isExactMatchSysOIDFound = False


                End If

                ' The assembly is scanned for a plugin class only after a key has been accepted;
                ' if it has none, the whole file gives Nothing even though a key matched.
                Dim currentPlugIn As AbstractDevicePlugin = CPluginFile.GetPluginFileInstance(path)

                If (currentPlugIn Is Nothing) Then
                    Return Nothing
                End If

                ' 生成するのは必要な機能が備わっているアセンブリからタイプを取り出し
                hAssem = System.Reflection.Assembly.LoadFrom(path)
                fileName = hAssem.GetName().Name & ".dll"
                version = hAssem.GetName().Version.ToString

                ' SysOID and display name come from the accepted XML key, while the two local-file
                ' flags come from the plugin instance.
                pluginFile = New CPluginFile(path, fileName, version, dkc.Item(indnex).SysObjectId, dkc.Item(indnex).DeviceDisplayName, currentPlugIn.CanLocalFileManagment, currentPlugIn.CanLocalFileManagmentFromBackupFile)
                _Col(pluginFile) = pluginFile

                'アセンブリ名の名前でソート済みなのでそのままコレクションへ追加
                For Each sortedFile As CPluginFile In _Col.GetValueList
                    ret.Add(sortedFile)
                Next

                ' Returning inside the loop means each assembly contributes at most one entry: the
                ' first key in XML order that passes the checks.
                Return ret
            Next

            ' No key in the descriptor matched sysOID.
            Return Nothing

        Catch ex As Exception
        Finally
            hAssem = Nothing

        End Try

        Return Nothing
    End Function


    ''' <summary>
    ''' Pluginのxmlファイルを読み込む
    ''' </summary>
    ''' <returns>読み込んだ内容を DeviceKeyCollection にして返す</returns>
    ''' <remarks></remarks>
    Private Shared Function ReadPluginXml(ByVal _FileName As String) As CDeviceKeyCollection
        Dim xmlDoc As New XmlDocument()
        Dim index As Integer

        Dim sysOId As String = ""
        Dim firmVer As String = ""
        Dim deviceDN As String = ""
        Dim dkc As CDeviceKeyCollection = New CDeviceKeyCollection

        index = 0

        Try
            ' Clearing XmlResolver stops Load from fetching external DTDs or entities that the
            ' descriptor refers to.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(_FileName)

            ' Expected layout: SysObjectIds elements as children of the root, each holding
            ' SysObjectId elements with an Id attribute; other nodes are ignored.
            For Each _BaseNode As XmlNode In xmlDoc.DocumentElement.ChildNodes
                If _BaseNode.Name = "SysObjectIds" Then
                    For Each node As XmlNode In _BaseNode.ChildNodes
                        If node.Name = "SysObjectId" Then
                            ' If a SysObjectId element has no Id attribute, sysOId keeps the value
                            ' from the previous element, or the empty string for the first one.
                            For Each attr As XmlAttribute In node.Attributes
                                If attr.Name.Equals("Id") = True Then

                                    sysOId = attr.InnerText

                                End If
                            Next
                            ' The XPath //FirmwareVersion searches the whole document, not just
                            ' this node, so the n-th SysObjectId element is paired with the n-th
                            ' FirmwareVersion and DeviceDisplayName anywhere in the file. When one
                            ' is missing, Item returns Nothing and InnerText throws.
                            firmVer = node.SelectNodes("//FirmwareVersion").Item(index).InnerText
                            deviceDN = node.SelectNodes("//DeviceDisplayName").Item(index).InnerText

                            Dim devkey As CDeviceKey = New CDeviceKey(sysOId, firmVer, deviceDN)
                            dkc.Add(devkey.Copy())
                            index = index + 1
                        End If
                    Next
                End If
            Next

            Return dkc

        Catch ex As Exception
            ' Any load or parse failure discards the keys read so far and returns Nothing rather
            ' than a partial list.
            dkc.Clear()
            dkc = Nothing
        End Try

        Return dkc
    End Function


#End Region

End Class

End Namespace
