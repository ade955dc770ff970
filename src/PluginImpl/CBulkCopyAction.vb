' Implements the bulk-copy action that the host drives through IMyAction. Init stores the
' application context and access-info bean; Execute filters DeviceManagementInfoList, runs the
' wizard and passes its lock, access and plugin callbacks on to the host as events. Devices are
' keyed by MacAddress concatenated with HostAddress. DeviceKeyList maps those keys to beans
' holding a "Key" value, and a history table keeps a per-device copy of the access info. Failures
' are stored in m_ErrorMsg and m_ErrorInfo for GetLastErrorMessage and GetLastErrorLevel. Init
' must run before Execute, and DeviceKeyList must be set before the wizard's lock callbacks fire.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface

Namespace PluginImpl
Partial Public Class CBulkCopyAction
    Implements IMyAction

    ''' <summary>
    ''' Default message: until a failure is recorded, GetLastErrorMessage reports this at info level
    ''' (see constructor).
    ''' </summary>
    Const DEF_USERCANCEL = "User Cancel"
    ''' <summary>
    ''' Execute fails with a warning when fewer operable devices remain after filtering; for
    ''' example, three devices of which two pass is enough, and one is not.
    ''' </summary>
    Private Const DEF_MIN_DEVICE As Integer = 2
#Region "IMyAction"

    ''' <summary>
    ''' Returns True only when ActionId is "bulkcopy" and the wizard returns normally. Any other
    ''' path returns False, with the error fields either set here or left as they were for a
    ''' different action id.
    ''' </summary>
    Public Function Execute(ByVal parent As System.Windows.Forms.Form) As Boolean Implements IMyAction.Execute
        ' The constructor was given CanExecute False, so the action fails with a warning before
        ' touching devices or the wizard.
        If m_CanLoad = False Then
            m_ErrorMsg = Core.Library.CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchCopy")
            m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            Return False
        End If


        ' Declared outside both Try blocks so that Finally can detach the handlers whether the
        ' wizard finished, threw, or was never created.
        Dim cw As PluginFunction.BulkCopyPlus.GUI.CWizardControl = Nothing
        Try


            Dim appOpt As AppOption.CAppOption

            Try
                ' Rebuilt on every run so each keyed device starts from a fresh copy of the access
                ' info; this requires Init to have created the table.
                MakeAccessHistoryBeanList()

                appOpt = AppOption.CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)
                Me.DeviceManagementInfoList.ClearSelect1()
                Me.DeviceManagementInfoList.ClearSelect2()
                If Me.ActionId.Equals("bulkcopy") Then
                    '未サポート機能選択している機器を削除
                    Dim _newDevicesList = clearNotSupportDevice(Me.DeviceManagementInfoList)
                    ' The Nothing check guards the Count test; a list of zero or one device also
                    ' ends here.
                    If _newDevicesList Is Nothing OrElse _newDevicesList.Count < DEF_MIN_DEVICE Then
                        m_ErrorMsg = Core.Library.CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateBatchCopyDeviceNone")
                        m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
                        Return False
                    End If
                    ' The wizard receives a new blank Form, not the parent passed to Execute.
                    cw = New PluginFunction.BulkCopyPlus.GUI.CWizardControl(_newDevicesList, CConst.GUI_FORM_SETTING_PATH, New System.Windows.Forms.Form, appOpt)
                    ' Handlers are attached before cw.Execute so that the wizard's requests reach
                    ' this instance while it runs.
                    AddHandler cw.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                    AddHandler cw.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                    AddHandler cw.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                    AddHandler cw.OnGetPlugin, AddressOf OnGetPluginEvent
                    AddHandler cw.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
                    cw.Execute()

                    ' After the wizard returns, OnExit is raised with the original access-info
                    ' bean marked as ended.
                    Dim event2 As New pluginEvent.DeviceAccessEventArgs(m_AccessInfo)
                    event2.IsEnd = True
                    RaiseEvent OnExit(Me, event2)

                    Return True
                End If

            Catch ex As Exception
                ' Exceptions from filtering or the wizard become a warning-level error, and
                ' control falls through to Return False.
                m_ErrorMsg = ex.Message
                m_ErrorInfo = CConst.ErrorLvInfo.W.ToString
            End Try

        Finally
            ' Detaches exactly the handlers added above, so the wizard keeps no references back to
            ' this action.
            If cw IsNot Nothing Then
                RemoveHandler cw.OnChangeDeviceManagementEvent, AddressOf OnChangeDeviceManagement
                RemoveHandler cw.OnDeviceLockEvent, AddressOf OnSetDeviceLock
                RemoveHandler cw.OnDeviceAccessEvent, AddressOf OnSetDeviceAccess
                RemoveHandler cw.OnGetPlugin, AddressOf OnGetPluginEvent
                RemoveHandler cw.OnReleaseDeivceLockEvent, AddressOf OnReleaseDeviceLock
            End If

        End Try
        Return False
    End Function


    Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit
    End Function

    Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
        Return m_ErrorInfo
    End Function

    Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
        Return m_ErrorMsg
    End Function

    ''' <summary>
    ''' Creates the empty access-history table that MakeAccessHistoryBeanList and OnSetDeviceAccess
    ''' depend on.
    ''' </summary>
    Public Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements IMyAction.Init
        m_AppContext = AppContext
        m_AccessInfo = accessInfoBean
        m_AccessHistoryBeanList = New Hashtable
        Return True
    End Function

    Public Function IsAlive() As Boolean Implements IMyAction.IsAlive
    End Function

    Public Event OnAccess As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnAccess

    Public Event OnDeviceInfoChanged As EventHandler(Of pluginEvent.DeviceInfoChangedEventArgs) Implements IMyAction.OnDeviceInfoChanged

    Public Event OnDeviceInfoEditLock As EventHandler(Of pluginEvent.EditLockEventArgs) Implements IMyAction.OnDeviceInfoEditLock

    Public Event OnExit As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnExit

    ''' <summary>
    ''' ActionId, ExtensionId and PluginId are read from the current context on every call, so after
    ''' ChangeAppContext later events carry the new values.
    ''' </summary>
    Public ReadOnly Property ActionId As String Implements IMyAction.ActionId
        Get
            Return m_AppContext.GetValueAsString("actionid")
        End Get
    End Property

    Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements IMyAction.ChangeAppContext
        m_AppContext = AppContext
    End Sub

    Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState
    End Sub

    Public Sub DoQuit() Implements IMyAction.DoQuit
    End Sub

    Public ReadOnly Property ExtensionId As String Implements IMyAction.ExtensionId
        Get
            Return m_AppContext.GetValueAsString("extensionid")
        End Get
    End Property

    Public ReadOnly Property PluginId As String Implements IMyAction.PluginId
        Get
            Return m_AppContext.GetValueAsString("pluginid")
        End Get
    End Property

    Public ReadOnly Property TargetDeviceList As Specialized.StringCollection Implements IMyAction.TargetDeviceList
        Get
            Return Nothing
        End Get
    End Property
#End Region
#Region "DISPOSE"
    Private disposedValue As Boolean = False ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region
    Private m_AccessInfo As Bean
    Private m_AppContext As Bean
    Private m_DeviceManagementInfoList As DeviceManagement.CDeviceManagementInfoCollection
    ''' <summary>
    ''' Source list that Execute filters; it must be set before Execute.
    ''' </summary>
    Public Property DeviceManagementInfoList As DeviceManagement.CDeviceManagementInfoCollection
        Get
            Return Me.m_DeviceManagementInfoList
        End Get
        Set(value As DeviceManagement.CDeviceManagementInfoCollection)
            m_DeviceManagementInfoList = value
        End Set
    End Property

    Private m_DeviceKeyList As Hashtable
    ''' <summary>
    ''' Maps MacAddress &amp; HostAddress to a bean whose "Key" value identifies the device in the
    ''' events raised to the host.
    ''' </summary>
    Public Property DeviceKeyList As Hashtable
        Get
            Return Me.m_DeviceKeyList
        End Get
        Set(value As Hashtable)
            m_DeviceKeyList = value
        End Set
    End Property

    Private m_AccessHistoryBeanList As Hashtable

    Private m_CanLoad As Boolean
    Private m_ErrorMsg As String
    Private m_ErrorInfo As String
    ''' <summary>
    ''' Passing False makes Execute refuse to run. The error level starts at info with the
    ''' user-cancel message.
    ''' </summary>
    Public Sub New(Optional ByVal CanExecute As Boolean = True)
        m_CanLoad = CanExecute
        m_ErrorInfo = CConst.ErrorLvInfo.I.ToString
        m_ErrorMsg = DEF_USERCANCEL
    End Sub
    ''' <summary>
    ''' Gives each key in DeviceKeyList its own copy of m_AccessInfo, so timestamps and status
    ''' written for one device stay separate from the others. When there is no key list, the table
    ''' stays empty.
    ''' </summary>
    Private Sub MakeAccessHistoryBeanList()
        m_AccessHistoryBeanList.Clear()
        If Me.m_DeviceKeyList Is Nothing Then Return
        Dim key As String
        For Each key In Me.m_DeviceKeyList.Keys
            m_AccessHistoryBeanList.Item(key) = m_AccessInfo.Copy
        Next key
    End Sub
    ''' <summary>
    ''' Devices absent from DeviceKeyList are ignored. releaseLock is passed through unchanged into
    ''' the EditLockEventArgs.
    ''' </summary>
    Public Sub OnSetDeviceLock(ByVal targetInfo As DeviceManagement.CDeviceManagementInfo, ByVal releaseLock As Boolean)
        If Not Me.m_DeviceKeyList.ContainsKey(targetInfo.MacAddress & targetInfo.HostAddress) Then Return
        Dim accessInfo As Bean = m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress)
        Dim key As String = accessInfo.GetValueAsString("Key")
        Dim eventArgs As New pluginEvent.EditLockEventArgs(key, Me.PluginId, Me.ExtensionId, Me.ActionId, releaseLock)
        RaiseEvent OnDeviceInfoEditLock(Me, eventArgs)
    End Sub

    ''' <summary>
    ''' isEnd decides which timestamp is written. The same per-device bean is reused across calls,
    ''' so a start call followed by an end call leaves both StartDatetime and EndDatetime filled. A
    ''' device with no history or key entry ends in the Catch, and no event is raised.
    ''' </summary>
    Public Sub OnSetDeviceAccess(ByVal targetInfo As DeviceManagement.CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal nStatus As Integer, ByVal sMsg As String, Optional ByVal sMsg2 As String = "")
        Dim eventArgs As pluginEvent.DeviceAccessEventArgs
        Try
            Dim accessInfo As Bean = m_AccessHistoryBeanList.Item(targetInfo.MacAddress & targetInfo.HostAddress)
            If isEnd Then
                accessInfo.SetValue("EndDatetime", Now)
            Else
                accessInfo.SetValue("StartDatetime", Now)
            End If
            Dim keyInfo As Bean = m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress)
            ' Key is copied from DeviceKeyList on every call so the host can match the access
            ' record to its device.
            accessInfo.SetValue("Key", keyInfo.GetValueAsString("Key"))
            accessInfo.SetValue("Status", nStatus)
            accessInfo.SetValue("Description1", sMsg)
            accessInfo.SetValue("Description2", sMsg2)
            eventArgs = New pluginEvent.DeviceAccessEventArgs(accessInfo)
            eventArgs.IsEnd = isEnd

            RaiseEvent OnAccess(Me, eventArgs)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Raises one lock-release event (releaseLock True) for each listed device, using its Key from
    ''' DeviceKeyList. There is no presence check here, so each listed device needs an entry in
    ''' DeviceKeyList.
    ''' </summary>
    Public Sub OnReleaseDeviceLock(ByVal targetInfoList As DeviceManagement.CDeviceManagementInfoCollection)
        For Each targetInfo As DeviceManagement.CDeviceManagementInfo In targetInfoList
            Dim accessInfo As Bean = m_DeviceKeyList.Item(targetInfo.MacAddress & targetInfo.HostAddress)
            Dim key As String = accessInfo.GetValueAsString("Key")
            Dim eventArgs As New pluginEvent.EditLockEventArgs(key, Me.PluginId, Me.ExtensionId, Me.ActionId, True)
            RaiseEvent OnDeviceInfoEditLock(Me, eventArgs)
        Next
    End Sub

End Class

End Namespace
