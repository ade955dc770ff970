' Exercises the option dialog and its list and edit forms by showing them modelessly, setting
' their controls and pressing their buttons. It then reads AppOption.xml and Template.xml back
' through CAppOption and CTemplate to check what was saved. The constructor deletes both files and
' asks the plug-in for the optionsetting1 action, and Dispose deletes them again, so no test sees
' another's saved state. Find and Click reach any named control in a control tree, SendMouseUp
' replays the mouse-up that list panels react to, and OpenForm brings up the panel for one tree
' node. Tests that need extra templates add them through CTemplate and save before opening the
' form, so the panels load them.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Options.Template
Imports DRADEVIO.bt.psa.v4.Core.Options.UI
Imports System.Windows.Forms

''' <summary>
''' optionsetting1: the option dialog and its panels, shown modeless and driven through their own
''' controls (no modal dialog opens). Each test starts and ends without AppOption.xml and Template.xml.
''' </summary>
Public Class OptionSettingTests
    Implements IDisposable

    ''' <summary>The host's call for the action prepares the data folder (Template.xml from the runtime).</summary>
    Public Sub New()
        ' Clearing before the action runs means the data folder is prepared from nothing rather
        ' than from files an earlier test left.
        ClearFiles()
        ' Single fails the test unless the host call yields exactly one action, and IsType then
        ' checks its concrete type.
        Assert.IsType(Of DRADEVIO.bt.psa.v4.PluginImpl.COptionSettingAction)(PluginAppTests.StartPlugin().GetAction("psdaextension", "optionsetting1", PluginAppTests.Devices(), PluginAppTests.Keys()).Single())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deleting here too means no option or template file a test wrote outlives it.
        ClearFiles()
    End Sub

    Private Shared Sub ClearFiles()
        ' File.Delete does nothing when the file is absent, so this works on an already clean
        ' folder.
        File.Delete(CConst.APPOPTION_FILE_NAME)
        File.Delete(CConst.TEMPLATE_DATA_FILE_NAME)
    End Sub

    Private Shared Function Find(ByVal root As Control, ByVal name As String) As Object
        ' Searching with searchAllChildren True reaches controls nested in panels and group boxes.
        ' Single throws if the name matches none or several, so a renamed or duplicated control
        ' fails the test at once. Returning Object lets callers set Checked, Text or SelectedNode
        ' through late binding without a cast.
        Return root.Controls.Find(name, True).Single()
    End Function

    Private Shared Sub Click(ByVal root As Control, ByVal name As String)
        ' PerformClick raises Click as a user press would, so the button's own handler runs,
        ' including any saving or closing it does.
        DirectCast(Find(root, name), Button).PerformClick()
    End Sub

    ''' <summary>The list panels re-check their buttons when the mouse button goes up over the list.</summary>
    Private Shared Sub SendMouseUp(ByVal list As ListView)
        ' OnMouseUp is protected on Control, so reflection with Instance and NonPublic is needed
        ' to raise MouseUp without real input; the arguments describe one left-button click at
        ' point (1, 1).
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>The dialog as COptionSettingAction opens it, but modeless; selects the tree's node.</summary>
    Private Shared Function OpenForm(Optional ByVal node As Integer = 0) As OpenSettingForm
        ' Show keeps the dialog modeless, so the test thread carries on instead of blocking.
        Dim form As New OpenSettingForm
        form.Show()
        ' The tests pass 2 to reach ctlAuthTemplateList, 3 for ctlUserTemplateList, 4 for
        ' ctlTrackTemplateList and 5 for lstICCardPlugin.
        Find(form, "treOptionFunc").SelectedNode = Find(form, "treOptionFunc").Nodes(node)
        Return form
    End Function

    Private Shared Function SavedTemplate() As CTemplate
        ' Each call reads the file afresh, so an assertion sees what is on disk at that moment
        ' rather than an object the form holds.
        Return CTemplate.CreateInstance(CConst.TEMPLATE_DATA_FILE_NAME)
    End Function

    <Fact>
    Public Sub OkSavesEveryPanelAndTheNextOpenShowsIt()
        ' Setting a radio button's Checked unchecks the others in its container, so each radio
        ' button listed must be the only one of its group here; otherwise a later name would clear
        ' an earlier one and the read-back would fail.
        Dim changed = {"chkAutoBoxCreateOn_Acs", "rdoUserName", "rdo_BulkFunctionLogNearFullGoNextTrue_Acs", "rdoTypeA", "rdoBioData2",
                       "rdo_BulkFunctionBlackOnlyToNo_Acs", "rdo_BulkFunctionYesToBlack_Acs", "rdordoNotSynchronizedTrack",
                       "chkDefaultAutoApply_Acs", "chkTemplateAutoApply_Acs"}
        Using form = OpenForm()
            For Each name In changed
                Find(form, name).Checked = True
            Next
            ' The second dialog opened below has to find these values in what btnOK stored.
            Click(form, "btnOK")
        End Using

        Using form = OpenForm()
            ' Each control's name is passed as the failure message, so a failed read-back names
            ' the control.
            Assert.All(changed, Sub(name) Assert.True(Find(form, name).Checked, name))
        End Using
        ' Beyond the reopened dialog, the saved template itself must carry both auto-apply flags.
        Assert.True(SavedTemplate().UserTemplateAutoApply AndAlso SavedTemplate().TrackTemplateAutoApply)
    End Sub

    <Fact>
    Public Sub ColourConversionDescriptionsStandInTheirOwnGroups()
        Using form = OpenForm()
            ' The cast exposes the description properties, which the panel copies into the label
            ' of the matching group box.
            Dim panel = DirectCast(Find(form, "ctlBulkFunctionSettingSub1"), DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingSubPanel)
            panel.DiscriptionBlackOnlyToYes = "black only"
            panel.DiscriptionYesToColor = "yes to colour"
            ' Single on the labels requires each group box to hold exactly one label, so each text
            ' must land in its own box.
            Assert.Equal("black only", DirectCast(Find(form, "grpBulkFuncBlackOnlyToYes"), GroupBox).Controls.OfType(Of Label).Single().Text)
            Assert.Equal("yes to colour", DirectCast(Find(form, "grpBulkFuncYesToColor"), GroupBox).Controls.OfType(Of Label).Single().Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelRestoresTheTemplateFileThePanelsSaved()
        ' The user template panel's auto-apply check box writes Template.xml as soon as it
        ' changes, as the next assertion shows before any button is pressed.
        Using form = OpenForm(3)
            Find(form, "chkDefaultAutoApply_Acs").Checked = True
            Assert.True(SavedTemplate().UserTemplateAutoApply)

            ' Cancel has to undo that write, so the file read after the form closes holds False
            ' again.
            Click(form, "btnCancel")
        End Using
        Assert.False(SavedTemplate().UserTemplateAutoApply)
    End Sub

    <Fact>
    Public Sub ChosenCardPluginIsSavedAsPluginName()
        ' The card plug-in list is read from AuthPlugins.xml beside the test binaries; its text is
        ' kept so the Finally block can put it back.
        Dim listFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AuthPlugins.xml")
        Dim shipped = File.ReadAllText(listFile)
        ' First has no cards and Second has cards A and B, so row 1 shows Second with its display
        ' names joined by a comma.
        File.WriteAllText(listFile, "<AuthPlugins><AuthPlugin ID=""First"" /><AuthPlugin ID=""Second""><SupportCard><CardTypeInfo DisplayCardName=""A"" /></SupportCard><SupportCard><CardTypeInfo DisplayCardName=""B"" /></SupportCard></AuthPlugin></AuthPlugins>")
        Try
            Using form = OpenForm(5)
                Dim list As ListView = Find(form, "lstICCardPlugin")
                ' Sub-item 1 holds the plug-in ID and sub-item 2 the joined card names.
                Assert.Equal({"Second", "A,B"}, {list.Items(1).SubItems(1).Text, list.Items(1).SubItems(2).Text})
                list.Items(1).Selected = True
                ' Select takes the highlighted row as the chosen plug-in; OK then saves it to
                ' AppOption.xml.
                Click(form, "btnSelect_AcsD")
                Click(form, "btnOK")
            End Using
        Finally
            ' The restore runs even when an assertion fails, so later tests read the original
            ' list.
            File.WriteAllText(listFile, shipped)
        End Try
        Assert.Equal("Second", CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME).PluginName)
    End Sub

    <Fact>
    Public Sub AuthTemplateAddedWithAnEditedRow()
        Dim added As CAuthSettingTemplate
        Using addOption As New FAuthTemplateAddOption
            addOption.Show()
            Find(addOption, "rdoUSER_Acs").Checked = True
            ' The new template is built from the AuthType and TrackType the add-option form
            ' reports once its user radio button is checked.
            added = SavedTemplate().GetNewAuthSettingTemplate(addOption.AuthType, addOption.TrackType)
        End Using

        ' The template is set before Show, so the form's Load can fill its rows from it.
        Using edit As New FAuthTemplateEdit With {.AuthSettingTemplate = added}
            edit.Show()
            ' The first row (CommonMode.LimitAction) is selected on load and shows its combo box.
            Find(edit, "cmbItem").SelectedValue = "Passing"
            Find(edit, "txbTemplateName").Text = "Added"
            Click(edit, "btnOK")
            ' All three values are read from the template the form holds after OK.
            Assert.Equal({"Added", "Device", "Passing"}, {edit.AuthSettingTemplate.TemplateName, edit.AuthSettingTemplate.Template.AuthMode.AuthType, edit.AuthSettingTemplate.Template.CommonMode.LimitAction})
        End Using
    End Sub

    <Fact>
    Public Sub AuthListRefusesEditingSystemAndDeletingDefaultAndAddingPastHundred()
        Dim template = SavedTemplate()
        ' Topping the list up with entries named Own brings it to 100, the count at which adding
        ' is refused.
        Do While template.AuthSettingTemplateList.Count < 100
            template.AuthSettingTemplateList.Add(New CAuthSettingTemplate With {.TemplateName = "Own"})
        Loop
        template.Save()

        Using form = OpenForm(2)
            Dim panel As Control = Find(form, "ctlAuthTemplateList")
            Dim list As ListView = Find(panel, "lstAuthTemplate")
            ' A lambda, so the three Enabled values are read afresh after each change, in the
            ' order Add, Edit, Remove.
            Dim states = Function() {Find(panel, "btnAuthTempateAdd_AcsD").Enabled, Find(panel, "btnAuthTempateEdit_AcsD").Enabled, Find(panel, "btnAuthTempateRemove_Acs").Enabled}
            ' The first row, selected when the panel opens, allows neither edit nor delete, and
            ' with 100 entries Add is off as well.
            Assert.Equal({False, False, False}, states())
            list.Items(0).Selected = False
            list.Items(99).Selected = True
            ' The buttons are only rechecked on mouse-up, so the new selection needs SendMouseUp
            ' before they change.
            SendMouseUp(list)
            ' An added row can be edited and deleted, while Add stays off at the 100 limit.
            Assert.Equal({False, True, True}, states())
        End Using
    End Sub

    <Fact>
    Public Sub UserTemplateSetAsDefaultIsSavedAndCannotBeDeleted()
        Dim template = SavedTemplate()
        ' Adding Own gives row 1 a user template that is not the default.
        template.UserTemplateList.Add(New CUserSettingTemplate With {.TemplateName = "Own"})
        template.Save()

        Using form = OpenForm(3)
            Dim panel As Control = Find(form, "ctlUserTemplateList")
            Dim list As ListView = Find(panel, "lstTemplate")
            list.Items(0).Selected = False
            list.Items(1).Selected = True
            SendMouseUp(list)
            Assert.True(Find(panel, "btnAuthTempateRemove_Acs").Enabled)

            ' Setting the default writes it at once: the saved DefaultIndex becomes 1, and Remove
            ' goes off because the default row may not be deleted.
            Click(panel, "btnAuthSettingDefault_Acs")

            Assert.Equal(1, SavedTemplate().UserTemplateList.DefaultIndex)
            Assert.False(Find(panel, "btnAuthTempateRemove_Acs").Enabled)
        End Using
    End Sub

    ''' <summary>Sorted twice by No. (descending), the added template "Own" is the first row.</summary>
    <Theory>
    <InlineData(2, "ctlAuthTemplateList", "lstAuthTemplate")>
    <InlineData(3, "ctlUserTemplateList", "lstTemplate")>
    <InlineData(4, "ctlTrackTemplateList", "lstTemplate")>
    Public Sub SortedListJudgesAndDeletesTheChosenTemplate(ByVal node As Integer, ByVal panelName As String, ByVal listName As String)
        Dim template = SavedTemplate()
        template.AuthSettingTemplateList.Add(New CAuthSettingTemplate With {.TemplateName = "Own"})
        template.UserTemplateList.Add(New CUserSettingTemplate With {.TemplateName = "Own"})
        ' Own goes into all three lists, so whichever panel the case opens has one deletable row
        ' to pick.
        template.TrackTemplateList.Add(New CTrackSettingTemplate With {.TemplateName = "Own"})
        template.Save()

        Using form = OpenForm(node)
            Dim panel As Control = Find(form, panelName)
            Dim list As ListView = Find(panel, listName)
            For times = 1 To 2
                ' OnColumnClick is protected, hence reflection; two clicks on column 0 put Own in
                ' row 0, so the panel has to map the row to its template rather than use the row's
                ' position.
                GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {New ColumnClickEventArgs(0)})
            Next
            ' Clearing first leaves row 0 as the only selection.
            list.SelectedItems.Clear()
            list.Items(0).Selected = True
            SendMouseUp(list)
            Assert.True(Find(panel, "btnAuthTempateRemove_Acs").Enabled)

            ' The delete confirmation is modal, so AnswerDialogs answers Yes from its timer while
            ' Click is blocked; disposing stops the timer.
            Using PluginAppTests.AnswerDialogs(Sub(confirm) confirm.DialogResult = DialogResult.Yes)
                Click(panel, "btnAuthTempateRemove_Acs")
            End Using
        End Using
        Dim saved = SavedTemplate()
        Dim names = saved.AuthSettingTemplateList.Select(Function(t) t.TemplateName).Concat(saved.UserTemplateList.Select(Function(t) t.TemplateName)).Concat(saved.TrackTemplateList.Select(Function(t) t.TemplateName)).ToList()
        ' Counting across all three lists checks that only the chosen template went: three Own
        ' entries become two, and the total ends at nine.
        Assert.Equal({9, 2}, {names.Count, names.Where(Function(n) n = "Own").Count()})
    End Sub

    <Fact>
    Public Sub UserTemplateLimitStartsAtOneRefusesZeroAndReachesBothForms()
        Using edit As New FUserTemplateEdit With {.UserTemplate = New CUserSettingTemplate With {.TemplateName = "Limited"}}
            edit.Show()
            Find(edit, "chkLimitColor_Acs").Checked = True
            ' Checking the colour limit fills the limit box with 1.
            Assert.Equal("1", Find(edit, "txtColorPrintLimit").Text)
            Find(edit, "txtColorPrintLimit").Text = "0"
            Using PluginAppTests.AnswerDialogs(Sub(errorBox) errorBox.DialogResult = DialogResult.OK)
                Click(edit, "btnOK")
            End Using
            ' Zero is refused; once the error box is answered, DialogResult stays None, so the
            ' form remains open for the corrected value.
            Assert.Equal(DialogResult.None, edit.DialogResult)
            Find(edit, "txtColorPrintLimit").Text = "500"
            Click(edit, "btnOK")

            Assert.Equal("500", edit.UserTemplate.Template.AuthUserSetting.ColorPrint.Limit)
            ' Both template forms the edit form keeps must carry the new limit.
            Assert.Equal("500", edit.UserTemplateV50.Template.AuthUserSetting.ColorPrint.Limit)
        End Using
    End Sub

    <Fact>
    Public Sub V50ListsAreRebuiltFromTheV2ListsWhenCountsDiffer()
        Dim template = SavedTemplate()
        Dim user As New CUserSettingTemplate With {.TemplateName = "Black only"}
        user.Template.AuthUserSetting.ColorPrint.Print = "False"
        template.UserTemplateList.Add(user)
        Dim track As New CTrackSettingTemplate With {.TemplateName = "Black only"}
        track.Template.TrackSetting.ColorPrint.Print = "False"
        template.TrackTemplateList.Add(track)
        ' Adding to the v2 lists alone makes their counts differ from the V50 lists, which makes
        ' OK rebuild the V50 lists from them.
        template.Save()

        Using form = OpenForm()
            Click(form, "btnOK")
        End Using

        Dim saved = SavedTemplate()
        ' The v2 entry whose ColorPrint.Print is False reappears at index 1 of the V50 list with
        ' EnableCopy2 set to BlackOnly.
        Assert.Equal({"Black only", "BlackOnly"}, {saved.UserTemplateListV50(1).TemplateName, saved.UserTemplateListV50(1).Template.AuthUserSetting.FunctionLimit.EnableCopy2})
        Assert.Equal({"Black only", "BlackOnly"}, {saved.TrackTemplateListV50(1).TemplateName, saved.TrackTemplateListV50(1).Template.TrackSetting.FunctionLimit.EnableCopy2})
    End Sub
End Class
