Namespace Core.DeviceManagement.Detail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCommunicationSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPort_Acs = New System.Windows.Forms.Label
        Me.lblSslPort_Acs = New System.Windows.Forms.Label
        Me.lblPassword_Acs = New System.Windows.Forms.Label
        Me.lblUserName_Acs = New System.Windows.Forms.Label
        Me.lblPasswordConfirm_Acs = New System.Windows.Forms.Label
        Me.grpPortSetting = New System.Windows.Forms.GroupBox
        Me.lblPort2_No = New System.Windows.Forms.Label
        Me.lblPort1_No = New System.Windows.Forms.Label
        Me.txtOpenAPISslPort = New System.Windows.Forms.TextBox
        Me.txtOpenApiPort = New System.Windows.Forms.TextBox
        Me.lblPortDescription = New System.Windows.Forms.Label
        Me.grpUserSetting = New System.Windows.Forms.GroupBox
        Me.pnlPassword = New System.Windows.Forms.Panel
        Me.txtOpenApiPasswordConfirm = New System.Windows.Forms.TextBox
        Me.txtOpenApiUserName = New System.Windows.Forms.TextBox
        Me.txtOpenApiPassword = New System.Windows.Forms.TextBox
        Me.chkSavePassword_Acs = New System.Windows.Forms.CheckBox
        Me.lblUserDescription = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.grpPortSetting.SuspendLayout()
        Me.grpUserSetting.SuspendLayout()
        Me.pnlPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(358, 380)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(478, 380)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Tag = "76202"
        Me.btnCancel.Text = "キャンセル"
        '
        'lblPort_Acs
        '
        Me.lblPort_Acs.Location = New System.Drawing.Point(12, 79)
        Me.lblPort_Acs.Name = "lblPort_Acs"
        Me.lblPort_Acs.Size = New System.Drawing.Size(208, 23)
        Me.lblPort_Acs.TabIndex = 1
        Me.lblPort_Acs.Text = "OpenAPIポート:"
        '
        'lblSslPort_Acs
        '
        Me.lblSslPort_Acs.Location = New System.Drawing.Point(12, 118)
        Me.lblSslPort_Acs.Name = "lblSslPort_Acs"
        Me.lblSslPort_Acs.Size = New System.Drawing.Size(208, 23)
        Me.lblSslPort_Acs.TabIndex = 3
        Me.lblSslPort_Acs.Text = "SSL接続のOpenAPIポート:"
        '
        'lblPassword_Acs
        '
        Me.lblPassword_Acs.Location = New System.Drawing.Point(5, 47)
        Me.lblPassword_Acs.Name = "lblPassword_Acs"
        Me.lblPassword_Acs.Size = New System.Drawing.Size(208, 23)
        Me.lblPassword_Acs.TabIndex = 2
        Me.lblPassword_Acs.Text = "OpenAPIパスワード:"
        '
        'lblUserName_Acs
        '
        Me.lblUserName_Acs.Location = New System.Drawing.Point(5, 8)
        Me.lblUserName_Acs.Name = "lblUserName_Acs"
        Me.lblUserName_Acs.Size = New System.Drawing.Size(208, 23)
        Me.lblUserName_Acs.TabIndex = 0
        Me.lblUserName_Acs.Text = "OpenAPIユーザ名:"
        '
        'lblPasswordConfirm_Acs
        '
        Me.lblPasswordConfirm_Acs.Location = New System.Drawing.Point(5, 86)
        Me.lblPasswordConfirm_Acs.Name = "lblPasswordConfirm_Acs"
        Me.lblPasswordConfirm_Acs.Size = New System.Drawing.Size(208, 23)
        Me.lblPasswordConfirm_Acs.TabIndex = 4
        Me.lblPasswordConfirm_Acs.Text = "OpenAPIパスワード（確認）:"
        '
        'grpPortSetting
        '
        Me.grpPortSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPortSetting.Controls.Add(Me.lblPort2_No)
        Me.grpPortSetting.Controls.Add(Me.lblPort1_No)
        Me.grpPortSetting.Controls.Add(Me.txtOpenAPISslPort)
        Me.grpPortSetting.Controls.Add(Me.txtOpenApiPort)
        Me.grpPortSetting.Controls.Add(Me.lblPortDescription)
        Me.grpPortSetting.Controls.Add(Me.lblSslPort_Acs)
        Me.grpPortSetting.Controls.Add(Me.lblPort_Acs)
        Me.grpPortSetting.Location = New System.Drawing.Point(7, 5)
        Me.grpPortSetting.Name = "grpPortSetting"
        Me.grpPortSetting.Size = New System.Drawing.Size(582, 153)
        Me.grpPortSetting.TabIndex = 0
        Me.grpPortSetting.TabStop = False
        Me.grpPortSetting.Text = "IS-OpenAPI接続ポート"
        '
        'lblPort2_No
        '
        Me.lblPort2_No.Location = New System.Drawing.Point(288, 118)
        Me.lblPort2_No.Name = "lblPort2_No"
        Me.lblPort2_No.Size = New System.Drawing.Size(100, 23)
        Me.lblPort2_No.TabIndex = 6
        Me.lblPort2_No.Text = "(1-65535)"
        '
        'lblPort1_No
        '
        Me.lblPort1_No.Location = New System.Drawing.Point(288, 80)
        Me.lblPort1_No.Name = "lblPort1_No"
        Me.lblPort1_No.Size = New System.Drawing.Size(100, 23)
        Me.lblPort1_No.TabIndex = 5
        Me.lblPort1_No.Text = "(1-65535)"
        '
        'txtOpenAPISslPort
        '
        Me.txtOpenAPISslPort.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOpenAPISslPort.Location = New System.Drawing.Point(224, 120)
        Me.txtOpenAPISslPort.MaxLength = 5
        Me.txtOpenAPISslPort.Name = "txtOpenAPISslPort"
        Me.txtOpenAPISslPort.Size = New System.Drawing.Size(54, 19)
        Me.txtOpenAPISslPort.TabIndex = 4
        Me.txtOpenAPISslPort.Text = "50003"
        '
        'txtOpenApiPort
        '
        Me.txtOpenApiPort.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOpenApiPort.Location = New System.Drawing.Point(224, 81)
        Me.txtOpenApiPort.MaxLength = 5
        Me.txtOpenApiPort.Name = "txtOpenApiPort"
        Me.txtOpenApiPort.Size = New System.Drawing.Size(54, 19)
        Me.txtOpenApiPort.TabIndex = 2
        Me.txtOpenApiPort.Text = "50001"
        '
        'lblPortDescription
        '
        Me.lblPortDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPortDescription.Location = New System.Drawing.Point(6, 20)
        Me.lblPortDescription.Name = "lblPortDescription"
        Me.lblPortDescription.Size = New System.Drawing.Size(562, 50)
        Me.lblPortDescription.TabIndex = 0
        Me.lblPortDescription.Text = "通常はSNMPで取得しますので設定の必要はありません。装置のSNMPをオフにしていて、IS-OpenAPIのデフォルトのポート番号を変更している場合のみ入力して下さい。"
        '
        'grpUserSetting
        '
        Me.grpUserSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpUserSetting.Controls.Add(Me.pnlPassword)
        Me.grpUserSetting.Controls.Add(Me.chkSavePassword_Acs)
        Me.grpUserSetting.Controls.Add(Me.lblUserDescription)
        Me.grpUserSetting.Location = New System.Drawing.Point(7, 163)
        Me.grpUserSetting.Name = "grpUserSetting"
        Me.grpUserSetting.Size = New System.Drawing.Size(582, 203)
        Me.grpUserSetting.TabIndex = 1
        Me.grpUserSetting.TabStop = False
        Me.grpUserSetting.Text = "IS-OpenAPI接続設定"
        '
        'pnlPassword
        '
        Me.pnlPassword.Controls.Add(Me.lblPassword_Acs)
        Me.pnlPassword.Controls.Add(Me.txtOpenApiPasswordConfirm)
        Me.pnlPassword.Controls.Add(Me.lblPasswordConfirm_Acs)
        Me.pnlPassword.Controls.Add(Me.txtOpenApiUserName)
        Me.pnlPassword.Controls.Add(Me.lblUserName_Acs)
        Me.pnlPassword.Controls.Add(Me.txtOpenApiPassword)
        Me.pnlPassword.Location = New System.Drawing.Point(2, 79)
        Me.pnlPassword.Name = "pnlPassword"
        Me.pnlPassword.Size = New System.Drawing.Size(362, 115)
        Me.pnlPassword.TabIndex = 2
        '
        'txtOpenApiPasswordConfirm
        '
        Me.txtOpenApiPasswordConfirm.Location = New System.Drawing.Point(219, 84)
        Me.txtOpenApiPasswordConfirm.MaxLength = 64
        Me.txtOpenApiPasswordConfirm.Name = "txtOpenApiPasswordConfirm"
        Me.txtOpenApiPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOpenApiPasswordConfirm.Size = New System.Drawing.Size(100, 19)
        Me.txtOpenApiPasswordConfirm.TabIndex = 5
        '
        'txtOpenApiUserName
        '
        Me.txtOpenApiUserName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOpenApiUserName.Location = New System.Drawing.Point(219, 11)
        Me.txtOpenApiUserName.MaxLength = 64
        Me.txtOpenApiUserName.Name = "txtOpenApiUserName"
        Me.txtOpenApiUserName.Size = New System.Drawing.Size(100, 19)
        Me.txtOpenApiUserName.TabIndex = 1
        '
        'txtOpenApiPassword
        '
        Me.txtOpenApiPassword.Location = New System.Drawing.Point(219, 48)
        Me.txtOpenApiPassword.MaxLength = 64
        Me.txtOpenApiPassword.Name = "txtOpenApiPassword"
        Me.txtOpenApiPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOpenApiPassword.Size = New System.Drawing.Size(100, 19)
        Me.txtOpenApiPassword.TabIndex = 3
        '
        'chkSavePassword_Acs
        '
        Me.chkSavePassword_Acs.Location = New System.Drawing.Point(220, 50)
        Me.chkSavePassword_Acs.Name = "chkSavePassword_Acs"
        Me.chkSavePassword_Acs.Size = New System.Drawing.Size(355, 23)
        Me.chkSavePassword_Acs.TabIndex = 1
        Me.chkSavePassword_Acs.Text = "OpenAPIのユーザとパスワードを設定する。"
        '
        'lblUserDescription
        '
        Me.lblUserDescription.Location = New System.Drawing.Point(7, 20)
        Me.lblUserDescription.Name = "lblUserDescription"
        Me.lblUserDescription.Size = New System.Drawing.Size(568, 23)
        Me.lblUserDescription.TabIndex = 0
        Me.lblUserDescription.Text = "デフォルトでは設定されていません。変更した場合のみ入力して下さい。"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(13, 384)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 8
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FCommunicationSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.grpUserSetting)
        Me.Controls.Add(Me.grpPortSetting)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_EditRegDevice.html#Detail")
        Me.Name = "FCommunicationSetting"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "装置登録の詳細設定"
        Me.grpPortSetting.ResumeLayout(False)
        Me.grpPortSetting.PerformLayout()
        Me.grpUserSetting.ResumeLayout(False)
        Me.pnlPassword.ResumeLayout(False)
        Me.pnlPassword.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlPassword As System.Windows.Forms.Panel
    Friend WithEvents lblPort_Acs As System.Windows.Forms.Label
    Friend WithEvents lblSslPort_Acs As System.Windows.Forms.Label
    Friend WithEvents lblPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblUserName_Acs As System.Windows.Forms.Label
    Friend WithEvents lblPasswordConfirm_Acs As System.Windows.Forms.Label
    Friend WithEvents grpPortSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblPortDescription As System.Windows.Forms.Label
    Friend WithEvents grpUserSetting As System.Windows.Forms.GroupBox
    Friend WithEvents chkSavePassword_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblUserDescription As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Protected WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtOpenAPISslPort As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenApiPort As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenApiPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenApiUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenApiPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPort1_No As System.Windows.Forms.Label
    Friend WithEvents lblPort2_No As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
End Namespace
