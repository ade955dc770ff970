' Handles two plugin callbacks. A changed device record is merged into the device list loaded from
' CConst.DEVICE_LIST_PATH and saved back, and a file-import request is passed straight to
' CFileImportBridge.Execute.
Imports DRADEVIO.bt.psa.v4.Core.Library.SharedLibIF
Imports DRADEVIO.bt.psa.v4.Core

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfoCollection
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Imports DRADEVIO.bt.psa.v2.Library.FileImportLib
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data

Namespace PluginImpl
    Public Class CBulkActionBase

        Public Sub OnChangeDeviceManagement(_DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo)
            Dim _Collection As CDeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH)

            For a = 0 To _Collection.Count - 1
                ' A list entry with the same MAC but a different KeyIndex gives its KeyIndex to
                ' the incoming record before Update; with several such entries, the last in list
                ' order wins.
                If _Collection.Item(a).MacAddress = _DeviceManagementInfo.MacAddress AndAlso _
                    _Collection.Item(a).KeyIndex <> _DeviceManagementInfo.KeyIndex Then

                    _DeviceManagementInfo.KeyIndex = _Collection.Item(a).KeyIndex

                End If
            Next

            _Collection.Update(_DeviceManagementInfo)
            _Collection.Save()
        End Sub

        Public Sub OnFileImportExecuteEvent(ByVal objRequest As CRequest, ByRef objResult As CResult)
            ' ByRef lets the bridge's result replace the caller's object.
            objResult = CFileImportBridge.Execute(objRequest)
        End Sub

    End Class
End Namespace
