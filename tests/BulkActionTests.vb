Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.PluginImpl
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface

''' <summary>The bulk actions as the host runs them; the wizard's events are raised by calling the handlers it is wired to.</summary>
Public Class BulkActionTests
    ''' <summary>
    ''' The host's Init is done by hand: the context names the plug-in, extension and action, and
    ''' the second bean is empty.
    ''' </summary>
    Private Shared Function InitAction(ByVal plugin As CPluginAppImpl, ByVal actionId As String, ByVal devices As List(Of Bean)) As IMyAction
        ' Single() fails the test if the host returns anything other than one action; the first
        ' device's key is the selected key.
        Dim action = CType(plugin.GetAction("psdaextension", actionId, devices, PluginAppTests.Keys(devices(0).GetValueAsString("Key"))).Single(), IMyAction)
        Dim context As New Bean
        context.SetValue("pluginid", "PSDA")
        context.SetValue("extensionid", "psdaextension")
        context.SetValue("actionid", actionId)
        action.Init(context, New Bean)
        Return action
    End Function

    <Theory>
    <InlineData("bulkmaintenanceaddress")>
    <InlineData("bulkmaintenanceuser")>
    <InlineData("bulkmaintenancetrack")>
    <InlineData("bulkcopy")>
    <InlineData("multidatetimesetting")>
    <InlineData("bulkrootcertificatesetting")>
    <InlineData("bulkconfigsetting")>
    Public Sub RefusedWhileEditorOpenAndWizardEventsReachHostAndRecords(ByVal actionId As String)
        ' Device 3 supports none of the bulk functions, so no run below reaches a wizard.
        File.Delete(CConst.DEVICE_LIST_PATH)
        ' Only device 3 is used, which the comment above says supports no bulk function.
        Dim lab = PluginAppTests.Devices().Where(Function(d) d.GetValueAsString("Key") = "3").ToList()
        ' This plug-in first opens the AddressAndUser editor for device 3, so a bulk action
        ' started from it runs while an editor is open.
        Dim editing = PluginAppTests.StartPlugin()
        Assert.Single(editing.GetAction("psdaextension", "AddressAndUser", lab, PluginAppTests.Keys("3")))
        Dim refused = InitAction(editing, actionId, lab)
        ' The message ends in Copy or Maintenance depending on which bulk action is refused.
        Assert.False(refused.Execute(Nothing))
        Assert.Matches("ErrorCannotOperateBatch(Copy|Maintenance)$", refused.GetLastErrorMessage())

        ' A fresh plug-in has no editor open, so the run fails only because device 3 supports no
        ' bulk function, reported at level "W".
        Dim action = InitAction(PluginAppTests.StartPlugin(), actionId, lab)
        Assert.False(action.Execute(Nothing))
        Assert.Equal("W", action.GetLastErrorLevel())
        ' Each event is recorded as a string with its key and flag, so the order and values are
        ' checked in one assertion.
        Dim events As New List(Of String)
        AddHandler action.OnDeviceInfoEditLock, Sub(s, e) events.Add("lock " & e.Key & " " & e.Release)
        AddHandler action.OnAccess, Sub(s, e) events.Add("access " & e.AccessInfo.GetValueAsString("Key") & " " & e.IsEnd)
        ' Late binding through Object lets the handlers, which are not on IMyAction, be called by
        ' name.
        Dim wizard As Object = action
        Dim record As CDeviceManagementInfo = CType(wizard.DeviceManagementInfoList, CDeviceManagementInfoCollection).Single()
        Dim changed = record.Copy()
        changed.SysLocation = "changed by wizard"
        Dim released As New CDeviceManagementInfoCollection
        ' DirectCast to List gives access to Add on the collection passed as the released set.
        DirectCast(released, List(Of CDeviceManagementInfo)).Add(record)

        wizard.OnSetDeviceLock(record, False)
        ' Only CMultiDateSetting's OnSetDeviceAccess takes four arguments; the others take an
        ' extra empty string.
        If TypeOf action Is CMultiDateSetting Then wizard.OnSetDeviceAccess(record, True, 0, "done") Else wizard.OnSetDeviceAccess(record, True, 0, "done", "")
        wizard.OnChangeDeviceManagement(changed)
        wizard.OnReleaseDeviceLock(released)

        ' OnChangeDeviceManagement raises no event here; lock, access and release arrive in call
        ' order.
        Assert.Equal({"lock 3 False", "access 3 True", "lock 3 True"}, events)
        ' The changed SysLocation must reach the device list file, not just memory.
        Assert.Equal("changed by wizard", CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH).Single().SysLocation)
    End Sub

    <Theory>
    <InlineData("bulkmaintenanceaddress")>
    <InlineData("bulkcopy")>
    <InlineData("multidatetimesetting")>
    <InlineData("bulkrootcertificatesetting")>
    <InlineData("bulkconfigsetting")>
    Public Sub FailedRunIsNoUserCancel(ByVal actionId As String)
        Dim lab = PluginAppTests.Devices().Where(Function(d) d.GetValueAsString("Key") = "3").ToList()
        Dim action = InitAction(PluginAppTests.StartPlugin(), actionId, lab)
        ' Nothing marks that no option file existed, so the Finally deletes the file instead of
        ' restoring it.
        Dim saved = If(File.Exists(CConst.APPOPTION_FILE_NAME), File.ReadAllBytes(CConst.APPOPTION_FILE_NAME), Nothing)
        ' An option file that cannot be parsed makes the run fail for a reason other than the user
        ' cancelling.
        File.WriteAllText(CConst.APPOPTION_FILE_NAME, "not xml")
        Try
            Assert.False(action.Execute(Nothing))
        Finally
            If saved Is Nothing Then File.Delete(CConst.APPOPTION_FILE_NAME) Else File.WriteAllBytes(CConst.APPOPTION_FILE_NAME, saved)
        End Try
        ' A failure caused by the unreadable file still ends at warning level "W".
        Assert.Equal("W", action.GetLastErrorLevel())
    End Sub

    <Fact>
    Public Sub EditorsThatDidNotOpenLeaveBulkActionsFree()
        Dim hostDevices = PluginAppTests.Devices()
        ' The copy gets a new key, MAC and an unlisted sysObjectID, so no manifest names it.
        Dim unknown = CType(hostDevices(0).Copy(), Bean)
        unknown.SetValue("Key", "9")
        unknown.SetValue("MacAddress", "02:00:00:00:00:09")
        unknown.SetValue("sysObjectID", "1.3.6.1.4.1.99999.9.9")
        hostDevices.Add(unknown)
        Dim plugin = PluginAppTests.StartPlugin()
        ' The error box is answered OK; asking for keys 1 and 9 together then yields no editor.
        Using PluginAppTests.AnswerDialogs(Sub(dialog) dialog.DialogResult = DialogResult.OK)
            Assert.Null(plugin.GetAction("psdaextension", "AddressAndUser", hostDevices, PluginAppTests.Keys("1", "9")))
        End Using

        ' With no editor open, the bulk action is not refused for an open editor; it fails with
        ' BatchFunction because device 3 supports no bulk function.
        Dim action = InitAction(plugin, "bulkmaintenanceaddress", hostDevices.Where(Function(d) d.GetValueAsString("Key") = "3").ToList())
        Assert.False(action.Execute(Nothing))
        Assert.EndsWith("ErrorCannotOperateBatchFunction", action.GetLastErrorMessage())
    End Sub

    <Fact>
    Public Sub BulkCopyRefusesWithOneBookConfigDevice()
        File.Delete(CConst.DEVICE_LIST_PATH)
        ' Device 2 is left out, which leads to the CopyDeviceNone refusal.
        Dim devices = PluginAppTests.Devices().Where(Function(d) d.GetValueAsString("Key") <> "2").ToList()
        Dim action = InitAction(PluginAppTests.StartPlugin(), "bulkcopy", devices)
        ' Should the refusal fail, the wizard that opens is closed at once instead of waiting.
        Dim closeWizard As EventHandler = Sub() Windows.Forms.Application.OpenForms.OfType(Of DRADEVIO.bt.psa.PluginFunction.CWizardStandInForm)().ToList().ForEach(Sub(f) f.Close())
        ' Idle fires when the message loop goes idle, so a wizard that opened modally gets closed
        ' instead of hanging the test.
        AddHandler Windows.Forms.Application.Idle, closeWizard
        Try
            Assert.False(action.Execute(Nothing))
        Finally
            ' The handler is removed, so later tests are not affected by it.
            RemoveHandler Windows.Forms.Application.Idle, closeWizard
        End Try
        Assert.EndsWith("ErrorCannotOperateBatchCopyDeviceNone", action.GetLastErrorMessage())
    End Sub
End Class
