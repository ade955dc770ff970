' Shows a template's authentication setting list in a list view and lets the user add, edit,
' delete and mark one entry as default, saving the template after each change. The host calls
' InitControl with the CTemplate and then SetData, which builds the columns and rows; GetTemplate
' hands back that same object. Every row carries its entry's list index in Tag, and each handler
' turns selected rows into list indices through GetTemplateIndex, so column sorting does not
' change which entry is acted on. Button states are recomputed from the selection after each
' change and on key or mouse release, and the context menu copies those states when it opens.
Imports System.ComponentModel
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template
''' <summary>
''' 認証テンプレート一覧用パネル
''' </summary>
Public Class FAuthTemplateListPanel

    Private Sub TemplateSettingAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

#Region "認証テンプレートコントロール作成"
    ''' <summary>
    ''' The object InitControl receives; every handler reads and edits AuthSettingTemplateList on it
    ''' directly and calls its Save, so GetTemplate returns an object that already holds all
    ''' changes.
    ''' </summary>
    Private m_AuthTemplate As CTemplate  '認証テンプレート
    ''' <summary>
    ''' Wraps lstAuthTemplate for column definitions and sorting; created anew each time myInit
    ''' runs.
    ''' </summary>
    Private m_ListViewControl As DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl
    ''' <summary>
    ''' Text appended to the number shown in the default row, read in myInit before any row is
    ''' built.
    ''' </summary>
    Private m_DefaultMark As String

    ''' <summary>
    ''' Takes the template this panel shows, edits and saves. The rows are built when SetData runs
    ''' myInit.
    ''' </summary>
    Public Sub InitControl(ByVal template As CTemplate)
        m_AuthTemplate = template
    End Sub

    ''' <summary>
    ''' Needs m_AuthTemplate set by InitControl first. Reads three column titles (indices 0 to 2),
    ''' defines the No., name and mode columns, prepares the list view and fills it with
    ''' UpdateList(False), so no earlier selection is restored.
    ''' </summary>
    Private Sub myInit()
        m_DefaultMark = CMessage.GetMessage(CMessage.EMessageID.DoDisplayMark)

        '列定義(No.・テンプレート名・認証モード)
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FAuthTemplateList.lstAuthTemplate", 2)
        m_ListViewControl = New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl(lstAuthTemplate)
        With m_ListViewControl.ListViewColumnDefineCollection
            .Add(New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("No", titleList(0), 50, HorizontalAlignment.Left, DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))
            .Add(New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("TemplateName", titleList(1), 170, HorizontalAlignment.Left, DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))
            .Add(New DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewColumnDefine("AuthMode", titleList(2), 170, HorizontalAlignment.Left, DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary.CListViewControl.EComparerMode.Text))
        End With

        'リストビューの初期化
        CFormUtility.InitTemplateListView(lstAuthTemplate, m_ListViewControl)

        '一覧の作成
        UpdateList(False)
    End Sub

    Private Sub lstAuthTemplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstAuthTemplate.ColumnClick
        ' Sorting reorders the rows only. The handlers below find a row's template index in
        ' AuthSettingTemplateList through the row's Tag.
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    '行に対応するテンプレートのインデックスを取得する
    Private Function GetTemplateIndex(ByVal rowIndex As Integer) As Integer
        ' Tag holds the Integer list index UpdateList stored in the row, so the result depends on
        ' which row is passed, not on where sorting has moved it.
        Return CInt(lstAuthTemplate.Items(rowIndex).Tag)
    End Function

    '一覧を更新する
    Private Sub UpdateList(Optional ByVal bolKeepSelected As Boolean = True)
        Dim lvItem As ListViewItem
        Dim i As Integer

        'プロパティの場合はパラメータ渡しをしない
        'なぜなら、プロパティは常に渡し先で新しいインスタンスが生成されており、中でプロパティを書き換えても
        'そちらのインスタンスが書き換わってしまい呼び出し元(本フォーム)のインスタンスは書き換わらないため
        'このため、順序は渡し元で管理する必要がある
        Dim lngSelectedIndex As Integer = -1
        ' SelectedIndices is in ascending order, so only the lowest selected row's template is
        ' remembered, and its row in list order is restored.
        If (lstAuthTemplate.SelectedIndices.Count > 0) Then
            ' Read before Items.Clear, while the old rows and their Tags still exist. Example:
            ' with rows for entries 1 and 3 selected, 1 is remembered.
            lngSelectedIndex = GetTemplateIndex(lstAuthTemplate.SelectedIndices(0))
        End If

        lstAuthTemplate.BeginUpdate()
        lstAuthTemplate.Items.Clear()
        ' Rows are added one per entry in list order, so afterwards Items.Count equals the list
        ' count.
        For i = 0 To m_AuthTemplate.AuthSettingTemplateList.Count - 1
            '認証テンプレートに　Defaultマークをつける
            If (i = m_AuthTemplate.AuthSettingTemplateList.DefaultIndex) Then
                ' The number is 1-based: entry index 2, when it is the default, shows "3" followed
                ' by the mark.
                lvItem = lstAuthTemplate.Items.Add((i + 1).ToString + m_DefaultMark)
            Else
                lvItem = lstAuthTemplate.Items.Add((i + 1).ToString)
            End If
            ' The list index stored here is what GetTemplateIndex returns later, whatever order
            ' sorting puts the rows in.
            lvItem.Tag = i
            '項目名称
            lvItem.SubItems.Add(m_AuthTemplate.AuthSettingTemplateList.Item(i).TemplateName)
            '認証種別
            lvItem.SubItems.Add(CMessage.GetAuthModeDisplayExpression(m_AuthTemplate.AuthSettingTemplateList.Item(i).Template))
        Next
        ' The remembered list index is used as a row index. Example: with five entries and index 4
        ' remembered, deleting that entry leaves four rows, 4 is out of range, and row 3 is
        ' selected instead.
        If (lngSelectedIndex > -1) Then
            If bolKeepSelected Then
                '選択状態を維持する
                If (lngSelectedIndex < lstAuthTemplate.Items.Count) Then      'まだ数がある場合
                    lstAuthTemplate.Items.Item(lngSelectedIndex).Selected = True
                    lstAuthTemplate.Items.Item(lngSelectedIndex).Focused = True
                ElseIf (lstAuthTemplate.Items.Count > 0) Then       'なくなっていた時は、すぐ上の項目を移動
                    lstAuthTemplate.Items.Item(lstAuthTemplate.Items.Count - 1).Selected = True
                    lstAuthTemplate.Items.Item(lstAuthTemplate.Items.Count - 1).Focused = True
                End If
            End If
        End If
        lstAuthTemplate.EndUpdate()
        ' Buttons are refreshed because the rebuild may have changed both the selection and the
        ' row count.
        updateButtonEnableDisable()
    End Sub

    'デフォルト設定だけの更新
    Private Sub updateDafault()
        ' Leaves selection and row order untouched, unlike UpdateList. The row whose Tag equals
        ' DefaultIndex gets the mark and every other row loses it, so the previous default is
        ' cleared in the same pass.
        Dim i As Integer
        ' Only the first column is rewritten. Each row's template index is read from its Tag.
        Dim idx As Integer
        For i = 0 To lstAuthTemplate.Items.Count - 1
            idx = GetTemplateIndex(i)
            If (idx = m_AuthTemplate.AuthSettingTemplateList.DefaultIndex) Then
                lstAuthTemplate.Items.Item(i).SubItems.Item(0).Text = Convert.ToString(idx + 1) + m_DefaultMark
            Else
                lstAuthTemplate.Items.Item(i).SubItems.Item(0).Text = Convert.ToString(idx + 1)
            End If
        Next
    End Sub

    '編集
    Private Sub btnAuthTempateEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateEdit_AcsD.Click
        If (lstAuthTemplate.SelectedIndices.Count = 0) Then
            Exit Sub
        End If

        Dim frmEdit As New FAuthTemplateEdit

        ' Only the first selected row's entry is edited.
        Dim lngIndex As Integer = GetTemplateIndex(lstAuthTemplate.SelectedIndices(0))

        ' The dialog gets a copy, so cancelling leaves the stored entry unchanged; on OK the
        ' edited object replaces the entry at the same index.
        frmEdit.AuthSettingTemplate = m_AuthTemplate.AuthSettingTemplateList.Item(lngIndex).Copy

        '編集画面を開く
        CFormUtility.SetChildFormPosition(Me.ParentForm, frmEdit)
        If frmEdit.ShowDialog(Me) = DialogResult.OK Then
            m_AuthTemplate.AuthSettingTemplateList.Item(lngIndex) = frmEdit.AuthSettingTemplate

            '保存
            m_AuthTemplate.Save()

            '一覧を更新する
            UpdateList()
            ' UpdateList has just added rows in list order, so the list index is used as the row
            ' index here.
            lstAuthTemplate.Items(lngIndex).Selected = True     '選択された行の選択状態は維持する
        End If
    End Sub

    '追加
    Private Sub btnAuthTempateAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateAdd_AcsD.Click
        ' Two dialogs run in turn: the first picks the auth type and track type, which
        ' GetNewAuthSettingTemplate uses to create the entry, and the second edits it. Nothing is
        ' added unless the second dialog returns OK.
        Dim objAuthSettingTemplate As New CAuthSettingTemplate
        Dim objAuth As FAuthTemplateAddOption
        objAuth = New FAuthTemplateAddOption

        '追加オプション画面を開く
        CFormUtility.SetChildFormPosition(Me.ParentForm, objAuth)
        ' Only a Cancel result stops here; any other result goes on to create the entry.
        If objAuth.ShowDialog(Me) = DialogResult.Cancel Then
            Exit Sub
        End If

        objAuthSettingTemplate = m_AuthTemplate.GetNewAuthSettingTemplate(objAuth.AuthType, objAuth.TrackType)
        '　名前のデフォルト値の設定
        objAuthSettingTemplate.TemplateName = CConst.LABEL_DEFAULT_NAME

        Dim frmEdit As New FAuthTemplateEdit
        '編集画面へオブジェクトを渡す
        frmEdit.AuthSettingTemplate = objAuthSettingTemplate

        '編集画面を開く
        CFormUtility.SetChildFormPosition(Me.ParentForm, frmEdit)
        If frmEdit.ShowDialog(Me) = DialogResult.OK Then
            ' A copy of the edited object is what gets stored in the list.
            objAuthSettingTemplate = frmEdit.AuthSettingTemplate.Copy

            '追加の上保存
            m_AuthTemplate.AuthSettingTemplateList.Add(objAuthSettingTemplate)
            m_AuthTemplate.Save()

            '一覧を更新する
            UpdateList(False)
            ' The last row is taken as the new entry. UpdateList(False) cleared the selection, so
            ' it is set here and the buttons are refreshed again, because UpdateList's own refresh
            ' saw no selection.
            Dim lngIndex As Integer = lstAuthTemplate.Items.Count - 1
            lstAuthTemplate.Items(lngIndex).Selected = True     '選択された行の選択状態は維持する
            lstAuthTemplate.Items(lngIndex).Focused = True
            updateButtonEnableDisable()

        End If
    End Sub

    '「デフォルト設定」ボタン
    '認証モードをデフォルトとしてマークする
    Private Sub btnAuthSettingDefault_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthSettingDefault_Acs.Click
        If (lstAuthTemplate.SelectedIndices.Count = 0) Then
            Exit Sub
        End If

        ' The first selected row's entry becomes the default; the button is disabled unless
        ' exactly one row is selected.
        Dim lngIndex As Integer = GetTemplateIndex(lstAuthTemplate.SelectedIndices(0))
        m_AuthTemplate.AuthSettingTemplateList.DefaultIndex = lngIndex

        '保存
        m_AuthTemplate.Save()

        ' Only the mark text changes, so updateDafault replaces a full rebuild; buttons are
        ' refreshed because the selected row is now the default and can no longer be deleted.
        updateDafault()
        updateButtonEnableDisable()
    End Sub

    '選択に対しボタンの状態を更新する
    Private Sub updateButtonEnableDisable()
        ' Each flag starts enabled and is only turned off, so a later rule cannot re-enable what
        ' an earlier one disabled. Example: two rows selected, one of them a system template,
        ' turns Edit, Default and Delete off, while Add stays on unless the row count has reached
        ' CConst.TEMPLATE_MAX_COUNT.
        Dim bolAdd As Boolean = True                '追加ボタンの有効無効
        Dim bolEdit As Boolean = True               '編集ボタンの有効無効
        Dim bolDelete As Boolean = True             '削除ボタンの有効無効
        Dim bolDefault As Boolean = True            'デフォルト設定ボタンの有効無効

        If (lstAuthTemplate.SelectedIndices.Count = 0) Then       '何も選択されていない場合
            bolDelete = False
            bolEdit = False
            bolDefault = False
        ElseIf (lstAuthTemplate.SelectedIndices.Count > 1) Then       '複数の項目をを選択している場合
            bolEdit = False
            bolDefault = False
        End If

        If IsSelectedDefaultItem() Then       'デフォルト設定されている項目を選択している場合
            bolDelete = False
        End If

        If IsSelectedSystemItem() Then        'システムテンプレートの項目を選択している場合
            bolDelete = False
            bolEdit = False
        End If

        ' 追加できるテンプレート数は100まで 
        If lstAuthTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT Then
            bolAdd = False
        End If

        btnAuthTempateEdit_AcsD.Enabled = bolEdit
        btnAuthTempateRemove_Acs.Enabled = bolDelete
        btnAuthSettingDefault_Acs.Enabled = bolDefault
        btnAuthTempateAdd_AcsD.Enabled = bolAdd

    End Sub

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' デフォルト設定されている項目を選択しているか確認します。
    ''' </summary>
    ''' <returns>デフォルト設定されている項目を選択している場合True</returns>
    ''' ------------------------------------------------------------------------
    Private Function IsSelectedDefaultItem() As Boolean
        Dim i As Integer

        ' True if any selected row is the default, so one default among several selected rows
        ' disables Delete for all of them; with no selection the loop does not run and the result
        ' is False.
        For i = 0 To lstAuthTemplate.SelectedIndices.Count - 1
            'デフォルト設定
            If m_AuthTemplate.AuthSettingTemplateList.DefaultIndex = GetTemplateIndex(lstAuthTemplate.SelectedIndices(i)) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' システムテンプレートの項目を選択しているか確認します。
    ''' </summary>
    ''' <returns>システムテンプレート項目を選択している場合True</returns>
    ''' ------------------------------------------------------------------------
    Private Function IsSelectedSystemItem() As Boolean
        Dim i As Integer

        ' Same any-match scan as IsSelectedDefaultItem, checking IsSystemTemplate on the entry
        ' behind each selected row.
        For i = 0 To lstAuthTemplate.SelectedIndices.Count - 1
            If m_AuthTemplate.AuthSettingTemplateList.Item(GetTemplateIndex(lstAuthTemplate.SelectedIndices(i))).IsSystemTemplate Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Selection changes made with the keyboard or mouse are picked up once the key or button is
    ''' released.
    ''' </summary>
    Private Sub lstAuthTemplate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstAuthTemplate.KeyUp
        updateButtonEnableDisable()
    End Sub

    Private Sub lstAuthTemplate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstAuthTemplate.MouseUp
        updateButtonEnableDisable()
    End Sub

    Private Sub btnAuthTempateRemove_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAuthTempateRemove_Acs.Click
        If (lstAuthTemplate.SelectedIndices.Count = 0) Then
            Exit Sub
        End If

        ' Nothing is removed unless the user answers Yes to the confirmation.
        If (CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = DialogResult.No) Then
            Exit Sub
        End If

        ' 選択項目を前から通常削除するとインデックスが変わってしまう為、後ろから削除する
        Dim index As Integer
        Dim indices As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(lstAuthTemplate)
        For lnt As Integer = indices.Count - 1 To 0 Step -1
            index = indices(lnt)
            m_AuthTemplate.AuthSettingTemplateList.RemoveAt(index)
        Next

        'モデルの保存
        m_AuthTemplate.Save()
        ' With the selection kept, the highlight lands on the row at the lowest removed index, or
        ' on the last row when that index is now past the end.
        UpdateList()

    End Sub

    ''' <summary>
    ''' Double-click opens the editor only when Edit is enabled, that is with exactly one non-system
    ''' row selected.
    ''' </summary>
    Private Sub lstAuthTemplate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAuthTemplate.DoubleClick    'ダブルクリック
        If Me.btnAuthTempateEdit_AcsD.Enabled Then
            btnAuthTempateEdit_AcsD.PerformClick()
        End If
    End Sub


    ''' <summary>
    ''' Each menu item forwards to the matching button's Click handler, so every action has a single
    ''' implementation.
    ''' </summary>
    Private Sub mnuAppend_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        Me.btnAuthTempateAdd_AcsD.PerformClick()

    End Sub

    Private Sub mnuDefault_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefault_cmu.Click
        Me.btnAuthSettingDefault_Acs.PerformClick()

    End Sub

    Private Sub mnuDelete_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete_cmu.Click
        Me.btnAuthTempateRemove_Acs.PerformClick()
    End Sub

    Private Sub mnuEdit_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_cmu.Click
        Me.btnAuthTempateEdit_AcsD.PerformClick()
    End Sub

    Public Function GetTemplate() As CTemplate
        ' Returns the same object passed to InitControl, with every saved change already applied.
        GetTemplate = m_AuthTemplate
    End Function

    ''' <summary>
    ''' Must follow InitControl. After myInit the first row, if there is one, is selected and the
    ''' buttons are set for that selection.
    ''' </summary>
    Public Sub SetData()
        ' オブジェクトの初期化
        myInit()

        If (lstAuthTemplate.Items.Count > 0) Then
            lstAuthTemplate.Items(0).Selected = True        '最初の項目を選択しておく
        End If
        updateButtonEnableDisable()

    End Sub


#Region "   特性（テキスト変更用)"
    ''' <summary>
    ''' Each text setter ignores Nothing, so passing Nothing keeps the current text; each getter
    ''' reads the control directly.
    ''' </summary>
    Public Property Title() As String
        Get
            Return Me.lblAuthListView_Acs.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                lblAuthListView_Acs.Text = Value
            End If
        End Set
    End Property

    Public Property TextbtnAdd() As String
        Get
            Return Me.btnAuthTempateAdd_AcsD.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                btnAuthTempateAdd_AcsD.Text = Value
            End If
        End Set
    End Property
    Public Property TextbtnEdit() As String
        Get
            Return Me.btnAuthTempateEdit_AcsD.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                btnAuthTempateEdit_AcsD.Text = Value
            End If
        End Set
    End Property

    Public Property TextbtnDelete() As String
        Get
            Return Me.btnAuthTempateRemove_Acs.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                btnAuthTempateRemove_Acs.Text = Value
            End If
        End Set
    End Property


    Public Property TextbtnDefault() As String
        Get
            Return Me.btnAuthSettingDefault_Acs.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                btnAuthSettingDefault_Acs.Text = Value
            End If
        End Set
    End Property

#Region "　メニュー文字列変更"
    ''' <summary>
    ''' The menu text properties follow the same rule as the button ones.
    ''' </summary>
    Public Property TextMenuAppend() As String
        Get
            Return Me.mnuAppend_cmu.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                mnuAppend_cmu.Text = Value
            End If
        End Set
    End Property
    Public Property TextMenuEdit() As String
        Get
            Return Me.mnuEdit_cmu.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                mnuEdit_cmu.Text = Value
            End If
        End Set
    End Property

    Public Property TextMenuDelete() As String
        Get
            Return Me.mnuDelete_cmu.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                mnuDelete_cmu.Text = Value
            End If
        End Set
    End Property

    Public Property TextMenuDefault() As String
        Get
            Return Me.mnuDefault_cmu.Text
        End Get
        Set(ByVal Value As String)
            If Value IsNot Nothing Then
                mnuDefault_cmu.Text = Value
            End If
        End Set
    End Property
#End Region


#End Region

    ''' <summary>
    ''' Menu items copy the buttons' current enabled states instead of recomputing them, so they
    ''' reflect the states set at the last refresh.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        '   メニュー部のメニュー制御をボタンに連動させる
        mnuEdit_cmu.Enabled = Me.btnAuthTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = Me.btnAuthTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = Me.btnAuthTempateAdd_AcsD.Enabled
        mnuDefault_cmu.Enabled = Me.btnAuthSettingDefault_Acs.Enabled

    End Sub
#End Region

End Class
End Namespace
