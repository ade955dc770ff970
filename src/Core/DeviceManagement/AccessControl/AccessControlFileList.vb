' A dialog for building a list of device access-control entries and saving it as an AES-encrypted
' file. The working collection is shown in lstAccessList by updateList, and each row is tagged
' with its index in the collection so that the edit and remove handlers can map a selected row
' back to its entry. New, edit and import open child dialogs and then append or replace entries.
' Save asks for a file name and a key, writes the file, then snapshots the collection. isSaved
' compares that snapshot with the working collection, which drives the Save button and the discard
' prompt on close.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.InstallationSetting
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl
Partial Public Class AccessControlFileList


    ''' <summary>
    ''' Snapshot of the collection as last assigned or saved; isSaved compares it with the working
    ''' collection through Equals.
    ''' </summary>
    Private m_LastSavedDeviceManagementInfoCollection As New CDeviceManagementInfoCollection
    ''' <summary>
    ''' Working collection that all handlers edit in place; it is Nothing until the property is set,
    ''' and updateList then replaces it with an empty collection.
    ''' </summary>
    Private m_DeviceManagementInfoCollection As CDeviceManagementInfoCollection
    Private m_FileName As String
    Private m_ListViewControl As CListViewControl
    Private m_SortColumn As Integer = -1


    ''' <summary>
    ''' The setter keeps the caller's collection object itself, so edits reach it directly, and it
    ''' stores a Copy as the saved snapshot, so a freshly assigned list starts out counted as saved.
    ''' </summary>
    Public Property DeviceManagementInfoCollection() As CDeviceManagementInfoCollection
        Set(ByVal Value As CDeviceManagementInfoCollection)
            m_DeviceManagementInfoCollection = Value
            m_LastSavedDeviceManagementInfoCollection = m_DeviceManagementInfoCollection.Copy
        End Set
        Get
            Return m_DeviceManagementInfoCollection
        End Get
    End Property

    ''' <summary>
    ''' initListView must run before updateList, because the rows' subitems fill the columns it
    ''' creates.
    ''' </summary>
    Private Sub myInit()
        'フォームにツールチップとステータスバーテキスト表示設定を適用
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        'ラベルの後ろに":"付加
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        'リストビューを初期化
        initListView()

        'リスト表示
        updateList(True)

    End Sub

    Private Sub AccessControlFileList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The button state is set after the first fill, so Save starts disabled while nothing
        ' differs from the snapshot.
        myInit()
        updateButtonEnableDisable()

    End Sub


    ''' <summary>
    ''' アクセス制限情報の内容をリストに表示する。
    ''' </summary>
    Private Sub updateList(Optional ByVal bolKeepSelected As Boolean = True)
        ' With no collection, an empty one is created and the method returns without touching the
        ' rows or buttons; Load's following updateButtonEnableDisable call covers the buttons.
        If m_DeviceManagementInfoCollection Is Nothing Then
            m_DeviceManagementInfoCollection = New CDeviceManagementInfoCollection
            Return
        End If
        Dim DeviceManagementInfo As CDeviceManagementInfo
        Dim lvi As ListViewItem
        Dim selectedIdx As Integer = -1

        ''何か選択されている場合、選択インデックスを控える
        If lstAccessList.SelectedIndices.Count > 0 Then
            ' The selection is remembered by row position, not by Tag, because the rows are
            ' rebuilt below.
            selectedIdx = lstAccessList.SelectedIndices(0)
        End If

        'リストを一旦クリアして行追加
        lstAccessList.BeginUpdate()
        lstAccessList.Items.Clear()

        For i As Integer = 0 To m_DeviceManagementInfoCollection.Count - 1
            DeviceManagementInfo = m_DeviceManagementInfoCollection.Item(i)
            lvi = lstAccessList.Items.Add(DeviceManagementInfo.GroupName)
            ' Tag holds the entry's index in the collection; edit and remove read it, so the
            ' mapping stays right even after a column sort reorders the rows.
            lvi.Tag = i
            lvi.SubItems.Add(DeviceManagementInfo.RegisterName)
            lvi.SubItems.Add(DeviceManagementInfo.HostAddress)
            ' The three permission columns show a label for the HavePermission flag of the
            ' PRINTER, FAX and IMAGESEND entries, in that order.
            lvi.SubItems.Add(CConst.GetPermissionLabel(DeviceManagementInfo.AccessPermissionList.ItemByFunction(EFunction.PRINTER).HavePermission))
            lvi.SubItems.Add(CConst.GetPermissionLabel(DeviceManagementInfo.AccessPermissionList.ItemByFunction(EFunction.FAX).HavePermission))
            lvi.SubItems.Add(CConst.GetPermissionLabel(DeviceManagementInfo.AccessPermissionList.ItemByFunction(EFunction.IMAGESEND).HavePermission))
        Next

        lstAccessList.EndUpdate()

        '選択インデックスを有効にする
        If selectedIdx > -1 Then
            ' The old position is selected again if it still exists; if the list shrank past it,
            ' the last row is selected instead. Example: row 4 of 5 was selected and one entry was
            ' removed, so row 3, the new last row, is selected. With bolKeepSelected False, no row
            ' is selected.
            If bolKeepSelected Then
                If selectedIdx < lstAccessList.Items.Count Then
                    lstAccessList.Items(selectedIdx).Selected = True
                ElseIf lstAccessList.Items.Count > 0 Then
                    lstAccessList.Items(lstAccessList.Items.Count - 1).Selected = True
                End If
            End If
        End If

        ' This value is only provisional; updateButtonEnableDisable below recomputes Save and also
        ' turns it off when nothing changed.
        If lstAccessList.Items.Count = 0 Then
            btnSaveAs_AcsD.Enabled = False
        Else
            btnSaveAs_AcsD.Enabled = True
        End If
        updateButtonEnableDisable()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew_AcsD.Click
        ' The new entry is initialised by InitAccessControl(True) and is added only if the edit
        ' dialog returns OK.
        Dim _AccessControlInfo As CDeviceManagementInfo = CDeviceManagementInfo.CreateInstance
        _AccessControlInfo.InitAccessControl(True)

        If editAccessControlInfo(_AccessControlInfo) Then
            m_DeviceManagementInfoCollection.Add(_AccessControlInfo)
            updateList()
            ' This rebuild restores no selection, so only the appended last row ends up selected
            ' and focused below.
            updateList(False)
            Dim idx As Integer = lstAccessList.Items.Count - 1
            lstAccessList.Items(idx).Selected = True
            lstAccessList.Items(idx).Focused = True
            updateButtonEnableDisable()
        End If

    End Sub

    ''' <summary>
    ''' The dialog works on a copy, so a cancel or an exception leaves the caller's entry untouched.
    ''' On OK, a copy of the edited result is written back through ByRef. The dialog also gets the
    ''' whole collection so it can see the existing entries, and it is disposed in every path.
    ''' </summary>
    Private Function editAccessControlInfo(ByRef _AccessControlInfo As CDeviceManagementInfo) As Boolean

        Dim f As New AccessControlFileEdit

        Try
            f.AccessControlInfo = _AccessControlInfo.Copy()
            f.RegisteredDeviceManagementInfoList = m_DeviceManagementInfoCollection
            ' CommonFormの移動 
            Call CFormUtility.SetChildFormPosition(Me, f)

            If f.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If

            _AccessControlInfo = f.AccessControlInfo.Copy
            Return True

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            f.Dispose()
            f = Nothing
        End Try

    End Function

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_AcsD.Click

        If lstAccessList.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        ' The entry is found through the Tag index, not the row position, so this stays right
        ' after a column sort.
        Dim intIdx As Integer = Convert.ToInt32(lstAccessList.SelectedItems(0).Tag)
        Dim _AccessControlInfo As CDeviceManagementInfo = m_DeviceManagementInfoCollection.Item(intIdx)

        If editAccessControlInfo(_AccessControlInfo) Then
            ' The edited copy replaces the old entry at the same index.
            m_DeviceManagementInfoCollection.Item(intIdx) = _AccessControlInfo
            updateList()
        End If

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_Acs.Click
        If lstAccessList.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        Dim delTgtIdx As Integer = -1
        ' Nothing is removed unless the user confirms.
        If CMessageBox.ShowYesNoWarning("Common.ConfirmDelete") = DialogResult.No Then
            Exit Sub
        End If
        ' The indices are collected into a SortedList so they can be removed from highest to
        ' lowest. Example: for tags 1 and 3, entry 3 is removed first; removing 1 first would
        ' shift the old entry 3 to index 2.
        Dim delIndices As New SortedList
        For i As Integer = lstAccessList.SelectedIndices.Count - 1 To 0 Step -1
            delTgtIdx = Convert.ToInt32(lstAccessList.SelectedItems(i).Tag)
            delIndices.Add(delTgtIdx, delTgtIdx)
        Next
        For i As Integer = delIndices.Count - 1 To 0 Step -1
            m_DeviceManagementInfoCollection.RemoveAt(Convert.ToInt32(delIndices.GetByIndex(i)))
        Next
        updateList()
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs_AcsD.Click
        Dim fileName As String
        Dim pwd As String
        Dim confirm As String

        If lstAccessList.Items.Count = 0 Then
            '1つもリスト追加されていなければ終了
            Exit Sub
        End If

        fileName = CMessageBox.ShowFileSaveDialog(CMessageBox.EFileType.ACCESSLIMIT, Me)
        ' A Nothing or empty name means the save dialog was cancelled.
        If fileName Is Nothing OrElse fileName.Equals("") Then
            Exit Sub
        End If

        Dim f2 As New FInputCryptoKeyWithConfirm
        ' On cancel, the key dialog is disposed and nothing is changed or written.
        If f2.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
            f2.Dispose()
            f2 = Nothing
            Exit Sub
        End If

        ' Key is used as the file's encryption password, while EditKey is stored on the entries
        ' below.
        pwd = f2.Key
        confirm = f2.EditKey
        f2.Dispose()
        f2 = Nothing

        For i As Integer = 0 To m_DeviceManagementInfoCollection.Count - 1
            ' Every entry gets EditPassword before the save, so the written file carries it; this
            ' changes the working collection even if the save then fails.
            m_DeviceManagementInfoCollection.Item(i).EditPassword = confirm
        Next

        Try

            CXmlUtility.SaveWithAES(fileName, m_DeviceManagementInfoCollection, pwd, "")
            ' The snapshot is taken only after a successful write, so isSaved becomes true and
            ' Save is disabled; on failure the snapshot stays as it was and the list still counts
            ' as unsaved.
            m_LastSavedDeviceManagementInfoCollection = m_DeviceManagementInfoCollection.Copy
            updateButtonEnableDisable()

        Catch ex As Exception
            CMessageBox.ShowError("Common.ErrorCannotSaveFile")
        Finally

        End Try

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport_AcsD.Click

        Dim _AccessControlInfo As CDeviceManagementInfo
        Dim targetList As CDeviceManagementInfoCollection
        Dim targetInfo As CDeviceManagementInfo
        Dim nextIdx As Integer

        '装置選択
        Dim f As New SelectDevice

        Try
            ' The selection dialog gets the current collection, so it can see the existing
            ' entries.
            f.RegisteredDeviceManagementInfoList = m_DeviceManagementInfoCollection
            ' CommonFormの移動 
            Call CFormUtility.SetChildFormPosition(Me, f)

            ' Exit Sub inside Try still runs Finally, so the dialog is disposed; the list is not
            ' rebuilt on cancel.
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' The row count before adding is the index of the first imported row after the
            ' rebuild. Example: with 3 rows, importing 2 devices adds rows 3 and 4, and row 3 is
            ' selected.
            nextIdx = Me.lstAccessList.Items.Count()
            targetList = f.TargetDeviceManagementInfoList

            For i As Integer = 0 To targetList.Count - 1
                targetInfo = targetList.Item(i)
                ' Each chosen device becomes a fresh entry. SysObjectId is set before
                ' InitAccessControl, and then the identity, address, admin password, a copy of
                ' OpenApiInfo and the model name are taken from the chosen device.
                _AccessControlInfo = CDeviceManagementInfo.CreateInstance
                _AccessControlInfo.SysObjectId = targetInfo.SysObjectId
                _AccessControlInfo.InitAccessControl(True)
                _AccessControlInfo.GroupName = targetInfo.GroupName
                _AccessControlInfo.RegisterName = targetInfo.RegisterName
                _AccessControlInfo.HostAddress = targetInfo.HostAddress
                _AccessControlInfo.MacAddress = targetInfo.MacAddress
                _AccessControlInfo.AdminInfo.Password = targetInfo.AdminInfo.Password
                _AccessControlInfo.OpenApiInfo = targetInfo.OpenApiInfo.Copy
                _AccessControlInfo.IsSelected1 = True
                _AccessControlInfo.SysObjectId = targetInfo.SysObjectId
                _AccessControlInfo.ModelName = targetInfo.ModelName
                m_DeviceManagementInfoCollection.Add(_AccessControlInfo)
            Next

        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            f.Dispose()
            f = Nothing
        End Try

        updateList(False)

        '追加した先頭を選択
        lstAccessList.Items(nextIdx).Selected = True
        lstAccessList.Items(nextIdx).Focused = True

        updateButtonEnableDisable()

    End Sub

    ''' <summary>
    ''' Rules: an empty list turns off Remove, Edit and Save; no selection turns off Remove and
    ''' Edit; more than one selected row turns off only Edit; Save is also off whenever isSaved is
    ''' true. Example: 4 rows, 2 selected and unsaved changes give Remove on, Edit off and Save on.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        Dim bolRemove As Boolean = True
        Dim bolEdit As Boolean = True
        Dim bolSave As Boolean = True
        If lstAccessList.Items.Count = 0 Then
            bolRemove = False
            bolEdit = False
            bolSave = False
        ElseIf lstAccessList.SelectedIndices.Count = 0 Then
            bolRemove = False
            bolEdit = False
        ElseIf lstAccessList.SelectedIndices.Count > 1 Then
            bolEdit = False
        End If

        If isSaved() Then
            bolSave = False
        End If

        Me.btnRemove_Acs.Enabled = bolRemove
        Me.btnEdit_AcsD.Enabled = bolEdit
        Me.btnSaveAs_AcsD.Enabled = bolSave

    End Sub

    Private Sub lstAccessList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstAccessList.KeyUp
        ' Selection changes made by keyboard or mouse refresh the buttons when the key or button
        ' is released.
        updateButtonEnableDisable()
    End Sub

    Private Sub lstAccessList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstAccessList.MouseUp
        updateButtonEnableDisable()
    End Sub


    Private Sub btnClose_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose_Acs.Click
        ' If there are unsaved changes and the user answers No, DialogResult None keeps the modal
        ' form open; otherwise OK closes it.
        If isSaved() = False AndAlso CMessageBox.ShowYesNoWarning("Common.ConfirmDiscard") = DialogResult.No Then
            Me.DialogResult = Windows.Forms.DialogResult.None
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Function isSaved() As Boolean

        ' The result depends on the collection's Equals comparing the snapshot copy with the
        ' working collection.
        If m_LastSavedDeviceManagementInfoCollection.Equals(m_DeviceManagementInfoCollection) Then
            Return True
        End If
        Return False

    End Function

    Private Sub lstAccessList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAccessList.DoubleClick
        ' A double-click edits only when Edit is enabled, that is, when exactly one row is
        ' selected.
        If Me.btnEdit_AcsD.Enabled Then
            btnEdit_AcsD.PerformClick()
        End If
    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
        ' Each menu item copies its button's enabled state at the moment the menu opens.
        Me.mnuEdit_cmu.Enabled = btnEdit_AcsD.Enabled
        Me.mnuDelete_cmu.Enabled = btnRemove_Acs.Enabled
        Me.mnuAppend_cmu.Enabled = btnNew_AcsD.Enabled
    End Sub

    Private Sub mnuAppend_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAppend_cmu.Click
        btnNew_AcsD.PerformClick()
    End Sub

    Private Sub mnuDelete_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete_cmu.Click
        btnRemove_Acs.PerformClick()
    End Sub

    Private Sub mnuEdit_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEdit_cmu.Click
        btnEdit_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' Makes lstAccessList a detail list with one column for each value updateList writes, in that
    ''' order: group, registered name, host address and the printer, fax and send permissions. A
    ''' clicked header sorts the list.
    ''' </summary>
    Private Sub initListView()
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.DeviceManagement.AccessControl.AccessControlFileList.lstAccessList", 5)

        m_ListViewControl = New CListViewControl(lstAccessList)
        ' The column order must match the order of the subitems that updateList adds.
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("GroupName", titleList(0), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("RegisterName", titleList(1), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("HostAddress", titleList(2), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.PrinterFunction", titleList(3), 70, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.FaxFunction", titleList(4), 70, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.ImageSendFunction", titleList(5), 70, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

        ' Detail view with full-row selection. HideSelection False keeps the selection visible
        ' when the list loses focus, and a clickable header raises ColumnClick.
        lstAccessList.View = View.Details
        lstAccessList.FullRowSelect = True
        lstAccessList.HideSelection = False
        lstAccessList.HeaderStyle = ColumnHeaderStyle.Clickable

        lstAccessList.Columns.Clear()
        ' Only the display columns that CListViewControl reports are added as header columns.
        For Each oColumnDefine As CListViewColumnDefine In m_ListViewControl.ListViewColumnDefineCollection.GetDisplayColumnDefineCollection()
            lstAccessList.Columns.Add(oColumnDefine.Title, oColumnDefine.Width, oColumnDefine.TextAlign)
        Next

        ' The handler is attached here; initListView runs only from myInit during Load, so it is
        ' attached once.
        AddHandler lstAccessList.ColumnClick, AddressOf lstAccessList_ColumnClick
    End Sub

    Private Sub lstAccessList_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' Sorting is left to CListViewControl; the rows keep their Tag indices, so the edit and
        ' remove handlers still find the right entries.
        m_ListViewControl.SortColumn(e.Column)
    End Sub
End Class
End Namespace
