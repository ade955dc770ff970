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
    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub NewLocalDeviceIsRegisteredAsLocalFileRecord()
        File.Delete(CConst.DEVICE_LIST_PATH)
        Dim actions = StartPlugin().GetAction("psdaextension", "localfilesetting", Devices(), PluginAppTests.Keys())
        Dim action = Assert.IsType(Of CLocalFileSettingAction)(actions.Single())
        Assert.Equal(3, action.DeviceManagementInfoList.Count)
        Dim groups As New CRegistGroupList
        groups.Add("Office")
        groups.Add(New CRegistGroup("Lab") With {.IsDefault = True})
        Dim groupFile = Path.GetTempFileName()
        CXmlUtility.Save(groupFile, groups)
        Try
            Using choose As New FAppendLocalFileDevice, regist As New FAppendLocalFileDeviceRegist
                choose.Show()
                Find(Of Button)(choose, "btnOK").PerformClick()
                Assert.Equal(DialogResult.OK, choose.DialogResult)
                Assert.Equal("", choose.FileName)

                regist.NewRegist = choose.NewRegist
                regist.DeviceManagementInfo = choose.DeviceManagementInfo
                regist.RegistGroupListPath = groupFile
                regist.Show()
                Find(Of TextBox)(regist, "txtRegisterName").Text = "Hand Device"
                Find(Of Button)(regist, "btnOK").PerformClick()

                Dim record = regist.DeviceManagementInfo
                Assert.True(record.IsLocalFileManagement)
                Assert.Equal({"Hand Device", "Lab", "Stand-in MFP 100", "1.3.6.1.4.1.99999.1.100"},
                             {record.RegisterName, record.GroupName, record.ModelName, record.SysObjectId})
                Assert.Equal(4, record.LoadConfigList.Count)
            End Using
        Finally
            File.Delete(groupFile)
        End Try
    End Sub

    <Fact>
    Public Sub BackupSavedWithOneKeyFailsToLoadWithAnother()
        Dim backup As New CCommonBackupContainer
        backup.MfpDataList.Add(New MfpInfo)
        backup.MfpDataList(0).Header.SysObjectId = "1.3.6.1.4.1.99999.1.200"
        Dim file = Path.GetTempFileName()
        Try
            CXmlUtility.SaveWithAES(file, backup, "key-one", "DRADEVIO.PSA")

            Assert.Equal("1.3.6.1.4.1.99999.1.200", CCommonBackupContainer.LoadFromFileWithAES(file, "key-one").MfpDataList(0).Header.SysObjectId)
            Assert.Null(CCommonBackupContainer.LoadFromFileWithAES(file, "key-two"))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub Version10BackupLoadsAsOneDevice()
        Dim old As New v10.CBackupContainer With {.DeviceInfo = New v10.CDeviceInfo With {.ProductID = "1.3.6.1.4.1.99999.1.300"}}
        Dim file = Path.GetTempFileName()
        Try
            CXmlUtility.SaveWithAES(file, old, "key-one")

            Dim loaded = CCommonBackupContainer.LoadFromFileWithAES(file, "key-one")
            Assert.Equal("1.0", loaded.FileHeader.FileFormatVersion)
            Assert.Equal("1.3.6.1.4.1.99999.1.300", loaded.MfpDataList.Cast(Of MfpInfo).Single().Header.SysObjectId)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
