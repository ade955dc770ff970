' Runs a host-driven bulk action: it checks whether any listed device can take a
' configuration-sync operation and, if one can, runs a settings wizard over the device list. Init
' stores the context and access-info beans and must come before Execute, and the host must also
' set DeviceManagementInfoList and DeviceKeyList. While the wizard runs, its events call
' OnSetDeviceAccess, OnSetDeviceLock and OnReleaseDeviceLock, which raise OnAccess and
' OnDeviceInfoEditLock for the host, looking devices up by MAC address concatenated with host
' address. Execute does not throw to the host: it returns False and stores a level and message for
' GetLastErrorLevel and GetLastErrorMessage.
Imports DRADEVIO.bt.psda.Core.DataContainer
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports System.Windows.Forms

Namespace PluginImpl
Partial Public Class CBulkConfigFile
    Inherits CBulkActionBase
    Implements IMyAction
#Region "定数定義"
    ''' <summary>
    ''' Default message, so a run that never sets an error still reports this text with level I.
    ''' </summary>
    Private Const DEF_USERCANCEL As String = "User Cancel"

    '基本確定処理有効台数を規定
    Private Const DEF_MIN_DEVICE As Integer = 1

#End Region
#Region "メンバ変数"
    ''' <summary>
    ''' Template bean from Init; each device's access-history bean is a copy of it, and OnExit
    ''' carries it unchanged.
    ''' </summary>
    Private m_AccessInfo As Bean
    ''' <summary>
    ''' Source of ActionId, ExtensionId and PluginId; it stays Nothing until Init or
    ''' ChangeAppContext runs, so those properties fail before then.
    ''' </summary>
    Private m_AppContext As Bean
    ''' <summary>
    ''' The list the wizard works on; the host must set it before Execute, which clears its
    ''' selections.
    ''' </summary>
    Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
    ''' <summary>
    ''' Keyed by MacAddress &amp; HostAddress (for example "M1" &amp; "H1" gives "M1H1"); each value
    ''' is a Bean whose "Key" entry is sent in lock and access events.
    ''' </summary>
    Private m_DeviceKeyList As Hashtable
    ''' <summary>
    ''' Same keys as m_DeviceKeyList, with one copy of m_AccessInfo per device that collects start
    ''' and end times between events; it is created in Init and rebuilt at each Execute.
    ''' </summary>
    Private m_AccessHistoryBeanList As Hashtable
    '処理起動可否 True:可
    Private m_CanLoad As Boolean
    ''' <summary>
    ''' Written together with m_ErrorInfo whenever Execute fails, so the two always describe the
    ''' same failure.
    ''' </summary>
    Private m_ErrorMsg As String
    Private m_ErrorInfo As String
    ''' <summary>
    ''' Holds whatever list the host assigns through DeviceList, returned as the same reference.
    ''' </summary>
    Private m_DeviceList As List(Of Bean)
#End Region
#Region "プロパティ"
#Region "アクションID"
    ''' <summary>
    ''' アクションID
    ''' </summary>
    ''' <value>ReadOnly</value>
    ''' <returns>アクションID</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public ReadOnly Property ActionId() As String Implements IMyAction.ActionId
        Get
            Return m_AppContext.GetValueAsString("actionid")
        End Get
    End Property
#End Region
#Region "拡張子ID"
    ''' <summary>
    ''' 拡張子ID
    ''' </summary>
    ''' <value>ReadOnly</value>
    ''' <returns>拡張子ID</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public ReadOnly Property ExtensionId() As String Implements IMyAction.ExtensionId
        Get
            Return m_AppContext.GetValueAsString("extensionid")
        End Get
    End Property
#End Region
    'Add AppLog
#Region "OnAccess"
    ''' <summary>
    ''' Raised from OnSetDeviceAccess once when a device access starts and again when it ends.
    ''' </summary>
    Public Event OnAccess As EventHandler(Of DeviceAccessEventArgs) Implements IMyAction.OnAccess
#End Region
#Region "OnDeviceInfoChanged"
    Public Event OnDeviceInfoChanged As EventHandler(Of DeviceInfoChangedEventArgs) Implements IMyAction.OnDeviceInfoChanged
#End Region
#Region "OnDeviceInfoEditLock"
    ''' <summary>
    ''' Raised from OnSetDeviceLock and OnReleaseDeviceLock with the device's "Key" and this
    ''' action's ids.
    ''' </summary>
    Public Event OnDeviceInfoEditLock As EventHandler(Of EditLockEventArgs) Implements IMyAction.OnDeviceInfoEditLock
#End Region
#Region "OnExit"
    ''' <summary>
    ''' Raised once after the wizard returns, with IsEnd set and the untouched access-info bean.
    ''' </summary>
    Public Event OnExit As EventHandler(Of DeviceAccessEventArgs) Implements IMyAction.OnExit
#End Region
#Region "PluginId"
    ''' <summary>
    ''' PluginId
    ''' </summary>
    ''' <value>ReadOnly</value>
    ''' <returns>PluginId</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public ReadOnly Property PluginId() As String Implements IMyAction.PluginId
        Get
            Return m_AppContext.GetValueAsString("pluginid")
        End Get
    End Property
#End Region
#Region "TargetDeviceList"
    ''' <summary>
    ''' TargetDeviceList
    ''' </summary>
    ''' <value>ReadOnly</value>
    ''' <returns>処理起動可否 ※成功=True 失敗=False</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public ReadOnly Property TargetDeviceList() As Specialized.StringCollection Implements IMyAction.TargetDeviceList
        Get
            '※固定でNULLを返す
            Return Nothing
        End Get
    End Property
#End Region

    ''' <summary>
    ''' 抽象メソッド(DeviceManagementInfoList)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property DeviceManagementInfoList() As CDeviceManagementInfoCollection
        Get
            Return m_DeviceManagementInfoList
        End Get
        Set(ByVal Value As CDeviceManagementInfoCollection)
            m_DeviceManagementInfoList = Value
        End Set
    End Property

    ''' <summary>
    ''' 抽象メソッド(DeviceKeyList)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property DeviceKeyList() As Hashtable
        Get
            Return m_DeviceKeyList
        End Get
        Set(ByVal Value As Hashtable)
            m_DeviceKeyList = Value
        End Set
    End Property
#End Region
#Region "メソッド"
#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal CanExecute As Boolean = True)
        ' When False, Execute stops at once with a warning and never builds the wizard.
        m_CanLoad = CanExecute

        'ErrorInfo と Message の初期値をデフォルト設定
        m_ErrorInfo = CConst.ErrorLvInfo.I.ToString()
        m_ErrorMsg = DEF_USERCANCEL

    End Sub
#End Region
#Region "ChangeAppContext"
    ''' <summary>
    ''' コンテキスト変更
    ''' </summary>
    ''' <param name="AppContext"></param>
    ''' <remarks>[IMyAction]</remarks>
    Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements IMyAction.ChangeAppContext
        m_AppContext = AppContext
    End Sub
#End Region
#Region "ChangeWindowState"
    ''' <summary>
    ''' 表示状態変更
    ''' </summary>
    ''' <param name="WindowState"></param>
    ''' <remarks>[IMyAction]</remarks>
    Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState
        ''画面を最小化する処理が必要時に処理を追加します
    End Sub
#End Region
#Region "ConfirmQuit"
    ''' <summary>
    ''' プラグイン終了確認処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit
        ''終了確認を行う場合は終了可否をTrue/Falseで返す。
        Return False
    End Function
#End Region
#Region "DoQuit"
    ''' <summary>
    ''' プラグイン終了処理
    ''' </summary>
    ''' <remarks>[IMyAction]</remarks>
    Public Sub DoQuit() Implements IMyAction.DoQuit
        ''終了処理が必要な場合に処理を追加する
    End Sub
#End Region
#Region "Execute"
    ''' <summary>
    ''' プラグイン実行
    ''' </summary>
    ''' <param name="parent">親フォーム</param>
    ''' <returns>実行結果(成功=True 失敗=False)</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function Execute(ByVal parent As Windows.Forms.Form) As Boolean Implements IMyAction.Execute

        ' This check comes before any use of the device list, so a blocked instance needs no
        ' device setup.
        If Not (m_CanLoad) Then
            'ログイン中ユーザーは操作できない機能
            m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchMaintenance")
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Return False
        End If
        Dim oWizardControl As PluginFunction.BulkConfigFileSetting.GUI.CWizardControl = Nothing
        ' An exception is caught. The function then returns False, and the error level and
        ' message report the exception.
        Try
            'オプションプリファレンスの取得
            Dim oAppOption As CAppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)
            'オプションの反映
            m_DeviceManagementInfoList.ClearSelect1()
            m_DeviceManagementInfoList.ClearSelect2()

            '台帳登録待ちリスト作成
            MakeAccessHistoryBeanList()

            ' Only this action id runs the wizard; any other id returns False and leaves the error
            ' fields at their last values.
            If ActionId.Equals("bulkconfigsetting") Then

                ' The filtered copy serves only as a gate on the count; the wizard itself is built
                ' over m_DeviceManagementInfoList.
                Dim tempCollection As CDeviceManagementInfoCollection = clearNotSupportDevice(m_DeviceManagementInfoList)

                ' With DEF_MIN_DEVICE = 1, one qualifying device is enough. Example: three
                ' devices, two hidden from the list and one managed by local file, leave 0, so a
                ' warning is returned.
                If tempCollection Is Nothing OrElse tempCollection.Count < DEF_MIN_DEVICE Then
                    '通信可能な機器がありませんでした。
                    m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
                    m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
                    Return False
                End If

                oWizardControl = New PluginFunction.BulkConfigFileSetting.GUI.CWizardControl(m_DeviceManagementInfoList, CConst.GUI_FORM_SETTING_PATH, oAppOption)
                ' These four handlers connect wizard steps to host events; they are detached in
                ' Finally so the wizard keeps no reference to this instance.
                AddHandler oWizardControl.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                AddHandler oWizardControl.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                AddHandler oWizardControl.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                AddHandler oWizardControl.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                ' Blocks until the wizard ends; device access and lock callbacks fire from inside
                ' this call.
                oWizardControl.Execute()
                'アプリケーションログに書き込みます。
                Dim deOnExitEventArgs As DeviceAccessEventArgs = New DeviceAccessEventArgs(m_AccessInfo)
                deOnExitEventArgs.IsEnd = True
                RaiseEvent OnExit(Me, deOnExitEventArgs)
                ' True means the wizard ran to completion without an exception, not that every
                ' device was updated.
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any exception, including one thrown by a callback during the wizard, ends up here as
            ' a warning with the exception's text.
            m_ErrorMsg = ex.Message
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Return False
        Finally
            ' Nothing when Execute returned early, so handlers are only removed after they were
            ' added.
            If Not (oWizardControl Is Nothing) Then
                RemoveHandler oWizardControl.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                RemoveHandler oWizardControl.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                RemoveHandler oWizardControl.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                RemoveHandler oWizardControl.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
            End If
        End Try
    End Function
#End Region
#Region "GetLastErrorLevel"
    ''' <summary>
    ''' エラーレベル取得
    ''' </summary>
    ''' <returns>エラーレベル</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
        ' Either the constructor default, level I, or level W set by a failed Execute.
        Return m_ErrorInfo
    End Function
#End Region
#Region "GetLastErrorMessage"
    ''' <summary>
    ''' エラーメッセージ取得
    ''' </summary>
    ''' <returns>エラーメッセージ</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
        Return m_ErrorMsg
    End Function
#End Region
#Region "Init"
    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <param name="AppContext">実行コンテキスト</param>
    ''' <returns>初期化結果(正常=True 異常=False)</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements IMyAction.Init
        'コンテキストをラッチ
        m_AppContext = AppContext
        m_AccessInfo = accessInfoBean
        ' Created here and not in the constructor, so Execute called before Init fails in
        ' MakeAccessHistoryBeanList and returns False.
        m_AccessHistoryBeanList = New Hashtable
        Return True
    End Function
#End Region
#Region "IsAlive"
    ''' <summary>
    ''' 継続状態確認処理
    ''' </summary>
    ''' <returns>継続状態(成功=True 失敗=False)</returns>
    ''' <remarks>[IMyAction]</remarks>
    Public Function IsAlive() As Boolean Implements IMyAction.IsAlive
        Return False
    End Function
#End Region
    ''' <summary>
    ''' Rebuilds the per-device history beans from m_DeviceKeyList; a Nothing key list leaves the
    ''' table empty, so later access events find no bean.
    ''' </summary>
    Private Sub MakeAccessHistoryBeanList()
        m_AccessHistoryBeanList.Clear()
        If m_DeviceKeyList Is Nothing Then
            Exit Sub
        End If
        Dim sTemp As String
        For Each sTemp In m_DeviceKeyList.Keys
            ' A separate copy for each device keeps one device's timestamps and status from
            ' overwriting another's.
            m_AccessHistoryBeanList.Item(sTemp) = m_AccessInfo.Copy
        Next
    End Sub


#Region "RaiseEvent"
    'Add AppLog
    ''' <summary>
    ''' 機器アクセス履歴通知
    ''' </summary>
    ''' <param name="targetInfo">アクセスする機器情報</param>
    ''' <param name="isEnd">アクセス終了フラグ</param>
    ''' <param name="nStatus">記録ステータス</param>
    ''' <param name="sMsg">処理詳細</param>
    ''' <remarks></remarks>
    Public Sub OnSetDeviceAccess(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal nStatus As Integer, ByVal sMsg As String, Optional ByVal sMsg2 As String = "")

        ' Every failure here, such as an unknown device key, is caught, and no OnAccess event is
        ' raised for that call.
        Try
            Dim deOnAccessEventArgs As DeviceAccessEventArgs
            ' The same bean is used for the start call and the end call, so the end event still
            ' carries the StartDatetime written earlier.
            Dim deBean As Bean = CType(m_AccessHistoryBeanList.Item(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
            If isEnd Then

                deBean.SetValue("EndDatetime", Now)

            Else

                deBean.SetValue("StartDatetime", Now)

            End If
            ' The "Key" comes from m_DeviceKeyList, so the device must have an entry in both
            ' tables.
            Dim temp As Bean = CType(m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
            deBean.SetValue("Key", temp.GetValueAsString("Key"))
            deBean.SetValue("Status", nStatus)
            deBean.SetValue("Description1", sMsg)
            deBean.SetValue("Description2", sMsg2)
            deOnAccessEventArgs = New DeviceAccessEventArgs(deBean)
            deOnAccessEventArgs.IsEnd = isEnd
            RaiseEvent OnAccess(Me, deOnAccessEventArgs)
        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "ロック登録"
    ''' <summary>
    ''' ロック登録
    ''' </summary>
    ''' <param name="targetInfo">アクセス中の機器情報</param>
    ''' <param name="releaseLock">ロック解除フラグ</param>
    ''' <remarks></remarks>
    Public Sub OnSetDeviceLock(ByVal targetInfo As CDeviceManagementInfo, ByVal releaseLock As Boolean)
        ' Devices the host did not supply keys for are skipped, and no lock event is raised for
        ' them.
        If Not m_DeviceKeyList.ContainsKey(targetInfo.MacAddress & targetInfo.HostAddress) Then
            Exit Sub
        End If
        Dim sKey As String
        Dim deEditLockEventArgs As EditLockEventArgs
        Dim tempBean As Bean = CType(m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
        sKey = tempBean.GetValueAsString("Key")
        ' releaseLock is passed through unchanged, so this one method both takes and releases a
        ' lock.
        deEditLockEventArgs = New EditLockEventArgs(sKey, PluginId, ExtensionId, ActionId, releaseLock)
        RaiseEvent OnDeviceInfoEditLock(Me, deEditLockEventArgs)
    End Sub

    ''' <summary>
    ''' ロック解除
    ''' </summary>
    ''' <param name="targetInfoList">アクセス中の機器情報リスト</param>
    ''' <remarks></remarks>
    Public Sub OnReleaseDeviceLock(ByVal targetInfoList As CDeviceManagementInfoCollection)

        ' This method does not check the key first: a device missing from m_DeviceKeyList leaves
        ' tempBean Nothing, and the exception goes back to the wizard that raised the event.
        For Each targetInfo As CDeviceManagementInfo In targetInfoList
            Dim tempBean As Bean = CType(m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
            Dim sKey As String = tempBean.GetValueAsString("Key")

            ' Always True here, so every device in the list is released.
            Dim deEditLockEventArgs As EditLockEventArgs = New EditLockEventArgs(sKey, PluginId, ExtensionId, ActionId, True)
            RaiseEvent OnDeviceInfoEditLock(Me, deEditLockEventArgs)
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Finds the plugin control by the device's SysObjectId and returns the plugin through the
    ''' ByRef parameter, built with the device's iOption.
    ''' </summary>
    Public Sub OnGetPluginEvent(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByRef oPlugin As AbstractDevicePlugin)
        Dim oPluginControl As Core.Plugin.AbstractPluginControl = Core.Plugin.AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
        oPlugin = oPluginControl.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)
    End Sub

    ''' <summary>
    ''' Returns a new collection of copies and never Nothing; an empty input gives an empty result.
    ''' </summary>
    Private Function clearNotSupportDevice(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As _
CDeviceManagementInfoCollection
        Dim oDeviceManagementInfoCollectionBackup As New CDeviceManagementInfoCollection
        For Each oDeviceManagementInfo As CDeviceManagementInfo In _DeviceManagementInfoCollection
            ' A device is kept only if it is shown on the list, has a loaded function list,
            ' reports the configuration-sync function as operable, is not managed by local file
            ' and, when access limits are on, has the maintenance-setting permission.
            If Not oDeviceManagementInfo.ShowOnList Then
                Continue For
            End If
            If oDeviceManagementInfo.LoadConfigList.Count <= 0 Then
                Continue For
            End If
            Try
                ' ItemByFunction can throw when the function is absent; the Catch below turns that
                ' into skipping the device.
                If oDeviceManagementInfo.LoadConfigList.ItemByFunction(EFunction.FC_DEVICE_SETTINGSYNC).CanOperate Then

                    '更新ファイルからは除外
                    If oDeviceManagementInfo.IsLocalFileManagement Then
                        Continue For
                    End If

                    'アクセス権限判定
                    If oDeviceManagementInfo.AccessLimitOn Then
                        If oDeviceManagementInfo.AccessPermissionList.ItemByFunction(EFunction.FC_MAINTENANCE_SETTINGINFO).HavePermission() = False Then
                            Continue For
                        End If
                    End If

                    ' Adding a Copy keeps the caller's device objects out of the returned
                    ' collection.
                    oDeviceManagementInfoCollectionBackup.Add(oDeviceManagementInfo.Copy)
                End If
            Catch ex As Exception
                ''機能一覧が取得されていない機器も存在するため
                Continue For
            End Try
        Next
        Return oDeviceManagementInfoCollectionBackup
    End Function


#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose call; later calls find it True and skip the disposing block.
    ''' </summary>
    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
            End If
        End If
        ' Set outside the check, so it ends True whichever branch ran.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' このコードは、破棄可能なパターンを正しく実装することができるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードは上の Dispose（ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Holds the assigned list by reference, and nothing in this class reads it.
    ''' </summary>
    Public Property DeviceList As List(Of Bean)
        Get
            Return m_DeviceList
        End Get
        Set(ByVal Value As List(Of Bean))
            m_DeviceList = Value
        End Set
    End Property
#End Region

End Class
End Namespace
