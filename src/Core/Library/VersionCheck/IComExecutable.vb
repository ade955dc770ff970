' Contract for a device task driven from a form: three settable inputs, Execute to run it, events
' for progress, pause and end, and a read-only result and log file name.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.DataObject
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace Core.Library.VersionCheck

    Public Interface IComExecutable

        Event NextProgress(ByVal percent As Double)
        Event PauseProgress(ByVal OnOff As Boolean)
        Event TaskEnd()

        Property Parent() As Form
        Property Device() As CDevice
        Property DeviceManagementInfo() As CDeviceManagementInfo
        Sub Execute()

        ReadOnly Property ExecuteResult() As Boolean
        ReadOnly Property LogFileName() As String

    End Interface

End Namespace
