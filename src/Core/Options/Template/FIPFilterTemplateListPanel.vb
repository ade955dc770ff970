' A user control that lists the IP filtering templates held in a CTemplate and lets the user add,
' edit and delete them, saving the CTemplate after each change. The caller passes the CTemplate
' through InitControl before the control loads. On load the list view is built from it. Each row's
' Tag holds the template's index in IPFilteringTemplateList, and the edit, delete and selection
' logic all go through that Tag. After each change, UpdateList rebuilds the rows and
' updateButtonEnableDisable recomputes which buttons are enabled. The context menu and
' double-click reuse the buttons' enabled state and handlers.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template

Namespace Core.Options.Template
Public Class FIPFilterTemplateListPanel

    ''' <summary>
    ''' The object being edited. It is set by InitControl, changed in place by the handlers and
    ''' returned as the same instance by GetTemplate.
    ''' </summary>
    Private m_Template As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate

    ''' <summary>
    ''' Wraps lstTemplate with the column definitions and the sorting used by the column-click
    ''' handler.
    ''' </summary>
    Private m_ListViewControl As DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl

#Region "フォーム処理(初期処理等)"

    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TemplateSettingAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 初期化
        myInit()

        ' Selects the first row so that Edit and Delete start enabled when the list has templates;
        ' with an empty list nothing is selected and both stay disabled.
        If (lstTemplate.Items.Count > 0) Then
            lstTemplate.Items(0).Selected = True
        End If

        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myInit()
        '列定義(No.・テンプレート名)
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FIPFilterTemplateList.lstTemplate", 1)
        ' The resource title list must have at least two entries, because columns 0 and 1 read
        ' titleList(0) and titleList(1). Both columns compare their cells as text when sorted.
        m_ListViewControl = New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl(lstTemplate)
        m_ListViewControl.ListViewColumnDefineCollection.Add(New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("No", titleList(0), 50, HorizontalAlignment.Left, DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("TemplateName", titleList(1), 340, HorizontalAlignment.Left, DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))

        'リストビューの初期化
        CFormUtility.InitTemplateListView(lstTemplate, m_ListViewControl)

        '一覧の作成
        UpdateList(False)
    End Sub

    ''' <summary>
    ''' 編集するテンプレートを設定する。一覧はロード時に作成する。
    ''' </summary>
    ''' <param name="template">テンプレート</param>
    ''' <remarks></remarks>
    Public Sub InitControl(ByVal template As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate)
        ' Only stores the reference. This must happen before the Load event, because myInit calls
        ' UpdateList, which reads m_Template.IPFilteringTemplateList.
        m_Template = template
    End Sub

    ''' <summary>
    ''' カラムクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstTemplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
    Handles lstTemplate.ColumnClick
        'ソート
        m_ListViewControl.SortColumn(e.Column)
    End Sub

#End Region

#Region "更新処理"

    ''' <summary>
    ''' IPフィルタリングテンプレートリストを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateList(Optional ByVal bolKeepSelected As Boolean = True)
        ' Rebuilds every row from IPFilteringTemplateList. When bolKeepSelected is False, any
        ' earlier selection is dropped.
        Dim tmpItem As ListViewItem

        '選択行index 保持
        Dim timSelectedIndex As Integer = -1
        If (lstTemplate.SelectedIndices.Count > 0) Then
            ' Remembers the selected template's list index from the Tag, not its row position,
            ' because the two differ after a column sort.
            timSelectedIndex = CInt(lstTemplate.SelectedItems(0).Tag)
        End If

        ' BeginUpdate and EndUpdate wrap the clear and refill, so the list is repainted once
        ' instead of once per row.
        lstTemplate.BeginUpdate()
        lstTemplate.Items.Clear()

        'レコード
        Dim i As Integer
        'ListViewリスト追加
        For i = 0 To m_Template.IPFilteringTemplateList.Count - 1
            tmpItem = lstTemplate.Items.Add((i + 1).ToString)   'No.
            tmpItem.SubItems.Add(m_Template.IPFilteringTemplateList.Item(i).TemplateName)  'テンプレート名
            ' The Tag keeps the template's list index, which still holds after the rows are sorted.
            tmpItem.Tag = i
        Next i

        If (timSelectedIndex > -1) Then
            If bolKeepSelected Then
                ' The remembered index is used as a row position in the rebuilt list. If it is now
                ' past the end, the last row is selected instead. For example, with five rows, Tag
                ' 4 selected and two rows deleted, three rows remain; 4 is not less than 3, so row
                ' 2 gets the selection.
                If (timSelectedIndex) < lstTemplate.Items.Count Then
                    lstTemplate.Items.Item(timSelectedIndex).Selected = True
                    lstTemplate.Items.Item(timSelectedIndex).Focused = True
                ElseIf (lstTemplate.Items.Count > 0) Then
                    lstTemplate.Items.Item(lstTemplate.Items.Count - 1).Selected = True
                    lstTemplate.Items.Item(lstTemplate.Items.Count - 1).Focused = True
                End If
            End If
        End If

        lstTemplate.EndUpdate()

        updateButtonEnableDisable()
    End Sub

#End Region

#Region "「追加・編集・削除」ボタン処理"

    ''' <summary>
    ''' 編集ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTempateEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateEdit_AcsD.Click
        ' Edit works on the first selected row only.
        If lstTemplate.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim TemplateEdit As FIPFilterTemplateEdit
        TemplateEdit = New FIPFilterTemplateEdit

        Dim index As Integer = CInt(lstTemplate.SelectedItems(0).Tag)

        'index順のオブジェクトの保存、実体を渡す	
        TemplateEdit.IPFilteringTemplate = m_Template.IPFilteringTemplateList.Item(index).Copy()

        CFormUtility.SetChildFormPosition(Me.ParentForm, TemplateEdit)

        If (TemplateEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' On OK, the edited object replaces the entry at the same list index. The CTemplate is
            ' then saved before the list is redrawn.
            m_Template.IPFilteringTemplateList.Item(index) = TemplateEdit.IPFilteringTemplate
            m_Template.Save()
            UpdateList()
            ' After the rebuild, the row at the template's list index is selected explicitly.
            lstTemplate.Items(index).Selected = True
            updateButtonEnableDisable()

        End If
    End Sub

    ''' <summary>
    ''' 追加ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTempateAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateAdd_AcsD.Click
        Dim TemplateEdit As FIPFilterTemplateEdit
        TemplateEdit = New FIPFilterTemplateEdit

        Dim Template As CIPFilteringTemplate
        Template = New CIPFilteringTemplate()
        ' A new template starts with CConst.IP_FILTER_INI_COUNT entries and the default label as
        ' its name.
        Template.Init(CConst.IP_FILTER_INI_COUNT)
        Template.TemplateName = CConst.LABEL_DEFAULT_NAME

        'index順のオブジェクトの保存、実体を渡す
        TemplateEdit.IPFilteringTemplate = Template

        CFormUtility.SetChildFormPosition(Me.ParentForm, TemplateEdit)

        If (TemplateEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' A copy of the dialog's object is appended, so the dialog's instance is not shared
            ' with the list. The list is then rebuilt without keeping the old selection.
            m_Template.IPFilteringTemplateList.Add(TemplateEdit.IPFilteringTemplate.Copy())
            m_Template.Save()
            UpdateList(False)

            ' The last row is selected after the append, so Edit and Delete act on it straight
            ' away.
            Dim lastIndex As Integer = lstTemplate.Items.Count - 1
            lstTemplate.Items.Item(lastIndex).Selected = True
            lstTemplate.Items.Item(lastIndex).Focused = True

            updateButtonEnableDisable()
        End If
    End Sub

    ''' <summary>
    ''' Derives the button states from the current selection and row count. No selection disables
    ''' Edit and Delete. Multiple selection disables only Edit, because Edit handles one template
    ''' while Delete can remove several. Add is disabled once the row count reaches
    ''' CConst.TEMPLATE_MAX_COUNT.
    ''' </summary>
    Private Sub updateButtonEnableDisable()

        Dim bolAdd As Boolean = True
        Dim bolDelete As Boolean = True
        Dim bolEdit As Boolean = True
        Dim bolRestoreDefault As Boolean = True

        '選択されていない場合は編集・削除を無効にする
        If (lstTemplate.SelectedIndices.Count = 0) Then
            bolRestoreDefault = False
            bolDelete = False
            bolEdit = False
        ElseIf (lstTemplate.SelectedIndices.Count > 1) Then
            '複数選択の場合は削除だけ有効にする
            bolEdit = False
            bolRestoreDefault = False
        End If

        'アイテムが100個以上
        If lstTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT Then
            bolAdd = False
        End If

        btnTempateEdit_AcsD.Enabled = bolEdit
        btnTempateRemove_Acs.Enabled = bolDelete
        btnTempateAdd_AcsD.Enabled = bolAdd

    End Sub

    ''' <summary>
    ''' Keyboard and mouse selection changes reach the button states only through these two
    ''' handlers.
    ''' </summary>
    Private Sub lstTemplate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTemplate.KeyUp
        updateButtonEnableDisable()
    End Sub

    Private Sub lstTemplate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTemplate.MouseUp
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' 削除ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTempateRemove_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTempateRemove_Acs.Click

        ' Loop counter over the positions in indexList, not a template index.
        Dim index As Int32
        ' 「共通メッセージ.削除の確認」
        If (CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = Windows.Forms.DialogResult.No) Then
            Return
        End If


        ' The rows' list indices are sorted and walked from the last down, so each RemoveAt leaves
        ' the indices still to be removed unchanged; going forward would delete the wrong rows.
        Dim indexList As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(lstTemplate)
        For index = indexList.Count - 1 To 0 Step -1
            Dim tmpIndex As Integer
            tmpIndex = indexList(index)
            m_Template.IPFilteringTemplateList.RemoveAt(tmpIndex)
        Next

        ' Saved once after all removals. UpdateList then keeps the earlier selection position,
        ' falling back to the last row if that position is now past the end.
        m_Template.Save()
        UpdateList()
    End Sub

    Private Sub lstTemplate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTemplate.DoubleClick
        ' Checking Enabled gives double-click the same single-selection rule as the Edit button.
        If (btnTempateEdit_AcsD.Enabled) Then
            btnTempateEdit_AcsD.PerformClick()
        End If
    End Sub

#End Region

#Region "コンテキストメニュー処理"

    ''' <summary>
    ''' コンテキストメニュー 追加クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuAppend_cmu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAppend_cmu.Click
        ' The context-menu items delegate to the buttons, so add, edit and delete each run one
        ' code path.
        btnTempateAdd_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' コンテキストメニュー 削除クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuDelete_cmu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDelete_cmu.Click
        btnTempateRemove_Acs.PerformClick()
    End Sub

    ''' <summary>
    ''' コンテキストメニュー 編集クリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuEdit_cmu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEdit_cmu.Click
        btnTempateEdit_AcsD.PerformClick()
    End Sub

#End Region

    ''' <summary>
    ''' 設定されたテンプレートを返す
    ''' </summary>
    ''' <remarks></remarks>

    Public Function GetTemplate() As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate
        ' This is the same instance given to InitControl, with every saved add, edit and delete
        ' already applied to it.
        Return m_Template
    End Function

#Region "操作対象テキスト設定"
    ''' <summary>
    ''' Each text property's setter ignores Nothing and keeps the current text. Each getter reads
    ''' the control's text directly.
    ''' </summary>
    Public Property Title As String
        Get
            Return lblIPTemplateList_Acs.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                lblIPTemplateList_Acs.Text = text
            End If
        End Set
    End Property

    Public Property TextbtnAdd As String
        Get
            Return btnTempateAdd_AcsD.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                btnTempateAdd_AcsD.Text = text
            End If
        End Set
    End Property

    Public Property TextbtnEdit As String
        Get
            Return btnTempateEdit_AcsD.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                btnTempateEdit_AcsD.Text = text
            End If
        End Set
    End Property
    Public Property TextbtnDelete As String
        Get
            Return btnTempateRemove_Acs.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                btnTempateRemove_Acs.Text = text
            End If
        End Set
    End Property

    Public Property TextMenuAppend As String
        Get
            Return mnuAppend_cmu.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                mnuAppend_cmu.Text = text
            End If
        End Set
    End Property

    Public Property TextMenuEdit As String
        Get
            Return mnuEdit_cmu.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                mnuEdit_cmu.Text = text
            End If
        End Set
    End Property
    Public Property TextMenuDelete As String
        Get
            Return mnuDelete_cmu.Text
        End Get
        Set(ByVal text As String)
            If (text IsNot Nothing) Then
                mnuDelete_cmu.Text = text
            End If
        End Set
    End Property
#End Region


    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Mirrors the button states when the menu opens, so the menu follows the same selection
        ' and count rules.
        mnuEdit_cmu.Enabled = btnTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = btnTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = btnTempateAdd_AcsD.Enabled
    End Sub
End Class
End Namespace
