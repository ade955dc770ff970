' Lists the weekly timer templates held by a CTemplate and lets the user add, edit and delete
' them, saving the template after each change. InitControl must supply the template before the
' Load event, because Load runs myInit, which builds the columns and rows from it. Every change to
' the list ends in updateList, which rebuilds the rows and then recalculates which of the Add,
' Edit and Delete buttons are enabled. The context menu and double-click reuse those buttons
' through PerformClick. The menu items also copy the buttons' enabled state when the menu opens.
Imports System.ComponentModel
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template

Namespace Core.Options.Template

Public Class FWeeklyTimerTemplateListPanel

    ''' <summary>
    ''' Shared by every handler: set by InitControl, edited in place by add, edit and delete, and
    ''' handed back by GetTemplate.
    ''' </summary>
    Private m_Template As CTemplate
    Private m_ListViewControl As CListViewControl
    ''' <summary>
    ''' Suffix added to the number of a row whose entry reports IsDefault, so a default third entry
    ''' shows "3" followed by this mark.
    ''' </summary>
    Private m_DefaultMark As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the template this panel shows, edits and saves. The rows are built when the panel
    ''' loads.
    ''' </summary>
    Public Sub InitControl(ByVal template As CTemplate)
        m_Template = template
    End Sub

    Private Sub myInit()
        m_DefaultMark = CMessage.GetMessage(CMessage.EMessageID.DoDisplayMark)

        '列定義(No.・テンプレート名)
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FWeeklyTimerTemplateList.lstTemplate", 1)
        ' Two columns are defined: the 1-based number, plus the default mark, and the template
        ' name.
        m_ListViewControl = New CListViewControl(Me.lstTemplate)
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("No", titleList(0), 50, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("TemplateName", titleList(1), 340, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

        'リストビューの初期化
        CFormUtility.InitTemplateListView(Me.lstTemplate, m_ListViewControl)

        '一覧の作成
        Me.updateList(False)
    End Sub

    ''' <summary>
    ''' Sorting only reorders rows; each row's Tag still carries its list index.
    ''' </summary>
    Private Sub lstAuthTemplate_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstTemplate.ColumnClick
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    ''' <summary>
    ''' Rebuilds every row. Each row's Tag holds its list index, which edit and delete use, so a
    ''' sorted view still maps to the right entry. With bolKeepSelected False, no row is selected afterwards.
    ''' </summary>
    Private Sub updateList(Optional ByVal bolKeepSelected As Boolean = True)
        Dim intIndex As Integer = -1

        ' Only the first selected row's list index is remembered; any other selected rows are lost
        ' on rebuild.
        If (Me.lstTemplate.SelectedIndices.Count > 0) Then intIndex = CInt(Me.lstTemplate.SelectedItems(0).Tag)


        ' BeginUpdate and EndUpdate hold back repainting while every row is cleared and added
        ' again.
        Me.lstTemplate.BeginUpdate()

        Me.lstTemplate.Items.Clear()

        Dim lvi As ListViewItem
        Dim intNo As Integer
        For intNo = 0 To m_Template.WeeklyTimerTemplateList.Count - 1
            ' The number shown is the list index plus one, so entry 0 appears as "1".
            If (m_Template.WeeklyTimerTemplateList(intNo).IsDefault()) Then
                lvi = Me.lstTemplate.Items.Add((intNo + 1).ToString & m_DefaultMark)
            Else
                lvi = Me.lstTemplate.Items.Add((intNo + 1).ToString)
            End If
            lvi.SubItems.Add(m_Template.WeeklyTimerTemplateList(intNo).TemplateName)
            lvi.Tag = intNo
        Next


        ' A remembered position still inside the new row count is selected again. Otherwise the
        ' last row is taken, as when the last of 5 rows is deleted: index 4 is not below the new
        ' count of 4, so row 3 is selected.
        If (intIndex > -1) Then
            If (bolKeepSelected) Then
                If (intIndex < Me.lstTemplate.Items.Count) Then
                    Me.lstTemplate.Items(intIndex).Selected = True
                    Me.lstTemplate.Items(intIndex).Focused = True
                ElseIf (Me.lstTemplate.Items.Count > 0) Then
                    Me.lstTemplate.Items(Me.lstTemplate.Items.Count - 1).Selected = True
                    Me.lstTemplate.Items(Me.lstTemplate.Items.Count - 1).Focused = True
                End If
            End If
        End If

        Me.lstTemplate.EndUpdate()

        ' Runs after the selection has been restored, so the buttons match the rows now selected.
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Rows are built with nothing selected, then the first row is selected, so the buttons are
    ''' evaluated again here.
    ''' </summary>
    Private Sub TemplateSettingAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myInit()

        If (Me.lstTemplate.Items.Count > 0) Then
            Me.lstTemplate.Items(0).Selected = True
        End If

        updateButtonEnableDisable()
    End Sub

    Private Sub btnAuthTempateEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempateEdit_AcsD.Click
        If (Me.lstTemplate.SelectedIndices.Count = 0) Then Exit Sub

        Dim intIndex As Integer

        ' The Tag gives the list index, which may differ from the row position once the view is
        ' sorted.
        intIndex = CInt(Me.lstTemplate.SelectedItems(0).Tag)
        Dim oEdit As FWeeklyTimerTemplateEdit = New FWeeklyTimerTemplateEdit()

        ' The dialog edits a copy, so cancelling leaves the stored entry as it was.
        Dim oTemp As CWeeklyTimerTemplate = m_Template.WeeklyTimerTemplateList(intIndex).Copy()

        oEdit.WeeklyTimerTemplate = oTemp

        Call CFormUtility.SetChildFormPosition(Me.ParentForm, oEdit)

        If (oEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' The edited copy replaces the stored entry and is saved before the rows are rebuilt.
            m_Template.WeeklyTimerTemplateList(intIndex) = oEdit.WeeklyTimerTemplate
            m_Template.Save()
            Me.updateList()
            Me.lstTemplate.Items(intIndex).Selected = True
        End If
    End Sub

    Private Sub btnAuthTempateAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempateAdd_AcsD.Click
        Dim oEdit As FWeeklyTimerTemplateEdit = New FWeeklyTimerTemplateEdit()

        ' A fresh entry with the default name is only added to the list if the dialog returns OK.
        Dim oTemp As CWeeklyTimerTemplate = CWeeklyTimerTemplate.CreateInstance()
        oTemp.TemplateName = CConst.LABEL_DEFAULT_NAME

        oEdit.WeeklyTimerTemplate = oTemp

        Call CFormUtility.SetChildFormPosition(Me.ParentForm, oEdit)

        If (oEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            m_Template.WeeklyTimerTemplateList.Add(oEdit.WeeklyTimerTemplate)
            m_Template.Save()
            Me.updateList(False)
            Dim intIndex As Integer
            ' The new entry was appended to the end of the list, and the code takes the last row
            ' as its row.
            intIndex = Me.lstTemplate.Items.Count - 1
            Me.lstTemplate.Items(intIndex).Selected = True
            Me.lstTemplate.Items(intIndex).Focused = True
            ' updateList(False) ran with nothing selected, so the buttons must be evaluated again
            ' now that a row is selected.
            updateButtonEnableDisable()
        End If
    End Sub

    ''' <summary>
    ''' No selection leaves only Add enabled. Two or more selected rows also disable Edit. Add turns
    ''' off once the row count reaches TEMPLATE_MAX_COUNT.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        Dim bolAddEnable As Boolean = True
        Dim bolEditEnable As Boolean = True
        Dim bolDeleteEnable As Boolean = True
        Dim bolOrderChangeEnable As Boolean = True

        If (Me.lstTemplate.SelectedIndices.Count = 0) Then
            bolDeleteEnable = False
            bolEditEnable = False
            bolOrderChangeEnable = False
        ElseIf (Me.lstTemplate.SelectedIndices.Count > 1) Then
            bolEditEnable = False
            bolOrderChangeEnable = False
        End If
        If (lstTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT) Then
            bolAddEnable = False
        End If

        Me.btnTempateEdit_AcsD.Enabled = bolEditEnable
        Me.btnTempateRemove_Acs.Enabled = bolDeleteEnable
        Me.btnTempateAdd_AcsD.Enabled = bolAddEnable
    End Sub

    ''' <summary>
    ''' Keyboard and mouse can change the selection, so both re-evaluate the buttons.
    ''' </summary>
    Private Sub lstTemplate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTemplate.KeyUp
        updateButtonEnableDisable()
    End Sub

    Private Sub lstTemplate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTemplate.MouseUp
        updateButtonEnableDisable()
    End Sub

    Private Sub btnTempateRemove_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTempateRemove_Acs.Click
        If (Me.lstTemplate.SelectedIndices.Count = 0) Then Exit Sub

        If (CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = Windows.Forms.DialogResult.No) Then Exit Sub

        Dim intIndex As Integer
        ' List indices come from the selected rows' Tags, not from their positions in the view.
        Dim lstRemove As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(Me.lstTemplate)
        ' Removing from the end of the returned indices first keeps the indices not yet removed
        ' pointing at the same entries while that list is ascending.
        For intNo As Integer = lstRemove.Count - 1 To 0 Step -1
            intIndex = lstRemove(intNo)
            m_Template.WeeklyTimerTemplateList.RemoveAt(intIndex)
        Next
        m_Template.Save()

        Me.updateList()

    End Sub

    Private Sub lstTemplate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTemplate.DoubleClick
        ' Double-click only edits when Edit is enabled, that is with exactly one row selected.
        If (btnTempateEdit_AcsD.Enabled()) Then
            btnTempateEdit_AcsD.PerformClick()
        End If
    End Sub

    Private Sub mnuAppend_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        btnTempateAdd_AcsD.PerformClick()
    End Sub


    Private Sub mnuDelete_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete_cmu.Click
        btnTempateRemove_Acs.PerformClick()
    End Sub

    Private Sub mnuEdit_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_cmu.Click
        btnTempateEdit_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns the same object passed to InitControl, with every saved change applied.
    ''' </summary>
    Public Function GetTemplate() As CTemplate
        Return m_Template
    End Function

    ''' <summary>
    ''' In this and the following text properties, Nothing is ignored, so the current label or
    ''' caption text stays.
    ''' </summary>
    Public Property Title() As String
        Get
            Return Me.lblWeeklyTemplateList_Acs.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.lblWeeklyTemplateList_Acs.Text = Value
            End If
        End Set
    End Property
    Public Property TextbtnAdd() As String
        Get
            Return Me.btnTempateAdd_AcsD.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.btnTempateAdd_AcsD.Text = Value
            End If
        End Set
    End Property
    Public Property TextbtnEdit() As String
        Get
            Return Me.btnTempateEdit_AcsD.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.btnTempateEdit_AcsD.Text = Value
            End If
        End Set
    End Property
    Public Property TextbtnDelete() As String
        Get
            Return Me.btnTempateRemove_Acs.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.btnTempateRemove_Acs.Text = Value
            End If
        End Set
    End Property
    Public Property TextMenuAppend() As String
        Get
            Return Me.mnuAppend_cmu.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.mnuAppend_cmu.Text = Value
            End If
        End Set
    End Property
    Public Property TextMenuEdit() As String
        Get
            Return Me.mnuEdit_cmu.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.mnuEdit_cmu.Text = Value
            End If
        End Set
    End Property
    Public Property TextMenuDelete() As String
        Get
            Return Me.mnuDelete_cmu.Text
        End Get
        Set(Value As String)
            If Value IsNot Nothing Then
                Me.mnuDelete_cmu.Text = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Menu items follow the buttons, so the menu never offers an action whose button is disabled.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        mnuEdit_cmu.Enabled = btnTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = btnTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = btnTempateAdd_AcsD.Enabled
    End Sub
End Class
End Namespace
