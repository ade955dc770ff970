' Provides a modal dialog for editing an IP-filtering template: its name, plus an admission list
' and a rejection list of address ranges, each list with its own enable checkbox. The caller
' assigns the template through IPFilteringTemplate before showing the form, and the form changes
' that object in place. On Load the form builds the list columns, fills both lists from the
' template and sets the button states. The edit and clear buttons change entries of
' AddressRangeList and then rebuild both lists, saving and restoring each list's selection around
' the rebuild. OK copies the name and checkbox states back and closes the form only when the name
' is not empty.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network.Parameter
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template
Public Class FIPFilterTemplateEdit
#Region "PROPERTY"
  Dim m_IPFilteringTemplate As CIPFilteringTemplate
  ''' <summary>
  ''' Must be set before Load, because updateDisplay reads it with no Nothing check.
  ''' </summary>
  Public Property IPFilteringTemplate() As CIPFilteringTemplate
    Get
      Return Me.m_IPFilteringTemplate
    End Get
    Set(ByVal Value As CIPFilteringTemplate)
      Me.m_IPFilteringTemplate = Value
    End Set
  End Property
#End Region

#Region "MEMBER"
  ''' <summary>
  ''' Column controllers built in myInit, one for the admission list and one for the rejection list.
  ''' </summary>
  Dim m_ListViewControl1 As v2.Library.GUI.ListViewLibrary.CListViewControl
  Dim m_ListViewControl2 As v2.Library.GUI.ListViewLibrary.CListViewControl
#End Region

#Region "FUNCTION"
  ''' <summary>
  ''' Rebuilds both lists from scratch, with exactly CConst.IP_FILTER_INI_COUNT rows each, so that
  ''' row i always stands for AddressRangeList(i). Edit and clear depend on this to turn a selected
  ''' row number into a list index.
  ''' </summary>
  Private Sub updateDisplay()

    Me.txtTemplateName.Text = Me.m_IPFilteringTemplate.TemplateName

    Me.lstAdmissionRange.Items.Clear()
    ' Assigning Checked raises CheckedChanged when the value differs, which writes the same value
    ' back to Enable and refreshes the buttons.
    Me.chkAdmissionRangeEnable_Acs.Checked = Convert.ToBoolean(Me.m_IPFilteringTemplate.Template.Admission.Enable)
    For loopIndex As Integer = 0 To CConst.IP_FILTER_INI_COUNT - 1
      Dim RangeIndex As Integer = Convert.ToInt32(Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(loopIndex).Index)
      ' The first column shows the entry's own Index field, not the loop position.
      Dim lvwItem As ListViewItem = Me.lstAdmissionRange.Items.Add(Convert.ToString(RangeIndex))
      Dim startAddress As String = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(loopIndex).StartAddress
      Dim endAddress As String = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(loopIndex).EndAddress
      Dim strAddress As String = String.Format("{0} - {1}", startAddress, endAddress)
      lvwItem.SubItems.Add(strAddress)
    Next

    Me.lstRejectionRange.Items.Clear()
    Me.chkRejectionRangeEnable_Acs.Checked = Convert.ToBoolean(Me.m_IPFilteringTemplate.Template.Rejection.Enable)
    For loopIndex As Integer = 0 To CConst.IP_FILTER_INI_COUNT - 1
      Dim RangeIndex As Integer = Convert.ToInt32(Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(loopIndex).Index)
      Dim lvwItem As ListViewItem = Me.lstRejectionRange.Items.Add(Convert.ToString(RangeIndex))
      Dim startAddress As String = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(loopIndex).StartAddress
      Dim endAddress As String = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(loopIndex).EndAddress
      Dim strAddress As String = String.Format("{0} - {1}", startAddress, endAddress)
      lvwItem.SubItems.Add(strAddress)
    Next
  End Sub

  Private Sub chkAdmissionRangeEnable_Acs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdmissionRangeEnable_Acs.CheckedChanged
    ' Stores the checkbox state as the string "True" or "False", which updateDisplay reads back
    ' with Convert.ToBoolean.
    Me.m_IPFilteringTemplate.Template.Admission.Enable = Convert.ToString(Me.chkAdmissionRangeEnable_Acs.Checked)
    Me.updateButtonControl()
  End Sub

  Private Sub chkRejectionRangeEnable_Acs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRejectionRangeEnable_Acs.CheckedChanged
    Me.m_IPFilteringTemplate.Template.Rejection.Enable = Convert.ToString(Me.chkRejectionRangeEnable_Acs.Checked)
    Me.updateButtonControl()
  End Sub

  Private Sub updateButtonControl()
    Me.updateButtonControl(Me.lstAdmissionRange, Me.chkAdmissionRangeEnable_Acs, Me.btnAdmissionEdit_AcsD, Me.btnClearAdminssion_Acs)
    Me.updateButtonControl(Me.lstRejectionRange, Me.chkRejectionRangeEnable_Acs, Me.btnRejectionEdit_AcsD, Me.btnClearRejection_Acs)
  End Sub

#End Region

#Region "EVENT CONTROL"

  ''' <summary>
  ''' Sets edit and clear for one list. Both are off when the list is disabled or nothing is
  ''' selected. Clear stays on for several selected rows, but edit needs exactly one. For example,
  ''' checked with two rows selected gives edit off and clear on.
  ''' </summary>
  Private Sub updateButtonControl(ByVal targetList As ListView, ByVal targetCheck As CheckBox _
                      , ByVal targetEdit As Button, ByVal targetDelete As Button)

    ' Control UI
    CFormUtility.SetListViewToDisable(targetList, targetCheck.Checked)

    Dim deleteFlg As Boolean '各々の削除ボタンの状態を計算
    Dim editFlg As Boolean   ' 編集ボタンの状態
    editFlg = True
    deleteFlg = True

    If targetCheck.Checked = False Then '対象のチェックボックスが選択されていない場合は DISABLE
      deleteFlg = False
      editFlg = False
    ElseIf targetList.SelectedIndices.Count = 0 Then
      deleteFlg = False
      editFlg = False
    ElseIf targetList.SelectedIndices.Count > 1 Then '編集は、選択された項目が複数の場合は、DISABLE にする
      editFlg = False
    End If

    ' Control UI
    targetEdit.Enabled = editFlg
    targetDelete.Enabled = deleteFlg
  End Sub

  ''' <summary>
  ''' myInit must run before updateDisplay so that the columns exist when the rows and subitems are
  ''' added.
  ''' </summary>
  Private Sub FIPFilterTemplateEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    myInit()
    Me.updateDisplay()
    Me.updateButtonControl()
  End Sub

  ''' <summary>
  ''' Sets the form style and the columns of both range lists (No., address range).
  ''' </summary>
  Private Sub myInit()
    CFormUtility.SetCommonFormStyle(Me, ToolTip1)
    ' Marks the name as required, matching the empty-name check in checkValidate.
    CFormUtility.AddNECESSARY_MARK(lblTemplateName_Acs)
    CFormUtility.AddColonMark(Me.Controls, Nothing)

    m_ListViewControl1 = initRangeListView(Me.lstAdmissionRange, "Core.Options.Template.FIPFilterTemplateEdit.lstAdmissionRange")
    m_ListViewControl2 = initRangeListView(Me.lstRejectionRange, "Core.Options.Template.FIPFilterTemplateEdit.lstRejectionRange")
  End Sub

  ''' <summary>
  ''' Gives a range list its two columns. Rows are not sorted, because row i must stay
  ''' AddressRangeList(i).
  ''' </summary>
  Private Function initRangeListView(ByVal target As ListView, ByVal resourceName As String) As v2.Library.GUI.ListViewLibrary.CListViewControl
    ' Entries 0 and 1 of the resource title list become the number and address-range column
    ' headers.
    Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList(resourceName, 1)
    Dim control As New v2.Library.GUI.ListViewLibrary.CListViewControl(target)
    control.ListViewColumnDefineCollection.Add(New v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("Index", titleList(0), 50, HorizontalAlignment.Left, v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))
    control.ListViewColumnDefineCollection.Add(New v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("AddressRange", titleList(1), 340, HorizontalAlignment.Left, v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))

    ' Clears any designer columns so that only the two defined here remain.
    target.Columns.Clear()
    For Each columnDefine As v2.Library.GUI.ListViewLibrary.CListViewColumnDefine In control.ListViewColumnDefineCollection
      target.Columns.Add(columnDefine.Title, columnDefine.Width, columnDefine.TextAlign)
    Next
    Return control
  End Function

  ''' <summary>
  ''' Buttons are refreshed on key and mouse release, since either one can change the selection.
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

  Private Sub btnAdmissionEdit_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdmissionEdit_AcsD.Click

    ' Returns at once when nothing is selected; otherwise only the first selected row is edited.
    If Me.lstAdmissionRange.SelectedIndices.Count = 0 Then
      Return
    End If

    updateData()
    Dim selectedIndex As Integer = Me.lstAdmissionRange.SelectedIndices(0)
    Dim addressRange As CFilteringAddressRange = Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(selectedIndex)

    ' The child dialog receives the current range object; on OK, the object it returns replaces
    ' the list entry at the same index.
    Dim myForm As New FIPFilterRangeEdit
    myForm.FilteringAddressRange = addressRange
    If myForm.ShowDialog(Me) <> DialogResult.OK Then
      myForm.Dispose()
      Return
    End If

    Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(selectedIndex) = myForm.FilteringAddressRange
    myForm.Dispose()

    ' updateDisplay clears the rows and drops the selection, so both lists' selections are
    ' captured first and restored afterwards.
    Dim admission As Integer() = Me.GetSelectedIndex(lstAdmissionRange)
    Dim rejection As Integer() = Me.GetSelectedIndex(lstRejectionRange)


    updateDisplay()
    ' Focus moves to the edited row, which still exists because the rebuild keeps the same row
    ' count.
    Me.lstAdmissionRange.Items(selectedIndex).Focused = True

    SetSelectedItem(lstAdmissionRange, admission)
    SetSelectedItem(lstRejectionRange, rejection)


  End Sub

  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
    Me.updateData()

    If Not checkValidate() Then
      ' Setting None keeps the modal form open so the user can correct the name.
      Me.DialogResult = DialogResult.None
      Return
    End If

    Me.DialogResult = DialogResult.OK
  End Sub

  Private Function checkValidate() As Boolean

    ' Only an exactly empty name fails; a name made only of spaces passes.
    If Me.txtTemplateName.Text.Equals("") Then
      CMessageBox.ShowError("Common.ErrorRequired")
      Me.txtTemplateName.Focus()
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Copies the name and both checkbox states into the template; IsEnable gets the Boolean, while
  ''' the checkbox handlers set Enable as a string.
  ''' </summary>
  Private Sub updateData()
    Me.m_IPFilteringTemplate.TemplateName = Me.txtTemplateName.Text
    Me.m_IPFilteringTemplate.Template.Admission.IsEnable = Me.chkAdmissionRangeEnable_Acs.Checked
    Me.m_IPFilteringTemplate.Template.Rejection.IsEnable = Me.chkRejectionRangeEnable_Acs.Checked
    Return
  End Sub

  Private Sub btnClearAdminssion_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearAdminssion_Acs.Click
    If Me.lstAdmissionRange.SelectedIndices.Count = 0 Then
      Return
    End If

    ' The template already holds the current name and checkbox states even if the user then
    ' answers No.
    Me.updateData()

    If CMessageBox.ShowYesNoWarning("Common.ConfirmClear") = DialogResult.No Then
      Return
    End If

    ' Each selected entry is cleared in place through ClearRange; no entry is removed, so the row
    ' count stays the same.
    For loopIndex As Integer = 0 To Me.lstAdmissionRange.SelectedIndices.Count - 1
      Dim selectedIndex As Integer = Me.lstAdmissionRange.SelectedIndices(loopIndex)
      Me.m_IPFilteringTemplate.Template.Admission.AddressRangeList(selectedIndex).ClearRange()
    Next


    Dim admission As Integer() = Me.GetSelectedIndex(lstAdmissionRange)
    Dim rejection As Integer() = Me.GetSelectedIndex(lstRejectionRange)

    Me.updateDisplay()

    SetSelectedItem(lstAdmissionRange, admission)
    SetSelectedItem(lstRejectionRange, rejection)

  End Sub

  ''' <summary>
  ''' Returns Nothing when no row is selected, otherwise a copy of the selected row numbers, for
  ''' example {0, 3} when rows 0 and 3 are selected.
  ''' </summary>
  Private Function GetSelectedIndex(ByVal lv As ListView) As Integer()

    Dim ary As Integer() = Nothing
    If 0 < lv.SelectedIndices.Count Then
      ReDim ary(0 To lv.SelectedIndices.Count - 1)
      lv.SelectedIndices.CopyTo(ary, 0)
    End If

    Return ary
  End Function
  ''' <summary>
  ''' Nothing means no selection and leaves the list untouched. The saved numbers are still valid
  ''' because the rebuilt list has the same rows.
  ''' </summary>
  Private Sub SetSelectedItem(ByVal lv As ListView, ByVal ary As Integer())
    If ary Is Nothing Then
      Return
    End If

    Dim i As Integer
    For Each i In ary
      lv.Items(i).Selected = True
    Next


  End Sub
  ''' <summary>
  ''' Works the same way as the admission edit, but on the rejection list and
  ''' Rejection.AddressRangeList.
  ''' </summary>
  Private Sub btnRejectionEdit_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRejectionEdit_AcsD.Click
    If Me.lstRejectionRange.SelectedIndices.Count = 0 Then
      Return
    End If

    Me.updateData()
    Dim selectedIndex As Integer = Me.lstRejectionRange.SelectedIndices(0)
    Dim addressRange As CFilteringAddressRange = Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(selectedIndex)

    Dim myForm As New FIPFilterRangeEdit
    myForm.FilteringAddressRange = addressRange
    If myForm.ShowDialog(Me) <> DialogResult.OK Then
      myForm.Dispose()
      Return
    End If

    Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(selectedIndex) = myForm.FilteringAddressRange
    myForm.Dispose()

    Dim admission As Integer() = Me.GetSelectedIndex(lstAdmissionRange)
    Dim rejection As Integer() = Me.GetSelectedIndex(lstRejectionRange)

    updateDisplay()
    Me.lstRejectionRange.Items(selectedIndex).Focused = True

    SetSelectedItem(lstAdmissionRange, admission)
    SetSelectedItem(lstRejectionRange, rejection)


  End Sub

  Private Sub btnClearRejection_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearRejection_Acs.Click
    If Me.lstRejectionRange.SelectedIndices.Count = 0 Then
      Return
    End If

    Me.updateData()

    If CMessageBox.ShowYesNoWarning("Common.ConfirmClear") = DialogResult.No Then
      Return
    End If

    ' After the loop, this holds the last entry read from SelectedIndices, and focus is moved to
    ' that row after the rebuild.
    Dim selectedIndex As Integer
    For loopIndex As Integer = 0 To Me.lstRejectionRange.SelectedIndices.Count - 1
      selectedIndex = Me.lstRejectionRange.SelectedIndices(loopIndex)
      Me.m_IPFilteringTemplate.Template.Rejection.AddressRangeList(selectedIndex).ClearRange()
    Next

    Dim admission As Integer() = Me.GetSelectedIndex(lstAdmissionRange)
    Dim rejection As Integer() = Me.GetSelectedIndex(lstRejectionRange)


    Me.updateDisplay()
    Me.lstRejectionRange.Items(selectedIndex).Focused = True

    SetSelectedItem(lstAdmissionRange, admission)
    SetSelectedItem(lstRejectionRange, rejection)

  End Sub
#End Region

End Class
End Namespace
