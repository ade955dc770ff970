' Shows the IPv6 filtering templates held by a CTemplate object in a list view and lets the user
' add, edit and delete them. After each change that is applied, the whole template object is
' saved. The host calls InitControl before the panel loads. The Load handler then builds the
' columns and rows, and each row's Tag holds that template's position in
' IPv6FilteringTemplateList, which edit and delete use to reach it. After a change, UpdateList
' rebuilds the rows and updateButtonEnableDisable decides which buttons are usable. Double-click
' and the context menu act through those buttons, and public string properties set the captions of
' the title label, buttons and menu items.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Core.Options.Template
Public Class FIPv6FilterTemplateListPanel

    ''' <summary>テンプレート</summary>
    Private m_Template As CTemplate
    ''' <summary>
    ''' Wraps lstTemplate with its column definitions and does the column sorting; it is created in
    ''' myInit during Load.
    ''' </summary>
    Private m_ListViewControl As CListViewControl

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Builds the list, selects the first row if there is one, and then sets the buttons from that
    ''' selection.
    ''' </summary>
    Private Sub TemplateSettingAuth_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' myInit reads m_Template through UpdateList, so InitControl must already have been called
        ' when the panel loads.
        myInit()

        '最初のアイテムを選択しておく
        If lstTemplate.Items.Count > 0 Then
            ' Selecting row 0 before updateButtonEnableDisable means Edit and Remove start enabled
            ' whenever at least one template exists.
            lstTemplate.Items(0).Selected = True
        End If

        updateButtonEnableDisable()

    End Sub
    ''' <summary>
    ''' Takes the template this panel shows, edits and saves. The rows are built when the panel
    ''' loads.
    ''' </summary>
    Public Sub InitControl(ByVal template As CTemplate)
        m_Template = template
    End Sub

    Private Sub myInit()
        ' The columns are those of the IPv4 list (No., template name), so its titles are used.
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FIPFilterTemplateList.lstTemplate", 1)
        m_ListViewControl = New CListViewControl(lstTemplate)
        ' The two column titles are taken from positions 0 and 1 of titleList, at widths of 50 and
        ' 340 pixels.
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("No", titleList(0), 50, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("TemplateName", titleList(1), 340, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

        'リストビューの初期化
        CFormUtility.InitTemplateListView(lstTemplate, m_ListViewControl)

        '一覧の作成
        UpdateList(False)
    End Sub
    Private Sub lstTemplate_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstTemplate.ColumnClick
        m_ListViewControl.SortColumn(e.Column)

    End Sub
    '****************************************************
    ' リストの更新
    '****************************************************
    Private Sub UpdateList(Optional ByVal bolKeepSelected As Boolean = True)

        Dim lvi As ListViewItem
        ' A value of -1 means no row was selected; otherwise it holds the selected row's Tag,
        ' which is a list index.
        Dim intSelectedIndex As Integer = -1
        '現在選択しているテンプレートのインデックスを保存しておく

        If lstTemplate.SelectedIndices.Count > 0 Then
            ' Only the first selected row is remembered, even when several are selected.
            intSelectedIndex = CInt(lstTemplate.SelectedItems(0).Tag)
        End If

        ' BeginUpdate and EndUpdate stop redrawing while every row is cleared and added again.
        lstTemplate.BeginUpdate()

        lstTemplate.Items.Clear()

        '各テンプレートをリストに登録する

        For idx As Integer = 0 To m_Template.IPv6FilteringTemplateList.Count - 1
            ' The No. column shows the 1-based position, so list index 0 appears as "1".
            lvi = lstTemplate.Items.Add((idx + 1).ToString)
            lvi.SubItems.Add(m_Template.IPv6FilteringTemplateList(idx).TemplateName)
            ' The Tag keeps the template's list index, which still holds after the rows are sorted.
            lvi.Tag = idx
        Next

        '選択しておいたIndexがあれば、それを選択する
        If intSelectedIndex > -1 Then
            ' When bolKeepSelected is False, as on load and add, no row is reselected here; the
            ' add handler then selects the new last row itself.
            If bolKeepSelected = True Then
                ' After a delete the list can be shorter than the saved index, so the last row is
                ' chosen instead. For example, a saved index of 4 with 3 rows left selects row 2.
                ' An empty list leaves nothing selected.
                If intSelectedIndex < lstTemplate.Items.Count Then
                    lstTemplate.Items(intSelectedIndex).Selected = True
                    lstTemplate.Items(intSelectedIndex).Focused = True
                Else
                    If lstTemplate.Items.Count > 0 Then
                        lstTemplate.Items(lstTemplate.Items.Count - 1).Selected = True
                        lstTemplate.Items(lstTemplate.Items.Count - 1).Focused = True
                    End If
                End If
            End If

        End If

        lstTemplate.EndUpdate()


        ' The selection and row count may have changed, so the buttons are worked out again.
        updateButtonEnableDisable()

    End Sub


    '編集
    Private Sub btnTempateEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnTempateEdit_AcsD.Click

        Dim TemplateEdit As FIPv6FilterTemplateEdit
        Dim idx As Integer

        ' Nothing happens when no row is selected.
        If lstTemplate.SelectedIndices.Count = 0 Then
            Return
        End If

        TemplateEdit = New FIPv6FilterTemplateEdit

        ' The Tag gives the list index, whatever position the row now has after sorting.
        idx = CInt(lstTemplate.SelectedItems(0).Tag)

        ' The dialog works on a Copy, so Cancel leaves the stored template untouched; only OK puts
        ' the edited object back at idx.
        TemplateEdit.IPv6FilteringTemplate = m_Template.IPv6FilteringTemplateList(idx).Copy
        CFormUtility.SetChildFormPosition(Me.ParentForm, TemplateEdit)

        If TemplateEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            m_Template.IPv6FilteringTemplateList(idx) = TemplateEdit.IPv6FilteringTemplate

            '保存処理
            m_Template.Save()
            ' Rebuilds the rows, keeping the selection at the saved index.
            UpdateList()
            lstTemplate.Items(idx).Selected = True
            updateButtonEnableDisable()
        End If


    End Sub

    '追加
    Private Sub btnTempateAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnTempateAdd_AcsD.Click

        Dim TemplateEdit As FIPv6FilterTemplateEdit
        Dim Template As CIPv6FilteringTemplate

        TemplateEdit = New FIPv6FilterTemplateEdit

        Template = New CIPv6FilteringTemplate
        ' A new template starts with CConst.IP_FILTER_INI_COUNT entries and the default label as
        ' its name before the dialog opens.
        Template.Init(CConst.IP_FILTER_INI_COUNT)

        Template.TemplateName = CConst.LABEL_DEFAULT_NAME

        TemplateEdit.IPv6FilteringTemplate = Template
        CFormUtility.SetChildFormPosition(Me.ParentForm, TemplateEdit)

        If TemplateEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            ' A copy of the dialog's result is appended, so it takes the highest list index.
            m_Template.IPv6FilteringTemplateList.Add(TemplateEdit.IPv6FilteringTemplate.Copy)

            '保存処理
            m_Template.Save()

            UpdateList(False)

            ' UpdateList adds rows in list order, so the appended template is the last row.
            Dim idx As Integer = lstTemplate.Items.Count - 1
            lstTemplate.Items(idx).Selected = True
            lstTemplate.Items(idx).Focused = True

            updateButtonEnableDisable()
        End If

    End Sub

    Private Sub updateButtonEnableDisable()
        Dim AddEnabled As Boolean
        Dim editEnabled As Boolean
        Dim deltEnabled As Boolean
        Dim ListViewMenuEnabled As Boolean

        AddEnabled = True
        editEnabled = True
        deltEnabled = True
        ListViewMenuEnabled = True

        '行が選択されていなければ、修正、削除のEnabledは無効
        If lstTemplate.SelectedIndices.Count = 0 Then
            deltEnabled = False
            editEnabled = False
            ListViewMenuEnabled = False
        ElseIf lstTemplate.SelectedIndices.Count > 1 Then
            editEnabled = False
            ListViewMenuEnabled = False
        End If

        '行がMax100件であれば、追加ボタンEnabledは無効
        If lstTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT Then
            AddEnabled = False
        End If

        btnTempateEdit_AcsD.Enabled = editEnabled
        btnTempateRemove_Acs.Enabled = deltEnabled
        btnTempateAdd_AcsD.Enabled = AddEnabled

    End Sub

    ''' <summary>
    ''' A selection change made with the keyboard updates the buttons.
    ''' </summary>
    Private Sub lstTemplate_KeyUp(sender As Object, e As KeyEventArgs) Handles lstTemplate.KeyUp
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' A selection change made with the mouse updates the buttons.
    ''' </summary>
    Private Sub lstTemplate_MouseUp(sender As Object, e As MouseEventArgs) Handles lstTemplate.MouseUp
        updateButtonEnableDisable()
    End Sub

    '削除
    Private Sub btnTempateRemove_Acs_Click(sender As System.Object, e As System.EventArgs) Handles btnTempateRemove_Acs.Click
        Dim idt As Integer
        Dim idx As Integer

        ' Only a No answer cancels the delete; any other result goes on to remove the selected
        ' templates.
        If CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = System.Windows.Forms.DialogResult.No Then

            Return

        End If

        ' Holds one list index per selected row, read from the rows' Tags.
        Dim indexList As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(lstTemplate)
        '逆順でリストしていく（逆順でカウントダウンしながら削除していけば、リストの詰まりを考えなくてもいい）
        For idt = indexList.Count - 1 To 0 Step -1

            ' The rows' Tags give list positions, sorted above. Removing from the highest index
            ' down keeps every lower index pointing at the same template. For example, with
            ' templates 1 and 3 selected, index 3 is removed before index 1.
            idx = indexList(idt)

            m_Template.IPv6FilteringTemplateList.RemoveAt(idx)
        Next

        '保存処理
        m_Template.Save()
        ' Rebuilds the list; if the old selected index is now beyond the end, the last row is
        ' selected.
        UpdateList()

    End Sub
    ''' <summary>
    ''' Double-click edits only while the Edit button is enabled, which means exactly one row is
    ''' selected.
    ''' </summary>
    Private Sub lstTemplate_DoubleClick(sender As Object, e As EventArgs) Handles lstTemplate.DoubleClick
        If btnTempateEdit_AcsD.Enabled = True Then
            btnTempateEdit_AcsD.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Each menu item raises its matching button's Click through PerformClick, so it runs the same
    ''' handler as the button.
    ''' </summary>
    Private Sub mnuAppend_cmu_Click(sender As Object, e As EventArgs) Handles mnuAppend_cmu.Click
        btnTempateAdd_AcsD.PerformClick()
    End Sub

    Private Sub mnuDelete_cmu_Click(sender As Object, e As EventArgs) Handles mnuDelete_cmu.Click
        btnTempateRemove_Acs.PerformClick()
    End Sub

    Private Sub mnuEdit_cmu_Click(sender As Object, e As EventArgs) Handles mnuEdit_cmu.Click
        btnTempateEdit_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns the CTemplate given to InitControl, including every add, edit and delete made in
    ''' this panel.
    ''' </summary>
    Public Function GetTemplate() As CTemplate
        Return m_Template
    End Function

#Region "プロパティダイアログに表示する項目(Japanese)"

    ''***一覧***
    ''F74_006=タイトル

    ''F74_007=テキストボタン名称：追加
    ''F74_008=テキストボタン名称：変更
    ''F74_009=テキストボタン名称：削除

    ''F74_010=メニュー項目名称：追加
    ''F74_011=メニュー項目名称：変更
    ''F74_012=メニュー項目名称：削除
#End Region


    'FilteringTemplate TemplateListPanelの項目.
    '一覧テキスト
    ''' <summary>
    ''' FilteringTemplate TemplateListPanelのタイトルのゲッター/セッター
    ''' </summary>
    ''' F74_006_TitleFT
    Public Property Title As String
        Set(value As String)
            ' Setting Nothing leaves the current caption in place; the getter reads the caption
            ' straight from the control.
            If value IsNot Nothing Then
                lblIPTemplateList_Acs.Text = value

            End If
        End Set
        Get
            Return lblIPTemplateList_Acs.Text
        End Get

    End Property

    'テキストボタン
    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの追加テキストボタンのゲッター/セッター
    ''' </summary>
    ''' F74_007_AddT
    Public Property TextbtnAdd As String
        Set(value As String)
            ' The same Nothing check applies here and in the other caption properties below.
            If value IsNot Nothing Then
                btnTempateAdd_AcsD.Text = value

            End If
        End Set
        Get
            Return btnTempateAdd_AcsD.Text
        End Get

    End Property

    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの変更テキストボタンのゲッター/セッター
    ''' </summary>
    ''' F74_008_ChangeT
    Public Property TextbtnEdit As String
        Set(value As String)
            If value IsNot Nothing Then
                btnTempateEdit_AcsD.Text = value

            End If
        End Set
        Get
            Return btnTempateEdit_AcsD.Text
        End Get

    End Property

    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの削除テキストボタンのゲッター/セッター
    ''' </summary>
    ''' F74_009_DeleteT
    Public Property TextbtnDelete As String
        Set(value As String)
            If value IsNot Nothing Then
                btnTempateRemove_Acs.Text = value

            End If
        End Set
        Get
            Return btnTempateRemove_Acs.Text
        End Get

    End Property

    ' メニュー"TemplateListPanel"を反映する.

    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの追加メニューのゲッター/セッター
    ''' </summary>
    ''' F74_010_AddM
    Public Property TextMenuAppend As String
        Set(value As String)
            If value IsNot Nothing Then
                mnuAppend_cmu.Text = value

            End If
        End Set
        Get
            Return mnuAppend_cmu.Text
        End Get

    End Property

    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの変更メニューのゲッター/セッター
    ''' </summary>
    ''' F74_011_ChangeM
    Public Property TextMenuEdit As String
        Set(value As String)
            If value IsNot Nothing Then
                mnuEdit_cmu.Text = value

            End If
        End Set
        Get
            Return mnuEdit_cmu.Text
        End Get

    End Property

    ''' <summary>
    ''' FilteringTemplate TemplateListPanelの削除メニューのゲッター/セッター
    ''' </summary>
    ''' F74_012_DeleteM
    Public Property TextMenuDelete As String
        Set(value As String)
            If value IsNot Nothing Then
                mnuDelete_cmu.Text = value

            End If
        End Set
        Get
            Return mnuDelete_cmu.Text
        End Get

    End Property

    ' メニュー表示設定

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Each time the menu opens, its items copy the enabled state of the matching buttons, so a
        ' menu action is offered only when its button allows it.
        mnuEdit_cmu.Enabled = btnTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = btnTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = btnTempateAdd_AcsD.Enabled
    End Sub

End Class
End Namespace
