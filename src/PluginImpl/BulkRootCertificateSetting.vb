' Runs a plugin action that drives a wizard for setting root certificates on many managed devices
' at once, and supplies a device-import hook that rebuilds device beans from two older device
' stores. The host calls Init, assigns DeviceManagementInfoList and DeviceKeyList, then calls
' Execute. Execute clears selections, gives each known device its own access-history bean, checks
' that at least one device qualifies, and runs CWizardControl. The wizard calls back through four
' handlers that raise OnDeviceInfoEditLock and OnAccess or save device-list changes, and OnExit
' follows when the wizard returns. Device identity throughout is the MAC address string joined
' directly to the host address.
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent
Imports DRADEVIO.bt.psa.PluginFunction.BulkRootCertificateSetting.GUI
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core

Namespace PluginImpl
    ''' <summary>
    ''' Holds state between Init and Execute: the error level and message read by GetLastErrorLevel
    ''' and GetLastErrorMessage, the device collections set by the host, and a per-device history
    ''' bean table that OnSetDeviceAccess fills in while the wizard runs.
    ''' </summary>
    Public Class CBulkRootCertificateSetting : Implements IMyAction

#Region "Member definition"
        Private m_actionid As String
        Private m_AccessInfo As Bean
        Private m_AppContext As Bean
        Private m_ErrorInfo As String
        Private m_ErrorMsg As String
        ''' <summary>
        ''' Set only by the constructor; when False, Execute refuses to run and records a
        ''' warning-level error without touching any device state.
        ''' </summary>
        Private m_CanLoad As Boolean
        Private m_IsAlive As Boolean

        ''' <summary>
        ''' Must be assigned before Execute; if it is Nothing, the first ClearSelect1 call throws,
        ''' and the inner Catch turns that into a warning carrying the exception message.
        ''' </summary>
        Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
        'Key=Index,Value=Bean
        Private m_DeviceKeyList As Hashtable
        'HisotryList
        Private m_AccessHistoryBeanList As Hashtable
        'Const String
        Private Const DEF_USERCANCEL As String = "User Cancel"

#End Region

        Public ReadOnly Property ActionId() As String Implements IMyAction.ActionId
            Get
                ' Read from the current app context on every call, so a later ChangeAppContext
                ' changes the id that Execute compares against and that lock events carry.
                Return m_AppContext.GetValueAsString("actionid")
            End Get
        End Property

        Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements IMyAction.ChangeAppContext
            m_AppContext = AppContext
        End Sub

        Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState
        End Sub

        Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit
        End Function

        Public Sub DoQuit() Implements IMyAction.DoQuit

        End Sub

        Public Function Execute(ByVal parent As System.Windows.Forms.Form) As Boolean Implements IMyAction.Execute
            ' Checked before the Try, so on this path no handlers are attached and no history is
            ' rebuilt.
            If Not m_CanLoad Then
                m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchMaintenance")
                m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
                Return False
            End If

            ' Declared outside the outer Try so the Finally block can detach handlers even when
            ' the wizard throws or an early Return runs.
            Dim wizCtrl As CWizardControl = Nothing
            Try
                Dim oAppOption As v2.Plugin.InterfaceDefine.AppOption.CAppOption
                Try
                    'AppOption
                    oAppOption = v2.Plugin.InterfaceDefine.AppOption.CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)
                    'Select状態のクリア
                    m_DeviceManagementInfoList.ClearSelect1()
                    m_DeviceManagementInfoList.ClearSelect2()

                    ' Needs Init to have run first, since Init creates the history table and
                    ' stores the access bean that each device entry is copied from.
                    Me.MakeAccessHistoryBeanList()

                    Dim useDeviceList As CDeviceManagementInfoCollection
                    ' Any other action id returns False with the error values left as Init or an
                    ' earlier run set them, by default the info level and "User Cancel".
                    If Me.ActionId.Equals("bulkrootcertificatesetting") Then
                        ' With no device passing the support filter, the wizard is never created
                        ' and a warning is recorded instead.
                        useDeviceList = clearNotSupportDevice(Me.m_DeviceManagementInfoList)
                        If useDeviceList Is Nothing OrElse useDeviceList.Count < 1 Then
                            Me.m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
                            Me.m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
                            Return False
                        End If

                        'Wizardの実行
                        wizCtrl = New CWizardControl(m_DeviceManagementInfoList, CConst.GUI_FORM_SETTING_PATH, oAppOption)
                        ' These four handlers are the only route by which the wizard's lock,
                        ' access and save requests reach this class; the Finally removes them
                        ' again so the control keeps no references to this instance afterwards.
                        AddHandler wizCtrl.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                        AddHandler wizCtrl.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                        AddHandler wizCtrl.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                        AddHandler wizCtrl.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                        wizCtrl.Execute()

                        'Complate
                        Dim tmpArg As New DeviceAccessEventArgs(m_AccessInfo)
                        tmpArg.IsEnd = True
                        RaiseEvent OnExit(Me, tmpArg)
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                    SetErrorInfo(CConst.ErrorLvInfo.W, ex.Message)
                    Return False
                End Try
            Finally
                If Not wizCtrl Is Nothing Then
                    RemoveHandler wizCtrl.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                    RemoveHandler wizCtrl.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                    RemoveHandler wizCtrl.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                    RemoveHandler wizCtrl.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                End If
            End Try

        End Function

        Public ReadOnly Property ExtensionId() As String Implements IMyAction.ExtensionId
            Get
                Return m_AppContext.GetValueAsString("extensionid")
            End Get
        End Property

        Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
            Return m_ErrorInfo
        End Function

        Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
            Return m_ErrorMsg
        End Function

        ''' <summary>
        ''' Resets the reported error to info level with "User Cancel", so a run that exits without
        ''' setting its own error reads as a user cancellation. It also replaces the history table,
        ''' dropping entries from any earlier run.
        ''' </summary>
        Public Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements IMyAction.Init
            m_AppContext = AppContext
            m_AccessInfo = accessInfoBean
            m_actionid = m_AppContext.GetValueAsString("actionid")
            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString
            m_ErrorMsg = DEF_USERCANCEL
            m_IsAlive = False

            'HistoryBeanList
            m_AccessHistoryBeanList = New Hashtable

            Return True
        End Function

        Public Function IsAlive() As Boolean Implements IMyAction.IsAlive
            Return m_IsAlive
        End Function

        Public Event OnAccess As EventHandler(Of DeviceAccessEventArgs) Implements pluginEvent.DeviceAccess.OnAccess
        Public Event OnDeviceInfoChanged As EventHandler(Of DeviceInfoChangedEventArgs) Implements pluginEvent.DeviceInfo.OnDeviceInfoChanged
        Public Event OnDeviceInfoEditLock As EventHandler(Of EditLockEventArgs) Implements pluginEvent.DeviceInfo.OnDeviceInfoEditLock
        Public Event OnExit As EventHandler(Of DeviceAccessEventArgs) Implements pluginEvent.AppEvent.OnExit

        Public ReadOnly Property PluginId() As String Implements IMyAction.PluginId
            Get
                Return m_AppContext.GetValueAsString("pluginid")
            End Get
        End Property

        Public ReadOnly Property TargetDeviceList() As System.Collections.Specialized.StringCollection Implements IMyAction.TargetDeviceList
            Get
                Return Nothing
            End Get
        End Property

#Region " IDisposable support "
        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' This code added by Visual Basic to correctly implement the disposable pattern.

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

        ''' <summary>
        ''' Stores the level as the enum member's name string, which is the form GetLastErrorLevel
        ''' returns.
        ''' </summary>
        Private Sub SetErrorInfo(ByVal eErrLv As CConst.ErrorLvInfo, ByVal sErrMsg As String)
            m_ErrorInfo = eErrLv.ToString
            m_ErrorMsg = sErrMsg
        End Sub

        Public Property DeviceManagementInfoList() As CDeviceManagementInfoCollection
            Get
                Return m_DeviceManagementInfoList
            End Get
            Set(ByVal value As CDeviceManagementInfoCollection)
                m_DeviceManagementInfoList = value
            End Set
        End Property

        'Key=MacAddress+IPaddress
        Public Property DeviceKeyList() As Hashtable
            Get
                Return m_DeviceKeyList
            End Get
            Set(ByVal value As Hashtable)
                m_DeviceKeyList = value
            End Set
        End Property

        'Lock
        Public Sub OnSetDeviceLock(ByVal targetInfo As CDeviceManagementInfo, ByVal releaseLock As Boolean)

            ' Devices without an entry in DeviceKeyList are skipped silently, so no lock event is
            ' raised for them. For example, MacAddress "M1" with HostAddress "H1" looks up the key
            ' "M1H1".
            If Not m_DeviceKeyList.ContainsKey(targetInfo.MacAddress & targetInfo.HostAddress) Then
                Return
            End If

            Dim targetBean As Bean = DirectCast(m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
            Dim key As String = targetBean.GetValueAsString("Key")
            ' The lock event carries the stored device bean's "Key" value rather than the MAC and
            ' host string, together with the plugin, extension and action ids read from the app
            ' context.
            Dim args As EditLockEventArgs = New EditLockEventArgs(key, Me.PluginId, Me.ExtensionId, Me.ActionId, releaseLock)
            RaiseEvent OnDeviceInfoEditLock(Me, args)
        End Sub

        'SetAccess Process
        Public Sub OnSetDeviceAccess(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal nStatus As Integer, ByVal sMsg As String, ByVal sMsg2 As String)
            'Get accessInfoBean
            Dim accessInfoBean As Bean = DirectCast(m_AccessHistoryBeanList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
            ' Normally found, because MakeAccessHistoryBeanList seeded every DeviceKeyList key; a
            ' device missing from the table gets a new Copy of the access bean here, stored so
            ' that its later end call updates the same bean.
            If accessInfoBean Is Nothing Then
                accessInfoBean = CType(m_AccessInfo.Copy, Bean)
                m_AccessHistoryBeanList(targetInfo.MacAddress & targetInfo.HostAddress) = accessInfoBean
            End If

            ' A start call and an end call for the same device fill StartDatetime and EndDatetime
            ' on one bean, since both reach it through the same key.
            If isEnd Then
                accessInfoBean.SetValue("EndDatetime", Now)
            Else
                accessInfoBean.SetValue("StartDatetime", Now)
            End If

            '----Get bean using device key
            Try
                ' If the device has no DeviceKeyList entry, the lookup yields Nothing and the next
                ' line throws; the empty Catch then leaves Key, Status and Description1 unset, but
                ' the access event below is still raised with the timestamp.
                Dim devicebean As Bean = DirectCast(m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
                accessInfoBean.SetValue("Key", devicebean.GetValueAsString("Key"))
                accessInfoBean.SetValue("Status", nStatus)
                accessInfoBean.SetValue("Description1", sMsg)
            Catch ex As Exception
            End Try

            '----Make deviceAccessEventArgument
            Dim args As DeviceAccessEventArgs = New DeviceAccessEventArgs(accessInfoBean)
            'set IsEnd
            args.IsEnd = isEnd

            ' Raised once per call, so the host sees one start event and one end event per device
            ' when the wizard reports both.
            RaiseEvent OnAccess(Me, args)
        End Sub

        'ReleaseLock
        Public Sub OnReleaseDeviceLock(ByVal targetInfoList As CDeviceManagementInfoCollection)
            ' Unlike OnSetDeviceLock there is no ContainsKey check here, so each device in the
            ' list must have a DeviceKeyList entry; otherwise the lookup yields Nothing and
            ' GetValueAsString throws to the caller. Every event passes True as the release flag.
            For Each targetInfo As CDeviceManagementInfo In targetInfoList
                Dim targetBean As Bean = DirectCast(m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
                Dim key As String = targetBean.GetValueAsString("Key")
                Dim args As EditLockEventArgs = New EditLockEventArgs(key, Me.PluginId, Me.ExtensionId, Me.ActionId, True)
                RaiseEvent OnDeviceInfoEditLock(Me, args)
            Next
        End Sub

        Public Sub OnChangeDeviceManagement(ByVal _DeviceManagementInfo As CDeviceManagementInfo)
            ' Loads the saved device list from CConst.DEVICE_LIST_PATH on each call, applies the
            ' one changed device and saves it back, so each wizard change is persisted immediately
            ' rather than batched.
            Dim resultList As CDeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)
            resultList.Update(_DeviceManagementInfo)
            resultList.Save()
        End Sub

        Public Sub OnGetPluginEvent(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByRef oPlugin As v2.Plugin.InterfaceDefine.AbstractDevicePlugin)
            Dim plg As v4.Core.Plugin.AbstractPluginControl
            ' Picks the plugin control by the device's SysObjectId and hands the resulting device
            ' plugin back through the ByRef argument.
            plg = Core.Plugin.AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
            oPlugin = plg.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)
        End Sub

        'Return DeviceList
        Private m_DeviceList As List(Of Bean)
        Public Property DeviceList() As List(Of Bean)
            Get
                Return Me.m_DeviceList
            End Get
            Set(ByVal value As List(Of Bean))
                Me.m_DeviceList = value
            End Set
        End Property

        Private Sub MakeAccessHistoryBeanList()
            ' Cleared first so dates and statuses from an earlier Execute do not carry over into
            ' this run.
            m_AccessHistoryBeanList.Clear()
            If m_DeviceKeyList Is Nothing Then
            Else
                Dim deviceKey As String
                ' Each key gets its own Copy of the access bean, so later SetValue calls in
                ' OnSetDeviceAccess change the history of one device only. With no DeviceKeyList
                ' the table stays empty and OnSetDeviceAccess creates entries on demand.
                For Each deviceKey In m_DeviceKeyList.Keys
                    m_AccessHistoryBeanList(deviceKey) = m_AccessInfo.Copy
                Next
            End If
        End Sub

        ''' <summary>
        ''' CanExecute defaults to True, and the initial error values match those set by Init.
        ''' </summary>
        Public Sub New(Optional ByVal CanExecute As Boolean = True)
            m_CanLoad = CanExecute

            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString
            m_ErrorMsg = DEF_USERCANCEL
        End Sub

        ''' <summary>
        ''' Builds a new collection of copies of the qualifying devices without adding to or
        ''' removing from the input. A device is dropped if it is hidden from the list, has no load
        ''' configuration, cannot operate the RootCertificateSetting function, uses local file
        ''' management, or has access limits without Read permission.
        ''' </summary>
        Private Function clearNotSupportDevice(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As CDeviceManagementInfoCollection
            Dim retCollection As New CDeviceManagementInfoCollection
            For Each dmi As CDeviceManagementInfo In _DeviceManagementInfoCollection
                If dmi.ShowOnList = False Then
                    '削除対象
                Else
                    If dmi.LoadConfigList.Count > 0 Then
                        ' Any exception while reading a device's configuration or permissions
                        ' drops just that device, and the loop continues with the next one.
                        Try
                            If dmi.LoadConfigList.ItemByFunction(v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.RootCertificateSetting).CanOperate = True AndAlso dmi.IsLocalFileManagement = False Then
                                If dmi.AccessLimitOn = True AndAlso dmi.AccessPermissionList.ItemByFunction(v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Read).HavePermission = False Then
                                    Continue For
                                End If
                                retCollection.Add(dmi.Copy)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next

            Return retCollection
        End Function

    End Class

    ''' <summary>
    ''' Supplies the host's import step with devices read from older stores, each built from a Copy
    ''' of the seed bean given to Init.
    ''' </summary>
    Public Class CDeviceImportHookImpl : Implements pluginInterface.IDeviceImportHook
        Private m_AppContext As Bean
        Private m_NewDeviceSeed As Bean
        Private m_PluginFolder As String

        Public Sub New()
        End Sub

        '初期化
        Public Function Init(ByVal AppContext As Bean, ByVal NewDeviceSeed As Bean) As Boolean Implements pluginInterface.IDeviceImportHook.Init
            m_AppContext = AppContext
            m_NewDeviceSeed = NewDeviceSeed
            m_PluginFolder = AppContext.GetValueAsString("PluginFolder")
            Return True
        End Function

        'DeviceDataImportPluginが呼ばれるようになったら旧アプリの登録デバイスリストを返す
        'なお、レジストレーション情報を返すこと
        Public Function GetOldVersionDeviceList() As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean) Implements DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface.IDeviceImportHook.GetOldVersionDeviceList
            Return GetOldAppDeviceList()
        End Function

        'アプリのデータ更新通知が来る
        Public Function NotifyRegisteredDevice(ByVal RegistedDeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean)) As Boolean Implements DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface.IDeviceImportHook.NotifyRegisteredDevice
            Return True
        End Function

#Region "旧アプリデータの読込み関連"
        Private Function GetOldAppDeviceList() As List(Of Bean)
            Dim resultList As New List(Of Bean)
            Dim bRet As Boolean = False
            'V1
            bRet = (ReadFromV1Psda(resultList)) Or (ReadFromV2Psda(resultList))

            If bRet = False Then
                Return resultList
            End If


            Return resultList

        End Function

        ''' <summary>
        ''' Returns False only when Load yields Nothing; a store that loads but holds no devices
        ''' returns True with nothing added.
        ''' </summary>
        Private Function ReadFromV1Psda(ByRef resultList As List(Of Bean)) As Boolean
            Dim oV1DMIList As CDeviceManagementInfoCollection = Nothing
            ' The False argument selects the first store; ReadFromV2Psda passes True.
            oV1DMIList = v4.Core.Main.CImportDeviceList.Load(False)

            If oV1DMIList Is Nothing Then
                Return False
            End If

            'import from V1
            Dim oSrcDMI As CDeviceManagementInfo = Nothing
            For Each oSrcDMI In oV1DMIList
                ' Each device starts from its own Copy of the seed, so any field the loop does not
                ' set keeps the seed's value.
                Dim newBean As Bean = m_NewDeviceSeed.Copy

                newBean.SetValue("Key", oSrcDMI.KeyIndex)
                newBean.SetValue("GroupName", oSrcDMI.GroupName)
                newBean.SetValue("RegistrationName", oSrcDMI.RegisterName)
                newBean.SetValue("HostAddress", oSrcDMI.HostAddress)
                newBean.SetValue("ModelName", oSrcDMI.ModelName)
                newBean.SetValue("AdministratorPassword", oSrcDMI.AdminInfo.Password)
                ' The SavePassword value is converted with CBool and stored as a Boolean.
                newBean.SetValue("IsAdminPasswordSaved", CBool(oSrcDMI.AdminInfo.SavePassword))

                Dim openApiBean As Bean
                ' The seed must hold an "OpenAPI" bean; it is read, filled with the OpenAPI login
                ' settings and written back under the same name.
                openApiBean = newBean.GetValueAsBean("OpenAPI")
                openApiBean.SetValue("IsOpenApiPasswordSaved", oSrcDMI.OpenApiInfo.SaveOpenApiUserPassword)
                openApiBean.SetValue("OpenApiLoginName", oSrcDMI.OpenApiInfo.OpenApiUserName)
                openApiBean.SetValue("OpenApiPassword", oSrcDMI.OpenApiInfo.OpenApiPassword)
                newBean.SetValue("OpenAPI", openApiBean)

                resultList.Add(newBean)
            Next
            oV1DMIList = Nothing

            Return True

        End Function

        ''' <summary>
        ''' Maps each device field for field exactly as ReadFromV1Psda does, but loads with True.
        ''' </summary>
        Private Function ReadFromV2Psda(ByRef resultList As List(Of Bean)) As Boolean
            Dim oDMIList As CDeviceManagementInfoCollection = Nothing
            oDMIList = v4.Core.Main.CImportDeviceList.Load(True)

            If oDMIList Is Nothing Then
                Return False
            End If

            'import from V2
            Dim oSrcDMI As CDeviceManagementInfo = Nothing
            For Each oSrcDMI In oDMIList
                Dim newBean As Bean = m_NewDeviceSeed.Copy

                newBean.SetValue("Key", oSrcDMI.KeyIndex)
                newBean.SetValue("GroupName", oSrcDMI.GroupName)
                newBean.SetValue("RegistrationName", oSrcDMI.RegisterName)
                newBean.SetValue("HostAddress", oSrcDMI.HostAddress)
                newBean.SetValue("ModelName", oSrcDMI.ModelName)
                newBean.SetValue("AdministratorPassword", oSrcDMI.AdminInfo.Password)
                newBean.SetValue("IsAdminPasswordSaved", CBool(oSrcDMI.AdminInfo.SavePassword))

                Dim openApiBean As Bean
                openApiBean = newBean.GetValueAsBean("OpenAPI")
                openApiBean.SetValue("IsOpenApiPasswordSaved", oSrcDMI.OpenApiInfo.SaveOpenApiUserPassword)
                openApiBean.SetValue("OpenApiLoginName", oSrcDMI.OpenApiInfo.OpenApiUserName)
                openApiBean.SetValue("OpenApiPassword", oSrcDMI.OpenApiInfo.OpenApiPassword)
                newBean.SetValue("OpenAPI", openApiBean)

                resultList.Add(newBean)
            Next
            oDMIList = Nothing
            Return True
        End Function

#End Region

    End Class
End Namespace
