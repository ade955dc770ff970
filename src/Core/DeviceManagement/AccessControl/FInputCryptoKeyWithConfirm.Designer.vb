Namespace Core.DeviceManagement.AccessControl

Partial Class FInputCryptoKeyWithConfirm
    Inherits System.Windows.Forms.Form

    'フォームは Dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblPasssword_Acs As System.Windows.Forms.Label
    Friend WithEvents txtPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswordConfirm_Acs As System.Windows.Forms.Label
    Friend WithEvents lblCryptoKeyComment As System.Windows.Forms.Label
    Friend WithEvents lblEditPasswordConfirm_Acs As System.Windows.Forms.Label
    Friend WithEvents lblEditPasssword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblEditCryptoKeyComment As System.Windows.Forms.Label
    Friend WithEvents txtEditPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtEditPassword As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblPasssword_Acs = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtPasswordConfirm = New System.Windows.Forms.TextBox
        Me.lblPasswordConfirm_Acs = New System.Windows.Forms.Label
        Me.lblCryptoKeyComment = New System.Windows.Forms.Label
        Me.txtEditPasswordConfirm = New System.Windows.Forms.TextBox
        Me.lblEditPasswordConfirm_Acs = New System.Windows.Forms.Label
        Me.txtEditPassword = New System.Windows.Forms.TextBox
        Me.lblEditPasssword_Acs = New System.Windows.Forms.Label
        Me.lblEditCryptoKeyComment = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblPasssword_Acs
        '
        Me.lblPasssword_Acs.Location = New System.Drawing.Point(6, 16)
        Me.lblPasssword_Acs.Name = "lblPasssword_Acs"
        Me.lblPasssword_Acs.Size = New System.Drawing.Size(162, 24)
        Me.lblPasssword_Acs.TabIndex = 0
        Me.lblPasssword_Acs.Tag = "29596"
        Me.lblPasssword_Acs.Text = "暗号化パスワード"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(170, 18)
        Me.txtPassword.MaxLength = 32
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(158, 19)
        Me.txtPassword.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(234, 182)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 26)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Tag = "02274"
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "40016")

        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(354, 182)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 26)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Tag = "02124"
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "40017")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(8, 188)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 10
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPasswordConfirm
        '
        Me.txtPasswordConfirm.Location = New System.Drawing.Point(170, 58)
        Me.txtPasswordConfirm.MaxLength = 32
        Me.txtPasswordConfirm.Name = "txtPasswordConfirm"
        Me.txtPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirm.Size = New System.Drawing.Size(158, 19)
        Me.txtPasswordConfirm.TabIndex = 3
        '
        'lblPasswordConfirm_Acs
        '
        Me.lblPasswordConfirm_Acs.Location = New System.Drawing.Point(6, 56)
        Me.lblPasswordConfirm_Acs.Name = "lblPasswordConfirm_Acs"
        Me.lblPasswordConfirm_Acs.Size = New System.Drawing.Size(162, 24)
        Me.lblPasswordConfirm_Acs.TabIndex = 2
        Me.lblPasswordConfirm_Acs.Tag = "29596"
        Me.lblPasswordConfirm_Acs.Text = "暗号化パスワード確認"
        '
        'lblCryptoKeyComment
        '
        Me.lblCryptoKeyComment.Location = New System.Drawing.Point(332, 18)
        Me.lblCryptoKeyComment.Name = "lblCryptoKeyComment"
        Me.lblCryptoKeyComment.Size = New System.Drawing.Size(138, 23)
        Me.lblCryptoKeyComment.TabIndex = 11
        Me.lblCryptoKeyComment.Text = "Label1"
        '
        'txtEditPasswordConfirm
        '
        Me.txtEditPasswordConfirm.Location = New System.Drawing.Point(170, 138)
        Me.txtEditPasswordConfirm.MaxLength = 32
        Me.txtEditPasswordConfirm.Name = "txtEditPasswordConfirm"
        Me.txtEditPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEditPasswordConfirm.Size = New System.Drawing.Size(158, 19)
        Me.txtEditPasswordConfirm.TabIndex = 7
        '
        'lblEditPasswordConfirm_Acs
        '
        Me.lblEditPasswordConfirm_Acs.Location = New System.Drawing.Point(6, 136)
        Me.lblEditPasswordConfirm_Acs.Name = "lblEditPasswordConfirm_Acs"
        Me.lblEditPasswordConfirm_Acs.Size = New System.Drawing.Size(162, 24)
        Me.lblEditPasswordConfirm_Acs.TabIndex = 6
        Me.lblEditPasswordConfirm_Acs.Tag = "29596"
        Me.lblEditPasswordConfirm_Acs.Text = "編集用パスワード確認"
        '
        'txtEditPassword
        '
        Me.txtEditPassword.Location = New System.Drawing.Point(170, 98)
        Me.txtEditPassword.MaxLength = 32
        Me.txtEditPassword.Name = "txtEditPassword"
        Me.txtEditPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEditPassword.Size = New System.Drawing.Size(158, 19)
        Me.txtEditPassword.TabIndex = 5
        '
        'lblEditPasssword_Acs
        '
        Me.lblEditPasssword_Acs.Location = New System.Drawing.Point(6, 96)
        Me.lblEditPasssword_Acs.Name = "lblEditPasssword_Acs"
        Me.lblEditPasssword_Acs.Size = New System.Drawing.Size(162, 24)
        Me.lblEditPasssword_Acs.TabIndex = 4
        Me.lblEditPasssword_Acs.Tag = "29596"
        Me.lblEditPasssword_Acs.Text = "編集用パスワード"
        '
        'lblEditCryptoKeyComment
        '
        Me.lblEditCryptoKeyComment.Location = New System.Drawing.Point(332, 96)
        Me.lblEditCryptoKeyComment.Name = "lblEditCryptoKeyComment"
        Me.lblEditCryptoKeyComment.Size = New System.Drawing.Size(138, 23)
        Me.lblEditCryptoKeyComment.TabIndex = 12
        Me.lblEditCryptoKeyComment.Text = "Label1"
        '
        'FInputCryptoKeyWithConfirm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 215)
        Me.Controls.Add(Me.lblEditCryptoKeyComment)
        Me.Controls.Add(Me.txtEditPasswordConfirm)
        Me.Controls.Add(Me.lblEditPasswordConfirm_Acs)
        Me.Controls.Add(Me.txtEditPassword)
        Me.Controls.Add(Me.lblEditPasssword_Acs)
        Me.Controls.Add(Me.lblCryptoKeyComment)
        Me.Controls.Add(Me.txtPasswordConfirm)
        Me.Controls.Add(Me.lblPasswordConfirm_Acs)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPasssword_Acs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_AccessRestrict.html#InputPWD")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "FInputCryptoKeyWithConfirm"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "03095"
        Me.Text = "パスワード設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
