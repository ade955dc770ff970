Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Options.Template
Imports DRADEVIO.bt.psa.v4.Core.Options.UI
Imports DRADEVIO.bt.psa.v4.Core.Version
Imports PluginTests.PluginAppTests

''' <summary>optionsetting2 (OpenSettingAdminForm and its template editors) and about (FPluginVersionInfo), shown modeless.</summary>
Public Class AdminOptionTests
    ''' <summary>Runs body on the admin form with Template.xml put back afterwards.</summary>
    Private Shared Sub WithAdminForm(body As Action(Of OpenSettingAdminForm, String))
        ' As the host opens optionsetting2: the action's preparation puts the template file in place.
        PluginAppTests.StartPlugin().GetAction("psdaextension", "optionsetting2", PluginAppTests.Devices(), PluginAppTests.Keys("1"))
        ' The path comes from the plug-in's own constant, so the test works on the same file that
        ' the form loads and saves.
        Dim file = CConst.TEMPLATE_DATA_FILE_NAME
        ' Raw bytes are read before the form exists, so the Finally can write back exactly what
        ' was there even if the form or an assertion fails midway.
        Dim original = IO.File.ReadAllBytes(file)
        Try
            ' The form is disposed before the Finally runs, so the restore comes after everything
            ' the form did to the file.
            Using form As New OpenSettingAdminForm
                ' Show, not ShowDialog, keeps the form modeless, so the body can drive its
                ' controls right away instead of blocking until the form closes.
                form.Show()
                ' The body also gets the path, so it can reload the file with
                ' CTemplate.CreateInstance and check what the form actually wrote.
                body(form, file)
            End Using
        Finally
            ' This runs whether the body passed or threw, so each test leaves Template.xml as it
            ' found it.
            IO.File.WriteAllBytes(file, original)
        End Try
    End Sub

    <Fact>
    Public Sub OkSavesWeeklyTimerDayAndBothFilterLists()
        WithAdminForm(
            Sub(form, file)
                ' The editor is used on its own, and the test then does the list panel's part by
                ' adding its result to the panel's template by hand.
                Using edit As New FWeeklyTimerTemplateEdit
                    ' A fresh instance gives the editor a template to edit; the assertions below
                    ' rely on the fields left untouched keeping their defaults.
                    edit.WeeklyTimerTemplate = CWeeklyTimerTemplate.CreateInstance()
                    edit.Show() ' selects Monday and shows its panel
                    ' Controls are reached by their designer names through Find, so renaming one
                    ' on the form breaks the test.
                    Find(Of TextBox)(edit, "txbTemplateName").Text = "Early"
                    Find(Of CheckBox)(edit, "chkEnable_Acs").Checked = True
                    ' Only the on-time hour and the off-time minute are set; the expected "7:0"
                    ' and "0:45" show that the on-time minute and off-time hour stay at 0.
                    Find(Of NumericUpDown)(edit, "nudOntimeHH").Value = 7
                    Find(Of NumericUpDown)(edit, "nudOfftimeMM").Value = 45
                    ' The final assertion can only pass if OK writes the control values back into
                    ' edit.WeeklyTimerTemplate, which the next line hands to the panel.
                    Find(Of Button)(edit, "btnOK").PerformClick()
                    ' The entry is appended, so it becomes the Last() that is checked after the
                    ' save.
                    Find(Of FWeeklyTimerTemplateListPanel)(form, "ctlWeeklyTimerTemplateList").GetTemplate().WeeklyTimerTemplateList.Add(edit.WeeklyTimerTemplate)
                End Using
                ' Only a name is set on the IP templates; the assertions check that the name
                ' survives the round trip through the file.
                Dim ip As New CIPFilteringTemplate With {.TemplateName = "Ip4"}
                Find(Of FIPFilterTemplateListPanel)(form, "ctlIpFilterTemplateList").GetTemplate().IPFilteringTemplateList.Add(ip)
                Dim ip6 As New CIPv6FilteringTemplate With {.TemplateName = "Ip6"}
                Find(Of FIPv6FilterTemplateListPanel)(form, "ctlIpv6FilterTemplateList").GetTemplate().IPv6FilteringTemplateList.Add(ip6)

                ' The assertions reload from disk, so they pass only if this OK click saves what
                ' all three panels hold.
                Find(Of Button)(form, "btnOK_AcsD").PerformClick()

                Dim saved = CTemplate.CreateInstance(file)
                ' Index 0 of the setting list is the day the editor showed; its Week is asserted
                ' as "Mon".
                Dim monday = saved.WeeklyTimerTemplateList.Last().Template.WeeklyTimerSettingList(0)
                ' Hour and minute are joined without padding, so 7:00 reads "7:0". One array
                ' compare checks all five fields in one go.
                Assert.Equal({"Early", "Mon", "True", "7:0", "0:45"}, {saved.WeeklyTimerTemplateList.Last().TemplateName, monday.Week, monday.Enable, monday.OnTime.Hour & ":" & monday.OnTime.Minute, monday.OffTime.Hour & ":" & monday.OffTime.Minute})
                Assert.Equal("Ip4", saved.IPFilteringTemplateList.Last().TemplateName)
                Assert.Equal("Ip6", saved.IPv6FilteringTemplateList.Last().TemplateName)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelPutsBackWhatAPanelSaved()
        WithAdminForm(
            Sub(form, file)
                ' The baseline is read from disk before anything changes, so the check below
                ' compares file against file.
                Dim count = CTemplate.CreateInstance(file).IPFilteringTemplateList.Count
                ' What the IP list does after its editor's OK: add, then save at once.
                Dim template = Find(Of FIPFilterTemplateListPanel)(form, "ctlIpFilterTemplateList").GetTemplate()
                ' This repeats the editor-OK path of the IP list by hand: add, then save.
                template.IPFilteringTemplateList.Add(New CIPFilteringTemplate With {.TemplateName = "Dropped"})
                ' After this save the file holds count + 1 entries before Cancel is pressed.
                template.Save()

                ' The assertion passes only if Cancel brings the file back to the baseline, so it
                ' must undo a save that already happened, not just skip saving.
                Find(Of Button)(form, "btnCancel_AcsD").PerformClick()

                ' The file is reloaded instead of the panel's in-memory template being read,
                ' because the test is about what is on disk.
                Assert.Equal(count, CTemplate.CreateInstance(file).IPFilteringTemplateList.Count)
            End Sub)
    End Sub

    ''' <summary>Sorted twice by No. (descending), the added template "Own" is the first row.</summary>
    <Theory>
    <InlineData("ctlIpFilterTemplateList")>
    <InlineData("ctlIpv6FilterTemplateList")>
    <InlineData("ctlWeeklyTimerTemplateList")>
    Public Sub SortedListDeletesTheChosenTemplate(ByVal panelName As String)
        ' WithAdminForm is not used because the file must be seeded with the "Own" templates
        ' before the form is built, so the form loads them.
        PluginAppTests.StartPlugin().GetAction("psdaextension", "optionsetting2", PluginAppTests.Devices(), PluginAppTests.Keys("1"))
        Dim file = CConst.TEMPLATE_DATA_FILE_NAME
        Dim original = IO.File.ReadAllBytes(file)
        Try
            ' "Own" is added to all three lists, so whichever panel the theory picks shows it, and
            ' the other two act as controls.
            Dim template = CTemplate.CreateInstance(file)
            template.IPFilteringTemplateList.Add(New CIPFilteringTemplate With {.TemplateName = "Own"})
            template.IPv6FilteringTemplateList.Add(New CIPv6FilteringTemplate With {.TemplateName = "Own"})
            template.WeeklyTimerTemplateList.Add(New CWeeklyTimerTemplate With {.TemplateName = "Own"})
            template.Save()
            Using form As New OpenSettingAdminForm
                form.Show()
                ' The panel is fetched as a plain Control because the three panel types differ;
                ' the list and the handler are then reached by name.
                Dim panel = Find(Of Control)(form, panelName)
                Dim list = Find(Of ListView)(panel, "lstTemplate")
                ' OnColumnClick is protected, so reflection calls it to raise ColumnClick as a
                ' header click would. Clicking column 0 twice gives the descending order that the
                ' summary describes.
                For times = 1 To 2
                    GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New ColumnClickEventArgs(0)})
                Next
                ' Any selection left from loading is cleared, so only row 0 ("Own" after the sort)
                ' is selected when the handler runs.
                list.SelectedItems.Clear()
                list.Items(0).Selected = True
                ' The delete confirmation is answered Yes, so the handler goes ahead with the
                ' removal.
                Using AnswerDialogs(Sub(confirm) confirm.DialogResult = DialogResult.Yes)
                    ' The handler is private and is looked up by name on the runtime type, so each
                    ' of the three panel types must declare a method spelled exactly this way.
                    panel.GetType().GetMethod("btnTempateRemove_Acs_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(panel, {Nothing, EventArgs.Empty})
                End Using
            End Using
            Dim saved = CTemplate.CreateInstance(file)
            ' Names from all three lists are pooled, so a removal from the wrong list would still
            ' change the counts being checked.
            Dim names = saved.IPFilteringTemplateList.Select(Function(t) t.TemplateName).Concat(saved.IPv6FilteringTemplateList.Select(Function(t) t.TemplateName)).Concat(saved.WeeklyTimerTemplateList.Select(Function(t) t.TemplateName)).ToList()
            ' The file held one more name before the removal, 3 of them "Own". Removing exactly
            ' one "Own" leaves 5 names with 2 "Own", whichever panel ran.
            Assert.Equal({5, 2}, {names.Count, names.Where(Function(n) n = "Own").Count()})
        Finally
            ' The seeded "Own" entries are dropped by restoring the original bytes.
            IO.File.WriteAllBytes(file, original)
        End Try
    End Sub

    <Fact>
    Public Sub IpRangeEditRefusesBadAddressAndStoresGoodOne()
        ' The plug-in is started without an action; the edit forms here are used standalone.
        PluginAppTests.StartPlugin()
        Dim template As New CIPFilteringTemplate
        ' Init with the initial count fills the range lists, so index 0 exists.
        template.Init(CConst.IP_FILTER_INI_COUNT)
        Using edit As New FIPFilterRangeEdit
            ' The editor is given the template's own range object, so the assertions read whatever
            ' it wrote back through that same object.
            edit.FilteringAddressRange = template.Template.Admission.AddressRangeList(0)
            edit.Show()
            ' An octet of 256 is outside 0–255, so the start address is invalid. The end address
            ' set next is valid, so the refusal can only come from the start.
            Find(Of TextBox)(edit, "txtStartIP").Text = "192.168.1.256"
            Find(Of TextBox)(edit, "txtEndIP").Text = "10.0.0.9"
            ' The error box is answered with OK, so PerformClick returns instead of waiting on a
            ' modal dialog.
            Using AnswerDialogs(Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
                Find(Of Button)(edit, "btnOk").PerformClick()
            End Using
            ' A DialogResult still at None means the form refused to close.
            Assert.Equal(DialogResult.None, edit.DialogResult)
            ' A valid end address was still not stored, so nothing is written back while any field
            ' fails its check.
            Assert.NotEqual("10.0.0.9", edit.FilteringAddressRange.EndAddress)

            Find(Of TextBox)(edit, "txtStartIP").Text = "10.0.0.1"
            ' No dialog answerer is set up here, so this click is expected to pass validation
            ' without raising an error box.
            Find(Of Button)(edit, "btnOk").PerformClick()

            Assert.Equal(DialogResult.OK, edit.DialogResult)
            ' Both addresses are joined, so one assertion shows both stored values.
            Assert.Equal("10.0.0.1-10.0.0.9", edit.FilteringAddressRange.StartAddress & "-" & edit.FilteringAddressRange.EndAddress)
        End Using
    End Sub

    <Fact>
    Public Sub Ipv6ClearedRangeIsDoubleColonAndPassesItsCheck()
        PluginAppTests.StartPlugin()
        ' A new IPv6 template as its list builds it: every range cleared.
        Dim template As New CIPv6FilteringTemplate
        ' Init builds the range lists the way a new template gets them, with every range cleared.
        template.Init(CConst.IP_FILTER_INI_COUNT)
        Using edit As New FIPv6FilterRangeEdit
            ' Index 4 of the rejection list is a slot that nothing has touched.
            edit.FilteringAddressRange = template.Template.Rejection.AddressRangeList(4)
            edit.Show()
            ' OK is pressed with the fields as loaded, so a cleared range must pass the editor's
            ' own check.
            Find(Of Button)(edit, "btnOk").PerformClick()

            Assert.Equal(DialogResult.OK, edit.DialogResult)
            Assert.Equal("::", edit.FilteringAddressRange.StartAddress)
        End Using
    End Sub

    <Fact>
    Public Sub Ipv6TemplateListShowsEachRangesEnd()
        PluginAppTests.StartPlugin()
        Dim template As New CIPv6FilteringTemplate
        template.Init(CConst.IP_FILTER_INI_COUNT)
        ' Only the end is set; the expected text shows that the cleared start is listed as "::".
        template.Template.Admission.AddressRangeList(0).EndAddress = "fe80::9"
        Using edit As New FIPv6FilterTemplateEdit With {.IPv6FilteringTemplate = template}
            edit.Show()
            ' The second column shows the range as start, " - ", end.
            Assert.Equal(":: - fe80::9", Find(Of ListView)(edit, "lstAdmissionRange").Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Ipv6RangeEditRefusesAnEmptyAddress()
        PluginAppTests.StartPlugin()
        Dim template As New CIPv6FilteringTemplate
        template.Init(CConst.IP_FILTER_INI_COUNT)
        Using edit As New FIPv6FilterRangeEdit
            edit.FilteringAddressRange = template.Template.Admission.AddressRangeList(0)
            edit.Show()
            ' Emptying the end address is the only change, so a refusal points to the
            ' empty-address check.
            Find(Of TextBox)(edit, "txtEndIP").Text = ""
            Using AnswerDialogs(Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
                Find(Of Button)(edit, "btnOk").PerformClick()
            End Using

            ' DialogResult stays None, so the editor did not accept the empty address.
            Assert.Equal(DialogResult.None, edit.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub VersionListShowsEachModelOfAManifestWithItsDllVersion()
        PluginAppTests.StartPlugin()
        ' A GUID-named folder keeps runs from colliding or reusing leftovers.
        Dim folder = Path.Combine(Path.GetTempPath(), "about-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "plugins"))
        ' The xUnit assembly serves as a DLL with real version info; its copy is named to match
        ' the manifest Fax.xml.
        Dim dll = GetType(FactAttribute).Assembly.Location
        File.Copy(dll, Path.Combine(folder, "Fax.dll"))
        ' The manifest has two SysObjectIds. The first display name contains literal quotes, which
        ' the expected "Fax A" shows are stripped.
        File.WriteAllText(Path.Combine(folder, "plugins", "Fax.xml"),
            "<DevicePlugin><SysObjectIds><SysObjectId Id=""1.2.3""><DeviceDisplayName>""Fax A""</DeviceDisplayName></SysObjectId>" &
            "<SysObjectId Id=""1.2.4""><DeviceDisplayName>Fax B</DeviceDisplayName></SysObjectId></SysObjectIds></DevicePlugin>")
        ' PLUGIN_PATH is shared state, so it is saved here and restored in the Finally before
        ' other tests read it.
        Dim pluginPath = CConst.PLUGIN_PATH
        CConst.PLUGIN_PATH = Path.Combine(folder, "plugins")
        Try
            Using form As New FPluginVersionInfo
                form.Show()
                ' The sub-item texts of each row are joined with "|", so a whole row compares as
                ' one string.
                Dim rows = Find(Of ListView)(form, "ltvDllVersion").Items.Cast(Of ListViewItem)().
                    Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text)))
                Dim version = Diagnostics.FileVersionInfo.GetVersionInfo(dll).ProductVersion
                ' Each SysObjectId gives its own row, and both name the same DLL and its
                ' ProductVersion.
                Assert.Equal({"Fax A|1.2.3|Fax.dll|" & version, "Fax B|1.2.4|Fax.dll|" & version}, rows.ToArray())
            End Using
        Finally
            CConst.PLUGIN_PATH = pluginPath
            ' The recursive delete removes the DLL copy and the manifest together.
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
