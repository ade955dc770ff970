' Runs a multi-device date and time setting wizard as a plugin action and passes the wizard's
' callbacks on to the host as plugin events. The host creates the instance with New, sets
' DeviceManagementInfoList and DeviceKeyList, calls Init, then calls Execute. Execute checks that
' at least one device supports date setting, subscribes this class's handler methods to the
' wizard, runs the wizard and raises OnExit. While the wizard runs, those handlers turn its lock,
' access and device-change callbacks into OnDeviceInfoEditLock and OnAccess events or a saved
' device-list update. Both hashtables use a device's MacAddress followed by its HostAddress as the
' key, so one device maps to matching entries in each.
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.PluginFunction.MultiDateSetting
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace PluginImpl

    Public Class CMultiDateSetting
        Implements IMyAction
        Private m_actionid As String
        Private m_AccessInfo As Bean
        Private m_AppContext As Bean
        Private m_ErrorInfo As String
        Private m_ErrorMsg As String
        ''' <summary>
        ''' Set only by New; when False, Execute stops at once with a warning and does nothing else.
        ''' </summary>
        Private m_CanLoad As Boolean
        ''' <summary>
        ''' Assigned only False, in Init, so IsAlive reports False throughout.
        ''' </summary>
        Private m_IsAlive As Boolean
        Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
        ''' <summary>
        ''' Maps each MacAddress+HostAddress key to a device Bean whose "Key" value identifies the
        ''' device to the host in lock and access events; it is supplied from outside through
        ''' DeviceKeyList.
        ''' </summary>
        Private m_DeviceKeyList As Hashtable
        ''' <summary>
        ''' Per-device access history beans under the same keys as m_DeviceKeyList. Init creates the
        ''' table, MakeAccessHistoryBeanList refills it at each Execute, and OnSetDeviceAccess
        ''' updates it.
        ''' </summary>
        Private m_AccessHistoryBeanList As Hashtable
        ''' <summary>
        ''' Reported at info level until an error replaces it, so a run that records no error reads
        ''' as a user cancel.
        ''' </summary>
        Private Const DEF_USERCANCEL As String = "User Cancel"

        Public ReadOnly Property ActionId() As String Implements IMyAction.ActionId
            Get
                ' Read from the context on every access, so a context passed to ChangeAppContext
                ' after Init changes the id that Execute compares and that lock events carry.
                Return m_AppContext.GetValueAsString("actionid")
            End Get
        End Property
        Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements IMyAction.ChangeAppContext
            m_AppContext = AppContext
        End Sub

        Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState
            '何もしない
        End Sub

        ''' <summary>
        ''' With no body the function returns False, the Boolean default.
        ''' </summary>
        Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit

        End Function

        Public Sub DoQuit() Implements IMyAction.DoQuit
            '廃棄
        End Sub

        ''' <summary>
        ''' Returns True only for "multidatetimesetting" when the wizard returns without an
        ''' exception. Any other action id gives False with the error level and message as Init or
        ''' New set them; a thrown exception gives False with its message at warning level.
        ''' </summary>
        Public Function Execute(parent As Form) As Boolean Implements IMyAction.Execute
            Dim date_setting_wizard As PluginFunction.MultiDateSetting.UI.Wizard.CWizardControl = Nothing
            If m_CanLoad = False Then
                ' Checked before anything else, so a disabled instance never touches the device
                ' list or the history beans.
                m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchMaintenance")
                m_ErrorInfo = CConst.ErrorLvInfo.W.ToString()
                Return False
            End If
            Try

                '自動の時刻合わせとNTPタブのスイッチを別クラスで実装するためファイルパスを渡す
                Dim _AppOption As AppOption.CAppOption = AppOption.CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

                m_DeviceManagementInfoList.ClearSelect1()
                m_DeviceManagementInfoList.ClearSelect2()

                ' Must come after Init, which creates the history table; each Execute starts again
                ' from fresh copies of the access info.
                MakeAccessHistoryBeanList()

                If ActionId.Equals("multidatetimesetting") Then
                    ' The filtered copy only decides whether any device qualifies; the wizard
                    ' below still receives the full m_DeviceManagementInfoList.
                    Dim _SendNotSupportedDeviceInfo As CDeviceManagementInfoCollection = clearNotSupportDevice(m_DeviceManagementInfoList)
                    ' Stops with a warning when no device passes the filter, for example on an
                    ' empty list or one where every device is hidden.
                    If _SendNotSupportedDeviceInfo Is Nothing OrElse _SendNotSupportedDeviceInfo.Count < 1 Then
                        m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
                        m_ErrorInfo = CConst.ErrorLvInfo.W.ToString()
                        Return False
                    End If

                    date_setting_wizard = New PluginFunction.MultiDateSetting.UI.Wizard.CDateSettingMain(m_DeviceManagementInfoList, CConst.GUI_FORM_SETTING_PATH, _AppOption)
                    '２点日付・時刻参照
                    AddHandler date_setting_wizard.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                    '有効設定のコマンドを参照
                    AddHandler date_setting_wizard.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                    '排他ロック解除のコマンドを参照
                    AddHandler date_setting_wizard.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                    AddHandler date_setting_wizard.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                    date_setting_wizard.Execute()

                    ' Wraps the access info from Init with IsEnd True to mark the whole action as
                    ' finished, separate from the per-device OnAccess events.
                    Dim AccessEndEventArgs As pluginEvent.DeviceAccessEventArgs = New pluginEvent.DeviceAccessEventArgs(m_AccessInfo)
                    AccessEndEventArgs.IsEnd = True
                    ' OnExit is raised only on this success path; failures return without it.
                    RaiseEvent OnExit(Me, AccessEndEventArgs)
                    Return True
                End If
            Catch ex As Exception
                ' Replaces the level and message so callers see the exception text at warning
                ' level; control then reaches the final Return False.
                SetErrorInfo(CConst.ErrorLvInfo.W, ex.Message)
            Finally
                ' Runs on every exit from the Try once the wizard exists, including the Return
                ' True above, so later wizard events no longer reach this instance.
                If date_setting_wizard IsNot Nothing Then
                    RemoveHandler date_setting_wizard.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                    '有効設定のコマンドを参照
                    RemoveHandler date_setting_wizard.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                    '排他ロック解除のコマンドを参照
                    RemoveHandler date_setting_wizard.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                    RemoveHandler date_setting_wizard.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                End If
            End Try

            ' Reached for any action id other than the wizard's, or after an exception.
            Return False

        End Function

        Public ReadOnly Property ExtensionId() As String Implements IMyAction.ExtensionId
            Get
                Return m_AppContext.GetValueAsString("extensionid")
            End Get
        End Property

        Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
            ' Holds the info level set by New or Init until Execute records a warning.
            Return m_ErrorInfo
        End Function

        Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
            Return m_ErrorMsg
        End Function

        Public Function Init(AppContext As Bean, accessInfoBean As Bean) As Boolean Implements IMyAction.Init
            m_AppContext = AppContext
            m_AccessInfo = accessInfoBean
            m_actionid = m_AppContext.GetValueAsString("actionid")
            ' Resets the error state on every Init so a reused instance does not report the
            ' previous run's failure.
            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString()
            m_ErrorMsg = DEF_USERCANCEL
            m_IsAlive = False
            ' Init must precede Execute, because MakeAccessHistoryBeanList clears this table.
            m_AccessHistoryBeanList = New Hashtable
            Return True
        End Function

        '<summary>
        'プラグインがメイン処理をバックグラウンドで実行していてまだ何も返していない場合には True
        'Cancel ボタンの活性・非活性制御に使う
        ' - True : 動作中
        ' - False: 動作終了済 or 非動作中
        '</summary>
        Public Function IsAlive() As Boolean Implements IMyAction.IsAlive
            Return m_IsAlive
        End Function

        Public Event OnAccess As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnAccess

        Public Event OnDeviceInfoChanged As EventHandler(Of pluginEvent.DeviceInfoChangedEventArgs) Implements IMyAction.OnDeviceInfoChanged

        Public Event OnDeviceInfoEditLock As EventHandler(Of pluginEvent.EditLockEventArgs) Implements IMyAction.OnDeviceInfoEditLock

        Public Event OnExit As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnExit

        Public ReadOnly Property PluginId() As String Implements IMyAction.PluginId
            Get
                Return m_AppContext.GetValueAsString("pluginid")
            End Get
        End Property

        Public ReadOnly Property TargetDeviceList As System.Collections.Specialized.StringCollection Implements IMyAction.TargetDeviceList
            Get
                Return Nothing
            End Get
        End Property

#Region " IDisposable Support "
        ''' <summary>
        ''' Only records that Dispose has run; no resources are released.
        ''' </summary>
        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

        Private Sub SetErrorInfo(ByVal eErrLv As CConst.ErrorLvInfo, ByVal sErrMsg As String)
            ' Stores the enum member's name as the string that GetLastErrorLevel returns.
            m_ErrorInfo = eErrLv.ToString()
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

        Public Property DeviceKeyList() As Hashtable
            Get
                Return m_DeviceKeyList
            End Get
            Set(ByVal value As Hashtable)
                m_DeviceKeyList = value

            End Set
        End Property

        Public Sub OnSetDeviceLock(targetInfo As CDeviceManagementInfo, releaseLock As Boolean)

            ' Devices without an entry are ignored, so the host gets no lock event for them; for
            ' example, MacAddress "M" and HostAddress "H" are looked up as "MH".
            If m_DeviceKeyList.ContainsKey(targetInfo.MacAddress + targetInfo.HostAddress) = False Then

                Return
            End If
            Dim targetbean As Bean = CType(m_DeviceKeyList(targetInfo.MacAddress + targetInfo.HostAddress), Bean)
            Dim targetKeyValue As String = targetbean.GetValueAsString("Key")
            ' releaseLock is passed through unchanged, so the same handler both takes and releases
            ' a lock.
            Dim EditLockEventArgs As New pluginEvent.EditLockEventArgs(targetKeyValue, PluginId, ExtensionId, ActionId, releaseLock)

            '操作ロック解除イベント発生
            RaiseEvent OnDeviceInfoEditLock(Me, EditLockEventArgs)
        End Sub


        Public Sub OnSetDeviceAccess(targetInfo As CDeviceManagementInfo,
                                      isEnd As Boolean,
                                      nStatus As Integer, sMsg As String)

            Dim AccessStatusEventArgs As pluginEvent.DeviceAccessEventArgs
            ' A Hashtable returns Nothing for a missing key instead of throwing, and the next
            ' check relies on that.
            Dim AccessHistoryBean As Bean = CType(m_AccessHistoryBeanList(targetInfo.MacAddress + targetInfo.HostAddress), Bean)
            If AccessHistoryBean Is Nothing Then
                ' A device that was not in the table at Execute still gets its own copy of the
                ' access info, stored here so its later end call reuses it.
                AccessHistoryBean = CType(m_AccessInfo.Copy, Bean)
                m_AccessHistoryBeanList(targetInfo.MacAddress + targetInfo.HostAddress) = AccessHistoryBean
            End If
            'Start や　Endの時刻設定
            If isEnd = True Then
                ' Start and end calls for one device write into the same bean, so the end event
                ' also carries the earlier StartDatetime.
                AccessHistoryBean.SetValue("EndDatetime", Now())
            Else
                AccessHistoryBean.SetValue("StartDatetime", Now())
            End If
            'デバイス情報keyの設定
            Try
                ' If the device has no entry in m_DeviceKeyList this line throws, and the catch
                ' below skips Key, Status and Description1, but the event is still raised.
                Dim TargetDeviceBean As Bean = CType(m_DeviceKeyList(targetInfo.MacAddress + targetInfo.HostAddress), Bean)
                AccessHistoryBean.SetValue("Key", TargetDeviceBean.GetValueAsString("Key"))

                AccessHistoryBean.SetValue("Status", nStatus)
                AccessHistoryBean.SetValue("Description1", sMsg)
            Catch ex As Exception

            End Try

            AccessStatusEventArgs = New pluginEvent.DeviceAccessEventArgs(AccessHistoryBean)
            AccessStatusEventArgs.IsEnd = isEnd

            RaiseEvent OnAccess(Me, AccessStatusEventArgs)
        End Sub

        Public Sub OnReleaseDeviceLock(targetInfoList As CDeviceManagementInfoCollection)

            ' Unlike OnSetDeviceLock, this loop has no existence check, so each device in the list
            ' is expected to have an entry in m_DeviceKeyList.
            For Each targetInfo As CDeviceManagementInfo In targetInfoList
                Dim targetbean As Bean = CType(m_DeviceKeyList(targetInfo.MacAddress + targetInfo.HostAddress), Bean)
                Dim targetKeyValue As String = targetbean.GetValueAsString("Key")
                ' Always passes True, which releases the lock for each device in the list.
                Dim EditLockEventArgs As New pluginEvent.EditLockEventArgs(targetKeyValue, PluginId, ExtensionId, ActionId, True)

                '操作ロック解除イベント発生
                RaiseEvent OnDeviceInfoEditLock(Me, EditLockEventArgs)
            Next

        End Sub

        Public Sub OnChangeDeviceManagement(_DeviceManagementInfo As CDeviceManagementInfo)
            '該当情報の更新
            Dim _list As CDeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)
            ' Builds a collection from the device-list path on each call, updates the changed
            ' device in it and saves it; m_DeviceManagementInfoList is not changed here.
            _list.Update(_DeviceManagementInfo)
            _list.Save()

        End Sub

        Public Sub OnGetPluginEvent(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByRef oPlugin As AbstractDevicePlugin)
            'NOTE: No error handling here!
            Dim aPluginControl As Plugin.AbstractPluginControl = Plugin.AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
            ' The plugin control is chosen by the device's SysObjectId, and its result goes back
            ' through the ByRef parameter; Execute does not subscribe this method to the wizard.
            oPlugin = aPluginControl.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)
        End Sub

        Private m_DeviceList As List(Of Bean)

        Public Property DeviceList As List(Of Bean)
            Get
                Return m_DeviceList
            End Get
            Set(ByVal value As List(Of Bean))
                m_DeviceList = value
            End Set
        End Property

        Private Sub MakeAccessHistoryBeanList()
            ' Returning early when there is no key table leaves the history empty;
            ' OnSetDeviceAccess then creates entries as they are needed.
            m_AccessHistoryBeanList.Clear()
            Dim key As String
            If m_DeviceKeyList Is Nothing Then
                Return
            End If
            For Each key In m_DeviceKeyList.Keys
                ' Each key gets its own Copy result, so per-device times and status values are
                ' written to separate beans.
                m_AccessHistoryBeanList(key) = m_AccessInfo.Copy
            Next

        End Sub
        Public Sub New(Optional CanExecute As Boolean = True)
            ' The parameter defaults to True, so only callers that pass False disable Execute.
            m_CanLoad = CanExecute
            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString()
            m_ErrorMsg = DEF_USERCANCEL
        End Sub

        Private Function clearNotSupportDevice(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As CDeviceManagementInfoCollection
            Dim _FilterdDeviceManagementInfoCollection As CDeviceManagementInfoCollection = New CDeviceManagementInfoCollection()
            For Each _device As CDeviceManagementInfo In _DeviceManagementInfoCollection
                ' Hidden devices are skipped; devices with no loaded configuration fall into the
                ' empty branch below and are left out as well.
                If Not _device.ShowOnList Then
                    Continue For
                ElseIf _device.LoadConfigList.Count <= 0 Then
                    '読み込んだ情報が無いため、処理しない
                Else
                    ' An exception while reading one device's configuration or permissions leaves
                    ' out only that device, and the loop continues.
                    Try
                        ' A device is kept only when date setting can be operated and, if access
                        ' limits are on, the checked permission is held; both empty branches leave
                        ' the device out.
                        If (Not _device.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.DateSetting).CanOperate) Then
                        ElseIf _device.AccessLimitOn AndAlso Not _device.AccessPermissionList.ItemByFunction(CEnumDefine.EFunction.Scan_To_Network).HavePermission Then
                        Else
                            _FilterdDeviceManagementInfoCollection.Add(_device.Copy)
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
            Return _FilterdDeviceManagementInfoCollection

        End Function

    End Class

End Namespace
