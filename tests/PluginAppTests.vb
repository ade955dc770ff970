Imports System.Collections.Specialized
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.PluginImpl
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine

' The plug-in keeps its paths and records in shared state (CConst, DeviceList.bin): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The plug-in as the host drives it: Init, then the host's calls with its device beans.</summary>
Public Class PluginAppTests
    Friend Shared Function Devices() As List(Of Bean)
        Return Host.HostProgram.LoadDevices(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices.xml"))
    End Function

    Friend Shared Function Keys(ParamArray values As String()) As StringCollection
        Dim result As New StringCollection
        result.AddRange(values)
        Return result
    End Function

    Friend Shared Function StartPlugin() As CPluginAppImpl
        Dim context As New Bean
        context.SetValue("pluginid", "PSDA")
        Dim plugin As New CPluginAppImpl
        Assert.True(plugin.Init(context))
        Return plugin
    End Function

    <Fact>
    Public Sub AboutOnTwoDevicesWritesBothRecords()
        File.Delete(CConst.DEVICE_LIST_PATH)
        Dim twoDevices = Devices().Take(2).ToList()

        Dim actions = StartPlugin().GetAction("psdaextension", "about", twoDevices, Keys("1", "2"))

        Assert.Single(actions)
        Dim records = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH)
        Assert.Equal({"1", "2"}, records.Select(Function(r) r.DeviceKey).OrderBy(Function(k) k).ToArray())
    End Sub
End Class
