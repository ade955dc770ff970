Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.RegistGroup
Imports DRADEVIO.bt.psa.v4.Core.Library.BackupFile
Imports DRADEVIO.bt.psa.v4.PluginImpl
Imports PluginTests.PluginAppTests

''' <summary>localfilesetting: the action, its two forms (shown non-modally) and the backup files they open.</summary>
Public Class LocalFileTests
    <Fact>
    Public Sub NewLocalDeviceEndsAsRecordWithItsLocalFile()
        ' Deletes the shared device list so that the single local-file record read at the end can
        ' only come from this run's Execute.
        File.Delete(CConst.DEVICE_LIST_PATH)
        ' Single() fails the test unless the host call returns exactly one action for
        ' localfilesetting.
        Dim action = CType(StartPlugin().GetAction("psdaextension", "localfilesetting", Devices(), PluginAppTests.Keys()).Single(), IMyAction)
        Dim announced As Bean = Nothing
        AddHandler action.OnDeviceInfoChanged,
            Sub(sender, e)
                ' The handler serves two kinds of call. When the action passes a filled
                ' DeviceInfo, that bean is kept for the asserts below. When DeviceInfo is empty,
                ' the handler answers as the host would by supplying a new bean.
                If e.DeviceInfo IsNot Nothing Then announced = CType(e.DeviceInfo, Bean) : Return
                ' A new device bean as the host's, with OpenAPI and SNMP parts.
                e.DeviceInfo = New Bean
                CType(e.DeviceInfo, Bean).SetValue("OpenAPI", New Bean)
                CType(e.DeviceInfo, Bean).SetValue("SNMP", New Bean)
            End Sub
        Dim context As New Bean
        context.SetValue("actionid", "localfilesetting")
        ' A GUID-named path under the temp folder gives the registration form a group list that no
        ' other run has touched.
        context.SetValue("RegistGroupListPath", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml"))
        action.Init(context, New Bean)
        ' The three answers go to the modal dialogs in the order they open. The choose form
        ' confirms, the registration form gets a name and confirms, and the last dialog is closed
        ' with OK.
        Using AnswerDialogs(Sub(choose) Find(Of Button)(choose, "btnOK").PerformClick(),
                            Sub(regist)
                                Find(Of TextBox)(regist, "txtRegisterName").Text = "Hand Device"
                                Find(Of Button)(regist, "btnOK").PerformClick()
                            End Sub,
                            Sub(done) done.DialogResult = DialogResult.OK)
            Using host As New Form
                ' The failure message is the action's own last error, so a False result reports
                ' why Execute stopped.
                Assert.True(action.Execute(host), action.GetLastErrorMessage())
            End Using
        End Using

        ' Reads the list back from disk. Single fails if Execute wrote no local-file record or
        ' more than one.
        Dim record = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH).Single(Function(r) r.IsLocalFileManagement)
        Assert.Equal({"Hand Device", "Stand-in MFP 100"}, {record.RegisterName, record.ModelName})
        ' The data folder and the file name are joined by plain concatenation, so this check
        ' relies on the folder constant ending with a separator.
        Assert.True(File.Exists(CConst.DEVICE_DATA_FOLDER & record.LocalFileName))
        Assert.Equal("Hand Device", announced.GetValueAsString("RegistrationName"))
        Assert.True(CBool(announced.GetValue("IsLocalFileManagement")))
        ' Equal(Of Object) compares the record's port with the untyped bean value through
        ' Object.Equals, so both the type and the value must match.
        Assert.Equal(Of Object)(record.OpenApiInfo.Port, announced.GetValueAsBean("OpenAPI").GetValue("OpenApiPort"))
    End Sub

    <Fact>
    Public Sub EmptyRegistrationNameIsRefused()
        ' Only Init's setup is wanted here. The two forms below are built and wired by hand, doing
        ' what the action does between them.
        StartPlugin()
        Using choose As New FAppendLocalFileDevice, regist As New FAppendLocalFileDeviceRegist
            choose.Show()
            Find(Of Button)(choose, "btnOK").PerformClick()
            ' Hands over what the choose form decided on its OK, as the action would before
            ' showing the registration form.
            regist.NewRegist = choose.NewRegist
            regist.DeviceManagementInfo = choose.DeviceManagementInfo
            regist.RegistGroupListPath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
            regist.Show()
            ' With no name typed, the registration form raises one modal error box, and this
            ' answers it with OK.
            Using AnswerDialogs(Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
                Find(Of Button)(regist, "btnOK").PerformClick()
            End Using

            ' A refused OK leaves DialogResult at None, so the form would stay open.
            Assert.Equal(DialogResult.None, regist.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub BackupSavedWithOneKeyFailsToLoadWithAnother()
        Dim backup As New CCommonBackupContainer
        backup.MfpDataList.Add(New MfpInfo)
        backup.MfpDataList(0).Header.SysObjectId = "1.3.6.1.4.1.99999.1.200"
        Dim file = Path.GetTempFileName()
        Try
            ' Saved with key-one plus a further argument; both loads below pass only a key.
            CXmlUtility.SaveWithAES(file, backup, "key-one", "DRADEVIO.PSA")

            Assert.Equal("1.3.6.1.4.1.99999.1.200", CCommonBackupContainer.LoadFromFileWithAES(file, "key-one").MfpDataList(0).Header.SysObjectId)
            ' A wrong key gives Nothing rather than an exception.
            Assert.Null(CCommonBackupContainer.LoadFromFileWithAES(file, "key-two"))
            ' The failed load has let go of the file.
            IO.File.Open(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub Version10BackupLoadsAsOneDevice()
        ' A container in the v10 format, whose one device info carries the id that must reappear
        ' after loading.
        Dim old As New v10.CBackupContainer With {.DeviceInfo = New v10.CDeviceInfo With {.ProductID = "1.3.6.1.4.1.99999.1.300"}}
        Dim file = Path.GetTempFileName()
        Try
            CXmlUtility.SaveWithAES(file, old, "key-one")

            Dim loaded = CCommonBackupContainer.LoadFromFileWithAES(file, "key-one")
            ' The loader reports the older file as format 1.0 and turns its one device info into
            ' exactly one MfpInfo, whose SysObjectId is the old ProductID.
            Assert.Equal("1.0", loaded.FileHeader.FileFormatVersion)
            Assert.Equal("1.3.6.1.4.1.99999.1.300", loaded.MfpDataList.Cast(Of MfpInfo).Single().Header.SysObjectId)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
