' Picks the device plugin to hand out for a device, and orders plugin file entries by target OID.
' CPluginFileComarer sorts entries by target OID, with each dot-separated segment zero-padded,
' then by file name. CReleasePluginControl loads plugin files from the plugins folder into
' m_PluginFileCollection through initPluginClass, and ReinitPluginClass can add more. GetPlugin
' searches that collection using an OID derived from the device's SysObjectId and option, trying
' exact target matches before wildcard matches. For an action call on a reachable networked
' device, it then reads the version the device reports in its device description and picks again
' among plugin variants named in the private lists, before setting the chosen plugin's device
' info, folders and title.
Imports DRADEVIO.bt.psa.v2
Imports DRADEVIO.bt.psa.v2.Plugin

Namespace Core.Plugin.RelasePlugin

    ''' <summary>
    ''' Orders plugin file entries by target OID, comparing segment by segment, with the file name
    ''' breaking ties. Both arguments must be CPluginFile, or DirectCast throws
    ''' InvalidCastException.
    ''' </summary>
    Public Class CPluginFileComarer
        Implements IComparer

#Region "コンストラクタ"
        '---------------------------------------------------------------------------
        ' コンストラクタ
        '---------------------------------------------------------------------------
        Public Sub New()
        End Sub
#End Region

#Region "メソッド"
        '---------------------------------------------------------------------------
        ' 比較
        '---------------------------------------------------------------------------
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            ' DirectCast does no conversion. A Nothing argument stays Nothing here, and the
            ' property access below then throws NullReferenceException.
            Dim xFile As CPluginFile = DirectCast(x, CPluginFile)
            Dim yFile As CPluginFile = DirectCast(y, CPluginFile)

            ' Keys are rebuilt on every comparison. A Nothing TargetSysOid throws inside
            ' getCompareKey when Split is called on it.
            Dim targetX = getCompareKey(xFile.TargetSysOid)
            Dim targetY = getCompareKey(yFile.TargetSysOid)

            ' For OIDs made of digits, the padded keys compare numerically for segments of up to
            ' five digits. Example: '1.3.10' vs '1.3.9' become '00001.00003.00010' vs
            ' '00001.00003.00009', so ret > 0 even though '10' sorts before '9' as plain text.
            Dim ret As Integer = String.Compare(targetX, targetY)

            ' Only the OID step is clamped to 1 or -1. The file-name step below returns
            ' String.Compare's value as is, which IComparer allows because callers use only the
            ' sign.
            If ret > 0 Then Return 1
            If ret < 0 Then Return -1

            ' Entries that target the same OID fall back to file-name order, so they still get a
            ' consistent relative position.
            Return String.Compare(xFile.FileName, yFile.FileName)
        End Function

        ''' <summary>
        ''' Turns an OID into a sortable string by left-padding each dot-separated segment with
        ''' zeros to five characters. Segments already five or more characters long are left
        ''' unchanged, so numeric ordering holds only for segments of up to five digits.
        ''' </summary>
        Private Shared Function getCompareKey(source As String) As String
            Dim key = source
            Dim keys = key.Split(".")

            For index As Integer = 0 To keys.Length - 1
                ' Example: segment '4' becomes '00004', '12345' stays '12345', and '123456' stays
                ' six characters wide.
                keys(index) = keys(index).PadLeft(5, "0")
            Next

            Return String.Join(".", keys)
        End Function
#End Region


    End Class

    ''' <summary>
    ''' Loads plugin files from CConst.PLUGINS_PATH and selects one plugin per device. The XML
    ''' fields and the two m_OAPI_ fields are per-instance scratch state that each device query in
    ''' GetPlugin overwrites.
    ''' </summary>
    Public Class CReleasePluginControl
        Inherits AbstractPluginControl

        ''' <summary>
        ''' Version pairs matched against the Major and Minor text read from the device description.
        ''' The String pairs are matched by exact text, so padding or spaces in the reply prevent a
        ''' match.
        ''' </summary>
        Const m_IT5_4_2_OAPI_MAJOR As String = "6"
        Const m_IT5_4_2_OAPI_MINOR As String = "13"

        Const m_IT5_TLS13_OAPI_MAJOR As String = "6"
        Const m_IT5_TLS13_OAPI_MINOR As String = "15"

        ''' <summary>
        ''' Within major 7, the Integer minors bound half-open ranges: [34,42) selects
        ''' CIT6Ph23Plugin, [42,45) CIT6Ph232Plugin, [45,51) CIT6Ph232MR1Plugin, and 51 upward
        ''' CIT6Ph233Plugin.
        ''' </summary>
        Const m_IT6_2_3_OAPI_MAJOR As String = "7"
        Const m_IT6_2_3_OAPI_MINOR As String = "34"
        Const m_IT6_2_3_OAPI_MAJOR_INT As Integer = 7
        Const m_IT6_2_3_OAPI_MINOR_INT As Integer = 34

        Const m_IT6_2_3_2_OAPI_MAJOR As String = "7"
        Const m_IT6_2_3_2_OAPI_MINOR As String = "42"
        Const m_IT6_2_3_2_OAPI_MAJOR_INT As Integer = 7
        Const m_IT6_2_3_2_OAPI_MINOR_INT As Integer = 42

        Const m_IT6_2_3_2MR1_OAPI_MAJOR_INT As Integer = 7
        Const m_IT6_2_3_2MR1_OAPI_MINOR_INT As Integer = 45

        Const m_IT6_2_3_3_OAPI_MAJOR_INT As Integer = 7
        Const m_IT6_2_3_3_OAPI_MINOR_INT As Integer = 51

        ''' <summary>
        ''' This pair is tested before the range branches, and minor 16 lies below 34, so it never
        ''' overlaps them.
        ''' </summary>
        Const m_IT6MR3_OAPI_MAJOR As String = "7"
        Const m_IT6MR3_OAPI_MINOR As String = "16"

        ''' <summary>
        ''' {0} receives HostAddress. The bracketed form is used when IsV6Address reports an IPv6
        ''' literal, because an IPv6 host must be bracketed inside a URL.
        ''' </summary>
        Const URL As String = "http://{0}/OpenAPI/DeviceDescription/"
        Const URLv6 As String = "http://[{0}]/OpenAPI/DeviceDescription/"

        ''' <summary>
        ''' Passed as the timeout argument of the device description request. The ping before that
        ''' request uses its own fixed 1000.
        ''' </summary>
        Private m_TimeOut As Integer = 3000
        Private m_OAPI_Major As String
        Private m_OAPI_Minor As String
        ''' <summary>
        ''' Replaced by the result of each device description request, so after a call it holds the
        ''' last queried device's document, or Nothing.
        ''' </summary>
        Private oXmlDoc As Xml.XmlDocument = New Xml.XmlDocument
        Private xmlNode As System.Xml.XmlNode
        Private nsmgr As System.Xml.XmlNamespaceManager

        ''' <summary>
        ''' Short type names tested by IS_IT5_Device_Plugin. Entries are compared with the last
        ''' dot-separated segment of a plugin's ToString text.
        ''' </summary>
        Private myPluginName_IT5_List As List(Of String) = New List(Of String)({"CIT5Ph42Plugin",
                                                                                "CIT5PhTLS13Plugin"
                                                                                })
        '----- 5.4.2 OAPI、オールドモデル・・・P42～P1.5

        Private myPluginName_IT6_2_3_List As List(Of String) = New List(Of String)({"CIT6Ph23Plugin",
                                                                                    "CIT6Ph232Plugin",
                                                                                    "CIT6Ph232MR1Plugin",
                                                                                    "CIT6Ph233Plugin"
                                                                                    })

        ''' <summary>
        ''' In local file management, plugins named here are passed over during the initial
        ''' searches. In the version branches they are either excluded from a re-search or, by their
        ''' absence, trigger one.
        ''' </summary>
        Private myPluginName_IT6_List As List(Of String) = New List(Of String)({"CEagleHPh10Plugin",
                                                                               "CSparrowPh20Plugin",
                                                                               "CSparrow2Ph20Plugin",
                                                                               "CDenebMLK2Ph20Plugin",
                                                                               "CEagleBKPlugin",
                                                                               "CSparrowBKPlugin",
                                                                               "CHeliosMLKPlugin"
                                                                               })

        ''' <summary>
        ''' Names tested by IS_IT6_20MR3_Device_Plugin. This is also one of the four lists that
        ''' decide whether GetPlugin queries the device.
        ''' </summary>
        Private myPluginName_IT6_20MR3_List As List(Of String) = New List(Of String)({"CEagleHPh10MR3Plugin",
                                                                                      "CSparrowPh20MR3Plugin",
                                                                                      "CDenebMLKPh20MR3Plugin",
                                                                                      "CEagleBK10MR3Plugin",
                                                                                      "CSparrowBK10MR3Plugin",
                                                                                      "CHeliosMLK10MR3Plugin"
                                                                                      })


        '---------------------------------------------------------------------------
        ' プラグイン呼出しコンストラクタ
        '---------------------------------------------------------------------------
        Public Overrides Function initPluginClass() As AbstractPluginFileCollection
            ' Builds the plugin file collection from the plugins folder for the inherited
            ' sysOIDForCall and stores it in m_PluginFileCollection, which GetPlugin and
            ' GetPluginFileList read. The function returns Nothing on every path, so callers get
            ' the collection through GetPluginFileList.
            Dim target_dir As String = CConst.PLUGINS_PATH

            '-- 対象ディレクトリの存在し無ければ例外発生
            If (System.IO.Directory.Exists(target_dir) = False) Then
                ' Thrown before any collection is built, so m_PluginFileCollection keeps its
                ' previous value when the folder is missing.
                Throw New System.ApplicationException("Path not found")
            End If

            Dim dllList As String() = System.IO.Directory.GetFiles(target_dir, "*.dll")

            ' 1)CPluginFileCollectionを生成する
            m_PluginFileCollection = New CPluginFileCollection(target_dir, sysOIDForCall)

            Return Nothing

        End Function

        'Add IT-7.0
        Public Shared Function ReinitPluginClass(ByVal sysOID As String) As Boolean
            ' Loads the plugin files that target the given sysOID and appends each one to the
            ' existing collection. Nothing is removed or deduplicated, so repeated calls for the
            ' same OID add the same files again. The collection must already exist (for example
            ' from initPluginClass), or Add throws. Returns True whenever no exception occurs.
            Dim target_dir As String = CConst.PLUGINS_PATH

            '-- 対象ディレクトリの存在し無ければ例外発生
            If (System.IO.Directory.Exists(target_dir) = False) Then
                Throw New System.ApplicationException("Path not found")
            End If

            Dim dllList As String() = System.IO.Directory.GetFiles(target_dir, "*.dll")

            Dim newPluginFileCollection As New CPluginFileCollection(target_dir, sysOID)
            For Each pluginFile As AbstractPluginFile In newPluginFileCollection
                m_PluginFileCollection.Add(pluginFile)
            Next

            Return True
        End Function

        '---------------------------------------------------------------------------
        ' IPolicyを継承したプラグインの取得関数
        '　IPolicy取得時に前提とする引数
        '　引数1:取得対象のデバイス管理情報を保持するクラス
        ' 　IPolicy取得時の前提とする戻り値
        '　戻り値：IPolicyを継承したプラグインのクラス
        '---------------------------------------------------------------------------
        Public Overrides Function GetPlugin(ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo,
                                            ByVal _iOption As String) As InterfaceDefine.AbstractDevicePlugin
            ' The result. It stays Nothing when no plugin file targets the OID, and then the
            ' settings at the end are not applied.
            Dim PolicyPuluginObj As InterfaceDefine.AbstractDevicePlugin = Nothing
            Dim pluginFile As CPluginFile = Nothing
            ' Holds candidates during the version branches, so the current choice is replaced only
            ' where a branch assigns it.
            Dim oldPolicyPuluginObj As InterfaceDefine.AbstractDevicePlugin = Nothing

            Dim sysOID As String = _DeviceManagementInfo.SysObjectId
            ' Every search below uses this OID, built from the sysObjectID and the option string,
            ' rather than the raw sysObjectID.
            Dim nidOID As String = Bt.Psa.V4.PluginImpl.IOption.CConvForIOpt.ConvertToIOptionOid(sysOID, _iOption)

            '--- 1)すべてのプラグインファイルのエントリーを探す
            For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1

                '--- 2)ターゲットされているファイルコレクションを探す（完全一致）--- 1.Locaol ---
                If m_PluginFileCollection(loopCnt).IsTarget(nidOID) Then
                    '--- 3)ログインビジネスクラスの実体化
                    PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                    ' Under local file management, a matching IT6-list plugin is passed over in
                    ' favour of a later match. Continue For leaves it in PolicyPuluginObj, so if
                    ' no later entry matches it is still the result, and the wildcard pass below
                    ' is skipped.
                    If _DeviceManagementInfo.IsLocalFileManagement Then
                        If IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) Then
                            '--- ターゲットされていない　※次へ
                            Continue For
                        Else
                            Exit For
                        End If
                    Else
                        ' Outside local file management, the first exact match wins.
                        Exit For
                    End If
                End If
            Next

            '--- 1)すべてのプラグインファイルのエントリーを探す
            If PolicyPuluginObj Is Nothing Then
                ' The wildcard pass runs only when the exact pass produced nothing, so any exact
                ' result takes precedence over IsTargetEx matches.
                For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1

                    '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 1.Locaol ---
                    If m_PluginFileCollection(loopCnt).IsTargetEx(nidOID) Then
                        '--- 3)ログインビジネスクラスの実体化
                        PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                        ' Applies the same local-file-management skip as the exact pass.
                        If _DeviceManagementInfo.IsLocalFileManagement Then
                            If IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) Then
                                '--- ターゲットされていない　※次へ
                                Continue For
                            Else
                                Exit For
                            End If
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If

            ' The device is queried only for an action call on a networked device. Local file
            ' management, a Nothing HostAddress or an empty HostAddress skip the query and keep
            ' the plugin chosen above.
            If IsCallForAction AndAlso Not (_DeviceManagementInfo.IsLocalFileManagement _
                                            OrElse _DeviceManagementInfo.HostAddress Is Nothing _
                                            OrElse _DeviceManagementInfo.HostAddress.Equals("")) Then
                ' Only plugins whose short name is in one of the four lists are re-checked against
                ' the device. Any other plugin, or no plugin, is returned as found.
                If Not PolicyPuluginObj Is Nothing AndAlso (IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) _
                    Or IS_IT6_20MR3_Device_Plugin(PolicyPuluginObj.ToString) _
                    Or IS_IT5_Device_Plugin(PolicyPuluginObj.ToString) _
                    Or IS_IT6_2_3_Device_Plugin(PolicyPuluginObj.ToString)) Then

                    '実機へ問い合わせを行う
                    Dim backupPolicyPuluginObj As InterfaceDefine.AbstractDevicePlugin = PolicyPuluginObj

                    ' Any exception in the ping, the request, the parsing or a re-search lands in
                    ' the Catch. That includes Integer.Parse failing on non-numeric version text.
                    Try
                        Dim reply As System.Net.NetworkInformation.PingReply
                        Using ping As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping
                            ' A 1000 ms ping gates the HTTP request. An unreachable host skips the
                            ' version check and leaves the earlier choice in place.
                            reply = ping.Send(_DeviceManagementInfo.HostAddress, 1000)
                        End Using

                        If reply.Status = Net.NetworkInformation.IPStatus.Success Then

                            ' A hostname or IPv4 text yields False and uses the unbracketed URL.
                            If IsV6Address(_DeviceManagementInfo.HostAddress) Then
                                oXmlDoc = OpenAPISDK.BaseLayer.Discovery.DeviceDescription.GetDeviceCapabilityByHttp(String.Format(URLv6, _DeviceManagementInfo.HostAddress), m_TimeOut, "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1)")
                            Else
                                oXmlDoc = OpenAPISDK.BaseLayer.Discovery.DeviceDescription.GetDeviceCapabilityByHttp(String.Format(URL, _DeviceManagementInfo.HostAddress), m_TimeOut, "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1)")
                            End If

                            ' A missing document, Major node or Minor node ends the check without
                            ' changing the chosen plugin.
                            If Not oXmlDoc Is Nothing Then
                                nsmgr = New System.Xml.XmlNamespaceManager(oXmlDoc.NameTable)
                                ' The prefix 'ab' maps the UPnP device namespace so the XPath can
                                ' address the namespaced Configuration/Version elements. Without
                                ' it, SelectSingleNode would not match them.
                                nsmgr.AddNamespace("ab", "urn:schemas-upnp-org:device-1-0")
                                xmlNode = oXmlDoc.SelectSingleNode("//ab:Configuration/ab:Version/ab:Major/text()", nsmgr)
                                If Not xmlNode Is Nothing Then
                                    m_OAPI_Major = xmlNode.Value
                                    xmlNode = oXmlDoc.SelectSingleNode("//ab:Configuration/ab:Version/ab:Minor/text()", nsmgr)
                                    If Not xmlNode Is Nothing Then
                                        m_OAPI_Minor = xmlNode.Value

                                        ' Parsed for the range branches. The exact branches
                                        ' compare the raw text instead, so '06' matches no exact
                                        ' pair yet parses as 6.
                                        Dim OAPIMajor As Integer = Integer.Parse(m_OAPI_Major)
                                        Dim OAPIMinor As Integer = Integer.Parse(m_OAPI_Minor)

                                        ' Branch order matters: the exact text pairs are tested
                                        ' first, then the major-7 ranges. The final ElseIf handles
                                        ' every other version, but only when the current plugin is
                                        ' not in the IT6 list.
                                        If m_OAPI_Major.Equals(m_IT5_4_2_OAPI_MAJOR) AndAlso m_OAPI_Minor.Equals(m_IT5_4_2_OAPI_MINOR) Then
                                            '------ 5.4.2 OAPI、オールドモデル（IT5） ------
                                            '５．４．２ プラグイン
                                            ' Loop を 抜けた場合、　oldPolicyPuluginObj は NULL 参照
                                            For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                '--- 2)ターゲットされているファイルコレクションを探す（完全一致）--- 1.Locaol ---
                                                If m_PluginFileCollection(loopCnt).IsTarget(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                    '5.4.2 OAPI、オールドモデルのプラグイン以外
                                                    If Not IS_IT5_TLS13_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        ' Stops at the first exact match that is not the
                                                        ' TLS13 plugin. If every exact match is that plugin,
                                                        ' the last one created stays in oldPolicyPuluginObj.
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                            ' The wildcard fallback runs only when no file matched
                                            ' exactly.
                                            If oldPolicyPuluginObj Is Nothing Then
                                                For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                    '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 1.Locaol ---
                                                    If m_PluginFileCollection(loopCnt).IsTargetEx(nidOID) Then
                                                        '--- 3)ログインビジネスクラスの実体化
                                                        oldPolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                        '5.4.2 OAPI、オールドモデルのプラグイン以外
                                                        If Not IS_IT5_TLS13_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                            End If

                                            ' Assigns unconditionally. If no file matched in
                                            ' either pass, this sets the result to Nothing and
                                            ' discards the plugin found earlier.
                                            PolicyPuluginObj = oldPolicyPuluginObj
                                        ElseIf m_OAPI_Major.Equals(m_IT5_TLS13_OAPI_MAJOR) AndAlso m_OAPI_Minor.Equals(m_IT5_TLS13_OAPI_MINOR) Then
                                            '------ TLS13 OAPI（IT5） ------
                                            ' Loop を 抜けた場合、　oldPolicyPuluginObj は NULL 参照
                                            For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                '--- 2)ターゲットされているファイルコレクションを探す（完全一致）--- 1.Locaol ---
                                                If m_PluginFileCollection(loopCnt).IsTarget(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                    '5.4.2 OAPI、オールドモデルのプラグイン以外
                                                    If Not IS_IT5_42_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        ' Mirrors the branch above with the roles swapped:
                                                        ' here the CIT5Ph42Plugin is the one passed over.
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                            If oldPolicyPuluginObj Is Nothing Then
                                                For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                    '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 1.Locaol ---
                                                    If m_PluginFileCollection(loopCnt).IsTargetEx(nidOID) Then
                                                        '--- 3)ログインビジネスクラスの実体化
                                                        oldPolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                        '5.4.2 OAPI、オールドモデルのプラグイン以外
                                                        If Not IS_IT5_42_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                            End If

                                            ' As in the branch above, if nothing matched, this
                                            ' sets the result to Nothing.
                                            PolicyPuluginObj = oldPolicyPuluginObj
                                        ElseIf m_OAPI_Major.Equals(m_IT6MR3_OAPI_MAJOR) AndAlso m_OAPI_Minor.Equals(m_IT6MR3_OAPI_MINOR) Then
                                            '------ IT6MR3 ------
                                            '６．２．０MR3
                                            If Not IS_IT6_20MR3_Device_Plugin(PolicyPuluginObj.ToString) Then
                                                ' Runs only when the current plugin is not in the
                                                ' MR3 list, and stops at the first exact match
                                                ' outside the IT6 list. If no file matches exactly,
                                                ' the earlier plugin stays.
                                                For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                    '--- 2)ターゲットされているファイルコレクションを探す（完全一致）--- 1.Locaol ---
                                                    If m_PluginFileCollection(loopCnt).IsTarget(nidOID) Then
                                                        '--- 3)ログインビジネスクラスの実体化
                                                        PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                        'IT6 プラグイン以外
                                                        If Not IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) Then
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                                ' PolicyPuluginObj was not cleared before the exact
                                                ' pass, so this wildcard pass runs only if a
                                                ' GetPlugin call there returned Nothing.
                                                If PolicyPuluginObj Is Nothing Then
                                                    For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                        '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 1.Locaol ---
                                                        If m_PluginFileCollection(loopCnt).IsTargetEx(nidOID) Then
                                                            '--- 3)ログインビジネスクラスの実体化
                                                            PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                            'IT6 プラグイン以外
                                                            If Not IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) Then
                                                                Exit For
                                                            End If
                                                        End If
                                                    Next
                                                End If
                                            End If

                                        ElseIf m_OAPI_Major.Equals(m_IT6_2_3_OAPI_MAJOR) AndAlso (OAPIMinor >= m_IT6_2_3_OAPI_MINOR_INT AndAlso OAPIMinor < m_IT6_2_3_2_OAPI_MINOR_INT) Then
                                            '------ IT6_2_3 ------
                                            '６．２．３
                                            '６．２．３．１
                                            For Each checkFile As CPluginFile In m_PluginFileCollection
                                                '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 2.OpenAPI model.non -- IT-6.0.2    
                                                If checkFile.IsTargetEx(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = checkFile.GetPlugin(nidOID)

                                                    ' Among wildcard matches, only CIT6Ph23Plugin is
                                                    ' accepted. If none is found, PolicyPuluginObj keeps
                                                    ' its earlier value. Example: Major '7', Minor '38'
                                                    ' gives 34 ≤ 38 < 42, which selects this branch.
                                                    If IS_IT6_23_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        PolicyPuluginObj = oldPolicyPuluginObj
                                                        Exit For
                                                    End If
                                                End If
                                            Next

                                        ElseIf m_OAPI_Major.Equals(m_IT6_2_3_2_OAPI_MAJOR) AndAlso (OAPIMinor >= m_IT6_2_3_2_OAPI_MINOR_INT AndAlso OAPIMinor < m_IT6_2_3_2MR1_OAPI_MINOR_INT) Then
                                            '------ IT6_2_3_2 ------
                                            '６．２．３．２
                                            For Each checkFile As CPluginFile In m_PluginFileCollection
                                                '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 2.OpenAPI model.non -- IT-6.0.2    
                                                If checkFile.IsTargetEx(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = checkFile.GetPlugin(nidOID)

                                                    ' Example: Minor '43' lands here because 42 ≤ 43 <
                                                    ' 45. Without a CIT6Ph232Plugin match, the earlier
                                                    ' plugin stays.
                                                    If IS_IT6_232_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        PolicyPuluginObj = oldPolicyPuluginObj
                                                        Exit For
                                                    End If
                                                End If
                                            Next

                                        ElseIf OAPIMajor = 7 AndAlso (OAPIMinor >= m_IT6_2_3_2MR1_OAPI_MINOR_INT AndAlso OAPIMinor < m_IT6_2_3_3_OAPI_MINOR_INT) Then
                                            '------ IT6_2_3_2MR1 ------
                                            '６．２．3.2MR1
                                            For Each checkFile As CPluginFile In m_PluginFileCollection
                                                '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 2.OpenAPI model.non -- IT-6.0.2    
                                                If checkFile.IsTargetEx(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = checkFile.GetPlugin(nidOID)

                                                    ' Example: Minor '47' lands here because 45 ≤ 47 <
                                                    ' 51. This branch and the next test the parsed
                                                    ' major, while the first range branch tests the
                                                    ' major text.
                                                    If IS_IT6_232MR1_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        PolicyPuluginObj = oldPolicyPuluginObj
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        ElseIf OAPIMajor = 7 AndAlso OAPIMinor >= m_IT6_2_3_3_OAPI_MINOR_INT Then
                                            '------ IT6_2_3_3 ------
                                            '６．２．3.3
                                            For Each checkFile As CPluginFile In m_PluginFileCollection
                                                '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 2.OpenAPI model.non -- IT-6.0.2    
                                                If checkFile.IsTargetEx(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    oldPolicyPuluginObj = checkFile.GetPlugin(nidOID)

                                                    ' Open-ended: any minor of 51 or more under major 7
                                                    ' selects CIT6Ph233Plugin, provided a wildcard match
                                                    ' of that type exists.
                                                    If IS_IT6_233_Device_Plugin(oldPolicyPuluginObj.ToString) Then
                                                        PolicyPuluginObj = oldPolicyPuluginObj
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        ElseIf Not IS_IT6_Device_Plugin(PolicyPuluginObj.ToString) Then
                                            '------ IT6 -------
                                            For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                '--- 2)ターゲットされているファイルコレクションを探す（完全一致）--- 1.Locaol ---
                                                If m_PluginFileCollection(loopCnt).IsTarget(nidOID) Then
                                                    '--- 3)ログインビジネスクラスの実体化
                                                    PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                    'IT6 MR3 プラグイン以外
                                                    If Not IS_IT6_20MR3_Device_Plugin(PolicyPuluginObj.ToString) Then
                                                        ' Reached for other versions, for example major 7
                                                        ' with a minor below 34 other than 16, or major 6
                                                        ' with a minor other than 13 or 15. The exact
                                                        ' re-search stops at the first match outside the MR3
                                                        ' list.
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                            ' As in the MR3 branch, this runs only if the exact
                                            ' pass left the result Nothing.
                                            If PolicyPuluginObj Is Nothing Then
                                                For loopCnt As Integer = 0 To m_PluginFileCollection.Count - 1
                                                    '--- 2)ターゲットされているファイルコレクションを探す（ワイルドカード）--- 1.Locaol ---
                                                    If m_PluginFileCollection(loopCnt).IsTargetEx(nidOID) Then
                                                        '--- 3)ログインビジネスクラスの実体化
                                                        PolicyPuluginObj = m_PluginFileCollection(loopCnt).GetPlugin(nidOID)

                                                        'IT6 MR3 プラグイン以外
                                                        If Not IS_IT6_20MR3_Device_Plugin(PolicyPuluginObj.ToString) Then
                                                            Exit For
                                                        End If
                                                    End If
                                                Next
                                            End If
                                        End If

                                    End If

                                End If
                            Else
                                '取得できなかった場合の処理
                                'インターネット未接続状態や、その他ネットワーク関連の問題の発生を想定
                            End If
                        End If

                    Catch ex As Exception
                        ' Restores the plugin found before the device query, undoing any
                        ' reassignment a branch made before the failure.
                        PolicyPuluginObj = backupPolicyPuluginObj
                    End Try

                End If
            End If

            ' The device info, the folder paths and the message box title from CConst are set just
            ' before returning, so any non-Nothing result carries them.
            If Not PolicyPuluginObj Is Nothing Then
                PolicyPuluginObj.TargetDeviceManagementInfo = _DeviceManagementInfo
                PolicyPuluginObj.DataFolderPath = CConst.DEVICE_DATA_FOLDER
                PolicyPuluginObj.MessageBoxTitle = CConst.TITLE_MESSAGEBOX
                PolicyPuluginObj.HelpFolderPath = CConst.HELP_FOLDER
                PolicyPuluginObj.LogFolderPath = CConst.LOG_FOLDER
            End If

            Return PolicyPuluginObj
        End Function

        '---------------------------------------------------------------------------
        ' プラグインファイルコレクションを取得する
        '---------------------------------------------------------------------------
        Public Overrides Function GetPluginFileList() As AbstractPluginFileCollection
            '--- PluginFileCollectionを返すだけ
            Return m_PluginFileCollection
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ５ ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：IT5ならTrue、それ以外は、False
        '---------------------------------------------------------------------------
        Private Function IS_IT5_Device_Plugin(ByVal strPlugin As String) As Boolean

            ' The lists are matched on the short type name alone, so a listed class name counts
            ' whatever namespace it comes from.
            Dim type As String = Me.GetPluginName(strPlugin)

            If myPluginName_IT5_List.Contains(type) Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ5 4.2 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT5_42_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)

            ' A case-sensitive match against a single name. Used to pass over this plugin in the
            ' branch for the 6/15 pair.
            If type.Equals("CIT5Ph42Plugin") Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ TLS13　ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT5_TLS13_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)
            ' Used to pass over this plugin in the branch for the 6/13 pair.
            If type.Equals("CIT5PhTLS13Plugin") Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ6.2.3 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT6_2_3_Device_Plugin(ByVal strPlugin As String) As Boolean

            Dim type As String = Me.GetPluginName(strPlugin)

            ' Together with the other three lists, this decides whether GetPlugin queries the
            ' device at all.
            If myPluginName_IT6_2_3_List.Contains(type) Then
                Return True
            End If

            Return False
        End Function
        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ6.2.3 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT6_23_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)
            ' Accepted only in the branch for minors 34 to 41 under major 7.
            If type.Equals("CIT6Ph23Plugin") Then
                Return True
            End If

            Return False
        End Function
        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ6.2.3.2 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT6_232_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)
            ' Accepted only in the branch for minors 42 to 44 under major 7.
            If type.Equals("CIT6Ph232Plugin") Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ6.2.3.2MR1 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT6_232MR1_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)
            ' Accepted only in the branch for minors 45 to 50 under major 7.
            If type.Equals("CIT6Ph232MR1Plugin") Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ6.2.3.3 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：True
        '---------------------------------------------------------------------------
        Private Function IS_IT6_233_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)
            ' Accepted only in the branch for minors of 51 and up under major 7.
            If type.Equals("CIT6Ph233Plugin") Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ６ ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：IT6ならTrue、それ以外は、False
        '---------------------------------------------------------------------------
        Private Function IS_IT6_Device_Plugin(ByVal strPlugin As String) As Boolean

            Dim type As String = Me.GetPluginName(strPlugin)

            ' Used both to skip plugins under local file management and to decide whether the
            ' version branches search again.
            If myPluginName_IT6_List.Contains(type) Then
                Return True
            End If

            Return False
        End Function

        '---------------------------------------------------------------------------
        ' 取得しようとしているプラグインがＩＴ６ MR3 ログインアクション 共通関数
        '　引数：チェックしたいプラグインの型名　String
        '　戻り値：IT6 MR3ならTrue、それ以外は、False
        '---------------------------------------------------------------------------
        Private Function IS_IT6_20MR3_Device_Plugin(ByVal strPlugin As String) As Boolean
            Dim type As String = Me.GetPluginName(strPlugin)

            ' Besides gating the device query, a match here is passed over during the exact
            ' re-search in the final version branch.
            If myPluginName_IT6_20MR3_List.Contains(type) Then
                Return True
            End If

            Return False
        End Function

        Private Function GetPluginName(ByVal strPlugin As String) As String
            strPlugin.Remove(0)
            strPlugin.Remove(strPlugin.Length - 1)
            ' Takes the text after the last dot. For a plugin whose ToString gives its
            ' namespace-qualified type name, this is the bare class name. Text without a dot is
            ' returned whole.
            Dim splitPlugin As String() = strPlugin.Split(".")
            Return splitPlugin(splitPlugin.Length - 1)
        End Function

        ''' <summary>
        ''' Returns True only for text that parses as an IPv6 address. Hostnames, IPv4 text and any
        ''' parsing exception all return False.
        ''' </summary>
        Private Shared Function IsV6Address(source As String) As Boolean
            Try
                Dim ip As Net.IPAddress = Net.IPAddress.None
                If Net.IPAddress.TryParse(source, ip) Then
                    If ip.AddressFamily = Net.Sockets.AddressFamily.InterNetworkV6 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace
