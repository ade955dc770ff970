Namespace Core.Option.PasswordLock

    Partial Class FProtectOn
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.pnlProtectSetting = New System.Windows.Forms.Panel()
            Me.lblConfirmPassword_Acs = New System.Windows.Forms.Label()
            Me.txtPasswordRetype = New System.Windows.Forms.TextBox()
            Me.lblPasswordDescription = New System.Windows.Forms.Label()
            Me.txtPassword = New System.Windows.Forms.TextBox()
            Me.lblPassword_Acs = New System.Windows.Forms.Label()
            Me.lblTimeout_Acs = New System.Windows.Forms.Label()
            Me.cmbTimeOut = New System.Windows.Forms.ComboBox()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.lnkHelp = New System.Windows.Forms.LinkLabel()
            Me.lblDescription = New System.Windows.Forms.Label()
            Me.pnlProtectSetting.SuspendLayout()
            Me.SuspendLayout()
            '
            'btnOK
            '
            Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnOK.Location = New System.Drawing.Point(158, 179)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(108, 26)
            Me.btnOK.TabIndex = 2
            Me.btnOK.Tag = "02274"
            Me.btnOK.Text = "OK"
            Me.ToolTip1.SetToolTip(Me.btnOK, "40016")
            '
            'pnlProtectSetting
            '
            Me.pnlProtectSetting.Controls.Add(Me.lblConfirmPassword_Acs)
            Me.pnlProtectSetting.Controls.Add(Me.txtPasswordRetype)
            Me.pnlProtectSetting.Controls.Add(Me.lblPasswordDescription)
            Me.pnlProtectSetting.Controls.Add(Me.txtPassword)
            Me.pnlProtectSetting.Controls.Add(Me.lblPassword_Acs)
            Me.pnlProtectSetting.Controls.Add(Me.lblTimeout_Acs)
            Me.pnlProtectSetting.Controls.Add(Me.cmbTimeOut)
            Me.pnlProtectSetting.Location = New System.Drawing.Point(2, 63)
            Me.pnlProtectSetting.Name = "pnlProtectSetting"
            Me.pnlProtectSetting.Size = New System.Drawing.Size(386, 107)
            Me.pnlProtectSetting.TabIndex = 1
            '
            'lblConfirmPassword_Acs
            '
            Me.lblConfirmPassword_Acs.Location = New System.Drawing.Point(8, 40)
            Me.lblConfirmPassword_Acs.Name = "lblConfirmPassword_Acs"
            Me.lblConfirmPassword_Acs.Size = New System.Drawing.Size(148, 26)
            Me.lblConfirmPassword_Acs.TabIndex = 3
            Me.lblConfirmPassword_Acs.Tag = "29190"
            Me.lblConfirmPassword_Acs.Text = "confirm password"
            '
            'txtPasswordRetype
            '
            Me.txtPasswordRetype.Location = New System.Drawing.Point(158, 38)
            Me.txtPasswordRetype.MaxLength = 8
            Me.txtPasswordRetype.Name = "txtPasswordRetype"
            Me.txtPasswordRetype.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.txtPasswordRetype.Size = New System.Drawing.Size(68, 19)
            Me.txtPasswordRetype.TabIndex = 4
            '
            'lblPasswordDescription
            '
            Me.lblPasswordDescription.Location = New System.Drawing.Point(230, 10)
            Me.lblPasswordDescription.Name = "lblPasswordDescription"
            Me.lblPasswordDescription.Size = New System.Drawing.Size(152, 28)
            Me.lblPasswordDescription.TabIndex = 2
            Me.lblPasswordDescription.Tag = "29009"
            Me.lblPasswordDescription.Text = "(ASCII 4-8 characters)"
            '
            'txtPassword
            '
            Me.txtPassword.Location = New System.Drawing.Point(158, 10)
            Me.txtPassword.MaxLength = 8
            Me.txtPassword.Name = "txtPassword"
            Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.txtPassword.Size = New System.Drawing.Size(68, 19)
            Me.txtPassword.TabIndex = 1
            '
            'lblPassword_Acs
            '
            Me.lblPassword_Acs.Location = New System.Drawing.Point(8, 10)
            Me.lblPassword_Acs.Name = "lblPassword_Acs"
            Me.lblPassword_Acs.Size = New System.Drawing.Size(148, 26)
            Me.lblPassword_Acs.TabIndex = 0
            Me.lblPassword_Acs.Tag = "29191"
            Me.lblPassword_Acs.Text = "password:"
            '
            'lblTimeout_Acs
            '
            Me.lblTimeout_Acs.Location = New System.Drawing.Point(8, 70)
            Me.lblTimeout_Acs.Name = "lblTimeout_Acs"
            Me.lblTimeout_Acs.Size = New System.Drawing.Size(148, 26)
            Me.lblTimeout_Acs.TabIndex = 5
            Me.lblTimeout_Acs.Tag = "02445"
            Me.lblTimeout_Acs.Text = "timeout:"
            '
            'cmbTimeOut
            '
            Me.cmbTimeOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbTimeOut.Location = New System.Drawing.Point(158, 70)
            Me.cmbTimeOut.Name = "cmbTimeOut"
            Me.cmbTimeOut.Size = New System.Drawing.Size(172, 20)
            Me.cmbTimeOut.TabIndex = 6
            '
            'btnCancel
            '
            Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(278, 179)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(108, 26)
            Me.btnCancel.TabIndex = 3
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
            Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
            Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            Me.lnkHelp.Location = New System.Drawing.Point(6, 180)
            Me.lnkHelp.Name = "lnkHelp"
            Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
            Me.lnkHelp.TabIndex = 4
            Me.lnkHelp.TabStop = True
            Me.lnkHelp.Tag = "02611"
            Me.lnkHelp.Text = "Help"
            Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lblDescription
            '
            Me.lblDescription.Location = New System.Drawing.Point(4, 4)
            Me.lblDescription.Name = "lblDescription"
            Me.lblDescription.Size = New System.Drawing.Size(386, 54)
            Me.lblDescription.TabIndex = 0
            Me.lblDescription.Tag = "29147"
            Me.lblDescription.Text = "In order to protect this application, please perform a setup of a timeout, and a " &
    "setup of a password. If timeout time is passed, a protection screen will be disp" &
    "layed.."
            '
            'FProtectOn
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(394, 215)
            Me.Controls.Add(Me.lnkHelp)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.pnlProtectSetting)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.lblDescription)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_PasswordLock.html")
            Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
            Me.Name = "FProtectOn"
            Me.HelpProvider1.SetShowHelp(Me, True)
            Me.ShowInTaskbar = False
            Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Tag = "29141"
            Me.Text = "application protect setting"
            Me.pnlProtectSetting.ResumeLayout(False)
            Me.pnlProtectSetting.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents pnlProtectSetting As System.Windows.Forms.Panel
        Friend WithEvents txtPassword As System.Windows.Forms.TextBox
        Friend WithEvents cmbTimeOut As System.Windows.Forms.ComboBox
        Friend WithEvents txtPasswordRetype As System.Windows.Forms.TextBox
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
        Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
        Friend WithEvents lblConfirmPassword_Acs As System.Windows.Forms.Label
        Friend WithEvents lblPasswordDescription As System.Windows.Forms.Label
        Friend WithEvents lblPassword_Acs As System.Windows.Forms.Label
        Friend WithEvents lblTimeout_Acs As System.Windows.Forms.Label
        Friend WithEvents lblDescription As System.Windows.Forms.Label

    End Class
End Namespace
