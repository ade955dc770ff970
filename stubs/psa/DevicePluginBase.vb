' Stand-in for the maker's device plug-in base (DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AbstractDevicePlugin)
' and the device keys a plug-in's manifest names. A device model's plug-in inherits the base class.
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Transfer

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

    ''' <summary>One model a plug-in serves: its sysObjectID, firmware version and display name.</summary>
    Public Class CDeviceKey
        Public Sub New(ByVal sysObjectId As String, ByVal firmwareVersion As String, ByVal deviceDisplayName As String)
            Me.SysObjectId = sysObjectId
            Me.FirmwareVersion = firmwareVersion
            Me.DeviceDisplayName = deviceDisplayName
        End Sub
        Public Property SysObjectId As String
        Public ReadOnly Property FirmwareVersion As String
        Public ReadOnly Property DeviceDisplayName As String

        Public Function Copy() As CDeviceKey
            Return New CDeviceKey(SysObjectId, FirmwareVersion, DeviceDisplayName)
        End Function
    End Class

    Public Class CDeviceKeyCollection
        Inherits List(Of CDeviceKey)
    End Class

    ''' <summary>Base of a device model's plug-in.</summary>
    Public MustInherit Class AbstractDevicePlugin
        Public Event FileImportExecuteEvent(ByVal objRequest As CRequest, ByRef objResult As CResult)
        Public Event OnChangeDeviceManagement(ByVal info As CDeviceManagementInfo)
        Public Event OnAddClipboard(ByVal data As CDragData)
        Public Event OnGetClipborad(ByRef data As CDragData)
        Public Event OnClosePlugin(ByVal key As String, ByVal mac As String, ByVal host As String)

        Public Property TemplateFileName As String
        Public Property AppOptionFileName As String
        Public Property DefineKeyStrings As String
        Public Property DataFolderPath As String
        Public Property CryptoKey As String
        Public Property TargetDeviceManagementInfo As CDeviceManagementInfo
        Public Property MessageBoxTitle As String
        Public Property HelpFolderPath As String
        Public Property LogFolderPath As String

        ''' <summary>The models this plug-in serves.</summary>
        Public MustOverride ReadOnly Property TargetDeviceKeyCollection As CDeviceKeyCollection
        Public MustOverride ReadOnly Property CanLocalFileManagment As Boolean
        Public MustOverride ReadOnly Property CanLocalFileManagmentFromBackupFile As Boolean

        ''' <summary>The plug-in's own screen for the device (a host action).</summary>
        Public MustOverride Function GetDeviceInfoForm() As Object
        Public MustOverride Function CanOperateFunction(ByVal func As CEnumDefine.EFunction, ByVal sysOid As String) As Boolean
        ''' <summary>The device held in a backup file (read with key), in the v2 data format.</summary>
        Public MustOverride Function ConvertToV2DataFormat(ByVal fileName As String, ByVal key As String) As DataObject.CDevice
        ''' <summary>Every device held in a backup file (read with key).</summary>
        Public MustOverride Function ConvertToAllDataFormat(ByVal fileName As String, ByVal key As String) As List(Of DataObject.CDevice)
        ''' <summary>Writes a device's data file to dest: from a backup file (read with key) or, with no file, an empty one.</summary>
        Public MustOverride Function SaveLocalFile(ByVal fileName As String, ByVal key As String, ByVal dest As String, ByVal pluginKey As String) As Boolean

        Public Overridable Sub SetMarketAreaDataSource(ByVal combo As ComboBox)
        End Sub

        Protected Sub RaiseChangeDeviceManagement(ByVal info As CDeviceManagementInfo)
            RaiseEvent OnChangeDeviceManagement(info)
        End Sub

        Protected Sub RaiseFileImportExecute(ByVal objRequest As CRequest, ByRef objResult As CResult)
            RaiseEvent FileImportExecuteEvent(objRequest, objResult)
        End Sub

        Protected Sub RaiseAddClipboard(ByVal data As CDragData)
            RaiseEvent OnAddClipboard(data)
        End Sub

        Protected Function RaiseGetClipboard() As CDragData
            Dim data As CDragData = Nothing
            RaiseEvent OnGetClipborad(data)
            Return data
        End Function

        Protected Sub RaiseClosePlugin(ByVal key As String, ByVal mac As String, ByVal host As String)
            RaiseEvent OnClosePlugin(key, mac, host)
        End Sub
    End Class

    ''' <summary>Helpers shared by the plug-ins.</summary>
    Public Class CCommonConst
        ''' <summary>The path of a device data file that the folder does not hold yet: local1.bin, local2.bin ...</summary>
        Public Shared Function GetDeviceLocalFileFullPath(ByVal folder As String) As String
            Dim number As Integer = 0
            Dim path As String
            Do
                number += 1
                path = IO.Path.Combine(folder, "local" & number & ".bin")
            Loop While IO.File.Exists(path)
            Return path
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Transfer
    ''' <summary>Data a device editor copies to or pastes from the plug-in's clipboard.</summary>
    Public Class CDragData
        Public Property Items As New List(Of Object)
    End Class
End Namespace
