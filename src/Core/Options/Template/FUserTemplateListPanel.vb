' Shows the user templates held in one CTemplate as a four-column list and lets the user add,
' edit, delete and choose the default template. CTemplate keeps two parallel lists,
' UserTemplateList and UserTemplateListV50. The list rows are built from the first list, and the
' function-limit text is built from both. updateList rebuilds the second list from the first
' whenever their counts differ. InitControl must run before SetData, because myInit reads
' m_Template. Every change is written straight away with m_Template.Save(). The button enabled
' states are recomputed after each selection change, and the context menu copies those states.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.DataConvertV50.UnityToUnity.V20toV50.UserAuth
Imports DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth
Namespace Core.Options.Template
Public Class FUserTemplateListPanel

    ''' <summary>
    ''' Set only by InitControl and returned by GetTemplate. Every handler reads and writes both
    ''' template lists through this object.
    ''' </summary>
    Private m_Template As CTemplate
    ' ListViewコントロール定義
    Private m_ListViewControl As CListViewControl
    ''' <summary>
    ''' Mark appended to the number column of the default template's row. It is read once in myInit,
    ''' so updateList and updateDafault must run after myInit.
    ''' </summary>
    Private m_DefaultMark As String

    ''' <summary>
    ''' Takes the template this panel shows, edits and saves. The rows are built when SetData runs
    ''' myInit.
    ''' </summary>
    Public Sub InitControl(ByVal template As CTemplate)
        m_Template = template
    End Sub

    Private Sub myInit()
        m_DefaultMark = CMessage.GetMessage(CMessage.EMessageID.DoDisplayMark)

        '列定義(No.・テンプレート名・上限値・機能制限)
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.FUserTemplateList.lstTemplate", 3)
        ' The wrapper holds the column definitions and does the sorting used by
        ' lstTemplate_ColumnClick. Each row's Tag keeps its template index, so sorting does not
        ' break the link between a row and its template.
        m_ListViewControl = New CListViewControl(lstTemplate)
        With m_ListViewControl.ListViewColumnDefineCollection
            .Add(New CListViewColumnDefine("No", titleList(0), 40, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("TemplateName", titleList(1), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("Limit", titleList(2), 115, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            .Add(New CListViewColumnDefine("FunctionLimit", titleList(3), 110, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        End With

        'リストビューの初期化
        CFormUtility.InitTemplateListView(lstTemplate, m_ListViewControl)

        ' Setting the check box raises CheckedChanged, which saves the same value back.
        chkDefaultAutoApply_Acs.Checked = m_Template.UserTemplateAutoApply

        '一覧の作成
        updateList()
    End Sub

    ''' <summary>
    ''' Sorting only reorders rows. Handlers find templates through the row Tag, never the row
    ''' position, so sorted rows still edit or delete the right template.
    ''' </summary>
    Private Sub lstTemplate_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstTemplate.ColumnClick
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    ''' <summary>
    ''' Rebuilds every row from m_Template and then restores a selection. When nextSelectIndex is
    ''' -1, the first selected row's Tag is kept instead. Rows are re-added in template order, so
    ''' after the rebuild row i has Tag i, and a template index can be used as a row position.
    ''' </summary>
    Private Sub updateList(Optional ByVal nextSelectIndex As Integer = -1)

        Dim backupSelectedIndex As Integer = -1
        '返還元appoptionから必要な情報のみ取得
        Dim appOption As CAppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

        Dim listItem As ListViewItem

        ' Get backup selected index (Before clear list)
        If nextSelectIndex > -1 Then
            backupSelectedIndex = nextSelectIndex
        ElseIf lstTemplate.SelectedIndices.Count > 0 Then
            backupSelectedIndex = CInt(lstTemplate.SelectedItems(0).Tag)
        End If

        ' The V50 list may be absent in a loaded template. It must exist before its Count is
        ' compared below.
        If m_Template.UserTemplateListV50 Is Nothing Then
            m_Template.UserTemplateListV50 = New CUserSettingTemplateCollectionV50
        End If
        ' Only the counts are compared. When the lists are the same length, existing V50 entries
        ' are kept as they are and not converted again.
        If Not m_Template.UserTemplateListV50.Count = m_Template.UserTemplateList.Count Then
            '旧テンプレート情報から新テンプレート情報に変換
            m_Template.UserTemplateListV50.Clear()
            ' Each old entry is converted into a new V50 entry in the same order, so entry i of
            ' both lists describes the same template. The rebuilt list is saved at once.
            Dim userDataV50 As CUserSettingTemplateV50 = Nothing
            For Each userData As CUserSettingTemplate In m_Template.UserTemplateList
                userDataV50 = New CUserSettingTemplateV50()
                '情報の変換
                CUser.ConvertAuthUserSetting(userData.Template.AuthUserSetting, userDataV50.Template.AuthUserSetting, appOption)

                '不足している情報を補完
                userDataV50.Index = userData.Index
                userDataV50.IsDefault = userData.IsDefault
                userDataV50.IsSystemTemplate = userData.IsSystemTemplate
                userDataV50.TemplateName = userData.TemplateName
                m_Template.UserTemplateListV50.Add(userDataV50.Copy())
            Next
            m_Template.Save()
        End If
        ' Clear List And Reload All Items
        lstTemplate.Items.Clear()
        ' The loop runs over UserTemplateList, but it also reads UserTemplateListV50.Item(i). The
        ' count sync above is what keeps both lists the same length here.
        For i As Integer = 0 To m_Template.UserTemplateList.Count - 1
            '表示するようにしておく
            If i = m_Template.UserTemplateList.DefaultIndex Then
                listItem = lstTemplate.Items.Add((i + 1).ToString() & m_DefaultMark)
            Else
                listItem = lstTemplate.Items.Add((i + 1).ToString())
            End If
            ' The Tag stores the template index. All later lookups use it, so they keep working
            ' after the rows are sorted.
            listItem.Tag = i
            listItem.SubItems.Add(m_Template.UserTemplateList.Item(i).TemplateName)
            '制限データ作成、設定
            listItem.SubItems.Add(getLimitDisplayExpression(m_Template.UserTemplateList.Item(i)))
            listItem.SubItems.Add(getFunctionLimitDisplayExpression(m_Template.UserTemplateList.Item(i), m_Template.UserTemplateListV50.Item(i)))
        Next

        ' Sets the number column again, with the default mark, from each row's Tag.
        updateDafault()
        ' 最初の項目にフォーカス＆へーライト
        If backupSelectedIndex > -1 Then
            ' The saved index can point past the end, for example after a delete. With three
            ' templates, deleting index 2 leaves two rows, so 2 is not below 2 and the last row
            ' (index 1) is selected.
            If backupSelectedIndex < lstTemplate.Items.Count Then
                lstTemplate.Items(backupSelectedIndex).Selected = True
                lstTemplate.Items(backupSelectedIndex).Focused = True
            ElseIf lstTemplate.Items.Count > 0 Then
                lstTemplate.Items(lstTemplate.Items.Count - 1).Selected = True
                lstTemplate.Items(lstTemplate.Items.Count - 1).Focused = True
            End If
        End If
        ' Button state depends on the selection just restored, so it is updated last.
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Builds the text for the limit column from the first rule that matches, in this order: total
    ''' limit, then both color and black-and-white, then color only, then black-and-white only, then
    ''' none. A total limit hides any color limits.
    ''' </summary>
    Private Function getLimitDisplayExpression(ByVal userData As CUserSettingTemplate) As String
        Dim _totalLimitDefExp As String _
        = CResourceUtility.GetResourceMessage("FUserTemplateList.TOTAL")
        Dim _colorLimitDefExp As String _
        = CResourceUtility.GetResourceMessage("FUserTemplateList.COLOR")
        Dim _blackLimitDefExp As String _
        = CResourceUtility.GetResourceMessage("FUserTemplateList.MONO")
        Dim _colorBlackLimitDefExp As String _
        = CResourceUtility.GetResourceMessage("FUserTemplateList.MONO_COLOR")
        Dim _noneLimitDefExp As String _
        = CResourceUtility.GetResourceMessage("FUserTemplateList.LIMIT_NONE")
        ' Each resource string is a format pattern. Its placeholders are filled from the limit
        ' values below.
        With userData.Template.AuthUserSetting
            ' Check Print Total
            If Convert.ToBoolean(.TotalPrint.LimitOn) Then
                Return String.Format(_totalLimitDefExp, .TotalPrint.Limit)
            End If

            ' Check Print Color
            If Convert.ToBoolean(.ColorPrint.LimitOn) AndAlso Convert.ToBoolean(.BwPrint.LimitOn) Then
                Return String.Format(_colorBlackLimitDefExp, .BwPrint.Limit, .ColorPrint.Limit)
            End If

            If Convert.ToBoolean(.ColorPrint.LimitOn) Then
                Return String.Format(_colorLimitDefExp, .ColorPrint.Limit)
            End If

            ' Check Print Black and White
            If Convert.ToBoolean(.BwPrint.LimitOn) Then
                Return String.Format(_blackLimitDefExp, .BwPrint.Limit)
            End If

            ' Print No Set Limit
            Return _noneLimitDefExp
        End With
    End Function

    ''' <summary>
    ''' Returns one of three texts. EnableAll is returned only when every old flag is enabled and
    ''' every V50 setting is fully on. DisEnableAll is returned only when both are fully off. Any
    ''' mix returns EnableLimit, including old all-on with V50 all-off. userDataV50 must be the V50
    ''' entry at the same index as userData.
    ''' </summary>
    Private Function getFunctionLimitDisplayExpression(ByVal userData As CUserSettingTemplate, ByVal userDataV50 As CUserSettingTemplateV50) As String

        Dim enUseFunc As CFunctionLimit = userData.Template.AuthUserSetting.FunctionLimit  '機能使用制限
        Dim enUser As CAuthUserSetting = userData.Template.AuthUserSetting                  '上記以外
        Dim arFunc(-1) As String          '機能使用可能な制限がついている機能の配列
        Dim functionCount As Integer = 0  '機能使用制限の機能数
        Dim bAllEnableFlg As Boolean = False
        Dim bAllDisableFlg As Boolean = False
        Dim bAllEnableFlg2 As Boolean = False
        Dim bAllDisableFlg2 As Boolean = False

        ' The old-format check covers the seven EnableXxx flags plus color print, black-and-white
        ' print and color send. All must be true for full enable, or all false for full disable.
        If Convert.ToBoolean(enUseFunc.EnableCopy) AndAlso _
           Convert.ToBoolean(enUseFunc.EnableBox) AndAlso _
           Convert.ToBoolean(enUseFunc.EnableFaxSend) AndAlso _
           Convert.ToBoolean(enUseFunc.EnablePrint) AndAlso _
           Convert.ToBoolean(enUseFunc.EnablePrintSend) AndAlso _
           Convert.ToBoolean(enUseFunc.EnableScan) AndAlso _
           Convert.ToBoolean(enUseFunc.EnableOther) AndAlso _
           enUser.ColorPrint.IsPrint AndAlso _
           enUser.BwPrint.IsPrint AndAlso _
           enUser.ColorSend.IsSend Then
            bAllEnableFlg = True
        ElseIf (Not Convert.ToBoolean(enUseFunc.EnableCopy)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnableBox)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnableFaxSend)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnablePrint)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnablePrintSend)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnableScan)) AndAlso _
           (Not Convert.ToBoolean(enUseFunc.EnableOther)) AndAlso _
           (Not enUser.ColorPrint.IsPrint) AndAlso _
           (Not enUser.BwPrint.IsPrint) AndAlso _
           (Not enUser.ColorSend.IsSend) Then
            bAllDisableFlg = True
        End If

        With userDataV50.Template.AuthUserSetting
            ' The V50 check mixes string settings and booleans. "All" (or "On" for manual address
            ' input) counts as fully enabled, and "Off" or False counts as disabled. Any other
            ' string value leaves both flags False.
            If .FunctionLimit.EnableCopy2 = "All" AndAlso _
               .FunctionLimit.EnableScan2 = "All" AndAlso _
               .FunctionLimit.EnableFaxSend2 = "All" AndAlso _
               .FunctionLimit.IsEnableBox = True AndAlso _
               .FunctionLimit.EnablePrint2 = "All" AndAlso _
               .FunctionLimit.EnablePrintSend2 = "All" AndAlso _
               .FunctionLimit.IsEnableScanToUsb = True AndAlso _
               .FunctionLimit.IsEnableAuthDevice = True AndAlso _
               .FunctionLimit.IsEnableUsbRead = True AndAlso _
               .FunctionLimit.IsEnableMobilePrint = True AndAlso _
               .FunctionLimit.IsEnableWebBrowser = True AndAlso _
               .FunctionLimit.IsEnableFileUpload = True AndAlso _
               .FunctionLimit.IsEnableFileDownload = True AndAlso _
               .FunctionLimit.EnableAddressManualInput = "On" Then
                bAllEnableFlg2 = True
            ElseIf .FunctionLimit.EnableCopy2 = "Off" AndAlso _
               .FunctionLimit.EnableScan2 = "Off" AndAlso _
               .FunctionLimit.EnableFaxSend2 = "Off" AndAlso _
               .FunctionLimit.IsEnableBox = False AndAlso _
               .FunctionLimit.EnablePrint2 = "Off" AndAlso _
               .FunctionLimit.EnablePrintSend2 = "Off" AndAlso _
               .FunctionLimit.IsEnableScanToUsb = False AndAlso _
               .FunctionLimit.IsEnableAuthDevice = False AndAlso _
               .FunctionLimit.IsEnableUsbRead = False AndAlso _
               .FunctionLimit.IsEnableMobilePrint = False AndAlso _
               .FunctionLimit.IsEnableWebBrowser = False AndAlso _
               .FunctionLimit.IsEnableFileUpload = False AndAlso _
               .FunctionLimit.IsEnableFileDownload = False AndAlso _
               .FunctionLimit.EnableAddressManualInput = "Off" Then
                bAllDisableFlg2 = True
            End If
        End With

        ' Both formats must agree. For example, if every old flag is on but EnableCopy2 is not
        ' "All", the result falls through to EnableLimit.
        If bAllEnableFlg Then
            If bAllEnableFlg2 Then
                Return CResourceUtility.GetResourceMessage("FUserTemplateList.EnableAll")
            End If
        End If
        If bAllDisableFlg Then
            If bAllDisableFlg2 Then
                Return CResourceUtility.GetResourceMessage("FUserTemplateList.DisEnableAll")
            End If
        End If

        Return CResourceUtility.GetResourceMessage("FUserTemplateList.EnableLimit")
    End Function

    ''' <summary>
    ''' Appends dispFunc to the array by growing it by one element. Nothing is added when the array
    ''' is Nothing or when enable is False.
    ''' </summary>
    Private Sub setFunctionStrArray(ByRef _array() As String, ByVal enable As Boolean, ByVal dispFunc As String)

        Dim arraySize As Integer

        ' 機能表示文字列の配列のnullチェク
        If _array Is Nothing Then Exit Sub

        ' Disableな機能も必要となったため
        If enable = False Then
            Exit Sub
        End If

        ' 機能表示文字列の配列を拡張
        arraySize = _array.Length
        ReDim Preserve _array(arraySize)

        ' 機能表示文字列の配列に機能の表示文字列を設定する
        _array(arraySize) = dispFunc
    End Sub

    Private Sub TemplateSettingAuth_Load(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
            Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Edits the first selected template in a modal dialog. The stored entries are replaced only
    ''' when the dialog returns OK, so Cancel leaves both lists untouched.
    ''' </summary>
    Private Sub btnAuthTempateEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateEdit_AcsD.Click
        Dim index As Integer
        Dim noEditDefaultTemplateFlug As Boolean    'デフォルトデータ修正不要Flug

        If lstTemplate.SelectedIndices.Count = 0 Then Exit Sub

        ' The Tag holds the template index, which stays correct when the rows are sorted.
        index = CInt(lstTemplate.SelectedItems(0).Tag)

        Dim frmUserEdit As New FUserTemplateEdit
        frmUserEdit.UserTemplate = m_Template.UserTemplateList.Item(index).Copy
        noEditDefaultTemplateFlug = False
        ' The V50 list can be shorter than the old list. In that case no V50 entry is given to the
        ' dialog, and the list is padded after OK.
        If m_Template.UserTemplateListV50.Count < index + 1 Then
            noEditDefaultTemplateFlug = True
        Else
            frmUserEdit.UserTemplateV50 = m_Template.UserTemplateListV50.Item(index).Copy
        End If
        CFormUtility.SetChildFormPosition(ParentForm, frmUserEdit)
        If frmUserEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            m_Template.UserTemplateList.Item(index) = frmUserEdit.UserTemplate
            If noEditDefaultTemplateFlug = True Then
                ' Adds blank V50 entries until index is a valid position. Example: V50 count 1 and
                ' index 3 adds entries at positions 1, 2 and 3, then position 3 is overwritten
                ' with the dialog result.
                For i As Integer = 0 To index
                    If m_Template.UserTemplateListV50.Count < i + 1 Then
                        m_Template.UserTemplateListV50.Add(New CUserSettingTemplateV50())
                    End If
                Next
                m_Template.UserTemplateListV50.Item(index) = frmUserEdit.UserTemplateV50
            Else
                m_Template.UserTemplateListV50.Item(index) = frmUserEdit.UserTemplateV50
            End If
            ' The change is saved before the list is rebuilt. updateList keeps the current
            ' selection.
            m_Template.Save()
            updateList()

        End If

    End Sub

    ''' <summary>
    ''' Creates a new template in both formats with the default label as its name. Both entries are
    ''' added only on OK, which keeps the two lists the same length.
    ''' </summary>
    Private Sub btnAuthTempateAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateAdd_AcsD.Click
        Dim frmEdit As New FUserTemplateEdit
        Dim userTemplate As New CUserSettingTemplate
        Dim userTemplateV50 As New CUserSettingTemplateV50
        userTemplate.TemplateName = CConst.LABEL_DEFAULT_NAME
        frmEdit.UserTemplate = userTemplate
        userTemplateV50.TemplateName = CConst.LABEL_DEFAULT_NAME
        frmEdit.UserTemplateV50 = userTemplateV50
        ' 親フォーム内の中央に常に表示する
        CFormUtility.SetChildFormPosition(ParentForm, frmEdit)

        If frmEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            m_Template.UserTemplateList.Add(frmEdit.UserTemplate)
            m_Template.UserTemplateListV50.Add(frmEdit.UserTemplateV50)
            m_Template.Save()
            ' Passes the new last index so the added row is selected after the rebuild.
            updateList(m_Template.UserTemplateList.Count - 1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the auto-apply check box into the template and saves. CheckedChanged already does
    ''' this on every toggle, so this call is a final write of the same value.
    ''' </summary>
    Public Sub GetData()
        ' User Template Auto Apply
        m_Template.UserTemplateAutoApply = chkDefaultAutoApply_Acs.Checked
        m_Template.Save()
    End Sub

    ''' <summary>
    ''' Rules applied here: with no selection, Edit, Delete and Default are off. With more than one
    ''' row selected, only Delete can stay on. Delete is off if the default or a system template is
    ''' selected. Edit is off for system templates. Add is off once the row count reaches
    ''' TEMPLATE_MAX_COUNT.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        Dim bEditEnable As Boolean
        Dim bDeleteEnable As Boolean
        Dim bSetDefaultEnable As Boolean
        Dim bOKEnable As Boolean
        ' Button OK
        bOKEnable = True
        ' Button Edit
        bEditEnable = True
        ' Button Delete
        bDeleteEnable = True
        ' Button Set Default
        bSetDefaultEnable = True

        ' The selection-count rules come first. The later checks can only turn buttons off, never
        ' back on.
        If lstTemplate.SelectedIndices.Count = 0 Then
            bDeleteEnable = False
            bEditEnable = False
            bSetDefaultEnable = False
        ElseIf lstTemplate.SelectedIndices.Count > 1 Then
            bEditEnable = False
            bSetDefaultEnable = False
        End If

        If IsSelectedDefaultItem() Then
            bDeleteEnable = False
        End If
        If IsSelectedSystemItem() Then
            bDeleteEnable = False
            bEditEnable = False
        End If

        If lstTemplate.Items.Count >= CConst.TEMPLATE_MAX_COUNT Then
            bOKEnable = False
        End If
        btnAuthTempateEdit_AcsD.Enabled = bEditEnable
        btnAuthTempateRemove_Acs.Enabled = bDeleteEnable
        btnAuthSettingDefault_Acs.Enabled = bSetDefaultEnable
        btnAuthTempateAdd_AcsD.Enabled = bOKEnable
    End Sub

    ' Check Selected Item Is Default Template
    Private Function IsSelectedDefaultItem() As Boolean

        ' Returns True if any selected row, not only the first, is the default template.
        Dim iIndex As Integer
        For iIndex = 0 To lstTemplate.SelectedIndices.Count - 1
            If m_Template.UserTemplateList.DefaultIndex = CInt(lstTemplate.SelectedItems(iIndex).Tag) Then
                Return True
            End If
        Next

        Return False
    End Function

    ' Check Selected Item Is System Template
    Private Function IsSelectedSystemItem() As Boolean

        ' Returns True if any selected row's template is a system template.
        Dim iIndex As Integer
        For iIndex = 0 To lstTemplate.SelectedIndices.Count - 1
            If m_Template.UserTemplateList.Item(CInt(lstTemplate.SelectedItems(iIndex).Tag)).IsSystemTemplate Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Selection can change from the keyboard or the mouse, so both events recompute the button
    ''' states.
    ''' </summary>
    Private Sub lstTemplate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTemplate.KeyUp
        updateButtonEnableDisable()
    End Sub

    Private Sub lstTemplate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTemplate.MouseUp
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Rewrites only the number column, shown 1-based, and adds m_DefaultMark to the default row.
    ''' For example, index 0 as default shows "1" followed by the mark. Each row's template index
    ''' is read from its Tag, so a sorted list is numbered right too.
    ''' </summary>
    Private Sub updateDafault()
        For i As Integer = 0 To lstTemplate.Items.Count - 1
            Dim index As Integer = CInt(lstTemplate.Items(i).Tag)
            If index = m_Template.UserTemplateList.DefaultIndex Then
                lstTemplate.Items(i).SubItems(0).Text = Convert.ToString(index + 1) & m_DefaultMark
            Else
                lstTemplate.Items(i).SubItems(0).Text = Convert.ToString(index + 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the first selected template the default. Only the number column is rewritten, so the
    ''' sort order and the selection stay as they are.
    ''' </summary>
    Private Sub btnAuthSettingDefault_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthSettingDefault_Acs.Click
        Dim index As Integer
        If lstTemplate.SelectedIndices.Count = 0 Then Exit Sub
        index = CInt(lstTemplate.SelectedItems(0).Tag)
        m_Template.UserTemplateList.DefaultIndex = index
        m_Template.Save()
        updateDafault()
        ' Delete may now be blocked for the newly chosen default, so the button states are
        ' recomputed.
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Saves on every toggle. It also fires when myInit or chkTemplateAutoApply sets Checked to a
    ''' different value.
    ''' </summary>
    Private Sub chkDefaultAutoApply_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDefaultAutoApply_Acs.CheckedChanged
        m_Template.UserTemplateAutoApply = chkDefaultAutoApply_Acs.Checked
        m_Template.Save()
    End Sub

    Private Sub btnAuthTempateRemove_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuthTempateRemove_Acs.Click
        Dim i As Integer

        If lstTemplate.SelectedIndices.Count = 0 Then Exit Sub

        ' Nothing is removed unless the user confirms.
        If CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Selected template indices are sorted and walked from highest to lowest, so removing one
        ' entry does not shift the positions of entries still waiting to be removed. Both lists
        ' lose the same index, which keeps them aligned.
        Dim indexList As System.Collections.Generic.List(Of Integer) = CFormUtility.GetSelectedTagIndices(lstTemplate)
        For i = indexList.Count - 1 To 0 Step -1
            Dim index As Integer
            index = indexList(i)

            m_Template.UserTemplateList.RemoveAt(index)
            m_Template.UserTemplateListV50.RemoveAt(index)
        Next

        ' Saved once after all removals. updateList then restores a selection by template index,
        ' falling back to the last row.
        m_Template.Save()
        updateList()
    End Sub

    ''' <summary>
    ''' Reuses the Edit button's rules, so a double-click on a system template or on a multi-row
    ''' selection does nothing.
    ''' </summary>
    Private Sub lstTemplate_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTemplate.DoubleClick
        If btnAuthTempateEdit_AcsD.Enabled Then
            btnAuthTempateEdit_AcsD.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Each menu item routes to its button's Click. The buttons' enabled rules then apply to the
    ''' menu as well.
    ''' </summary>
    Private Sub mnuAppend_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        btnAuthTempateAdd_AcsD.PerformClick()
    End Sub

    Private Sub mnuDefault_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefault_cmu.Click
        btnAuthSettingDefault_Acs.PerformClick()
    End Sub

    Private Sub mnuDelete_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete_cmu.Click
        btnAuthTempateRemove_Acs.PerformClick()

    End Sub

    Private Sub mnuEdit_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_cmu.Click
        btnAuthTempateEdit_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns the same template object this panel edits, including any changes already saved.
    ''' </summary>
    Public Function GetTemplate() As CTemplate
        Return m_Template
    End Function

    ''' <summary>
    ''' Public entry point that builds the columns and rows. It must be called after InitControl.
    ''' </summary>
    Public Sub SetData()
        ' OptionalSettingの場合、基本機能は読み込みをしない
        myInit()

        ' Select First Item In List Default
        If lstTemplate.Items.Count > 0 Then
            ' No selection exists after the first build, so the first row is selected to enable
            ' the buttons.
            lstTemplate.Items(0).Selected = True
        End If
        updateButtonEnableDisable()
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Each text property setter ignores Nothing, so the current caption stays in place.
    ''' </summary>
    Public Property Title() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                lblUserTemplateList_Acs.Text = value
            End If
        End Set
        Get
            Return lblUserTemplateList_Acs.Text
        End Get
    End Property

    Public Property TextbtnAdd() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                btnAuthTempateAdd_AcsD.Text = value
            End If
        End Set
        Get
            Return btnAuthTempateAdd_AcsD.Text
        End Get
    End Property

    Public Property TextbtnEdit() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                btnAuthTempateEdit_AcsD.Text = value
            End If
        End Set
        Get
            Return btnAuthTempateEdit_AcsD.Text
        End Get
    End Property

    Public Property TextbtnDelete() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                btnAuthTempateRemove_Acs.Text = value
            End If
        End Set
        Get
            Return btnAuthTempateRemove_Acs.Text
        End Get
    End Property

    Public Property TextbtnDefault() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                btnAuthSettingDefault_Acs.Text = value
            End If
        End Set
        Get
            Return btnAuthSettingDefault_Acs.Text
        End Get
    End Property

    Public Property TextMenuAppend() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                mnuAppend_cmu.Text = value
            End If
        End Set
        Get
            Return mnuAppend_cmu.Text
        End Get
    End Property

    Public Property TextMenuEdit() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                mnuEdit_cmu.Text = value
            End If
        End Set
        Get
            Return mnuEdit_cmu.Text
        End Get
    End Property

    Public Property TextMenuDelete() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                mnuDelete_cmu.Text = value
            End If
        End Set
        Get
            Return mnuDelete_cmu.Text
        End Get
    End Property

    Public Property TextMenuDefault() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                mnuDefault_cmu.Text = value
            End If
        End Set
        Get
            Return mnuDefault_cmu.Text
        End Get
    End Property

    Public Property TextTemplateAutoApply() As String
        Set(ByVal value As String)
            ' 設定文字列が指定されている場合
            If value IsNot Nothing Then
                ' 指定された文字列を設定
                chkDefaultAutoApply_Acs.Text = value
            End If
        End Set
        Get
            Return chkDefaultAutoApply_Acs.Text
        End Get
    End Property

    ''' <summary>
    ''' Setting a value that differs from the current state raises CheckedChanged, which saves the
    ''' template.
    ''' </summary>
    Public Property chkTemplateAutoApply() As Boolean
        Set(ByVal value As Boolean)
            chkDefaultAutoApply_Acs.Checked = value
        End Set
        Get
            Return chkDefaultAutoApply_Acs.Checked
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Each menu item's enabled state is copied from its button when the menu opens, so the menu
    ''' follows the latest updateButtonEnableDisable result.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

        mnuEdit_cmu.Enabled = btnAuthTempateEdit_AcsD.Enabled
        mnuDelete_cmu.Enabled = btnAuthTempateRemove_Acs.Enabled
        mnuAppend_cmu.Enabled = btnAuthTempateAdd_AcsD.Enabled
        mnuDefault_cmu.Enabled = btnAuthSettingDefault_Acs.Enabled

    End Sub
End Class
End Namespace
