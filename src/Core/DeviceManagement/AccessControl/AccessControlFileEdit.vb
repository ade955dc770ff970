' Runs a modal dialog that edits one access-control device entry. The caller sets
' AccessControlInfo and RegisteredDeviceManagementInfoList before showing the dialog. Load fills
' the group and model combo boxes, then copies the entry into the boxes. Next writes the boxes
' back into the entry and validates it, and the dialog closes only when every check passes. The
' detail button can swap in the entry returned by a communication-settings dialog, but the boxes
' are not refreshed afterward.
Imports System.Threading
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.Detail
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.RegistGroup
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl
''' <summary>
''' アクセス制限新規追加・アクセス制御ファイル編集dialog
''' </summary>
''' <remarks></remarks>
''' <history>
''' 2015/09/15 検証結果・検収結果フィードバック対応
''' </history>
Public Class AccessControlFileEdit
    Inherits Form

    ''' <summary>
    ''' Host address of the entry when it was handed in; checkDuplicate ignores a match on this
    ''' address, so keeping the entry's own address does not count as a conflict.
    ''' </summary>
    Private m_BeforeHostAddress As String = ""
    ''' <summary>
    ''' Entries that the address typed in the dialog must not collide with; only checkDuplicate
    ''' reads it.
    ''' </summary>
    Private m_RegisteredDeviceManagementInfoList As CDeviceManagementInfoCollection
    Private m_DeviceManagementInfo As CDeviceManagementInfo
    ''' <summary>
    ''' Loaded at Load and used only to fill the group combo box.
    ''' </summary>
    Private m_RegistGroupList As CRegistGroupList

    ''' <summary>
    ''' プロパティ：Local変数のm_RegisteredDeviceManagementInfoList
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property RegisteredDeviceManagementInfoList() As CDeviceManagementInfoCollection
        Get
            Return m_RegisteredDeviceManagementInfoList
        End Get
        Set(ByVal Value As CDeviceManagementInfoCollection)
            ' Stores the result of Copy, so a Nothing value fails here rather than later in
            ' checkDuplicate.
            m_RegisteredDeviceManagementInfoList = Value.Copy
        End Set
    End Property

    ''' <summary>
    ''' グループ名コンボボックスの初期化を行うメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub iniGroupCombobox()
        ' The index starts at 0, so with no default group the first item is selected, and with
        ' several defaults the last one wins. Example: groups A, B (default), C give items A, B, C
        ' with index 1.
        Dim i As Integer
        Dim defaultGroupIndex As Integer

        ' グループ名コンボボックスの初期化
        cmbGroupName.DropDownStyle = ComboBoxStyle.DropDown
        cmbGroupName.Items.Clear()

        ' コンボボックスにアイテムを追加
        For i = 0 To m_RegistGroupList.Count - 1 Step 1
            cmbGroupName.Items.Add(m_RegistGroupList(i).GroupName)
            If m_RegistGroupList.Item(i).IsDefault Then
                defaultGroupIndex = i
            End If
        Next

        ' Setting index 0 needs at least one item, so the group list is expected to be non-empty.
        cmbGroupName.SelectedIndex = defaultGroupIndex
    End Sub

    ''' <summary>
    ''' Fills the group and model lists, then shows the entry set through AccessControlInfo.
    ''' </summary>
    Private Sub AccessControlFileEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        m_RegistGroupList = CRegistGroupList.CreateInstance()
        iniGroupCombobox()
        ' The plugin fills the model list; updateDisplay treats the SelectedValue of this list as
        ' SysObjectId, both when showing it and when reading it back.
        Plugin.AbstractPluginControl.CreateInstance().SetSysOidDataSource(cmbModelName)

        ' Runs last because it needs both combo boxes filled and AccessControlInfo already set.
        updateDisplay(True)
    End Sub

    ''' <summary>
    ''' toGUI True shows m_DeviceManagementInfo in the boxes; False writes the boxes back into it.
    ''' The model is written back only when one is chosen in the list.
    ''' </summary>
    Private Sub updateDisplay(ByVal toGUI As Boolean)
        With m_DeviceManagementInfo
            If toGUI Then
                ' An empty SysObjectId or GroupName leaves the selection made at Load, which for
                ' groups is the default group.
                If .SysObjectId <> "" Then cmbModelName.SelectedValue = .SysObjectId
                txtIP.Text = .HostAddress
                If .GroupName <> "" Then cmbGroupName.Text = .GroupName
                txtRegisterName.Text = .RegisterName
                txtAdminPassword.Text = .AdminInfo.Password
                ' Both password boxes get the stored password, so an untouched password passes the
                ' mismatch check.
                txtAdminPasswordConfirm.Text = .AdminInfo.Password
                chkAdminMode_Acs.Checked = .AccessPermissionList.ItemByFunction(EFunction.ADMINISTRATOR).HavePermission
                chkAuthentication_Acs.Checked = .AccessPermissionList.ItemByFunction(EFunction.AUTHENTICATION).HavePermission
                chkAddress_Acs.Checked = .AccessPermissionList.ItemByFunction(EFunction.Address).HavePermission
            Else
                ' With no model chosen, the entry keeps its earlier SysObjectId and ModelName.
                If cmbModelName.SelectedIndex > -1 Then
                    .SysObjectId = Convert.ToString(cmbModelName.SelectedValue)
                    .ModelName = cmbModelName.Text
                End If
                .HostAddress = txtIP.Text
                .GroupName = cmbGroupName.Text
                .RegisterName = txtRegisterName.Text
                .AdminInfo.Password = txtAdminPassword.Text
                .AccessPermissionList.ItemByFunction(EFunction.ADMINISTRATOR).HavePermission = chkAdminMode_Acs.Checked
                .AccessPermissionList.ItemByFunction(EFunction.AUTHENTICATION).HavePermission = chkAuthentication_Acs.Checked
                .AccessPermissionList.ItemByFunction(EFunction.Address).HavePermission = chkAddress_Acs.Checked
            End If
        End With
    End Sub
    ''' <summary>
    ''' プロパティ：Local変数のm_DeviceManagementInfo
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property AccessControlInfo() As CDeviceManagementInfo
        Get
            ' Returns the edited object itself; Next has already written the boxes into it, even
            ' when validation failed.
            Return m_DeviceManagementInfo
        End Get
        Set(ByVal value As CDeviceManagementInfo)
            m_DeviceManagementInfo = value.Copy
            ' Set together with the entry, so the duplicate check always compares against the
            ' address the caller gave.
            m_BeforeHostAddress = m_DeviceManagementInfo.HostAddress
        End Set
    End Property

    ''' <summary>
    ''' Setting DialogResult to None keeps the modal dialog open after a failed check, and OK closes
    ''' it so the caller can read AccessControlInfo.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' 画面の入力内容をアクセス制御情報に反映する
        updateDisplay(False)

        ' アクセス制御詳細ダイアログの入力値チェック
        If Not checkValidate() Then
            ' 入力値チェックに引っかかった場合は、ダイアログを閉じない
            Me.DialogResult = DialogResult.None
        Else

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' ダイアログの入力値検査を行うメソッド
    ''' </summary>
    ''' <returns>入力値検査に引っかかった場合：False
    ''' 入力値検査に引っかからない場合：True</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' [2015/09/15] 検証結果・検収結果フィードバック対応
    ''' </history>
    Private Function checkValidate() As Boolean

        ' IPアドレスが入力されていない場合、エラー
        If m_DeviceManagementInfo.HostAddress.Equals("") = True Then
            ' The checks run in the order address, duplicate, register name, password; the first
            ' failure shows its message, focuses its box and stops.
            CMessageBox.ShowError("Common.ErrorRequired")
            txtIP.Focus()
            Return False
        End If

        ' The address checks read m_DeviceManagementInfo, which btnNext_Click has just filled from
        ' the boxes.
        If checkDuplicate(m_DeviceManagementInfo.HostAddress) Then
            CMessageBox.ShowError("Common.ErrorConflictedAddress")
            txtIP.Focus()
            Return False
        End If

        ' 管理用登録名が入力されていない場合、エラー
        If txtRegisterName.Text.Equals("") = True Then
            CMessageBox.ShowError("Common.ErrorRequired")
            txtRegisterName.Focus()
            Return False
        End If

        If txtAdminPassword.Text.Equals(txtAdminPasswordConfirm.Text) = False Then
            CMessageBox.ShowError("Common.ErrorPasswordMismatch")
            txtAdminPassword.Focus()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' アクセス制御詳細ダイアログ上での重複チェックを行う
    ''' </summary>
    ''' <param name="ip">IPアドレス文字列</param>
    ''' <returns>True:重複あり<br/>False:重複なし</returns>
    ''' <remarks>
    ''' アクセス制御詳細ダイアログ上に登録されている装置を精査し、受け取ったIPアドレスと重複がないか調べる。
    ''' </remarks>
    ''' <history>
    ''' [2015/09/15] 検証結果・検収結果フィードバック対応
    ''' [2015/09/15] 修正前IPが含まれている場合、FALSEを返す
    ''' </history>
    Private Function checkDuplicate(ByVal ip As String) As Boolean
        For i As Integer = 0 To Me.m_RegisteredDeviceManagementInfoList.Count - 1
            If Me.m_RegisteredDeviceManagementInfoList.Item(i).HostAddress.Equals(ip) AndAlso Not ip.Equals(Me.m_BeforeHostAddress) Then
                Return True
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Blocks the calling thread for 500 ms.
    ''' </summary>
    Private Sub dummyProcess()
        ' ダミー処理（アクセス制御ファイル設定処理）
        Thread.Sleep(500)

    End Sub

    Private Sub btnDetailSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailSetting_AcsD.Click
        ' 詳細設定ダイアログを呼び出す
        Using dlg As New FCommunicationSetting
            ' The child dialog edits a copy, so cancelling leaves this entry unchanged.
            dlg.DeviceManagementInfoData = m_DeviceManagementInfo.Copy
            dlg.StartPosition = FormStartPosition.CenterParent
            CFormUtility.SetChildFormPosition(Me, dlg)

            If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then
                Return
            End If

            ' The boxes are not refreshed, so the next Next click writes the current box values
            ' over these fields. Only fields that the boxes do not cover keep the child dialog's
            ' values.
            m_DeviceManagementInfo = dlg.DeviceManagementInfoData
        End Using

    End Sub

End Class
End Namespace
