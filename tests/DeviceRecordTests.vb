Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psda.pluginAction.PluginImpl
Imports PluginTests.PluginAppTests

''' <summary>Device records, load confirmation and the per-device editors (ConfirmSelectedDevice, AddressAndUser, Admin).</summary>
Public Class DeviceRecordTests
    ''' <summary>
    ''' Each call reloads the file, so assertions see what is on disk and not a cached list.
    ''' </summary>
    Private Shared Function Records() As CDeviceManagementInfoCollection
        Return CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH)
    End Function

    <Fact>
    Public Sub RecordsFollowTheHostDevicesAcrossCalls()
        File.Delete(CConst.DEVICE_LIST_PATH)
        Dim plugin = StartPlugin()
        ' Calling "about" with devices 1 and 2 creates records and per-device data files; the path
        ' joins the data folder with the record's local file name.
        plugin.GetAction("psdaextension", "about", Devices().Take(2).ToList(), Keys("1"))
        Dim firstDataFile = CConst.DEVICE_DATA_FOLDER & Records().Single(Function(r) r.DeviceKey = "1").LocalFileName
        Assert.True(File.Exists(firstDataFile))

        ' The second call omits device 1, so its record and data file must go while device 3 is
        ' added.
        plugin.GetAction("psdaextension", "about", Devices().Skip(1).ToList(), Keys("2"))

        Assert.Equal({"2", "3"}, Records().Select(Function(r) r.DeviceKey).OrderBy(Function(k) k).ToArray())
        Assert.False(File.Exists(firstDataFile))
    End Sub

    <Fact>
    Public Sub DeviceThatNoManifestNamesIsRefused()
        Dim hostDevices = Devices()
        ' The copy of device 1 gets a new key, MAC and an unlisted sysObjectID, so no manifest
        ' names it.
        Dim unknown = CType(hostDevices(0).Copy(), DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean)
        unknown.SetValue("Key", "9")
        unknown.SetValue("MacAddress", "02:00:00:00:00:09")
        unknown.SetValue("sysObjectID", "1.3.6.1.4.1.99999.9.9")
        hostDevices.Add(unknown)
        ' The error box is answered OK, and the confirmation then returns False.
        Using AnswerDialogs(Sub(dialog) dialog.DialogResult = DialogResult.OK)
            Assert.False(StartPlugin().ConfirmSelectedDevice("psdaextension", "AddressAndUser", hostDevices, Keys("9")))
        End Using
    End Sub

    <Fact>
    Public Sub LoadChoiceOfOneDeviceIsStored()
        ' Authentication is unchecked before OK, so only address loading stays chosen.
        Using AnswerDialogs(Sub(dialog)
                                Find(Of CheckBox)(dialog, "chkAuthentication_Acs").Checked = False
                                Find(Of Button)(dialog, "OK_Button").PerformClick()
                            End Sub)
            Assert.True(StartPlugin().ConfirmSelectedDevice("psdaextension", "AddressAndUser", Devices(), Keys("1")))
        End Using

        ' Address stays loaded, User is off because authentication was unchecked, and Admin is off
        ' for AddressAndUser.
        Dim loads = Records().Single(Function(r) r.DeviceKey = "1").LoadConfigList
        Assert.True(loads.ItemByFunction(EFunction.Address).DoLoad)
        Assert.False(loads.ItemByFunction(EFunction.User).DoLoad)
        Assert.False(loads.ItemByFunction(EFunction.Admin).DoLoad)
    End Sub

    <Fact>
    Public Sub CancelledLoadConfirmationGivesFalse()
        ' Cancel in the load dialog makes ConfirmSelectedDevice return False.
        Using AnswerDialogs(Sub(dialog) Find(Of Button)(dialog, "Cancel_Button").PerformClick())
            Assert.False(StartPlugin().ConfirmSelectedDevice("psdaextension", "Admin", Devices(), Keys("1", "2")))
        End Using
    End Sub

    <Fact>
    Public Sub AdminEditorIsTheDevicePluginScreenForTheDevice()
        Dim actions = StartPlugin().GetAction("psdaextension", "Admin", Devices(), Keys("2"))

        ' IsAssignableFrom returns the cast action, so its TargetDevice can be read.
        Dim editor = Assert.IsAssignableFrom(Of pluginAction)(actions.Single())
        Assert.Equal("2", editor.TargetDevice.GetValueAsString("Key"))
    End Sub

    <Fact>
    Public Sub ChangeFromTheDeviceScreenIsSaved()
        ' Execute is given an owner form, so the screen it opens is found through OwnedForms.
        Dim editor = CType(StartPlugin().GetAction("psdaextension", "AddressAndUser", Devices(), Keys("1")).Single(), IMyAction)
        Using owner As New Form
            editor.Execute(owner)
            Dim screen = owner.OwnedForms.Single()
            ' Pressing this button should save, and the record check below reloads the file to
            ' confirm it.
            Find(Of Button)(screen, "Save change").PerformClick()
            screen.Close()
        End Using

        Assert.Equal("changed by the device screen", Records().Single(Function(r) r.DeviceKey = "1").SysLocation)
    End Sub
End Class
