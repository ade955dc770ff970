Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine


Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard
Imports DRADEVIO.bt.psda.Core.PluginInterface
Imports DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.abbr
Imports DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.user
Imports DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.track
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psda.Core.DataContainer.Interface
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports System.Text.RegularExpressions

Namespace PluginImpl
Partial Public Class CBulkMaintenanceAction
    Inherits CBulkActionBase 'CBaseDataObjectUser
    Implements IMyAction

  ' ******************************************************************************
  '  Member's Declaration
  ' ******************************************************************************
#Region "Member's Declaration"

  ' the application Context
  Private m_AccessInfo As Bean
  Private m_AppContext As Bean

    Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
    ''' <summary>
    ''' Keys are MacAddress concatenated with HostAddress. Values are Beans whose "Key" entry
    ''' identifies the device in lock and history events.
    ''' </summary>
    Private m_DeviceKeyList As Hashtable
    Private m_AccessHistoryBeanList As Hashtable

  Public Event OnAccess As EventHandler(Of DeviceAccessEventArgs) Implements IMyAction.OnAccess
  Public Event OnDeviceInfoChanged As EventHandler(Of DeviceInfoChangedEventArgs) Implements IMyAction.OnDeviceInfoChanged
  Public Event OnDeviceInfoEditLock As EventHandler(Of EditLockEventArgs) Implements IMyAction.OnDeviceInfoEditLock
  Public Event OnExit As EventHandler(Of DeviceAccessEventArgs) Implements IMyAction.OnExit

    Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

  Private m_CanLoad As Boolean
  Private m_ErrorMsg As String
  Private m_ErrorInfo As String
  Private Const DEF_USERCANCEL As String = "User Cancel"

    ''' <summary>
    ''' IsCitrineS matches both tables as regular expressions, not as literal prefixes.
    ''' </summary>
    Private mySysOidTblIsCitrineS() As String = New String() { _
    "1\.3\.6\.1\.4\.1\.18334\.1\.1\.1\.1\.1\.31\.1(\.\d+)*"}
    Private mySysOidTblIsCitrineSGeneric() As String = New String() { _
    "1\.3\.6\.1\.4\.1\.18334\.1\.2\.1\.1\.1\.31\.1(\.\d+)*"}

#End Region ' Member's Declaration

  ' ******************************************************************************
  '  Method Name   : IMyAction.ActionId()     ' アクションＩdを返す
  '  
  '  Parameters    : (none)
  '  Return Value  : Action Id for this action object
  ' ******************************************************************************
#Region "IMyAction Property's Implementation"

  ''' <summary>
  ''' This functioin returns the action id of the action object
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property ActionId() As String Implements IMyAction.ActionId

    Get 'アプリケーションコンテキストから取得したアクションIDをそのまま返す
      Return m_AppContext.GetValueAsString("actionid")
    End Get
  End Property

  ' ******************************************************************************
  '  Method Name   : IMyAction.ExtensionId()  ' プラグインIdを返す
  '  
  '  Parameters    : (none)
  '  Return Value  : Exntension Id for Plugin which include this action object
  ' ******************************************************************************
  ''' <summary>
  ''' This function returns the extension id which includes this action defined
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property ExtensionId() As String Implements IMyAction.ExtensionId
    Get 'アプリケーションコンテキストから取得した
      '    拡張機能Idをそのまま返す
      Return m_AppContext.GetValueAsString("extensionid")
    End Get
  End Property

  ' ******************************************************************************
  '  Method Name   : IMyAction.PluginId()     ' プラグインＩdを返す
  '  
  '  Parameters    : (none)
  '  Return Value  : Plugin Id for this that include this action object
  ' ******************************************************************************
  ''' <summary>
  ''' This function returns the plugin id which including this action
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks>Called only from Sdk2Plugin Controller</remarks>
  Public ReadOnly Property PluginId() As String Implements IMyAction.PluginId
    Get 'アプリケーションコンテキストから取得した
      ' プラグインＩdをそのまま返す
      Return m_AppContext.GetValueAsString("pluginid")
    End Get
  End Property

  ' ******************************************************************************
  '  Method Name   : IMyAction.TargetDeviceList() ' 機種制限
  '  
  '  Parameters    : (none)
  '  Return Value  : Always returns Nothing. Not use this method
  ' ******************************************************************************
  ''' <summary>
  ''' This property is not effective in this release.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TargetDeviceList() As System.Collections.Specialized.StringCollection Implements IMyAction.TargetDeviceList
    Get '使用しない
      ' No model restriction is declared here. Unsupported devices are removed in Execute by the
      ' clearNotSupportDevice filters.
      Return Nothing
    End Get
  End Property

#End Region

  ' ******************************************************************************
  '  Method Name   : IMyAction.Dispose            ' Disposeの実装
  '  
  '  Parameters    : (none)
  '  Return Value  : (void)
  ' ******************************************************************************
#Region "IMyAction Method's Implementation"
  ''' <summary>
  ''' implementation of IDisposable.Dispose
  ''' </summary>
  ''' <param name="disposing"></param>
  ''' <remarks></remarks>
  Protected Overridable Sub Dispose(disposing As Boolean)

    ' disposedValue makes repeat calls no-ops. There are no resources to release.
    If Not Me.disposedValue Then
      If disposing Then
      End If

    End If
    Me.disposedValue = True
  End Sub
  ''' <summary>
  '''  IDisposable.Dispose の実装。  このコードは、リソースの破棄を正確に指定できるように
  '''  Visual Basic によってすぐに追加された。  ここにクリーンアップ コードを配置します。
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub Dispose() Implements IMyAction.Dispose
    ' このコードは変更しないでください。クリーンアップ コードは、
    '上記の Dispose( disposing クリーンアップ コードの Boolean) 記述しています。
    Dispose(True)
    GC.SuppressFinalize(Me)

  End Sub

#End Region ' IMyAction Method's Implementation

#Region "PropertyMethod"
  ''' <summary>
  ''' メモリ上にあるデバイスリストの設定
  ''' </summary>
  ''' <value>IPSAppContext.DeviceManagementInfoList</value>
  ''' <returns>DeviceManagementInfoList</returns>
  ''' <remarks></remarks>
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
      Return Me.m_DeviceKeyList
    End Get
    Set(ByVal value As Hashtable)
      Me.m_DeviceKeyList = value
    End Set
  End Property
#End Region


  ' ******************************************************************************
  '  Method Name   : Init                 ' データコンテナオブジェクトを設定する
  '  
  '  Parameters    : appContext    - as Bean :
  '                  accessInfoBean    - as Bean : this bean contains the datas that depends on the method to access device
  '  Return Value  : True              - called Successfully
  ' ******************************************************************************
  ''' <summary>
  ''' This function is called from the application when action initializes.
  ''' The AppContext object passed by the parameter is referenced inside the action object, 
  ''' because its object includes the datas about the object relationship, device informations.
  ''' EventAccessInfo is used to record the history of plugin use status.
  ''' </summary>
  ''' <param name="AppContext"></param>
  ''' <param name="accessInfoBean"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements IMyAction.Init
    m_AppContext = AppContext
    m_AccessInfo = accessInfoBean

    ' The list is created here, so MakeAccessHistoryBeanList and OnSetDeviceAccess need Init to
    ' have run first. Execute without Init ends in the Catch and returns False.
    Me.m_AccessHistoryBeanList = New Hashtable
    Return True
  End Function

    Public Sub New(Optional ByVal CanExecute As Boolean = True)
        m_CanLoad = CanExecute
        m_ErrorInfo = CConst.ErrorLvInfo.I.ToString
        m_ErrorMsg = DEF_USERCANCEL
    End Sub


  ''' <summary>
  ''' Initで渡されたアクセス情報からデバイスごとのアクセス用のBeanを生成して保持する
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub MakeAccessHistoryBeanList()
    ' The list is cleared on each run, so beans from an earlier Execute are never reused.
    Me.m_AccessHistoryBeanList.Clear()

    ' With no key list the history list stays empty, and every later access event is dropped.
    If Me.m_DeviceKeyList Is Nothing Then
      Return
    End If
    Dim Key As String
    For Each Key In Me.m_DeviceKeyList.Keys
      ' This creates one entry for each device key of m_DeviceKeyList.
      Me.m_AccessHistoryBeanList(Key) = Me.m_AccessInfo.Copy
    Next
  End Sub

  'V4.x add
  ''' <summary>
  ''' 略号一覧を入出力できない機種を除外する
  ''' </summary>
  ''' <param name="_DeviceManagementInfoCollection"></param>
  ''' <returns>略号一覧を入出力できる機種のみ設定された当コレクションを返す</returns>
  ''' <remarks></remarks>
  Private Function clearNotSupportDevice_Abbr(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As CDeviceManagementInfoCollection

    Dim rtnValue As New CDeviceManagementInfoCollection
    For Each targetInfo As CDeviceManagementInfo In _DeviceManagementInfoCollection
      ' A device with an empty LoadConfigList is never included.
      If targetInfo.LoadConfigList.Count > 0 Then
        ' Any exception from a lookup below lands in the empty Catch, so that device is left out
        ' and the filter carries on with the rest.
        Try
          If IsCitrineS(targetInfo.SysObjectId) Then
              ' This model group needs the BulkMaintenanceAbbr function and, under access control,
              ' the SetOptions permission. Other models are checked against BulkMaintenance
              ' instead.
              If Not targetInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.BulkMaintenanceAbbr).CanOperate Then
              Continue For
            End If
              If targetInfo.AccessLimitOn AndAlso _
                  Not targetInfo.AccessPermissionList.ItemByFunction(CEnumDefine.EFunction.SetOptions).HavePermission Then
              'アクセス時制御が有りパーミッションが無い場合はその機種を除外する
              Continue For
            End If
            rtnValue.Add(targetInfo.Copy)
          Else
              If targetInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.BulkMaintenance).CanOperate Then
                  If targetInfo.AccessLimitOn AndAlso _
                      Not targetInfo.AccessPermissionList.ItemByFunction(CEnumDefine.EFunction.SetOptions).HavePermission Then
                      'アクセス時制御が有りパーミッションが無い場合はその機種を除外する
                      Continue For
                  End If
                  rtnValue.Add(targetInfo.Copy)
              End If
          End If
        Catch ex As Exception
        End Try
      End If
    Next

    Return rtnValue
  End Function

  'V4.x add
  ''' <summary>
  ''' Local認証情報一覧を入出力できない機種を除外する
  ''' </summary>
  ''' <param name="_DeviceManagementInfoCollection"></param>
  ''' <returns>Local認証情報一覧を入出力できる機種のみ設定された当コレクションを返す</returns>
  ''' <remarks></remarks>
  Private Function clearNotSupportDevice_Auth(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As CDeviceManagementInfoCollection

    Dim rtnValue As New CDeviceManagementInfoCollection
    For Each targetInfo As CDeviceManagementInfo In _DeviceManagementInfoCollection
      If targetInfo.LoadConfigList.Count > 0 Then
        Try
            ' Under access control this filter requires the LoadGetConfig permission, not
            ' SetOptions as the address book filter does.
            If targetInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.BulkMaintenance).CanOperate Then
                If targetInfo.AccessLimitOn AndAlso _
                    Not targetInfo.AccessPermissionList.ItemByFunction(CEnumDefine.EFunction.LoadGetConfig).HavePermission Then
                    'アクセス時制御が有りパーミッションが無い場合はその機種を除外する
                    Continue For
                End If
                rtnValue.Add(targetInfo.Copy)
            End If
        Catch ex As Exception
        End Try
      End If
    Next

    Return rtnValue
  End Function

#Region "IMyAction Method"

  ' ******************************************************************************
  '  Method Name   : IMyAction.Execute   ' アクションを実行する
  '  
  '  Parameters    : parent    - as Form       : the parent for UI displaying
  '  Return Value  : True      - called successfully
  '                  False     - error occured while process
  ' ******************************************************************************
  ''' <summary>
  ''' Executes this action
  ''' </summary>
  ''' <param name="parent">The parent form which is able to be used to display the GUI</param>
  ''' <returns>return False if error occurred</returns>
  ''' <remarks>This function is called from the application. </remarks>
  Public Function Execute(ByVal parent As System.Windows.Forms.Form) As Boolean Implements IMyAction.Execute

    Dim deviceService As CWizard = Nothing
    ' With CanExecute False from the constructor, Execute only records a warning and never opens a
    ' wizard.
    If Not m_CanLoad Then
      'IT 不正動作内容の記述修正 ログ精査後 ADD START
      m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchMaintenance")
      'IT 不正動作内容の記述修正 ログ精査後 ADD END
      m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
      Return False
    End If
    Try
      ' This must run before the wizard starts, because OnSetDeviceAccess raises nothing for a
      ' device that has no history bean.
      MakeAccessHistoryBeanList()
      Dim _AppConfig As CAppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

      Select Case Me.ActionId
        Case "bulkmaintenanceaddress" ' アドレス帳一覧
          'V4.x
          Dim newDeviceManagementInfoColl As CDeviceManagementInfoCollection = clearNotSupportDevice_Abbr(m_DeviceManagementInfoList)
          ' The filters never return Nothing. An empty result means no device passed, and that is
          ' reported as a warning.
          If newDeviceManagementInfoColl Is Nothing OrElse newDeviceManagementInfoColl.Count < 1 Then
            'IT 不正動作内容の記述修正 ログ精査後 ADD START
            m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
            'IT 不正動作内容の記述修正 ログ精査後 ADD END
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Execute = False
            Exit Function
          End If
          deviceService = New CAbbrMaintenanceWizard(newDeviceManagementInfoColl, CConst.GUI_FORM_SETTING_PATH, _AppConfig)
        Case "bulkmaintenanceuser" ' ユーザー認証一覧
          'V4.x
          Dim newDeviceManagementInfoColl As CDeviceManagementInfoCollection = clearNotSupportDevice_Auth(m_DeviceManagementInfoList)
          If newDeviceManagementInfoColl Is Nothing OrElse newDeviceManagementInfoColl.Count < 1 Then
            'IT 不正動作内容の記述修正 ログ精査後 ADD START
            m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
            'IT 不正動作内容の記述修正 ログ精査後 ADD END
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Execute = False
            Exit Function
          End If
          deviceService = New CUserMaintenanceWizard(newDeviceManagementInfoColl, CConst.GUI_FORM_SETTING_PATH, _AppConfig)
        Case "bulkmaintenancetrack"
          'V4.x
          Dim newDeviceManagementInfoColl As CDeviceManagementInfoCollection = clearNotSupportDevice_Auth(m_DeviceManagementInfoList)
          If newDeviceManagementInfoColl Is Nothing OrElse newDeviceManagementInfoColl.Count < 1 Then
            'IT 不正動作内容の記述修正 ログ精査後 ADD START
            m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchFunction")
            'IT 不正動作内容の記述修正 ログ精査後 ADD END
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Execute = False
            Exit Function
          End If
          deviceService = New CTrackMaintenanceWizard(newDeviceManagementInfoColl, CConst.GUI_FORM_SETTING_PATH, _AppConfig)
      End Select
      ' deviceService is still Nothing for an unrecognised ActionId. The resulting exception lands
      ' in the Catch, and Execute returns False with the exception message recorded.
      AddHandler deviceService.OnFileImportExecute, AddressOf OnFileImportExecuteEvent
      AddHandler deviceService.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
      AddHandler deviceService.OnDeviceLockEvent, AddressOf OnSetDeviceLock
      AddHandler deviceService.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
      AddHandler deviceService.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
      deviceService.TemplateFileName = CConst.TEMPLATE_DATA_FILE_NAME
      deviceService.Execute()
      ' OnExit is raised only when the wizard returns without an exception. It carries
      ' m_AccessInfo itself, not a per-device bean.
      Dim e As New DeviceAccessEventArgs(m_AccessInfo) With {.IsEnd = True}
      RaiseEvent OnExit(Me, e)
      Return True
    Catch ex As Exception
      m_ErrorMsg = ex.Message
      m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
    Finally
      ' This runs after every exit, including the early Exit Function paths where deviceService is
      ' still Nothing. Detaching the handlers stops the wizard from calling back into this action
      ' after Execute returns.
      If Not deviceService Is Nothing Then
        RemoveHandler deviceService.OnFileImportExecute, AddressOf OnFileImportExecuteEvent
        RemoveHandler deviceService.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
        RemoveHandler deviceService.OnDeviceLockEvent, AddressOf OnSetDeviceLock
        RemoveHandler deviceService.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
        RemoveHandler deviceService.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
      End If
    End Try
  End Function

  Public Sub OnSetDeviceLock(ByVal targetInfo As CDeviceManagementInfo, ByVal releaseLock As Boolean)
    ' Devices absent from m_DeviceKeyList raise no lock event.
    If m_DeviceKeyList.ContainsKey(targetInfo.MacAddress & targetInfo.HostAddress) = False Then
      Exit Sub
    End If
    Dim _DeviceInfoKeyBean As Bean
    Dim _DeviceInfoKey As String
    _DeviceInfoKeyBean = CType(m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
    _DeviceInfoKey = _DeviceInfoKeyBean.GetValueAsString("Key")
    Dim _DeviceAccessEventArgs As New EditLockEventArgs(_DeviceInfoKey, Me.PluginId, Me.ExtensionId, Me.ActionId, releaseLock)
    RaiseEvent OnDeviceInfoEditLock(Me, _DeviceAccessEventArgs)
  End Sub


  Public Sub OnSetDeviceAccess(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal nStatus As Integer, ByVal sMsg As String, ByVal sMsg2 As String)
    Try
      ' The device key is MacAddress followed directly by HostAddress, the same key used in
      ' m_DeviceKeyList. A device without a history bean or key bean throws here or below, and the
      ' Catch drops the event.
      Dim _AccessHistoryBean As Bean = CType(Me.m_AccessHistoryBeanList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
      Dim _DeviceInfoKeyBean As Bean
      If isEnd Then
        ' The same bean is reused for a device, so setting EndDatetime keeps the StartDatetime
        ' written by the earlier start call.
        _AccessHistoryBean.SetValue("EndDatetime", Now)
      Else
        _AccessHistoryBean.SetValue("StartDatetime", Now)
      End If
      _DeviceInfoKeyBean = CType(Me.m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
      _AccessHistoryBean.SetValue("Key", _DeviceInfoKeyBean.GetValueAsString("Key"))
      _AccessHistoryBean.SetValue("Status", nStatus)
      _AccessHistoryBean.SetValue("Description1", sMsg)
      _AccessHistoryBean.SetValue("Description2", sMsg2)

      Dim _DeviceAccessEventArgs As New DeviceAccessEventArgs(_AccessHistoryBean)
      _DeviceAccessEventArgs.IsEnd = isEnd
      RaiseEvent OnAccess(Me, _DeviceAccessEventArgs)
    Catch ex As Exception
    End Try

  End Sub

  Public Sub OnReleaseDeviceLock(ByVal targetInfoList As CDeviceManagementInfoCollection)

    For Each targetInfo As CDeviceManagementInfo In targetInfoList
      Dim _DeviceInfoKeyBean As Bean
      Dim _DeviceInfoKey As String
      ' There is no ContainsKey check here. Every device in targetInfoList must be in
      ' m_DeviceKeyList, or the exception reaches the caller.
      _DeviceInfoKeyBean = CType(m_DeviceKeyList(targetInfo.MacAddress & targetInfo.HostAddress), Bean)
      _DeviceInfoKey = _DeviceInfoKeyBean.GetValueAsString("Key")
      ' The last argument is always True, so this path only releases locks.
      Dim _DeviceAccessEventArgs As New EditLockEventArgs(_DeviceInfoKey, Me.PluginId, Me.ExtensionId, Me.ActionId, True)
      RaiseEvent OnDeviceInfoEditLock(Me, _DeviceAccessEventArgs)
    Next
  End Sub


  ''' <summary>
  ''' No value is assigned, so this returns False.
  ''' </summary>
  Public Function IsAlive() As Boolean Implements IMyAction.IsAlive

  End Function
  Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
    GetLastErrorMessage = m_ErrorMsg
  End Function

  Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
    GetLastErrorLevel = m_ErrorInfo
  End Function


  ''' <summary>
  ''' prepare for change application
  ''' </summary>
  ''' <param name="AppContext"></param>
  ''' <remarks></remarks>
  Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements IMyAction.ChangeAppContext
    Me.m_AppContext = AppContext
  End Sub

  ''' <summary>
  ''' to change window relative
  ''' </summary>
  ''' <param name="WindowState"></param>
  ''' <remarks></remarks>
  Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState
  End Sub

  ''' <summary>
  ''' to confirm to quit
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit

  End Function

  ''' <summary>
  ''' to do quit procedure
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub DoQuit() Implements IMyAction.DoQuit

  End Sub

    Public Function IsCitrineS(ByVal strOid As String) As Boolean
        Dim rtn As Boolean = False
        Try

            For i = 0 To (mySysOidTblIsCitrineS.Length - 1)
                ' Each table entry is used as a regular expression with escaped dots, and the
                ' trailing group accepts further OID components, including none. "^" and "$"
                ' force the whole OID to match. A Nothing OID makes Regex.IsMatch throw, and the
                ' Catch turns that into False.
                If Regex.IsMatch(strOid, "^" & mySysOidTblIsCitrineS(i) & "$") Then
                    rtn = True
                End If
                If rtn Then
                    Exit For
                End If
            Next

            If rtn = False Then
                ' The generic table is tried only when no entry of the first table matched. A hit
                ' in either table counts the device as this model group.
                For i = 0 To (mySysOidTblIsCitrineSGeneric.Length - 1)
                    If Regex.IsMatch(strOid, "^" & mySysOidTblIsCitrineSGeneric(i) & "$") Then
                        rtn = True
                    End If
                    If rtn Then
                        Exit For
                    End If
                Next
            End If


        Catch ex As Exception

        End Try

        Return rtn

    End Function

#End Region ' IMyAction Method

End Class
End Namespace
