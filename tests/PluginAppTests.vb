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

    ''' <summary>Answers the next modal dialogs in turn (each answer gets one dialog once its loop runs) until disposed.</summary>
    Friend Shared Function AnswerDialogs(ParamArray answers As Action(Of Form)()) As IDisposable
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso Not answered.Contains(f))
                                   If dialog Is Nothing Then Return
                                   answered.Add(dialog)
                                   If answered.Count = answers.Length Then timer.Stop()
                                   answers(answered.Count - 1)(dialog)
                               End Sub
        timer.Start()
        Return timer
    End Function

    Friend Shared Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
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
