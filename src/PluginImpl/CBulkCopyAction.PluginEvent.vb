' Resolves the plugin for one device when the bulk-copy wizard asks for it: a plugin control is
' created from the device's SysObjectId and asked for the plugin, which is returned through the
' ByRef argument.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Namespace PluginImpl

Partial Public Class CBulkCopyAction : Inherits CBulkActionBase : Implements IDisposable
#Region "interface"

    Public Sub OnGetPluginEvent(ByVal oDeviceManagementInfo As DeviceManagement.CDeviceManagementInfo, ByRef oPlugin As AbstractDevicePlugin)

        Dim oPluginControl As Core.Plugin.AbstractPluginControl
        oPluginControl = Core.Plugin.AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
        oPlugin = oPluginControl.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)

    End Sub


#End Region
End Class
End Namespace
