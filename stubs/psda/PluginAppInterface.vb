' Stand-in for the host program's plug-in interfaces (DRADEVIO.bt.psda.Core.PluginAppInterface):
' the plug-in entry point, its actions and hooks, and the events an action raises to the host.
Imports System.Collections.Specialized
Imports System.Windows.Forms
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent

    Public Class DeviceAccessEventArgs
        Inherits EventArgs
        Public Sub New(ByVal accessInfo As Bean)
            Me.AccessInfo = accessInfo
        End Sub
        Public ReadOnly Property AccessInfo As Bean
        Public Property IsEnd As Boolean
    End Class

    Public Class EditLockEventArgs
        Inherits EventArgs
        Public Sub New(ByVal key As String, ByVal pluginId As String, ByVal extensionId As String, ByVal actionId As String, ByVal release As Boolean)
            Me.Key = key
            Me.PluginId = pluginId
            Me.ExtensionId = extensionId
            Me.ActionId = actionId
            Me.Release = release
        End Sub
        Public ReadOnly Property Key As String
        Public ReadOnly Property PluginId As String
        Public ReadOnly Property ExtensionId As String
        Public ReadOnly Property ActionId As String
        Public ReadOnly Property Release As Boolean
    End Class

    Public Class DeviceInfoChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal deviceInfo As Object, ByVal groups As StringCollection)
            Me.DeviceInfo = deviceInfo
            Me.Groups = groups
        End Sub
        Public Property DeviceInfo As Object
        Public ReadOnly Property Groups As StringCollection
    End Class

    Public Interface DeviceAccess
        Event OnAccess As EventHandler(Of DeviceAccessEventArgs)
    End Interface

    Public Interface DeviceInfo
        Event OnDeviceInfoChanged As EventHandler(Of DeviceInfoChangedEventArgs)
        Event OnDeviceInfoEditLock As EventHandler(Of EditLockEventArgs)
    End Interface

    Public Interface AppEvent
        Event OnExit As EventHandler(Of DeviceAccessEventArgs)
    End Interface
End Namespace

Namespace DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface

    Public Interface IAction
    End Interface

    Public Interface IDeviceDeleteHook
    End Interface

    Public Interface IDeviceRegistPanel
    End Interface

    Public Interface IIsTargetDeviceHook
        Function IsTarget(ByVal DeviceList As List(Of Bean)) As Boolean
        WriteOnly Property DevManagerInfo As CDeviceManagementInfoCollection
    End Interface

    Public Interface IDeviceImportHook
        Function Init(ByVal AppContext As Bean, ByVal NewDeviceSeed As Bean) As Boolean
        Function GetOldVersionDeviceList() As List(Of Bean)
        Function NotifyRegisteredDevice(ByVal RegistedDeviceList As List(Of Bean)) As Boolean
    End Interface

    Public Interface IPlugin
        Function Init(ByVal AppContext As Bean) As Boolean
        Function ConfirmSelectedDevice(ByVal extensionID As String, ByVal actionID As String, ByVal DeviceList As List(Of Bean), ByVal SelectedDeviceList As StringCollection) As Boolean
        Function GetAction(ByVal extensionID As String, ByVal actionID As String, ByVal DeviceList As List(Of Bean), ByVal SelectedDeviceList As StringCollection) As List(Of IAction)
        Function GetDeviceDeleteHook(ByVal extensionID As String, ByVal hookID As String) As IDeviceDeleteHook
        Function GetDeviceImportHook(ByVal extensionID As String, ByVal hookID As String) As IDeviceImportHook
        Function GetRegistDevicePanel(ByVal categoryName As String) As IDeviceRegistPanel
        Function GetTargetDeviceHook(ByVal extensionID As String, ByVal hookID As String) As IIsTargetDeviceHook
        Sub Dispose()
    End Interface
End Namespace

Namespace DRADEVIO.bt.psda.Core.PluginAppInterface

    ''' <summary>An action the host runs: Init, then Execute with its main window.</summary>
    Public Interface IMyAction
        Inherits pluginInterface.IAction, IDisposable, pluginEvent.DeviceAccess, pluginEvent.DeviceInfo, pluginEvent.AppEvent
        ReadOnly Property ActionId As String
        ReadOnly Property ExtensionId As String
        ReadOnly Property PluginId As String
        ReadOnly Property TargetDeviceList As StringCollection
        Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean
        Function Execute(ByVal parent As Form) As Boolean
        Function ConfirmQuit() As Boolean
        Sub DoQuit()
        Function IsAlive() As Boolean
        Function GetLastErrorLevel() As String
        Function GetLastErrorMessage() As String
        Sub ChangeAppContext(ByVal AppContext As Bean)
        Sub ChangeWindowState(ByVal WindowState As String)
    End Interface
End Namespace

Namespace DRADEVIO.bt.psda.pluginAction.PluginImpl

    ''' <summary>Base of a device plug-in's own screen: an action run on the device set as its target.</summary>
    Public MustInherit Class pluginAction
        Implements Core.PluginAppInterface.IMyAction

        Protected m_AppContext As Bean
        Protected m_TargetDevice As Bean

        Public Sub SetTargetDevice(ByVal device As Bean)
            m_TargetDevice = device
        End Sub

        Public ReadOnly Property TargetDevice As Bean
            Get
                Return m_TargetDevice
            End Get
        End Property

        Public MustOverride Function Execute(ByVal parent As Form) As Boolean Implements Core.PluginAppInterface.IMyAction.Execute

        Public Overridable Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements Core.PluginAppInterface.IMyAction.Init
            m_AppContext = AppContext
            Return True
        End Function

        Private Function ContextValue(ByVal key As String) As String
            Return If(m_AppContext Is Nothing, Nothing, m_AppContext.GetValueAsString(key))
        End Function

        Public ReadOnly Property ActionId As String Implements Core.PluginAppInterface.IMyAction.ActionId
            Get
                Return ContextValue("actionid")
            End Get
        End Property

        Public ReadOnly Property ExtensionId As String Implements Core.PluginAppInterface.IMyAction.ExtensionId
            Get
                Return ContextValue("extensionid")
            End Get
        End Property

        Public ReadOnly Property PluginId As String Implements Core.PluginAppInterface.IMyAction.PluginId
            Get
                Return ContextValue("pluginid")
            End Get
        End Property

        Public ReadOnly Property TargetDeviceList As StringCollection Implements Core.PluginAppInterface.IMyAction.TargetDeviceList
            Get
                Dim keys As New StringCollection
                If m_TargetDevice IsNot Nothing Then keys.Add(m_TargetDevice.GetValueAsString("Key"))
                Return keys
            End Get
        End Property

        Public Overridable Function ConfirmQuit() As Boolean Implements Core.PluginAppInterface.IMyAction.ConfirmQuit
            Return True
        End Function

        Public Overridable Sub DoQuit() Implements Core.PluginAppInterface.IMyAction.DoQuit
        End Sub

        Public Overridable Function IsAlive() As Boolean Implements Core.PluginAppInterface.IMyAction.IsAlive
            Return False
        End Function

        Public Overridable Function GetLastErrorLevel() As String Implements Core.PluginAppInterface.IMyAction.GetLastErrorLevel
            Return String.Empty
        End Function

        Public Overridable Function GetLastErrorMessage() As String Implements Core.PluginAppInterface.IMyAction.GetLastErrorMessage
            Return String.Empty
        End Function

        Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements Core.PluginAppInterface.IMyAction.ChangeAppContext
            m_AppContext = AppContext
        End Sub

        Public Sub ChangeWindowState(ByVal WindowState As String) Implements Core.PluginAppInterface.IMyAction.ChangeWindowState
        End Sub

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public Event OnAccess As EventHandler(Of Core.PluginAppInterface.pluginEvent.DeviceAccessEventArgs) Implements Core.PluginAppInterface.IMyAction.OnAccess
        Public Event OnDeviceInfoChanged As EventHandler(Of Core.PluginAppInterface.pluginEvent.DeviceInfoChangedEventArgs) Implements Core.PluginAppInterface.IMyAction.OnDeviceInfoChanged
        Public Event OnDeviceInfoEditLock As EventHandler(Of Core.PluginAppInterface.pluginEvent.EditLockEventArgs) Implements Core.PluginAppInterface.IMyAction.OnDeviceInfoEditLock
        Public Event OnExit As EventHandler(Of Core.PluginAppInterface.pluginEvent.DeviceAccessEventArgs) Implements Core.PluginAppInterface.IMyAction.OnExit

        ''' <summary>Tells the host that the screen has closed.</summary>
        Protected Sub RaiseExit()
            RaiseEvent OnExit(Me, New Core.PluginAppInterface.pluginEvent.DeviceAccessEventArgs(m_TargetDevice) With {.IsEnd = True})
        End Sub
    End Class
End Namespace
