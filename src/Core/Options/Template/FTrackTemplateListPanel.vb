' Shows a template's track settings as a sortable four-column list and lets the user add, edit,
' remove and mark a default entry, saving the template after each change. InitControl must store
' the template before SetData calls myInit, which builds the columns, loads the auto-apply check
' box and fills the rows through updateList. The template carries two parallel lists,
' TrackTemplateList and TrackTemplateListV50, and the add, edit and remove handlers change both at
' the same index so their entries stay paired. Each row's Tag holds its list index, and handlers
' read that instead of the row position. updateButtonEnableDisable decides which buttons can be
' used, and the context menu copies that state when it opens.
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports UserAuth20 = DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
Imports tpl = DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports UserAuth50 = DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth
Imports UnityToUnity = DRADEVIO.bt.psa.v4.DataConvertV50.UnityToUnity

Namespace Core.Options.Template
Public Class FTrackTemplateListPanel

    '--------------------------------------------------
    '   メンバー
    '--------------------------------------------------
    '' テンプレートへの参照
    Private m_Template As tpl.CTemplate

    '' 出カラム操作用コントロール
    Private m_ListViewControl As CListViewControl

    '' デフォルト項目のインデックス付加文字
    Private m_DefaultMark As String

    '--------------------------------------------------
    '   メソッド
    '--------------------------------------------------
    '' リストビュー初期化
#Region "署名"
    ''' <summary>
    ''' リストビュー初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myInit()
        ' The mark is appended to the number in the first column of the default row, both when
        ' updateList builds rows and when updateDafault relabels them.
        m_DefaultMark = CMessage.GetMessage(CMessage.EMessageID.DoDisplayMark)

        '列定義(No.・テンプレート名・上限値・機能制限)
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FTrackTemplateList.lstTemplate", 3)
        ' The control wraps lstTemplate and keeps the column definitions that SortColumn uses
        ' later. The four definitions read titleList entries 0 to 3, so the resource list must
        ' hold at least four titles.
        m_ListViewControl = New CListViewControl(Me.lstTemplate)
        With m_ListViewControl.ListViewColumnDefineCollection
            .Add(New CListViewColumnDefine("No", titleList(0), 40, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("TemplateName", titleList(1), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("Limit", titleList(2), 115, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("FunctionLimit", titleList(3), 110, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        End With

        'リストビューの初期化
        CFormUtility.InitTemplateListView(Me.lstTemplate, m_ListViewControl)

        ' Setting the check box raises CheckedChanged, which saves the same value back.
        Me.chkTemplateAutoApply_Acs.Checked = Me.m_Template.TrackTemplateAutoApply

        '一覧の作成
        Me.updateList()
    End Sub
#End Region

#Region "テンプレートの設定"
    ''' <summary>
    ''' Takes the template this panel shows, edits and saves. The rows are built when SetData runs
    ''' myInit.
    ''' </summary>
    ''' <param name="template">UserAuthテンプレート</param>
    Public Sub InitControl(ByVal template As tpl.CTemplate)
        ' Only the reference is stored here. myInit, updateList and every handler dereference
        ' m_Template, so this must run before SetData or any event on the panel.
        Me.m_Template = template
    End Sub
#End Region

    Private Sub lstTemplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstTemplate.ColumnClick
        ' Sorting is delegated to the list view control, using the column definitions made in
        ' myInit.
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    '' リストビュー内容の更新
#Region "署名"
    ''' <summary>
    ''' リストビュー内容の更新
    ''' </summary>
    ''' <param name="nextSelectIndex">追加、編集の場合は追加/編集された項目のインデックスを指定します</param>
    ''' <remarks></remarks>
#End Region
#Region "リストビュー内容の更新"
    ''' <summary>
    ''' Rebuilds every row from TrackTemplateList. It first makes sure TrackTemplateListV50 exists
    ''' and has the same count, then restores a selection, relabels the default mark and refreshes
    ''' the buttons. A nextSelectIndex of zero or more picks the row to select; otherwise the Tag of
    ''' the first selected row is reused.
    ''' </summary>
    Private Sub updateList(Optional ByVal nextSelectIndex As Int32 = -1)
        ' 追加したデータ
        Dim viewData As ListViewItem
        Dim selectIndex As Int32 = -1

        If (nextSelectIndex > -1) Then
            selectIndex = nextSelectIndex
        ElseIf (lstTemplate.SelectedIndices.Count > 0) Then
            selectIndex = CInt(lstTemplate.SelectedItems(0).Tag)
        End If

        ' BeginUpdate holds off repainting until EndUpdate below, so clearing and refilling the
        ' rows is drawn once.
        lstTemplate.BeginUpdate()
        lstTemplate.Items.Clear()

        '--v50テンプレート初期化
        If m_Template.TrackTemplateListV50 Is Nothing Then
            ' A missing V50 list is created empty so the count check below can run. If
            ' TrackTemplateList has entries, that check then triggers the rebuild.
            m_Template.TrackTemplateListV50 = New tpl.CTrackSettingTemplateCollectionV50
        End If

        'v20からデータを移植する必要がある場合（バージョンアップ時)
        If m_Template.TrackTemplateListV50.Count <> m_Template.TrackTemplateList.Count Then
            ' When the counts differ, the whole V50 list is discarded and regenerated from
            ' TrackTemplateList. For example, 3 v20 entries and 2 V50 entries end up as 3 freshly
            ' converted V50 entries, and the 2 old ones are replaced.
            m_Template.TrackTemplateListV50.Clear()
            Dim v50Tpl As tpl.CTrackSettingTemplateV50 = Nothing

            For Each v20Tpl As tpl.CTrackSettingTemplate In m_Template.TrackTemplateList
                v50Tpl = New tpl.CTrackSettingTemplateV50
                ' Track settings go through the V20-to-V50 converter, and the index, default flag,
                ' system flag and name are then copied field by field.
                UnityToUnity.V20toV50.UserAuth.CTrack.ConvertTrackSetting(v20Tpl.Template.TrackSetting, v50Tpl.Template.TrackSetting)
                v50Tpl.Index = v20Tpl.Index
                v50Tpl.IsDefault = v20Tpl.IsDefault
                v50Tpl.IsSystemTemplate = v20Tpl.IsSystemTemplate
                v50Tpl.TemplateName = v20Tpl.TemplateName
                ' The list receives a copy of the built entry.
                m_Template.TrackTemplateListV50.Add(v50Tpl.Copy)
            Next
            ' The regenerated list is saved at once, so the counts now match and the rebuild is
            ' skipped until they differ again.
            m_Template.Save()
        End If

        ' Rows follow TrackTemplateList order. The function-limit column reads the V50 entry at
        ' the same index, which relies on the counts having just been made equal.
        For i As Int32 = 0 To m_Template.TrackTemplateList.Count - 1

            If (i = m_Template.TrackTemplateList.DefaultIndex) Then
                ' Row numbers are 1-based. With DefaultIndex 0, the first row reads "1" followed
                ' by m_DefaultMark.
                viewData = lstTemplate.Items.Add((i + 1).ToString + m_DefaultMark)
            Else
                viewData = lstTemplate.Items.Add((i + 1).ToString)
            End If

            ' The Tag keeps the template's list index, which still holds after the rows are sorted.
            viewData.Tag = i
            viewData.SubItems.Add(m_Template.TrackTemplateList(i).TemplateName)
            viewData.SubItems.Add(Me.getLimitDisplayExpression(m_Template.TrackTemplateList(i)))
            viewData.SubItems.Add(Me.getFunctionLimitDisplayExpression(m_Template.TrackTemplateList(i), m_Template.TrackTemplateListV50(i)))
        Next
        ' A remembered index past the end, as after deleting the last rows, falls back to the last
        ' row. For 5 rows and selectIndex 7, the row at position 4 is selected. With no rows,
        ' nothing is selected.
        If (selectIndex > -1) Then
            If (selectIndex < lstTemplate.Items.Count) Then
                lstTemplate.Items(selectIndex).Selected = True
                lstTemplate.Items(selectIndex).Focused = True
            ElseIf (lstTemplate.Items.Count > 0) Then
                lstTemplate.Items(lstTemplate.Items.Count - 1).Selected = True
                lstTemplate.Items(lstTemplate.Items.Count - 1).Focused = True
            End If
        End If

        ' Relabeling runs before EndUpdate so it is painted in the same refresh as the rebuilt
        ' rows.
        updateDafault()

        lstTemplate.EndUpdate()
        ' Buttons are refreshed last because they depend on the new selection and row count.
        Me.updateButtonEnableDisable()
    End Sub
#End Region

#Region "上限値表示文字列取得"
    ''' <summary>
    ''' 上限値表示文字列取得
    ''' </summary>
    ''' <param name="trackData">部門テンプレート</param>
    ''' <returns>上限値表示文字列</returns>
    ''' <remarks></remarks>
    Private Function getLimitDisplayExpression(ByVal trackData As tpl.CTrackSettingTemplate) As String
        Dim color As String
        Dim mono As String
        Dim total As String
        Dim monoColor As String

        ' The limit text is chosen by priority: a total limit first, then mono and color limits
        ' together, then color alone, then mono alone, else the no-limit text. Each format string
        ' comes from resources and receives the limit values. For example, with TotalPrint off and
        ' both other limits on, monoColor is formatted with BwPrint.Limit first and
        ' ColorPrint.Limit second.
        total = CResourceUtility.GetResourceMessage("FTrackTemplateList.TOTAL")
        color = CResourceUtility.GetResourceMessage("FTrackTemplateList.COLOR")
        mono = CResourceUtility.GetResourceMessage("FTrackTemplateList.MONO")
        monoColor = CResourceUtility.GetResourceMessage("FTrackTemplateList.MONO_COLOR")
        Dim limit As String = CResourceUtility.GetResourceMessage("FTrackTemplateList.LIMIT_NONE")

        'もしもどれも上限が有効でなかったら上限なしを返す
        With trackData.Template.TrackSetting
            ' A true total limit returns here, before the mono and color flags are looked at.
            If (System.Convert.ToBoolean(.TotalPrint.LimitOn)) Then
                Return String.Format(total, .TotalPrint.Limit)
            ElseIf (Convert.ToBoolean(.ColorPrint.LimitOn) AndAlso Convert.ToBoolean(.BwPrint.LimitOn)) Then
                Return String.Format(monoColor, .BwPrint.Limit, .ColorPrint.Limit)
            ElseIf (Convert.ToBoolean(.ColorPrint.LimitOn)) Then
                Return String.Format(color, .ColorPrint.Limit)
            ElseIf (Convert.ToBoolean(.BwPrint.LimitOn)) Then
                Return String.Format(mono, .BwPrint.Limit)
            Else
                Return limit
            End If
        End With

    End Function
#End Region

#Region "機能制限上限表示文字列取得"
    ''' <summary>
    ''' 機能制限上限表示文字列取得
    ''' </summary>
    ''' <param name="TrackData">部門テンプレート</param>
    ''' <param name="TrackDataV50">部門テンプレート(V50)</param>
    ''' <returns>上限値表示文字列</returns>
    ''' <remarks></remarks>
    Private Function getFunctionLimitDisplayExpression(ByVal TrackData As tpl.CTrackSettingTemplate, ByVal TrackDataV50 As tpl.CTrackSettingTemplateV50) As String

        'V50
        Dim arrDispFunctionLimit = New String() {}
        Dim idx As Integer = 0
        ' Combines two checks: the three v20 print and color-send flags, and the five V50
        ' function-limit fields compared with the strings "All" and "Off". The all-enabled text
        ' needs every v20 flag true and every V50 field "All". The all-disabled text needs every
        ' v20 flag false and every V50 field "Off". Any other mix, such as all v20 flags true with
        ' one V50 field "Off", gives the partly-limited text.
        Dim isPrintChker As Boolean = False
        Dim isPrintNoChker As Boolean = False
        Dim isAllEnableChker As Boolean = False
        Dim isNoAuthChker As Boolean = False

        '*v20
        With TrackData.Template.TrackSetting
            ''白黒、カラー印刷、カラー送信が有効かチェック
            If .BwPrint.IsPrint AndAlso .ColorPrint.IsPrint AndAlso .ColorSend.IsSend Then
                isPrintChker = True
            ElseIf Not (.BwPrint.IsPrint) AndAlso Not (.ColorPrint.IsPrint) AndAlso Not (.ColorSend.IsSend) Then
                isPrintNoChker = True
            End If
        End With
        '*v50
        With TrackDataV50.Template.TrackSetting
            ''全機能有効かチェック
            If .FunctionLimit.EnableCopy2 = "All" AndAlso
            .FunctionLimit.EnableScan2 = "All" AndAlso
            .FunctionLimit.EnableFaxSend2 = "All" AndAlso
            .FunctionLimit.EnablePrint2 = "All" AndAlso
            .FunctionLimit.EnablePrintSend2 = "All" Then
                isAllEnableChker = True
            ' A field holding any string other than "All" or "Off" leaves both V50 flags false,
            ' which leads to the partly-limited text.
            ElseIf .FunctionLimit.EnableCopy2 = "Off" AndAlso
            .FunctionLimit.EnableScan2 = "Off" AndAlso
            .FunctionLimit.EnableFaxSend2 = "Off" AndAlso
            .FunctionLimit.EnablePrint2 = "Off" AndAlso
             .FunctionLimit.EnablePrintSend2 = "Off" Then
                isNoAuthChker = True
            End If
        End With

        '全機能有効
        If isPrintChker AndAlso isAllEnableChker Then
            Return CResourceUtility.GetResourceMessage("FUserTemplateList.EnableAll")
        End If
        '全機能無効
        If isPrintNoChker AndAlso isNoAuthChker Then
            Return CResourceUtility.GetResourceMessage("FUserTemplateList.DisEnableAll")
        End If

        '一部容量有り
        Return CResourceUtility.GetResourceMessage("FUserTemplateList.EnableLimit")
    End Function
#End Region

    '''' <summary>
    '''' 機能制限文字列設定
    '''' </summary>
#Region "機能制限文字列設定"
    ''' <summary>
    ''' Appends dispFunc to the caller's array only when the array exists and enable is True. ByRef
    ''' lets the resized array reach the caller. For a 2-element array, num is 2, ReDim Preserve
    ''' raises the upper bound to 2 to give 3 elements, and dispFunc fills the new last slot.
    ''' </summary>
    Private Sub setFunctionStrArray(ByRef _array As String(),
                                    ByVal enable As Boolean,
                                    ByVal dispFunc As String)
        ' A Nothing array is left as it is rather than created. An empty array, by contrast, grows
        ' to one element.
        If _array Is Nothing Then
            Return
        End If
        If Not (enable) Then
            Return
        End If

        Dim num As Int32 = _array.Length

        ReDim Preserve _array(num)

        _array(num) = dispFunc
    End Sub
#End Region
    '--------------------------------------------------
    '   コントロールイベントハンドラ
    '--------------------------------------------------
    Private Sub TemplateSettingAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Edits the first selected entry using copies of its v20 and V50 data, so cancelling the
    ''' dialog leaves the template untouched. On OK, both lists are written at the same index and
    ''' the template is saved.
    ''' </summary>
    Private Sub btnAuthTempateEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateEdit_AcsD.Click
        ' With nothing selected there is no Tag to read, so the click does nothing.
        If (Me.lstTemplate.SelectedIndices.Count = 0) Then
            Return
        End If
        Dim selectIndex As Int32 = CInt(Me.lstTemplate.SelectedItems(0).Tag)
        Dim TrackEdit As New FTrackTemplateEdit

        'v20
        TrackEdit.TrackTemplate = Me.m_Template.TrackTemplateList(selectIndex).Copy
        'v50
        Dim isMakeV50 As Boolean = False
        ' A V50 list shorter than selectIndex + 1 has no entry for this row yet. The dialog then
        ' gets no V50 data, and the slot is created after OK. For example, selectIndex 3 with a
        ' V50 count of 2 takes this path.
        If m_Template.TrackTemplateListV50.Count < selectIndex + 1 Then
            isMakeV50 = True
        Else
            TrackEdit.TrackTemplateV50 = Me.m_Template.TrackTemplateListV50(selectIndex).Copy
        End If
        CFormUtility.SetChildFormPosition(ParentForm, TrackEdit)

        If (TrackEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            'v20
            Me.m_Template.TrackTemplateList(selectIndex) = TrackEdit.TrackTemplate
            'v50
            If isMakeV50 Then
                ' Empty V50 entries are appended up to selectIndex so the assignment below has a
                ' slot. For count 2 and selectIndex 3, entries are added at 2 and 3, and slot 3 is
                ' then overwritten with the dialog's result.
                For idx As Integer = 0 To selectIndex
                    'V50が未生成の場合は生成
                    If m_Template.TrackTemplateListV50.Count < idx + 1 Then
                        Dim temp As New tpl.CTrackSettingTemplateV50()
                        m_Template.TrackTemplateListV50.Add(temp)
                    End If
                Next
                'v50
                Me.m_Template.TrackTemplateListV50(selectIndex) = TrackEdit.TrackTemplateV50
            Else
                Me.m_Template.TrackTemplateListV50(selectIndex) = TrackEdit.TrackTemplateV50
            End If

            ' テンプレートの内容を保存
            Me.m_Template.Save()

            ' Rebuilding shows the edited name, limits and function-limit text in the row.
            Me.updateList()

            Me.lstTemplate.Items(selectIndex).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Both a v20 and a V50 template start with the default label name and are edited together in
    ''' the dialog. On OK, both are appended to their lists so their indices stay paired.
    ''' </summary>
    Private Sub btnAuthTempateAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateAdd_AcsD.Click
        Dim TrackEdit As New FTrackTemplateEdit

        'v20
        Dim newData As New tpl.CTrackSettingTemplate
        newData.TemplateName = CConst.LABEL_DEFAULT_NAME
        TrackEdit.TrackTemplate = newData

        'v50
        Dim newData50 As New tpl.CTrackSettingTemplateV50
        newData50.TemplateName = CConst.LABEL_DEFAULT_NAME
        TrackEdit.TrackTemplateV50 = newData50

        CFormUtility.SetChildFormPosition(ParentForm, TrackEdit)

        If (TrackEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            'v20
            Me.m_Template.TrackTemplateList.Add(TrackEdit.TrackTemplate)
            'v50
            Me.m_Template.TrackTemplateListV50.Add(TrackEdit.TrackTemplateV50)

            ' テンプレートの内容を保存
            Me.m_Template.Save()

            ' The new entry is last in TrackTemplateList, so count minus one is passed for
            ' selection. Adding to 4 entries selects index 4.
            Me.updateList(Me.m_Template.TrackTemplateList.Count - 1)
        End If
    End Sub

#Region "データ取得"
    ''' <summary>
    ''' The CheckedChanged handler already writes and saves this flag on every change, so this call
    ''' repeats that write.
    ''' </summary>
    Public Sub GetData()
        Me.m_Template.TrackTemplateAutoApply = Me.chkTemplateAutoApply_Acs.Checked


        ' 保存
        Me.m_Template.Save()
    End Sub
#End Region

#Region "ボタンの有効/無効の制御"
    ''' <summary>
    ''' Every button starts enabled and is turned off rule by rule. No selection disables edit,
    ''' remove and default. Several selected rows disable edit and default but keep remove. A
    ''' selected default entry blocks removal, and a selected system entry blocks edit and removal.
    ''' Reaching CConst.TEMPLATE_MAX_COUNT rows blocks adding. For example, two selected rows with
    ''' one of them the default leave only add enabled.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        Dim add As Boolean = True
        Dim edit As Boolean = True
        Dim [rem] As Boolean = True
        Dim def As Boolean = True

        If (Me.lstTemplate.SelectedIndices.Count = 0) Then
            ' なんにも選択されていない
            [rem] = False
            edit = False
            def = False
        ElseIf (Me.lstTemplate.SelectedIndices.Count > 1) Then
            ' 複数選択されている
            edit = False
            def = False

        End If

        If Me.IsSelectedDefaultItem Then
            ' デフォルトが含まれてる
            [rem] = False
        End If
        If Me.IsSelectedSystemItem Then
            ' システムテンプレートが含まれている
            ' 変更、削除はできない
            [rem] = False
            edit = False

        End If

        ' The row count equals the number of entries in TrackTemplateList after updateList.
        If (Me.lstTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT) Then
            ' 上限に達成
            add = False
        End If

        Me.btnAuthTempateEdit_AcsD.Enabled = edit
        Me.btnAuthTempateRemove_Acs.Enabled = [rem]
        Me.btnAuthSettingDefault_Acs.Enabled = def
        Me.btnAuthTempateAdd_AcsD.Enabled = add
    End Sub

#Region "デフォルトテンプレートを含んでいるかを取得する"
#Region "署名"
    ''' <summary>
    ''' デフォルトテンプレートを含んでいるかを取得する
    ''' </summary>
    ''' <returns>デフォルトが含まれていればTrueを返します</returns>
    ''' <remarks></remarks>
#End Region
    ''' <summary>
    ''' Returns True as soon as any selected row's Tag equals DefaultIndex. An empty selection gives
    ''' False.
    ''' </summary>
    Private Function IsSelectedDefaultItem() As Boolean

        For i As Int32 = 0 To Me.lstTemplate.SelectedIndices.Count - 1

            ' Each row's Tag holds its list index, so the comparison holds after sorting.
            If (Me.m_Template.TrackTemplateList.DefaultIndex = CInt(Me.lstTemplate.SelectedItems(i).Tag)) Then
                Return True
            End If
        Next

        Return False
    End Function
#End Region

#Region "システムテンプレートを含んでいるかを取得する"
    ''' <summary>
    ''' システムテンプレートを含んでいるかを取得する
    ''' </summary>
    ''' <returns>システムテンプレートが含まれていればTrueを返します</returns>
    ''' <remarks></remarks>
    Private Function IsSelectedSystemItem() As Boolean

        ' Returns True when any selected row's entry is flagged IsSystemTemplate. The flag is read
        ' only from TrackTemplateList, not from the V50 list.
        For i As Int32 = 0 To Me.lstTemplate.SelectedIndices.Count - 1

            ' The row's Tag gives its index into TrackTemplateList, whatever the row order.
            If (Me.m_Template.TrackTemplateList.Item(CInt(Me.lstTemplate.SelectedItems(i).Tag)).IsSystemTemplate) Then
                Return True
            End If
        Next

        Return False
    End Function
#End Region
#End Region

    Private Sub lstTemplate_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTemplate.KeyUp
        ' The selection can change from the keyboard or the mouse, so both key-up and mouse-up
        ' recompute the buttons.
        Me.updateButtonEnableDisable()
    End Sub

    Private Sub lstTemplate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTemplate.MouseUp
        Me.updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Only the first selected row is used. Its Tag becomes the new DefaultIndex on
    ''' TrackTemplateList, and TrackTemplateListV50 is not touched.
    ''' </summary>
    Private Sub btnAuthSettingDefault_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthSettingDefault_Acs.Click
        If (Me.lstTemplate.SelectedIndices.Count = 0) Then
            Return
        End If
        Dim newDefaultIndex As Int32 = CInt(Me.lstTemplate.SelectedItems(0).Tag)

        Me.m_Template.TrackTemplateList.DefaultIndex = newDefaultIndex

        '' 保存
        Me.m_Template.Save()

        ' Only the marks change, so the rows are relabeled in place instead of being rebuilt.
        Me.updateDafault()

        Me.updateButtonEnableDisable()
    End Sub

#Region "デフォルトを更新する"
    ''' <summary>
    ''' Each row's Tag gives its entry in TrackTemplateList, so sorted rows are numbered right. It
    ''' must run after the rows are built.
    ''' </summary>
    Private Sub updateDafault()
        ' Rows are matched by Tag, not by position. After sorting, the row at position 0 may carry
        ' Tag 2, and it is then labeled "3".
        For i As Int32 = 0 To Me.lstTemplate.Items.Count - 1
            Dim index As Int32 = CInt(Me.lstTemplate.Items(i).Tag)
            If (index = Me.m_Template.TrackTemplateList.DefaultIndex) Then
                Me.lstTemplate.Items(i).SubItems(0).Text = Convert.ToString(index + 1) + m_DefaultMark
            Else
                Me.lstTemplate.Items(i).SubItems(0).Text = Convert.ToString(index + 1)
            End If
        Next
    End Sub
#End Region

    Private Sub chkTemplateAutoApply_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTemplateAutoApply_Acs.CheckedChanged
        ' Saving here makes the flag persist without waiting for GetData.
        Me.m_Template.TrackTemplateAutoApply = Me.chkTemplateAutoApply_Acs.Checked

        '' 保存
        Me.m_Template.Save()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes every selected entry from both lists at the same index
    ''' and saves the template.
    ''' </summary>
    Private Sub btnAuthTempateRemove_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateRemove_Acs.Click
        If (Me.lstTemplate.SelectedIndices.Count = 0) Then
            Return
        End If
        If (CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = Windows.Forms.DialogResult.No) Then
            Return
        End If

        Dim selectIndex As Int32

        ' The rows' list indices are sorted and walked from the highest down so that removing an
        ' entry never shifts the entries still to be removed.
        Dim indexList As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(Me.lstTemplate)
        ' With selected indices 1 and 3, index 3 is removed first, so index 1 still names the same
        ' entry.
        For i As Int32 = indexList.Count - 1 To 0 Step -1
            selectIndex = indexList(i)
            Me.m_Template.TrackTemplateList.RemoveAt(selectIndex)
            'V50も削除
            Me.m_Template.TrackTemplateListV50.RemoveAt(selectIndex)
        Next

        ' 保存
        Me.m_Template.Save()

        ' If the list got shorter, updateList moves a stale selection to the last row.
        Me.updateList()
    End Sub

    Private Sub lstTemplate_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTemplate.DoubleClick
        ' Double-click edits only when the edit button is enabled, so the same selection rules
        ' apply.
        If (Me.btnAuthTempateEdit_AcsD.Enabled) Then
            Me.btnAuthTempateEdit_AcsD.PerformClick()
        End If
    End Sub

    Private Sub mnuAppend_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        ' Each context-menu item forwards to its matching button, so one handler serves both the
        ' button and the menu.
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

    '--------------------------------------------------
    '   ゲッター/セッター
    '--------------------------------------------------

#Region "テンプレートの取得"
    ''' <summary>
    ''' テンプレートの取得
    ''' </summary>
    ''' <returns>UserAuthテンプレートです</returns>
    ''' <remarks></remarks>
    Public Function GetTemplate() As tpl.CTemplate
        Return m_Template
    End Function
#End Region

#Region "UserAuthテンプレートの設定"
    ''' <summary>
    ''' UserAuthテンプレートの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetData()
        ' myInit builds the whole list, then the first row in list order is selected and the
        ' buttons are refreshed for it. With no rows, nothing is selected and only add can be
        ' enabled.
        Me.myInit()
        ' フォーカスを強制的に最初の項目へ設定
        If Me.lstTemplate.Items.Count > 0 Then
            Me.lstTemplate.Items(0).Selected = True
        End If
        Me.updateButtonEnableDisable()
    End Sub
#End Region

#Region "タイトルラベルのテキスト"
    ''' <summary>
    ''' タイトルラベルのテキスト
    ''' </summary>
    ''' <value>Titleラベルに設定するデータ</value>
    ''' <returns>Titleラベルに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property Title() As String
        Get
            Return Me.lblTrackTemplateList_Acs.Text
        End Get
        Set(value As String)
            ' A Nothing value leaves the label text unchanged. The button and menu text properties
            ' below follow the same rule.
            If Not value Is Nothing Then Me.lblTrackTemplateList_Acs.Text = value
        End Set
    End Property
#End Region

#Region "追加ボタンテキスト"
    ''' <summary>
    ''' 追加ボタンテキスト
    ''' </summary>
    ''' <value>追加ボタンテキストに設定するデータ</value>
    ''' <returns>追加ボタンテキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextbtnAdd() As String
        Get
            Return Me.btnAuthTempateAdd_AcsD.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.btnAuthTempateAdd_AcsD.Text = value
        End Set
    End Property
#End Region

#Region "編集ボタンテキスト"
    ''' <summary>
    ''' 編集ボタンテキスト
    ''' </summary>
    ''' <value>編集ボタンテキストに設定するデータ</value>
    ''' <returns>編集ボタンテキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextbtnEdit() As String
        Get
            Return Me.btnAuthTempateEdit_AcsD.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.btnAuthTempateEdit_AcsD.Text = value
        End Set
    End Property
#End Region

#Region "削除ボタンテキスト"
    ''' <summary>
    ''' 削除ボタンテキスト
    ''' </summary>
    ''' <value>削除ボタンテキストに設定するデータ</value>
    ''' <returns>削除ボタンテキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextbtnDelete() As String
        Get
            Return Me.btnAuthTempateRemove_Acs.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.btnAuthTempateRemove_Acs.Text = value
        End Set
    End Property
#End Region

#Region "デフォルトボタンテキスト"
    ''' <summary>
    ''' デフォルトボタンテキスト
    ''' </summary>
    ''' <value>デフォルトボタンテキストに設定するデータ</value>
    ''' <returns>デフォルトボタンテキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextbtnDefault() As String
        Get
            Return Me.btnAuthSettingDefault_Acs.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.btnAuthSettingDefault_Acs.Text = value
        End Set
    End Property
#End Region

#Region "メニュー追加テキスト"
    ''' <summary>
    ''' メニュー追加テキスト
    ''' </summary>
    ''' <value>メニュー追加テキストに設定するデータ</value>
    ''' <returns>メニュー追加テキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextMenuAppend() As String
        Get
            Return Me.mnuAppend_cmu.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.mnuAppend_cmu.Text = value
        End Set
    End Property
#End Region

#Region "メニュー編集テキスト"
    ''' <summary>
    ''' メニュー編集テキスト
    ''' </summary>
    ''' <value>メニュー編集テキストに設定するデータ</value>
    ''' <returns>メニュー編集テキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextMenuEdit() As String
        Get
            Return Me.mnuEdit_cmu.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.mnuEdit_cmu.Text = value
        End Set
    End Property
#End Region

#Region "メニュー削除テキスト"
    ''' <summary>
    ''' メニュー削除テキスト
    ''' </summary>
    ''' <value>メニュー削除テキストに設定するデータ</value>
    ''' <returns>メニュー削除テキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextMenuDelete() As String
        Get
            Return Me.mnuDelete_cmu.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.mnuDelete_cmu.Text = value
        End Set
    End Property
#End Region

#Region "メニューデフォルトテキスト"
    ''' <summary>
    ''' メニューデフォルトテキスト
    ''' </summary>
    ''' <value>メニューデフォルトテキストに設定するデータ</value>
    ''' <returns>メニューデフォルトテキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextMenuDefault() As String
        Get
            Return Me.mnuDefault_cmu.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.mnuDefault_cmu.Text = value
        End Set
    End Property
#End Region

#Region "自動適用テキスト"
    ''' <summary>
    ''' 自動適用テキスト
    ''' </summary>
    ''' <value>自動適用テキストに設定するデータ</value>
    ''' <returns>自動適用テキストに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property TextTemplateAutoApply() As String
        Get
            Return Me.chkTemplateAutoApply_Acs.Text
        End Get
        Set(value As String)
            If Not value Is Nothing Then Me.chkTemplateAutoApply_Acs.Text = value
        End Set
    End Property
#End Region

#Region "自動適用チェック"
    ''' <summary>
    ''' 自動適用チェック
    ''' </summary>
    ''' <value>自動適用チェックに設定するデータ</value>
    ''' <returns>自動適用チェックに設定されているデータ</returns>
    ''' <remarks></remarks>
    Public Property chkTemplateAutoApply() As Boolean
        Get
            Return Me.chkTemplateAutoApply_Acs.Checked
        End Get
        Set(value As Boolean)
            ' Setting a different value raises CheckedChanged, which writes the flag to the
            ' template and saves it.
            Me.chkTemplateAutoApply_Acs.Checked = value
        End Set
    End Property
#End Region

    Private Sub ContextMenuStrip1_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Each time the menu opens, the items copy the enabled state of their matching buttons, so
        ' they follow the last updateButtonEnableDisable run.
        Me.mnuEdit_cmu.Enabled = Me.btnAuthTempateEdit_AcsD.Enabled
        Me.mnuDelete_cmu.Enabled = Me.btnAuthTempateRemove_Acs.Enabled
        Me.mnuAppend_cmu.Enabled = Me.btnAuthTempateAdd_AcsD.Enabled
        Me.mnuDefault_cmu.Enabled = Me.btnAuthSettingDefault_Acs.Enabled

    End Sub

End Class
End Namespace
