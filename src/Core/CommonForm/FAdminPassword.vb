' Shows a dialog where a device's administrator password is entered, along with whether it is
' saved. The caller assigns the device info through TargetDeviceManagementInfo, and the form
' stores the result of its Copy. On load, the form fills read-only labels and both password boxes
' from that stored object. OK rejects mismatched entries only while the confirm box is enabled.
' Reading the property back writes the checkbox and password into the stored object and returns
' another Copy.
Namespace Core.CommonForm
Public Class FAdminPassword
    '入力するもの
    Private m_TargetDeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo

    Public Property TargetDeviceManagementInfo() As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo
        Get
            'パスワードを画面からデータクラスにコピー
            m_TargetDeviceManagementInfo.AdminInfo.SavePassword = chkSave_Acs.Checked
            ' Every read of the getter overwrites the stored password and save flag with whatever
            ' the controls hold at that moment.
            m_TargetDeviceManagementInfo.AdminInfo.Password = txtPassword.Text

            Return m_TargetDeviceManagementInfo.Copy
        End Get
        Set(ByVal Value As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo)
            m_TargetDeviceManagementInfo = Value.Copy
        End Set
    End Property

    Private Sub AdminPasswordInputView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '共通フォーム設定適用
        Library.CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        'コロン、セミコロンをつける
        Library.CFormUtility.AddColonMark(Me.Controls, lblTopDescription)

        '表示更新
        Call updateDisplay()
    End Sub

    ''' <summary>
    ''' The confirm box starts equal to the password, so an unchanged password passes the match
    ''' check in OK.
    ''' </summary>
    Private Sub updateDisplay()
        '表示更新
        If m_TargetDeviceManagementInfo Is Nothing Then
            ' If the property was never set before Load, the controls stay blank.
            Return
        End If

        '登録名称
        lblRegistName_No.Text = m_TargetDeviceManagementInfo.RegisterName
        'グループ名称
        lblGroupName_No.Text = m_TargetDeviceManagementInfo.GroupName
        'モデル名
        lblModelName_No.Text = m_TargetDeviceManagementInfo.ModelName
        '装置アドレス
        lblAddress_No.Text = m_TargetDeviceManagementInfo.HostAddress
        'SysName
        lblSysName_No.Text = m_TargetDeviceManagementInfo.SysName

        '管理者パスワード
        txtPassword.Text = m_TargetDeviceManagementInfo.AdminInfo.Password
        '管理者パスワード(確認)
        txtPasswordConfirm.Text = m_TargetDeviceManagementInfo.AdminInfo.Password

        '管理者パスワードを登録する/しない
        chkSave_Acs.Checked = m_TargetDeviceManagementInfo.AdminInfo.SavePassword
    End Sub

    Private Sub btnOK_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK_Acs.Click
        '無効な状態での比較はしない
        If txtPasswordConfirm.Enabled = True AndAlso txtPassword.Text.Equals(txtPasswordConfirm.Text) = False Then
            ' Setting None keeps the dialog open, so the user can correct the entry.
            Me.DialogResult = Windows.Forms.DialogResult.None

            'パスワードは確認用と一致する必要があります。
            Library.CMessageBox.ShowError("Common.ErrorPasswordMismatch")
            Exit Sub
        End If

        '管理者パスワード
        m_TargetDeviceManagementInfo.AdminInfo.Password = txtPassword.Text
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub chkSave_Acs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSave_Acs.CheckedChanged
        ' The confirm field is enabled only when saving is checked, and btnOK_Acs_Click compares
        ' the two entries only then; unchecked, any confirm text is ignored.
        If chkSave_Acs.Checked Then
            '有効
            txtPasswordConfirm.Enabled = True
            lblAdminPasswordConf_Acs.Enabled = True
        Else
            '無効
            txtPasswordConfirm.Enabled = False
            lblAdminPasswordConf_Acs.Enabled = False
        End If
    End Sub
End Class
End Namespace
