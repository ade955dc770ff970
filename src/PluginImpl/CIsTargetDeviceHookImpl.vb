' Decides whether every device in a list can be handled by a plugin for the selected kind of
' operation, either general user work or administrator work. The public IsTarget loads the device
' management collection once if no caller supplied it, then checks each Bean with the private
' IsTarget. That check finds or creates the matching management entry, applies its access limits,
' may swap the sysObjectID, and hands off to GetTargetPlubin to ask the plugin whether the needed
' function is available. myTarget, set through TargetAction, steers all three checks and starts as
' UnKnown, the general user case.
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Plugin


Namespace PluginImpl

    Public Class CIsTargetDeviceHookImpl
        Implements IIsTargetDeviceHook

        ''' <summary>
        ''' UnKnown and AddressAndUser share the value 0 and Admin is 1, so any test against UnKnown
        ''' also covers AddressAndUser.
        ''' </summary>
        Public Enum TargetType
            UnKnown

            ' アドレス帳とユーザー（一括コピーのコピーしすぎ？)
            AddressAndUser = UnKnown
            '管理者
            Admin
        End Enum

        ''' <summary>
        ''' Entries that the checks search and extend; filled through DevManagerInfo or loaded on
        ''' the first list check, and saved back when a new entry is added.
        ''' </summary>
        Private m_DeviceManagementInfo As CDeviceManagementInfoCollection

        Private myTarget As TargetType

        ' IsTargetDeviceHook
        Public Function IsTarget(ByVal DeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean)) As Boolean Implements IIsTargetDeviceHook.IsTarget
            Try
                ' Loaded only once; a collection set through DevManagerInfo beforehand is used as
                ' it is.
                If m_DeviceManagementInfo Is Nothing Then
                    'Bean でも行けますが、CDevcemanagementinfoで直接です。
                    m_DeviceManagementInfo = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, False)
                End If
                ' The list passes only if every device passes; the first failing device ends the
                ' check, and an empty list gives True.
                For Each OneBean As Bean In DeviceList
                    If IsTarget(OneBean) = False Then
                        Return False
                    End If
                Next 'loop for Bean Device
                Return True
            Catch ex As Exception
                ' Any exception, including one from a Nothing list or a failed load, is reported
                ' as False instead of reaching the caller.
                Return False
            End Try

        End Function

        Public WriteOnly Property DevManagerInfo() As CDeviceManagementInfoCollection Implements IIsTargetDeviceHook.DevManagerInfo
            Set(ByVal value As CDeviceManagementInfoCollection)
                m_DeviceManagementInfo = value
            End Set
        End Property

        Public WriteOnly Property TargetAction() As TargetType
            Set(ByVal value As TargetType)
                myTarget = value
            End Set
        End Property

#Region "field methods"
        ''' <summary>
        ''' 対象機器か否かの判定を行う
        ''' </summary>
        ''' <param name="target">判定するBean(デバイス情報)</param>
        ''' <returns>
        ''' <para>True:対象機種である</para>
        ''' <para>False:対象機種ではない</para>
        ''' </returns>
        ''' <remarks></remarks>
        Private Function IsTarget(ByVal target As Bean) As Boolean

            Dim macAddress As String = target.GetValueAsString("MacAddress")
            Dim hostAddress As String = target.GetValueAsString("HostAddress")
            Dim sysOID As String = target.GetValueAsString("sysObjectID")
            Dim strKey As String = target.GetValueAsString("Key")

            ' The key may be missing, but MAC address, host address and sysObjectID are all needed
            ' to match and classify the device.
            If macAddress Is Nothing OrElse sysOID Is Nothing OrElse hostAddress Is Nothing Then
                Return False    'データ無し
            End If

            Dim devicePAI As CDeviceManagementInfo

            'デバイス操作情報の検索
            devicePAI = SelectedDevicePAI(macAddress, hostAddress, strKey)
            'デバイスがみつかっていない場合には追加
            If devicePAI Is Nothing Then
                ' When no entry matches, one is built from the Bean with Count + 1 as its position
                ' argument, for example 4 when three entries exist; only a built entry is added,
                ' and the collection is saved at once.
                CPluginAppImpl.CreateDeviceManageInfoPlugin(m_DeviceManagementInfo.Count + 1, devicePAI, target, m_DeviceManagementInfo)
                If devicePAI IsNot Nothing Then
                    m_DeviceManagementInfo.Add(devicePAI)
                    m_DeviceManagementInfo.Save()
                End If
            End If

            '実行許可チェック
            If devicePAI.AccessLimitOn Then
                Dim isSetAdminnotAvailable As Boolean = False
                Dim isSetUsernotAvailable As Boolean = False
                ' Scanning stops at the first Nothing entry, so permissions after it are not
                ' looked at.
                For Each oPermission As CAccessPermission In devicePAI.AccessPermissionList
                    If oPermission Is Nothing Then
                        Exit For
                    End If

                    Select Case myTarget
                        ' For general users a device is excluded only when both the address book
                        ' and the user functions are denied; a denied AddBook alone still lets it
                        ' through to the plugin check.
                        Case TargetType.UnKnown
                            '管理者は見ないような雰囲気
                            If oPermission.HavePermission = False Then
                                If oPermission.FunctionKind = CEnumDefine.EFunction.AddBook Then
                                    isSetAdminnotAvailable = True
                                ElseIf oPermission.FunctionKind = CEnumDefine.EFunction.User Then
                                    isSetUsernotAvailable = True
                                End If
                            End If

                        Case TargetType.Admin
                            ' For administrators the first denied Admin permission rejects the
                            ' device immediately.
                            If oPermission.HavePermission = False Then
                                If oPermission.FunctionKind = CEnumDefine.EFunction.Admin Then
                                    Return False
                                End If
                            End If
                    End Select


                Next 'loop for Permisiionb
                If (isSetAdminnotAvailable AndAlso isSetUsernotAvailable) Then
                    'アドレス情報とユーザ情報が無ければ対象外
                    Return False
                End If
            End If

            ' Devices not managed through a local file may get a replacement sysObjectID from the
            ' Zeus5 utility; only a result that is neither Nothing nor empty replaces the one read
            ' from the Bean.
            If devicePAI.IsLocalFileManagement = False Then
                'pci 64bitの場合こっち
                Dim new_sysob As String = CUtilityForZeus5.ChangeSysOIDForZeus5_2nd(devicePAI, target.GetValueAsString("SnmpV3ContextName"), sysOID)
                If new_sysob <> Nothing Then sysOID = new_sysob

            End If

            '実行可能なプラグインが存在するかを確認
            Return GetTargetPlubin(sysOID, devicePAI)

        End Function


        ''' <summary>
        '''     対象の機器の格納されたCDeviceManagementInfoを返します。
        '''     内包するcom_settings内でhostが一致するデータを検索します
        ''' </summary>
        ''' <param name="strMacAddress">MacAddress</param>
        ''' <param name="strHostAddress">IPアドレス</param>
        ''' <returns>対象機種であれば CDeviceManagementInfoオブジェクトが返却されます。
        '''          対象の機種でなければ Nothingが返却されます。</returns>
        ''' <remarks></remarks>
        Private Function SelectedDevicePAI(ByVal strMacAddress As String, ByVal strHostAddress As String, ByVal strKey As String) As CDeviceManagementInfo
            If m_DeviceManagementInfo Is Nothing Then Return Nothing
            ' Entries are tried in index order and the first match wins. An entry with a key
            ' matches only on an equal key. An entry without one matches on MAC address plus
            ' either local file management or an equal host address, so a local file device is
            ' found even when its host address differs.
            For i As Integer = 0 To m_DeviceManagementInfo.Count - 1
                If m_DeviceManagementInfo.Item(i).DeviceKey IsNot Nothing AndAlso m_DeviceManagementInfo.Item(i).DeviceKey.Equals(strKey) Then
                    Return m_DeviceManagementInfo.Item(i)
                ElseIf (m_DeviceManagementInfo.Item(i).DeviceKey Is Nothing OrElse m_DeviceManagementInfo.Item(i).DeviceKey.Length = 0) _
                    AndAlso strMacAddress = m_DeviceManagementInfo.Item(i).MacAddress _
                    AndAlso (m_DeviceManagementInfo.Item(i).IsLocalFileManagement OrElse strHostAddress = m_DeviceManagementInfo.Item(i).HostAddress) Then
                    Return m_DeviceManagementInfo.Item(i)
                End If
            Next
            Return Nothing 'データなし

        End Function

        ''' <summary>
        ''' 対象機器に適用可能なプラグインの検索
        ''' </summary>
        ''' <param name="sysOID">対象機器のsysOID(もしくは機器を特定するための文字列)</param>
        ''' <param name="oDeviceManagementInfo">対象機器の機器情報</param>
        ''' <returns>
        ''' <para>True:対象機器に適用できるプラグインがあります</para>
        ''' <para>False:対象機器に適用できるプラグインがありません</para>
        ''' </returns>
        ''' <remarks></remarks>
        Private Function GetTargetPlubin(ByVal sysOID As String, ByVal oDeviceManagementInfo As CDeviceManagementInfo) As Boolean

            ''each plugin --- is Target.

            If oDeviceManagementInfo Is Nothing Then
                Return False
            End If

            ' Devices managed through a local file never qualify for administrator work.
            If myTarget = TargetType.Admin Then
                If oDeviceManagementInfo.IsLocalFileManagement Then
                    Return False
                End If

            End If

            ' The plugin control is chosen by the possibly replaced sysOID, while the plugin is
            ' picked from the entry and its iOption.
            Dim oAbstractPluginControl As AbstractPluginControl = AbstractPluginControl.CreateInstance(sysOID)
            Dim plugin As AbstractDevicePlugin = Nothing

            If oAbstractPluginControl IsNot Nothing Then
                plugin = oAbstractPluginControl.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)

                If plugin IsNot Nothing Then
                    'Loadconfig変数が格納されていない場合はロードする
                    If (oDeviceManagementInfo.LoadConfigList.Count < 4) Then
                        ' A load config list with fewer than four entries is treated as not loaded
                        ' and is rebuilt from the plugin using the entry's stored SysObjectId, not
                        ' the sysOID argument.
                        oDeviceManagementInfo.LoadConfigList.Clear()
                        oDeviceManagementInfo.InitLoadConfig(plugin, oDeviceManagementInfo.SysObjectId)
                    End If

                    '実行可能かの判定
                    If myTarget = TargetType.UnKnown Then                       '一般ユーザ
                        ' A missing control or plugin, or a missing function, falls through to
                        ' False.
                        If plugin.CanOperateFunction(CEnumDefine.EFunction.User, sysOID) = True OrElse plugin.CanOperateFunction(CEnumDefine.EFunction.AddBook, sysOID) = True Then
                            Return True
                        End If
                    ElseIf myTarget = TargetType.Admin Then
                        If plugin.CanOperateFunction(CEnumDefine.EFunction.Admin, sysOID) = True Then
                            Return True
                        End If
                    End If
                End If
            End If

            Return False
        End Function

#End Region
    End Class
End Namespace
