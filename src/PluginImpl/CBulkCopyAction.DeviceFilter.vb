' Returns a new collection holding only the devices whose loaded config list reports the
' BookConfig function as operable; the input collection is not changed.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

Namespace PluginImpl
Partial Public Class CBulkCopyAction : Inherits CBulkActionBase
    ''' <summary>
    ''' バルクコピーの未サポート機能選択している機器を削除する。
    ''' </summary>
    Private Function clearNotSupportDevice(ByVal _DeviceManagementInfoCollection As DeviceManagement.CDeviceManagementInfoCollection) As DeviceManagement.CDeviceManagementInfoCollection

        Dim newDevicesList As New DeviceManagement.CDeviceManagementInfoCollection
        For Each _DeviceManagementInfo As DeviceManagement.CDeviceManagementInfo In _DeviceManagementInfoCollection
            ' A device with an empty config list is skipped, and any exception from the lookup or
            ' its flag drops that device instead of ending the loop.
            If _DeviceManagementInfo.LoadConfigList.Count > 0 Then
                Try
                    If _DeviceManagementInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.BookConfig).CanOperate = True Then
                        newDevicesList.Add(_DeviceManagementInfo)
                    End If
                Catch ex As Exception

                End Try
            End If
        Next
        Return newDevicesList
    End Function
End Class
End Namespace
