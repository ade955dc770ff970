Namespace Core.Option.PasswordLock
Partial Class FProtectChangePassword
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtRetypePassword As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblNewPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblNewPasswordConfirm_Acs As System.Windows.Forms.Label
    Friend WithEvents lblPasswordDescription As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblPassword_Acs = New System.Windows.Forms.Label()
        Me.txtOldPassword = New System.Windows.Forms.TextBox()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.lblNewPassword_Acs = New System.Windows.Forms.Label()
        Me.txtRetypePassword = New System.Windows.Forms.TextBox()
        Me.lblNewPasswordConfirm_Acs = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.lblPasswordDescription = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblPassword_Acs
        '
        Me.lblPassword_Acs.Location = New System.Drawing.Point(8, 48)
        Me.lblPassword_Acs.Name = "lblPassword_Acs"
        Me.lblPassword_Acs.Size = New System.Drawing.Size(158, 28)
        Me.lblPassword_Acs.TabIndex = 1
        Me.lblPassword_Acs.Tag = "02803"
        Me.lblPassword_Acs.Text = "present password"
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Location = New System.Drawing.Point(172, 52)
        Me.txtOldPassword.MaxLength = 8
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.Size = New System.Drawing.Size(72, 19)
        Me.txtOldPassword.TabIndex = 2
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(172, 94)
        Me.txtNewPassword.MaxLength = 8
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(72, 19)
        Me.txtNewPassword.TabIndex = 4
        '
        'lblNewPassword_Acs
        '
        Me.lblNewPassword_Acs.Location = New System.Drawing.Point(8, 91)
        Me.lblNewPassword_Acs.Name = "lblNewPassword_Acs"
        Me.lblNewPassword_Acs.Size = New System.Drawing.Size(158, 28)
        Me.lblNewPassword_Acs.TabIndex = 3
        Me.lblNewPassword_Acs.Tag = "02882"
        Me.lblNewPassword_Acs.Text = "new password"
        '
        'txtRetypePassword
        '
        Me.txtRetypePassword.Location = New System.Drawing.Point(172, 138)
        Me.txtRetypePassword.MaxLength = 8
        Me.txtRetypePassword.Name = "txtRetypePassword"
        Me.txtRetypePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRetypePassword.Size = New System.Drawing.Size(72, 19)
        Me.txtRetypePassword.TabIndex = 6
        '
        'lblNewPasswordConfirm_Acs
        '
        Me.lblNewPasswordConfirm_Acs.Location = New System.Drawing.Point(8, 134)
        Me.lblNewPasswordConfirm_Acs.Name = "lblNewPasswordConfirm_Acs"
        Me.lblNewPasswordConfirm_Acs.Size = New System.Drawing.Size(158, 28)
        Me.lblNewPasswordConfirm_Acs.TabIndex = 5
        Me.lblNewPasswordConfirm_Acs.Tag = "02883"
        Me.lblNewPasswordConfirm_Acs.Text = "confirm new password"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(158, 179)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 26)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Tag = "02274"
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "40016")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(278, 179)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 26)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Tag = "02124"
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "40017")
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(376, 34)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Tag = "02806"
        Me.lblDescription.Text = "The password of the protection state release set up now is changed."
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(8, 176)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
        Me.lnkHelp.TabIndex = 9
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPasswordDescription
        '
        Me.lblPasswordDescription.Location = New System.Drawing.Point(254, 94)
        Me.lblPasswordDescription.Name = "lblPasswordDescription"
        Me.lblPasswordDescription.Size = New System.Drawing.Size(130, 28)
        Me.lblPasswordDescription.TabIndex = 10
        Me.lblPasswordDescription.Tag = "02882"
        Me.lblPasswordDescription.Text = "(ASCII 4-8 characters)"
        '
        'FProtectChangePassword
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 215)
        Me.Controls.Add(Me.lblPasswordDescription)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtRetypePassword)
        Me.Controls.Add(Me.lblNewPasswordConfirm_Acs)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.lblNewPassword_Acs)
        Me.Controls.Add(Me.txtOldPassword)
        Me.Controls.Add(Me.lblPassword_Acs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_PasswordLock.html")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "FProtectChangePassword"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "02359"
        Me.Text = "change apprication protect password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
