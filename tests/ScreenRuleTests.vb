' Checks screen rules by building forms, reaching their control fields by reflection and invoking
' their private event handlers directly, then reading back the dialog result and what was saved.
' KeepingFile and KeepingProtectKey take a copy of a file or of the protect registry key, run the
' test body, and put the copy back in a Finally block, so the machine's settings end as they were
' found. Modal prompts raised inside a handler are answered with PluginAppTests.AnswerDialogs.
' Other tests check a device record written by the access-control dialog and an OID check that
' gets no answer.
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports DRADEVIO.bt.psa.v2.Library.AppSetting
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.AccessControl
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.RegistGroup
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.UpdateDevice
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Library.VersionCheck
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect
Imports DRADEVIO.bt.psa.v4.Core.MfpList
Imports DRADEVIO.bt.psa.v4.Core.Option.PasswordLock

''' <summary>
''' The rules under the screens that nothing in the plug-in opens yet, driven through the screens' own
''' handlers on forms that are not shown modally (their refusals would open message boxes).
''' </summary>
Public Class ScreenRuleTests
    ''' <summary>
    ''' The two group tests wrap their work in KeepingFile on this path.
    ''' </summary>
    Private Shared ReadOnly GroupFile As String = CConst.DEVICE_DATA_FOLDER & "RegistGroup.xml"

    <Fact>
    Public Sub ProtectPasswordIsCheckedAndChangedWithTheOldOne()
        KeepingProtectKey(
            Sub()
                Dim setting As New CProtectSetting With {.UseProtect = True, .Password = "abcd"}
                setting.Save()
                ' A fresh instance reads the stored value back, so this compares against what Save
                ' wrote; changing one letter must fail.
                Assert.True(New CProtectSetting().checkPassword("abcd"))
                Assert.False(New CProtectSetting().checkPassword("abce"))

                Using f As New FProtectChangePassword
                    Ctl(f, "txtOldPassword").Text = "abcd"
                    Ctl(f, "txtNewPassword").Text = "wxyz"
                    Ctl(f, "txtRetypePassword").Text = "wxyz"
                    ' The OK handler needs the current password and a matching retype before it
                    ' stores the new one; a DialogResult of OK marks success.
                    Handle(f, "btnOK_Click")
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                End Using
                ' A new instance reads the stored password again, so the old one must no longer
                ' pass.
                Dim changed As New CProtectSetting
                Assert.True(changed.checkPassword("wxyz"))
                Assert.False(changed.checkPassword("abcd"))
            End Sub)
    End Sub

    <Fact>
    Public Sub GroupIsAddedRefusedAgainAndDeleted()
        KeepingFile(GroupFile,
            Sub()
                ' Deleting the file makes CreateInstance start from its fresh list.
                File.Delete(GroupFile)
                ' Each use fills in the name and presses OK on the edit dialog that the add
                ' handler opens.
                Dim nameSales As Action(Of Form) = Sub(edit)
                                                       PluginAppTests.Find(Of TextBox)(edit, "txtRegistGroupName").Text = "Sales"
                                                       PluginAppTests.Find(Of Button)(edit, "btnOK").PerformClick()
                                                   End Sub
                ' The second "Sales" is refused with an error box.
                Using f As New FGroupList, answers = PluginAppTests.AnswerDialogs(nameSales, nameSales, Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
                    f.Show()
                    ' Each call opens a modal edit dialog answered by nameSales; the second Sales
                    ' is refused, so the third answer closes the error box.
                    Handle(f, "btnTempateAdd_AcsD_Click")
                    Handle(f, "btnTempateAdd_AcsD_Click")
                End Using

                Dim saved = CRegistGroupList.CreateInstance()
                ' Only one Sales is kept, beside the entry a fresh list starts with.
                Assert.Equal(2, saved.Count)
                Assert.True(saved.Contains(""))
                saved.RemoveAt(1)
                saved.Save()
                ' Removing index 1 and saving drops Sales, leaving only Default Group on disk.
                Assert.Equal({"Default Group"}, CRegistGroupList.CreateInstance().Cast(Of CRegistGroup).Select(Function(g) g.GroupName).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub SortedGroupListJudgesTheChosenGroupNotItsRow()
        KeepingFile(GroupFile,
            Sub()
                File.Delete(GroupFile)
                Dim groups = CRegistGroupList.CreateInstance()
                ' Aaa is added after Default Group, so it sits at index 1 of the list.
                groups.Add("Aaa")
                groups.Save()
                Using f As New FGroupList
                    f.Show()
                    Dim list = DirectCast(Ctl(f, "lstGroup"), ListView)
                    ' Sorting on column 1 moves Aaa to row 0, so row and list index no longer
                    ' match.
                    Handle(f, "lstTemplate_ColumnClick", list, New ColumnClickEventArgs(1))
                    Assert.Equal("Aaa", list.Items(0).SubItems(1).Text)
                    list.SelectedItems.Clear()
                    list.Items(0).Selected = True
                    Handle(f, "lstGroup_MouseUp", list, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    ' Remove comes on because the handler judges Aaa, the group shown in the row,
                    ' and not Default Group at index 0.
                    Assert.True(Ctl(f, "btnTempateRemove_Acs").Enabled)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AccessControlEntryIsWrittenFromItsDialog()
        Dim entry = CDeviceManagementInfo.CreateInstance()
        ' The entry is set up for access control before the dialog reads it.
        entry.InitAccessControl(True)
        Using f As New AccessControlFileEdit
            f.AccessControlInfo = entry
            f.RegisteredDeviceManagementInfoList = New CDeviceManagementInfoCollection
            f.Show()
            ' The group combo box starts on Default Group.
            Assert.Equal("Default Group", Ctl(f, "cmbGroupName").Text)
            Ctl(f, "txtIP").Text = "127.0.0.50"
            Ctl(f, "txtRegisterName").Text = "Entry"
            DirectCast(Ctl(f, "chkAddress_Acs"), CheckBox).Checked = False
            ' The Next handler writes the fields into AccessControlInfo and sets DialogResult to
            ' OK.
            Handle(f, "btnNext_Click")

            Assert.Equal(DialogResult.OK, f.DialogResult)
            Dim written = f.AccessControlInfo
            Assert.Equal({"127.0.0.50", "Entry", "Default Group"}, {written.HostAddress, written.RegisterName, written.GroupName})
            ' Unchecking Address removes that function's permission, while Admin stays permitted.
            Assert.False(written.AccessPermissionList.ItemByFunction(EFunction.Address).HavePermission)
            Assert.True(written.AccessPermissionList.ItemByFunction(EFunction.Admin).HavePermission)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnLayoutIsSavedAndReadBack()
        ' MainDeviceList's Load reads the launcher folder that an installation has beside the program.
        ' The plug-in's device messages title the host address with Col3, on every start.
        Dim hostTitle = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList.lstDevice.Col3")
        Dim launchers = Path.Combine(Application.StartupPath, "ExtLaunch")
        ' The folder is only removed afterwards if this test created it, so an installed folder is
        ' left in place.
        Dim madeLaunchers = Not Directory.Exists(launchers)
        Directory.CreateDirectory(launchers)
        Try
            KeepingFile(CConst.GUI_FORM_SETTING_PATH,
                Sub()
                    ' With no settings file the first form starts from its default layout.
                    File.Delete(CConst.GUI_FORM_SETTING_PATH)
                    Using first As New MainDeviceList
                        first.Show()
                        Assert.Equal(hostTitle, DirectCast(Ctl(first, "lstDevice"), ListView).Columns(3).Text)
                        DirectCast(Ctl(first, "lstDevice"), ListView).Columns(1).Width = 77
                        ' Closing the form saves its layout, the new width included, to
                        ' GUI_FORM_SETTING_PATH.
                        first.Close()
                    End Using
                    Dim saved = CAppGuiSetting.CreateInstance(CConst.GUI_FORM_SETTING_PATH).DeviceListListSetting
                    ' Column 1 is stored under the column name RegisterName.
                    Assert.Equal(77, saved.ListViewColumnDefineCollection.ItemByColumnName("RegisterName").Width)

                    Using again As New MainDeviceList
                        again.Show()
                        Dim columns = DirectCast(Ctl(again, "lstDevice"), ListView).Columns
                        ' The second form reads the layout back: nine columns, the saved width,
                        ' the same title.
                        Assert.Equal(9, columns.Count)
                        Assert.Equal(77, columns(1).Width)
                        Assert.Equal(hostTitle, columns(3).Text)
                    End Using

                    ' The plug-in's start saves the default layout, TypeOfNetwork included; the list drops that column.
                    File.Delete(CConst.GUI_FORM_SETTING_PATH)
                    Dim started As New DRADEVIO.bt.psa.v4.PluginImpl.CPluginAppImpl
                    Using third As New MainDeviceList
                        third.Show()
                        ' Even when the layout was saved with TypeOfNetwork, the list still shows
                        ' nine columns.
                        Assert.Equal(9, DirectCast(Ctl(third, "lstDevice"), ListView).Columns.Count)
                    End Using
                End Sub)
        Finally
            If madeLaunchers Then Directory.Delete(launchers)
        End Try
    End Sub

    <Fact>
    Public Sub OverlongAddressPartIsRefusedWithAnErrorBox()
        Using f As New FAutoIpSetting, answers = PluginAppTests.AnswerDialogs(Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
            Ctl(f, "txtIPAddress").Text = "192.168.0.12345678901"
            Handle(f, "btnOK_Click")
            ' The last part of the address is too long; the handler shows an error box, which is
            ' answered, and the result must not be OK.
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub OidCheckOfASilentDeviceFailsAndKeepsTheRecord()
        Dim info = CDeviceManagementInfo.CreateInstance()
        info.HostAddress = "127.0.0.11"
        info.SysObjectId = "1.3.6.1.4.1.99999.1.100"
        info.MacAddress = "02:00:00:00:00:01"
        Dim check As New COidVersionCheck With {.DeviceManagementInfo = info}

        check.Execute()

        Assert.False(check.ExecuteResult)
        ' The check fails and leaves the recorded SysObjectId and MacAddress as they were set.
        Assert.Equal({"1.3.6.1.4.1.99999.1.100", "02:00:00:00:00:01"}, {check.DeviceManagementInfo.SysObjectId, check.DeviceManagementInfo.MacAddress})
    End Sub

    ''' <summary>A control of a form, by its field name.</summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        ' Visual Basic exposes a WithEvents control variable as a property of that name, hence
        ' GetProperty; a wrong name makes GetProperty return Nothing and the call throws.
        Return DirectCast(f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Control)
    End Function

    ''' <summary>Runs one of a form's event handlers as its control would.</summary>
    Private Shared Sub Handle(ByVal f As Form, ByVal handler As String, Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        ' Handlers take sender and e, so sender defaults to Nothing and e to EventArgs.Empty;
        ' handlers that read a typed argument get it passed in.
        f.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {sender, If(e, EventArgs.Empty)})
    End Sub

    Private Shared Sub KeepingFile(ByVal path As String, ByVal body As Action)
        ' Nothing marks the file as absent, so the Finally block deletes whatever the body created
        ' instead of writing bytes back.
        Dim saved As Byte() = If(File.Exists(path), File.ReadAllBytes(path), Nothing)
        Try
            body()
        Finally
            If saved Is Nothing Then File.Delete(path) Else File.WriteAllBytes(path, saved)
        End Try
    End Sub

    ''' <summary>Runs body and puts back the registry key CProtectSetting keeps the lock in.</summary>
    Private Shared Sub KeepingProtectKey(ByVal body As Action)
        Const keyPath As String = "Software\DRADEVIO\bt.psa\protect"
        Dim saved As New Dictionary(Of String, Object)
        ' OpenSubKey returns Nothing when the key is absent, and then nothing is kept.
        Using key = Registry.CurrentUser.OpenSubKey(keyPath)
            If key IsNot Nothing Then
                For Each name In key.GetValueNames()
                    saved(name) = key.GetValue(name)
                Next
            End If
        End Using
        Try
            body()
        Finally
            ' Passing False means a missing key raises no error; the key is only recreated when it
            ' held values before, so an absent key stays absent.
            Registry.CurrentUser.DeleteSubKeyTree(keyPath, False)
            If saved.Count > 0 Then
                Using key = Registry.CurrentUser.CreateSubKey(keyPath)
                    For Each pair In saved
                        key.SetValue(pair.Key, pair.Value)
                    Next
                End Using
            End If
        End Try
    End Sub
End Class
