Namespace Core.Option.PasswordLock
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FProtectInitialSetting
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pnlProtectSetting As System.Windows.Forms.Panel
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmbTimeOut As System.Windows.Forms.ComboBox
    Friend WithEvents txtPasswordRetype As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription2 As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents rbtProtectOn_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rbtProtectOff_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents lblConfirmPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblPasswordDescription As System.Windows.Forms.Label
    Friend WithEvents lblPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblTimeout_Acs As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblDescription = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.rbtProtectOn_Acs = New System.Windows.Forms.RadioButton
        Me.rbtProtectOff_Acs = New System.Windows.Forms.RadioButton
        Me.pnlProtectSetting = New System.Windows.Forms.Panel
        Me.lblConfirmPassword_Acs = New System.Windows.Forms.Label
        Me.txtPasswordRetype = New System.Windows.Forms.TextBox
        Me.lblPasswordDescription = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblPassword_Acs = New System.Windows.Forms.Label
        Me.lblTimeout_Acs = New System.Windows.Forms.Label
        Me.cmbTimeOut = New System.Windows.Forms.ComboBox
        Me.lblDescription2 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.pnlProtectSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(4, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(466, 36)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Tag = "02402"
        Me.lblDescription.Text = "In order to protect this application, please perform a setup of a timeout, and a " & _
            "setup of a password. If timeout time is passed, a protection screen will be display" & _
            "ed.."
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(350, 295)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 26)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Tag = "02274"
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "40016")
        '
        'rbtProtectOn_Acs
        '
        Me.rbtProtectOn_Acs.Checked = True
        Me.rbtProtectOn_Acs.Location = New System.Drawing.Point(19, 95)
        Me.rbtProtectOn_Acs.Name = "rbtProtectOn_Acs"
        Me.rbtProtectOn_Acs.Size = New System.Drawing.Size(408, 20)
        Me.rbtProtectOn_Acs.TabIndex = 2
        Me.rbtProtectOn_Acs.TabStop = True
        Me.rbtProtectOn_Acs.Tag = "02604"
        Me.rbtProtectOn_Acs.Text = "use protect"
        '
        'rbtProtectOff_Acs
        '
        Me.rbtProtectOff_Acs.Location = New System.Drawing.Point(17, 254)
        Me.rbtProtectOff_Acs.Name = "rbtProtectOff_Acs"
        Me.rbtProtectOff_Acs.Size = New System.Drawing.Size(408, 20)
        Me.rbtProtectOff_Acs.TabIndex = 5
        Me.rbtProtectOff_Acs.Tag = "02603"
        Me.rbtProtectOff_Acs.Text = "Not use protect"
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
        Me.pnlProtectSetting.Location = New System.Drawing.Point(28, 120)
        Me.pnlProtectSetting.Name = "pnlProtectSetting"
        Me.pnlProtectSetting.Size = New System.Drawing.Size(444, 127)
        Me.pnlProtectSetting.TabIndex = 4
        '
        'lblConfirmPassword_Acs
        '
        Me.lblConfirmPassword_Acs.Location = New System.Drawing.Point(8, 88)
        Me.lblConfirmPassword_Acs.Name = "lblConfirmPassword_Acs"
        Me.lblConfirmPassword_Acs.Size = New System.Drawing.Size(174, 34)
        Me.lblConfirmPassword_Acs.TabIndex = 5
        Me.lblConfirmPassword_Acs.Tag = "02520"
        Me.lblConfirmPassword_Acs.Text = "confirm password"
        '
        'txtPasswordRetype
        '
        Me.txtPasswordRetype.Location = New System.Drawing.Point(185, 88)
        Me.txtPasswordRetype.MaxLength = 8
        Me.txtPasswordRetype.Name = "txtPasswordRetype"
        Me.txtPasswordRetype.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordRetype.Size = New System.Drawing.Size(72, 19)
        Me.txtPasswordRetype.TabIndex = 6
        '
        'lblPasswordDescription
        '
        Me.lblPasswordDescription.Location = New System.Drawing.Point(261, 48)
        Me.lblPasswordDescription.Name = "lblPasswordDescription"
        Me.lblPasswordDescription.Size = New System.Drawing.Size(179, 28)
        Me.lblPasswordDescription.TabIndex = 4
        Me.lblPasswordDescription.Tag = "02035"
        Me.lblPasswordDescription.Text = "(ASCII 4-8 characters)"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(185, 47)
        Me.txtPassword.MaxLength = 8
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(72, 19)
        Me.txtPassword.TabIndex = 3
        '
        'lblPassword_Acs
        '
        Me.lblPassword_Acs.Location = New System.Drawing.Point(9, 46)
        Me.lblPassword_Acs.Name = "lblPassword_Acs"
        Me.lblPassword_Acs.Size = New System.Drawing.Size(173, 34)
        Me.lblPassword_Acs.TabIndex = 2
        Me.lblPassword_Acs.Tag = "02522"
        Me.lblPassword_Acs.Text = "password:"
        '
        'lblTimeout_Acs
        '
        Me.lblTimeout_Acs.Location = New System.Drawing.Point(9, 7)
        Me.lblTimeout_Acs.Name = "lblTimeout_Acs"
        Me.lblTimeout_Acs.Size = New System.Drawing.Size(173, 33)
        Me.lblTimeout_Acs.TabIndex = 0
        Me.lblTimeout_Acs.Tag = "29157"
        Me.lblTimeout_Acs.Text = "timeout:"
        '
        'cmbTimeOut
        '
        Me.cmbTimeOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeOut.Location = New System.Drawing.Point(185, 8)
        Me.cmbTimeOut.Name = "cmbTimeOut"
        Me.cmbTimeOut.Size = New System.Drawing.Size(220, 20)
        Me.cmbTimeOut.TabIndex = 1
        '
        'lblDescription2
        '
        Me.lblDescription2.Location = New System.Drawing.Point(4, 42)
        Me.lblDescription2.Name = "lblDescription2"
        Me.lblDescription2.Size = New System.Drawing.Size(466, 50)
        Me.lblDescription2.TabIndex = 1
        Me.lblDescription2.Tag = "02408"
        Me.lblDescription2.Text = "This dialog is displayed only at the time of first time starting."
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(8, 292)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
        Me.lnkHelp.TabIndex = 0
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FProtectInitialSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(474, 335)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblDescription2)
        Me.Controls.Add(Me.pnlProtectSetting)
        Me.Controls.Add(Me.rbtProtectOff_Acs)
        Me.Controls.Add(Me.rbtProtectOn_Acs)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDescription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_PasswordLock.html")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Name = "FProtectInitialSetting"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "02364"
        Me.Text = "application protect setting"
        Me.pnlProtectSetting.ResumeLayout(False)
        Me.pnlProtectSetting.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
