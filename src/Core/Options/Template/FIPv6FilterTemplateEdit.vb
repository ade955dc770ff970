' Edits an IPv6 filtering template in a modal dialog. The template has a name, plus an admission
' list and a rejection list of address ranges, and each list has an enable check box. The caller
' sets IPv6FilteringTemplate before the form loads. Load builds the list columns, fills both lists
' from the template and then sets the button states. Check boxes, the range dialog and the clear
' buttons write straight into the held template, and updateData copies the name and flags in
' before each edit, clear or OK. Each change rebuilds the lists, so selections are saved before
' the rebuild and restored after it.
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network.Parameter
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template

Public Class FIPv6FilterTemplateEdit
    ''' <summary>
    ''' 現在のCIPv6FilteringTemplateオブジェクト
    ''' </summary>
    Private m_IPFilteringTemplate As CIPv6FilteringTemplate

    ''' <summary>
    ''' Must be set before Load, because updateDisplay reads it with no null check. Every change the
    ''' form makes goes into the object held here.
    ''' </summary>
    Public Property IPv6FilteringTemplate() As CIPv6FilteringTemplate
        Get
            Return Me.m_IPFilteringTemplate
        End Get
        Set(ByVal oValue As CIPv6FilteringTemplate)
            Me.m_IPFilteringTemplate = oValue
        End Set
    End Property

    ''' <summary>
    ''' Wrappers for the two lists, created in myInit; the shown code only stores them.
    ''' </summary>
    Private m_ListViewControl1 As CListViewControl
    Private m_ListViewControl2 As CListViewControl


    ''' <summary>
    ''' Rebuilds both lists from the template with one row per AddressRangeList entry, for indices 0
    ''' to IP_FILTER_INI_COUNT - 1. Row i therefore always shows entry i, and each list must hold at
    ''' least that many entries. A row shows the entry's Index, then "start - end", for example "2"
    ''' and "A - B".
    ''' </summary>
    Private Sub updateDisplay()

        Dim iIndex As Integer
        Dim iNo As Integer
        Dim oItem As ListViewItem
        Dim sStartData As String
        Dim sEndData As String

        Me.txtTemplateName.Text = Me.m_IPFilteringTemplate.TemplateName

        ' Clearing the items drops the selection. That is why callers save the selected indices
        ' before calling here and restore them afterwards.
        Me.lstAdmissionRange.Items.Clear()
        ' Enable is stored as text. Convert.ToBoolean reads "True" or "False" and throws a
        ' FormatException on any other text. Assigning a different Checked value raises
        ' CheckedChanged, which writes the flag back and refreshes the buttons.
        Me.chkAdmissionRangeEnable_Acs.Checked = _
                System.Convert.ToBoolean(Me.m_IPFilteringTemplate.Template.Admission.Enable)
        For iIndex = 0 To CConst.IP_FILTER_INI_COUNT - 1
            iNo = Convert.ToInt32(Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iIndex).Index)
            oItem = Me.lstAdmissionRange.Items.Add(Convert.ToString(iNo))
            sStartData = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iIndex).StartAddress
            sEndData = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iIndex).EndAddress
            oItem.SubItems.Add(String.Format("{0} - {1}", sStartData, sEndData))
        Next

        Me.lstRejectionRange.Items.Clear()
        Me.chkRejectionRangeEnable_Acs.Checked = _
                System.Convert.ToBoolean(Me.m_IPFilteringTemplate.Template.Rejection.Enable)
        For iIndex = 0 To CConst.IP_FILTER_INI_COUNT - 1
            iNo = Convert.ToInt32(Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iIndex).Index)
            oItem = Me.lstRejectionRange.Items.Add(Convert.ToString(iNo))
            sStartData = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iIndex).StartAddress
            sEndData = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iIndex).EndAddress
            oItem.SubItems.Add(String.Format("{0} - {1}", sStartData, sEndData))
        Next

    End Sub

    Private Sub chkAdmissionRangeEnable_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdmissionRangeEnable_Acs.CheckedChanged
        ' Convert.ToString turns the flag into "True" or "False", the text that updateDisplay
        ' parses back.
        Me.m_IPFilteringTemplate.Template.Admission.Enable = System.Convert.ToString(Me.chkAdmissionRangeEnable_Acs.Checked)
        Me.updateButtonControl()
    End Sub

    Private Sub chkRejectionRangeEnable_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRejectionRangeEnable_Acs.CheckedChanged
        Me.m_IPFilteringTemplate.Template.Rejection.Enable = System.Convert.ToString(Me.chkRejectionRangeEnable_Acs.Checked)
        Me.updateButtonControl()
    End Sub

    Private Sub updateButtonControl()
        ' Applies the same enabling rule to each list with its own check box and buttons.
        Me.updateButtonControl(Me.lstAdmissionRange, Me.chkAdmissionRangeEnable_Acs, Me.btnAdmissionEdit_AcsD, Me.btnClearAdminssion_Acs)
        Me.updateButtonControl(Me.lstRejectionRange, Me.chkRejectionRangeEnable_Acs, Me.btnRejectionEdit_AcsD, Me.btnClearRejection_Acs)
    End Sub

    ''' <summary>
    ''' Both buttons are off when the check box is off or no row is selected. With several rows
    ''' selected only Clear stays on. Example: an enabled list with 3 rows selected gives Edit off
    ''' and Clear on; with 1 row selected both are on.
    ''' </summary>
    Private Sub updateButtonControl(ByVal targetList As ListView, _
                                    ByVal targetCheck As CheckBox, _
                                    ByVal targetEdit As Button, _
                                    ByVal targetDelete As Button)

        CFormUtility.SetListViewToDisable(targetList, targetCheck.Checked)

        Dim bDeleteEnable As Boolean
        Dim bEditEnable As Boolean



        bEditEnable = True
        bDeleteEnable = True
        If targetCheck.Checked = False Then
            bDeleteEnable = False
            bEditEnable = False
        Else
            If targetList.SelectedIndices.Count = 0 Then
                bDeleteEnable = False
                bEditEnable = False
            Else
                ' Edit works on a single range, so a multi-row selection disables Edit only.
                If targetList.SelectedIndices.Count > 1 Then
                    bEditEnable = False
                End If
            End If
        End If

        targetEdit.Enabled = bEditEnable
        targetDelete.Enabled = bDeleteEnable

    End Sub

    ''' <summary>
    ''' myInit must run first so the columns exist before updateDisplay adds rows. Button states
    ''' come last so they reflect the loaded check boxes and the empty selection.
    ''' </summary>
    Private Sub FIPFilterTemplateEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.myInit()
        Me.updateDisplay()
        Me.updateButtonControl()

    End Sub

    ''' <summary>
    ''' Sets the form style and the columns of both range lists (No., address).
    ''' </summary>
    Private Sub myInit()
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        ' Marks the name as required, matching the empty-name check in checkValidate.
        CFormUtility.AddNECESSARY_MARK(Me.lblTemplateName_Acs)
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        ' The lists have the columns of the IPv4 dialog, so its titles are used.
        Me.m_ListViewControl1 = Me.initRangeListView(Me.lstAdmissionRange, "Core.Options.Template.FIPFilterTemplateEdit.lstAdmissionRange")
        Me.m_ListViewControl2 = Me.initRangeListView(Me.lstRejectionRange, "Core.Options.Template.FIPFilterTemplateEdit.lstRejectionRange")
    End Sub

    ''' <summary>
    ''' Gives a range list its two columns. Rows are not sorted, because row i must stay
    ''' AddressRangeList(i).
    ''' </summary>
    Private Function initRangeListView(ByVal target As ListView, ByVal resourceName As String) As CListViewControl
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList(resourceName, 1)
        Dim oControl As New CListViewControl(target)
        oControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("Index", titleList(0), 50, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        oControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("Address", titleList(1), 340, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

        target.Columns.Clear()
        For Each oColumnDefine As CListViewColumnDefine In oControl.ListViewColumnDefineCollection
            target.Columns.Add(oColumnDefine.Title, oColumnDefine.Width, oColumnDefine.TextAlign)
        Next
        Return oControl
    End Function

    ''' <summary>
    ''' Key and mouse releases can change the selection, so the buttons are recomputed.
    ''' </summary>
    Private Sub lstAdmissionRange_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstAdmissionRange.KeyUp
        Me.updateButtonControl()
    End Sub

    Private Sub lstAdmissionRange_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstAdmissionRange.MouseUp
        Me.updateButtonControl()
    End Sub

    Private Sub lstRejectionRange_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstRejectionRange.KeyUp
        Me.updateButtonControl()
    End Sub

    Private Sub lstRejectionRange_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRejectionRange.MouseUp
        Me.updateButtonControl()
    End Sub

    Private Sub btnAdmissionEdit_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdmissionEdit_AcsD.Click

        ' Does nothing when no row is selected.
        If Me.lstAdmissionRange.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim iSelctedIndex As Integer
        Dim iSelectedIndices() As Integer
        Dim iRejectSelectedIndices() As Integer
        Dim oAddressRange As CFilteringAddressRange
        Dim oFrm As FIPv6FilterRangeEdit

        ' updateDisplay below resets the name box from the template. Copying the typed name in
        ' first keeps it from being reverted.
        Me.updateData()

        ' Only the first selected row is edited, even when more are selected.
        iSelctedIndex = Me.lstAdmissionRange.SelectedIndices(0)
        oAddressRange = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iSelctedIndex)
        oFrm = New FIPv6FilterRangeEdit
        oFrm.FilteringAddressRange = oAddressRange

        ' On any result other than OK, nothing is stored back and the lists are not rebuilt.
        If oFrm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            oFrm.Dispose()
            Return
        End If

        Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iSelctedIndex) = oFrm.FilteringAddressRange
        oFrm.Dispose()

        ' Both selections are captured before the rebuild. The indices stay valid afterwards
        ' because the rebuild always produces the same IP_FILTER_INI_COUNT rows.
        iSelectedIndices = Me.GetSelectedIndex(lstAdmissionRange)
        iRejectSelectedIndices = Me.GetSelectedIndex(lstRejectionRange)
        Me.updateDisplay()
        ' Moves focus to the row that was just edited.
        Me.lstAdmissionRange.Items.Item(iSelctedIndex).Focused = True
        Me.SetSelectedItem(lstAdmissionRange, iSelectedIndices)
        Me.SetSelectedItem(lstRejectionRange, iRejectSelectedIndices)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The template receives the current name and flags even if validation fails.
        Me.updateData()

        If Me.checkValidate() = False Then
            ' Setting DialogResult to None keeps the modal dialog open so the user can correct the
            ' name.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Function checkValidate() As Boolean
        ' Only an exactly empty name is rejected; a name made of spaces passes.
        If Me.txtTemplateName.Text.Equals("") Then
            CMessageBox.ShowError("Common.ErrorRequired")
            Me.txtTemplateName.Focus()
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Copies the name text and both check boxes into the template. This sets IsEnable, while the
    ''' check box handlers write Enable.
    ''' </summary>
    Private Sub updateData()
        Me.m_IPFilteringTemplate.TemplateName = Me.txtTemplateName.Text
        Me.m_IPFilteringTemplate.Template.Admission.IsEnable = Me.chkAdmissionRangeEnable_Acs.Checked
        Me.m_IPFilteringTemplate.Template.Rejection.IsEnable = Me.chkRejectionRangeEnable_Acs.Checked

    End Sub

    Private Sub btnClearAdminssion_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAdminssion_Acs.Click
        If Me.lstAdmissionRange.SelectedIndices.Count = 0 Then
            Return
        End If

        ' Called before the confirmation, so the typed name is already in the template even when
        ' the user answers No.
        Me.updateData()

        If CMessageBox.ShowYesNoWarning("Common.ConfirmClear") = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim ii As Integer
        Dim iSelectedIndex As Integer
        Dim iSelectedIndices() As Integer
        Dim iRejectSelectedIndices() As Integer

        ' Every selected row has both its start and end set to "::".
        For ii = 0 To Me.lstAdmissionRange.SelectedIndices.Count - 1
            iSelectedIndex = Me.lstAdmissionRange.SelectedIndices(ii)
            Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iSelectedIndex).StartAddress = "::"
            Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(iSelectedIndex).EndAddress = "::"
        Next

        iSelectedIndices = Me.GetSelectedIndex(lstAdmissionRange)
        iRejectSelectedIndices = Me.GetSelectedIndex(lstRejectionRange)
        Me.updateDisplay()
        Me.SetSelectedItem(lstAdmissionRange, iSelectedIndices)
        Me.SetSelectedItem(lstRejectionRange, iRejectSelectedIndices)
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is selected; otherwise returns a copy of the selected row
    ''' indices.
    ''' </summary>
    Private Function GetSelectedIndex(ByVal lv As ListView) As Integer()
        Dim iSelected() As Integer = Nothing

        If lv.SelectedIndices.Count > 0 Then
            ReDim iSelected(lv.SelectedIndices.Count - 1)
            lv.SelectedIndices.CopyTo(iSelected, 0)
        End If

        Return iSelected
    End Function

    ''' <summary>
    ''' A Nothing array does nothing. Each index must be below the row count, which holds after
    ''' updateDisplay because the number of rows is fixed.
    ''' </summary>
    Private Sub SetSelectedItem(ByVal lv As ListView, ByVal ary() As Integer)
        If ary Is Nothing Then Return

        Dim iIndex As Integer

        For Each iIndex In ary
            lv.Items.Item(iIndex).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Same flow as the admission edit, applied to the rejection list.
    ''' </summary>
    Private Sub btnRejectionEdit_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejectionEdit_AcsD.Click

        If Me.lstRejectionRange.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim iSelctedIndex As Integer
        Dim iSelectedIndices() As Integer
        Dim iRejectSelectedIndices() As Integer
        Dim oAddressRange As CFilteringAddressRange
        Dim oFrm As FIPv6FilterRangeEdit

        Me.updateData()

        iSelctedIndex = Me.lstRejectionRange.SelectedIndices(0)
        oAddressRange = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iSelctedIndex)
        oFrm = New FIPv6FilterRangeEdit
        oFrm.FilteringAddressRange = oAddressRange

        If oFrm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            oFrm.Dispose()
            Return
        End If

        Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iSelctedIndex) = oFrm.FilteringAddressRange
        oFrm.Dispose()

        iSelectedIndices = Me.GetSelectedIndex(lstAdmissionRange)
        iRejectSelectedIndices = Me.GetSelectedIndex(lstRejectionRange)
        Me.updateDisplay()
        ' Moves focus to the edited rejection row.
        Me.lstRejectionRange.Items.Item(iSelctedIndex).Focused = True
        Me.SetSelectedItem(lstAdmissionRange, iSelectedIndices)
        Me.SetSelectedItem(lstRejectionRange, iRejectSelectedIndices)

    End Sub

    ''' <summary>
    ''' Same flow as the admission clear, applied to the rejection list.
    ''' </summary>
    Private Sub btnClearRejection_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRejection_Acs.Click
        If Me.lstRejectionRange.SelectedIndices.Count = 0 Then
            Return
        End If

        Me.updateData()

        If CMessageBox.ShowYesNoWarning("Common.ConfirmClear") = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim ii As Integer
        Dim iSelectedIndex As Integer
        Dim iSelectedIndices() As Integer
        Dim iRejectSelectedIndices() As Integer

        For ii = 0 To Me.lstRejectionRange.SelectedIndices.Count - 1
            iSelectedIndex = Me.lstRejectionRange.SelectedIndices(ii)
            Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iSelectedIndex).StartAddress = "::"
            Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(iSelectedIndex).EndAddress = "::"
        Next

        iSelectedIndices = Me.GetSelectedIndex(lstAdmissionRange)
        iRejectSelectedIndices = Me.GetSelectedIndex(lstRejectionRange)
        Me.updateDisplay()
        ' iSelectedIndex still holds the last index the loop visited, so focus lands on the last
        ' selected row.
        Me.lstRejectionRange.Items.Item(iSelectedIndex).Focused = True
        Me.SetSelectedItem(lstAdmissionRange, iSelectedIndices)
        Me.SetSelectedItem(lstRejectionRange, iRejectSelectedIndices)

    End Sub
End Class
End Namespace
