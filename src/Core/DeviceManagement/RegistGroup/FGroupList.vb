' Shows the saved registration groups in a list, one numbered row each, and lets the user add,
' edit, remove and pick the default group from buttons, a context menu, a double-click or Enter.
' On load, myInit fetches the group list, builds the columns and fills the rows through
' updateList. Each row's Tag holds its index in m_RegistGroupList, so actions still find the right
' group after a column sort reorders the rows. After every selection change or list change,
' updateButtonEnableDisable recomputes which buttons work, and the context menu copies those
' states. Add and edit save at once, while set-default and remove are saved only by the close
' button.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.RegistGroup
Partial Public Class FGroupList
    ''' <summary>
    ''' Every row, Tag and selected index on the form points into this list, which is loaded once in
    ''' myInit.
    ''' </summary>
    Private m_RegistGroupList As CRegistGroupList

    ''' <summary>
    ''' Sorts lstGroup when a column header is clicked. It is created in myInit only after the
    ''' columns exist.
    ''' </summary>
    Dim m_ListViewControl As v2.Library.GUI.ListViewLibrary.CListViewControl
    ''' <summary>
    ''' Text appended to the default group's number, for example "2" plus this mark for the second
    ''' group.
    ''' </summary>
    Dim m_DefaultMark As String

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "一覧の更新"
    Private Sub lstTemplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstGroup.ColumnClick
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    ''' <summary>
    ''' Rebuilds every row in list order, which drops any column sort. The old selection is restored
    ''' by display position, not by group. If row 3 was selected and only rows 0 to 2 remain, the
    ''' last row is selected instead. With bolKeepSelected False, or with no prior selection, no row
    ''' ends up selected.
    ''' </summary>
    Private Sub updateList(Optional ByVal bolKeepSelected As Boolean = True)
        Dim listItem As ListViewItem
        Dim intSelectedIndex As Integer = -1

        ' The position is read before Clear, because clearing empties SelectedIndices.
        If lstGroup.SelectedIndices.Count > 0 Then
            intSelectedIndex = lstGroup.SelectedIndices(0)
        End If

        lstGroup.BeginUpdate()
        lstGroup.Items.Clear()
        For intCount As Integer = 0 To m_RegistGroupList.Count - 1
            If m_RegistGroupList(intCount).IsDefault = True Then
                listItem = lstGroup.Items.Add((intCount + 1).ToString & m_DefaultMark)
            Else
                listItem = lstGroup.Items.Add((intCount + 1).ToString)
            End If
            ' The list index is stored here, and every handler reads it back through Tag.
            listItem.Tag = intCount
            listItem.SubItems.Add(m_RegistGroupList(intCount).GroupName)
            listItem.Selected = False
            listItem.Focused = False
        Next

        If intSelectedIndex > -1 Then
            If bolKeepSelected = True Then
                If intSelectedIndex < lstGroup.Items.Count Then
                    lstGroup.Items(intSelectedIndex).Selected = True
                    lstGroup.Items(intSelectedIndex).Focused = True
                    lstGroup.Items(intSelectedIndex).EnsureVisible()
                Else
                    If lstGroup.Items.Count > 0 Then
                        lstGroup.Items(lstGroup.Items.Count - 1).Selected = True
                        lstGroup.Items(lstGroup.Items.Count - 1).Focused = True
                        lstGroup.Items(lstGroup.Items.Count - 1).EnsureVisible()
                    End If
                End If
            End If
        End If
        lstGroup.EndUpdate()
    End Sub
#End Region

#Region "初期設定"

    Private Sub TemplateSettingAuth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myInit()
    End Sub

    ''' <summary>
    ''' Loads the group list and shows it as numbered rows, the default group's number marked. A
    ''' clicked header sorts the list.
    ''' </summary>
    Private Sub myInit()
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        m_DefaultMark = CMessage.GetMessage(CMessage.EMessageID.DoDisplayMark)
        m_RegistGroupList = CRegistGroupList.CreateInstance()

        '0:No. 1:group name
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.DeviceManagement.RegistGroup.FGroupList.lstGroup", 1)
        lstGroup.View = View.Details
        lstGroup.FullRowSelect = True
        lstGroup.HideSelection = False
        lstGroup.HeaderStyle = ColumnHeaderStyle.Clickable
        lstGroup.Columns.Clear()
        lstGroup.Columns.Add(titleList(0), 50, HorizontalAlignment.Left)
        ' The second column takes the rest of the width, five pixels short, so both columns fit
        ' without a horizontal scroll bar.
        lstGroup.Columns.Add(titleList(1), lstGroup.Width - 55, HorizontalAlignment.Left)
        m_ListViewControl = New v2.Library.GUI.ListViewLibrary.CListViewControl(lstGroup)

        AddHandler lstGroup.KeyUp, AddressOf lstGroup_KeyUp
        AddHandler lstGroup.MouseUp, AddressOf lstGroup_MouseUp
        AddHandler lstGroup.DoubleClick, AddressOf lstGroup_DoubleClick

        ' Nothing is selected before the first fill, so updateList keeps nothing. The first row is
        ' therefore selected here by hand before the buttons are set.
        updateList()
        If lstGroup.Items.Count > 0 Then
            lstGroup.Items(0).Selected = True
            lstGroup.Items(0).Focused = True
        End If
        updateButtonEnableDisable()
    End Sub

#End Region

    Private Sub btnTempateEdit_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateEdit_AcsD.Click
        Dim fEditGroup As FEditGroup
        ' Only the first selected row is edited. The button is disabled when more than one row is
        ' selected.
        Dim intIndex As Integer = getSelectedIndex()
        If intIndex < 0 Then Exit Sub

        fEditGroup = New FEditGroup
        Dim registGroup As CRegistGroup = m_RegistGroupList(intIndex)
        fEditGroup.RegistGroup = registGroup

        If fEditGroup.ShowDialog(Me) = DialogResult.OK Then
            ' A name that another group already has is refused.
            If Not fEditGroup.RegistGroup.GroupName.Equals(registGroup.GroupName) AndAlso m_RegistGroupList.Contains(fEditGroup.RegistGroup.GroupName) Then
                CMessageBox.ShowError("Common.ErrorInput")
                Exit Sub
            End If
            ' A copy is stored, so the list does not share the dialog's object.
            m_RegistGroupList(intIndex) = fEditGroup.RegistGroup.Copy
            m_RegistGroupList.Save()
            updateList()
            ' updateList rebuilds in list order, so display position intIndex is the edited
            ' group's row even if the list was sorted before.
            lstGroup.Items(intIndex).Focused = True
            lstGroup.Items(intIndex).Selected = True

        End If

    End Sub


    Private Sub btnTempateAdd_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateAdd_AcsD.Click
        Dim fEditGroup As New FEditGroup
        Dim registGroup As New CRegistGroup
        ' A new group starts with the standard label name. If the user keeps it and a group
        ' already has that name, the add is refused.
        registGroup.GroupName = CConst.LABEL_DEFAULT_NAME
        fEditGroup.RegistGroup = registGroup

        If fEditGroup.ShowDialog(Me) = DialogResult.OK Then
            ' A name that a group already has is refused.
            If m_RegistGroupList.Contains(fEditGroup.RegistGroup.GroupName) Then
                CMessageBox.ShowError("Common.ErrorInput")
                Exit Sub
            End If
            m_RegistGroupList.Add(fEditGroup.RegistGroup)
            m_RegistGroupList.Save()

            ' The selection is not kept, because the new group goes on the last row and is
            ' selected just below.
            updateList(False)

            Dim intIndex As Integer = lstGroup.Items.Count - 1
            lstGroup.Items(intIndex).Selected = True
            lstGroup.Items(intIndex).Focused = True
            lstGroup.Items(intIndex).EnsureVisible()
            ' Adding may reach GROUP_MAX_COUNT, which disables Add.
            updateButtonEnableDisable()
        End If
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose_Acs.Click
        ' This is the only save for set-default and remove changes, which only change the list in
        ' memory.
        m_RegistGroupList.Save()
    End Sub

    Private Sub btnSettingDefault_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSettingDefault_Acs.Click

        Dim intIndex As Integer = getSelectedIndex()
        If intIndex < 0 Then Exit Sub

        m_RegistGroupList.SetDefault(intIndex)
        ' The default mark moves to another row, and the buttons are refreshed because the new
        ' default row may not be removed or set again.
        updateList()
        updateButtonEnableDisable()

    End Sub

    Private Sub btnTempateRemove_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateRemove_Acs.Click

        Dim intIndex As Integer = getSelectedIndex()
        If intIndex < 0 Then Exit Sub

        ' Any answer other than Yes leaves the list untouched.
        If CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") <> DialogResult.Yes Then
            Exit Sub
        End If

        ' The rows' Tags give the list indices, which a SortedList orders; removing from the
        ' highest index down leaves the indices still to be removed unshifted.
        Dim delIndices As New SortedList
        For Each listItem As ListViewItem In lstGroup.SelectedItems
            delIndices.Add(listItem.Tag, listItem.Tag)
        Next
        For intCount As Integer = delIndices.Count - 1 To 0 Step -1
            m_RegistGroupList.RemoveAt(Convert.ToInt32(delIndices.GetByIndex(intCount)))
        Next

        ' Selection is kept by position, so the row that moves up into the removed row's place, or
        ' the new last row, becomes selected.
        updateList()
        updateButtonEnableDisable()

    End Sub

#Region "ボタンの有効、無効処理"
    ''' <summary>
    ''' Returns the list index from the first selected row's Tag, not its display position, or -1
    ''' when nothing is selected.
    ''' </summary>
    Private Function getSelectedIndex() As Integer
        If lstGroup.SelectedIndices.Count = 0 Then
            Return -1
        Else
            Return Convert.ToInt32(lstGroup.SelectedItems(0).Tag)
        End If
    End Function

    Private Function getSelectedGroup() As CRegistGroup
        Dim intIndex As Integer = getSelectedIndex()
        If intIndex < 0 Then Return Nothing
        Return m_RegistGroupList(intIndex)
    End Function

    ''' <summary>
    ''' Each rule can only turn a button off. For example, two selected rows with one of them the
    ''' default disable Edit, Remove and Set Default, and Add stays on until the row count reaches
    ''' GROUP_MAX_COUNT.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        Dim enabledAdd As Boolean = True
        Dim enabledEdit As Boolean = True
        Dim enabledRemove As Boolean = True
        Dim enabledSetDefault As Boolean = True

        If lstGroup.SelectedIndices.Count = 0 Then
            enabledEdit = False
            enabledRemove = False
            enabledSetDefault = False
        Else
            ' Only the first selected group is checked here. The scan at isSelectedDefault covers
            ' the other selected rows for Remove.
            If getSelectedGroup.IsDefault = True Then
                enabledRemove = False
                enabledSetDefault = False
            End If
        End If

        If isSelectedDefault() Then
            enabledRemove = False
        End If

        If lstGroup.SelectedIndices.Count > 1 Then
            enabledEdit = False
            enabledSetDefault = False
        End If

        If lstGroup.Items.Count >= CConst.GROUP_MAX_COUNT Then
            enabledAdd = False
        End If

        btnTempateAdd_AcsD.Enabled = enabledAdd
        btnTempateEdit_AcsD.Enabled = enabledEdit
        btnTempateRemove_Acs.Enabled = enabledRemove
        btnSettingDefault_Acs.Enabled = enabledSetDefault
    End Sub
#End Region

    ''' <summary>
    ''' Returns True if any selected row, not only the first, maps to the default group.
    ''' </summary>
    Private Function isSelectedDefault() As Boolean
        Dim intIndex As Integer
        For intCount As Integer = 0 To lstGroup.SelectedIndices.Count - 1
            intIndex = Convert.ToInt32(lstGroup.SelectedItems(intCount).Tag)
            If m_RegistGroupList(intIndex).IsDefault Then
                Return True
            End If
        Next
        Return False
    End Function

#Region "ListViewのイベント"

    ''' <summary>
    ''' A key or mouse release may have changed the selection, so the button states are recomputed
    ''' after each one.
    ''' </summary>
    Private Sub lstGroup_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        updateButtonEnableDisable()
    End Sub

    Private Sub lstGroup_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        updateButtonEnableDisable()
    End Sub

    Private Sub lstGroup_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        btnTempateEdit_AcsD.PerformClick()
    End Sub

    Private Sub lstGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as handled stops further default processing of the key before the edit
            ' runs.
            e.Handled = True
            btnTempateEdit_AcsD.PerformClick()
        End If
    End Sub

#End Region

#Region "ContextMenuのイベント"


    Private Sub mnuAppend_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        ' The menu items go through the buttons so that each action runs one code path with the
        ' same checks.
        btnTempateAdd_AcsD.PerformClick()

    End Sub

    Private Sub mnuDefault_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDefault_cmu.Click
        btnSettingDefault_Acs.PerformClick()
    End Sub

    Private Sub mnuDelete_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete_cmu.Click
        btnTempateRemove_Acs.PerformClick()
    End Sub

    Private Sub mnuEdit_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_cmu.Click
        btnTempateEdit_AcsD.PerformClick()
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' The menu items copy the current button states each time the menu opens, so they never
        ' disagree with the buttons.
        mnuEdit_cmu.Enabled = btnTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = btnTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = btnTempateAdd_AcsD.Enabled
        mnuDefault_cmu.Enabled = btnSettingDefault_Acs.Enabled
    End Sub

#End Region

End Class
End Namespace
