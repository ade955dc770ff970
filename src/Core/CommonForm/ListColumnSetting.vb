' Lets the user choose which list view columns are shown and in what order, working on the object
' the ListViewControl setter stores. updateList rebuilds the checked list box from the column
' definitions, and the ItemCheck handler writes each check change back to Display. The Up and Down
' buttons swap definitions in the collection and then rebuild the list. updateButtonEnableDisable
' runs after each change so the buttons match the selection. At least one column must stay
' checked, and OK writes each definition's position into OrderIndex before returning
' DialogResult.OK, after which the caller reads the result through the getter.
Option Strict On

Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary

Namespace Core.CommonForm
''' <summary>
''' ListView表示項目設定画面フォーム
''' </summary>
''' <remarks></remarks>
Public Class ListColumnSetting

    Private m_ListViewControl As CListViewControl
    ''' <summary>
    ''' ListViewのカラムの設定データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ListViewControl() As CListViewControl
        Get
            ' Returns the edited object, so after OK it carries the new Display flags and
            ' OrderIndex values.
            Return m_ListViewControl
        End Get
        Set(ByVal value As CListViewControl)
            ' 参照渡しなのでコピーする
            m_ListViewControl = value.Copy()

        End Set
    End Property


    ''' <summary>
    ''' 表示項目設定を初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updateList(Optional ByVal nextSelectIndex As Integer = -1)
        ' Rebuilds every item from the collection and then selects nextSelectIndex; because
        ' Items.Clear empties the list, the default of -1 leaves nothing selected after the
        ' rebuild.
        Me.clbListColumn.BeginUpdate()

        Me.clbListColumn.Items.Clear()

        Dim defaultIndex As Integer = 0
        For i As Integer = defaultIndex To Me.m_ListViewControl.ListViewColumnDefineCollection.Count - 1
            Dim listViewColumn As CListViewColumnDefine = Me.m_ListViewControl.ListViewColumnDefineCollection(i)
            Dim index As Integer = Me.clbListColumn.Items.Add(listViewColumn.Title, listViewColumn.Display)

            If listViewColumn.Display = True Then
                Me.clbListColumn.SetItemCheckState(index, CheckState.Checked)
            Else
                Me.clbListColumn.SetItemCheckState(index, CheckState.Unchecked)
            End If

        Next

        ' A value past the end, such as 7 with five items, selects the last item, index 4; with an
        ' empty list this sets -1, which clears the selection.
        If nextSelectIndex > -1 Then
            If nextSelectIndex < clbListColumn.Items.Count Then
                clbListColumn.SelectedIndex = nextSelectIndex
            Else
                clbListColumn.SelectedIndex = clbListColumn.Items.Count - 1
            End If
        End If

        Me.clbListColumn.EndUpdate()
        updateButtonEnableDisable()
    End Sub

    Private Sub ListCcolumnSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        Call CFormUtility.AddColonMark(Me.Controls)


        ' Single selection makes SelectedIndices(0) the only selected item, which the button
        ' handlers and updateButtonEnableDisable rely on.
        Me.clbListColumn.SelectionMode = SelectionMode.One
        ' フォーム初期化

        updateList(0)


    End Sub


    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet_Acs.Click
        ' checkの状況を確認
        For index As Integer = 0 To Me.clbListColumn.SelectedIndices.Count - 1
            ' Checking raises ItemCheck, which sets Display to True for that column.
            Me.clbListColumn.SetItemChecked(Me.clbListColumn.SelectedIndices(index), True)
        Next
        updateButtonEnableDisable()

    End Sub

    Private Sub btnUnset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnset_Acs.Click
        If Me.clbListColumn.SelectedIndices.Count = 0 Then
            Return
        End If
        ' 全てのチェックを外すことは不可
        If Me.clbListColumn.CheckedItems.Count = 1 Then
            CMessageBox.ShowError("Common.ErrorListColumnCannotAllClear")

            Return
        End If


        ' Only the first selected index is unchecked; ItemCheck then sets Display to False, and it
        ' would cancel the change if no other column were left checked.
        Me.clbListColumn.SetItemChecked(Me.clbListColumn.SelectedIndices(0), False)

        updateButtonEnableDisable()

    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp_Acs.Click


        If Me.clbListColumn.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim selectIndex As Integer = Me.clbListColumn.SelectedIndices(0)
        If selectIndex = 0 Then
            Return
        End If

        ' 上のものと、下のものとを入れ替える
        Dim before As CListViewColumnDefine = Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex - 1).Copy()
        ' Swaps the definitions at selectIndex-1 and selectIndex through copies; for example, with
        ' index 3 selected, entries 2 and 3 trade places and updateList(2) keeps the moved column
        ' selected.
        Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex - 1) = Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex).Copy()
        Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex) = before.Copy()

        '  リスト更新
        updateList(selectIndex - 1)

    End Sub

    Private Sub btnDown_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown_Acs.Click
        If Me.clbListColumn.SelectedIndices.Count = 0 Then
            Return
        End If

        Dim selectIndex As Integer = Me.clbListColumn.SelectedIndices(0)
        If selectIndex = Me.clbListColumn.Items.Count - 1 Then
            Return
        End If

        ' 上のものと、下のものとを入れ替える
        Dim before As CListViewColumnDefine = Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex + 1).Copy()
        ' Mirror of the Up swap: with index 1 selected, entries 1 and 2 trade places and the
        ' selection follows to index 2.
        Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex + 1) = Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex).Copy()
        Me.m_ListViewControl.ListViewColumnDefineCollection(selectIndex) = before.Copy()

        ' リスト更新
        updateList(selectIndex + 1)

    End Sub

    Private Sub updateButtonEnableDisable()
        Dim setEnable As Boolean = True
        Dim unsetEnable As Boolean = True
        Dim upEnable As Boolean = True
        Dim downEnable As Boolean = True

        ' All four buttons start enabled and are switched off case by case; with nothing selected,
        ' every button is disabled.
        If Me.clbListColumn.SelectedIndices.Count = 0 Then
            ' 選択されていない場合は
            setEnable = False
            unsetEnable = False
            upEnable = False
            downEnable = False

        Else
            Dim selectIndex As Integer = Me.clbListColumn.SelectedIndices(0)

            ' 上に移動する場合
            If selectIndex = 0 Then
                upEnable = False
            ElseIf selectIndex = Me.clbListColumn.Items.Count - 1 Then
                downEnable = False
            End If


            ' Only one of Set and Unset stays enabled, matching the current check state of the
            ' selected item.
            If Me.clbListColumn.GetItemChecked(selectIndex) = True Then
                ' 表示にチェックされている場合
                ' 表示設定はできない
                setEnable = False
            Else
                ' 表示にチェックされていない場合
                ' 非表示にはできない
                unsetEnable = False
            End If


            ' チェックが１つしかない場合
            If Me.clbListColumn.CheckedItems.Count = 1 Then
                ' 非表示にできない
                unsetEnable = False
            End If
        End If

        Me.btnSet_Acs.Enabled = setEnable
        Me.btnUnset_Acs.Enabled = unsetEnable
        Me.btnUp_Acs.Enabled = upEnable
        Me.btnDown_Acs.Enabled = downEnable

    End Sub

    Private Sub clbListColumn_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbListColumn.ItemCheck
        ' ItemCheck fires before the new state is applied, so CheckedItems still counts the item
        ' being unchecked; a count of 1 means it is the last checked column, and resetting
        ' NewValue keeps it checked.
        If e.NewValue = CheckState.Checked Then
            ' チェックがつけられた場合
            Me.m_ListViewControl.ListViewColumnDefineCollection(e.Index).Display = True

        Else
            ' チェックが外れた場合
            ' チェックが１つしかない場合
            If Me.clbListColumn.CheckedItems.Count = 1 Then
                ' 全てのチェックを外すことは不可
                CMessageBox.ShowError("Common.ErrorListColumnCannotAllClear")
                ' チェックをキャンセル
                e.NewValue = e.CurrentValue

            Else
                Me.m_ListViewControl.ListViewColumnDefineCollection(e.Index).Display = False

            End If

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' OKボタン押下時、参照変数にOrderIndexを更新する
        For i As Integer = 0 To Me.m_ListViewControl.ListViewColumnDefineCollection.Count - 1
            ' OrderIndex is taken from each definition's final position in the collection after
            ' any Up or Down swaps, starting at 0.
            Me.m_ListViewControl.ListViewColumnDefineCollection(i).OrderIndex = i
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Refreshes the buttons after keyboard input, when the selection or check state has already
    ''' changed, which ItemCheck cannot see.
    ''' </summary>
    Private Sub clbListColumn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles clbListColumn.KeyUp
        updateButtonEnableDisable()
    End Sub

    Private Sub clbListColumn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles clbListColumn.MouseUp
        updateButtonEnableDisable()
    End Sub
End Class
End Namespace
