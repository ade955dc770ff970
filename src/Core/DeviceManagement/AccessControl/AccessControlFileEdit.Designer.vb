Namespace Core.DeviceManagement.AccessControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccessControlFileEdit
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

    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtIP As System.Windows.Forms.TextBox
    Friend WithEvents txtRegisterName As System.Windows.Forms.TextBox
    Friend WithEvents txtAdminPassword As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbGroupName As System.Windows.Forms.ComboBox
    Friend WithEvents lblHostAddress_Acs As System.Windows.Forms.Label
    Friend WithEvents lblGroupname_Acs As System.Windows.Forms.Label
    Friend WithEvents lblAdminPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents lblRegistName_Acs As System.Windows.Forms.Label
    Friend WithEvents btnPasswordConfirm_AcsD As System.Windows.Forms.Button
    Friend WithEvents grpAccessPermissionSetting As System.Windows.Forms.GroupBox
    Friend WithEvents chkAddress_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdminMode_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents chkAuthentication_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblAdminPasswordConfirm_Acs As System.Windows.Forms.Label
    Friend WithEvents btnDetailSetting_AcsD As System.Windows.Forms.Button
    Friend WithEvents txtAdminPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbModelName As System.Windows.Forms.ComboBox
    Friend WithEvents lblModelName_Acs As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccessControlFileEdit))
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblHostAddress_Acs = New System.Windows.Forms.Label()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.txtRegisterName = New System.Windows.Forms.TextBox()
        Me.txtAdminPassword = New System.Windows.Forms.TextBox()
        Me.lblGroupname_Acs = New System.Windows.Forms.Label()
        Me.lblAdminPassword_Acs = New System.Windows.Forms.Label()
        Me.lblRegistName_Acs = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPasswordConfirm_AcsD = New System.Windows.Forms.Button()
        Me.txtAdminPasswordConfirm = New System.Windows.Forms.TextBox()
        Me.grpAccessPermissionSetting = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.chkAddress_Acs = New System.Windows.Forms.CheckBox()
        Me.chkAdminMode_Acs = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.chkAuthentication_Acs = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblAdminPasswordConfirm_Acs = New System.Windows.Forms.Label()
        Me.cmbGroupName = New System.Windows.Forms.ComboBox()
        Me.btnDetailSetting_AcsD = New System.Windows.Forms.Button()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.cmbModelName = New System.Windows.Forms.ComboBox()
        Me.lblModelName_Acs = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpAccessPermissionSetting.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext.Location = New System.Drawing.Point(357, 11)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(108, 23)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(477, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        '
        'lblHostAddress_Acs
        '
        Me.lblHostAddress_Acs.Location = New System.Drawing.Point(4, 38)
        Me.lblHostAddress_Acs.Name = "lblHostAddress_Acs"
        Me.lblHostAddress_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblHostAddress_Acs.TabIndex = 2
        Me.lblHostAddress_Acs.Tag = ""
        Me.lblHostAddress_Acs.Text = "装置アドレス:"
        '
        'txtIP
        '
        Me.txtIP.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP.Location = New System.Drawing.Point(214, 40)
        Me.txtIP.MaxLength = 255
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(369, 19)
        Me.txtIP.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtIP, "装置のホスト名またはIPアドレスを入力して下さい。")
        '
        'txtRegisterName
        '
        Me.txtRegisterName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtRegisterName.Location = New System.Drawing.Point(214, 106)
        Me.txtRegisterName.MaxLength = 64
        Me.txtRegisterName.Name = "txtRegisterName"
        Me.txtRegisterName.Size = New System.Drawing.Size(369, 19)
        Me.txtRegisterName.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtRegisterName, "装置の管理用登録名を入力して下さい。")
        '
        'txtAdminPassword
        '
        Me.txtAdminPassword.Location = New System.Drawing.Point(214, 139)
        Me.txtAdminPassword.MaxLength = 64
        Me.txtAdminPassword.Name = "txtAdminPassword"
        Me.txtAdminPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAdminPassword.Size = New System.Drawing.Size(93, 19)
        Me.txtAdminPassword.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtAdminPassword, "装置の管理者パスワードを入力して下さい。")
        '
        'lblGroupname_Acs
        '
        Me.lblGroupname_Acs.Location = New System.Drawing.Point(4, 72)
        Me.lblGroupname_Acs.Name = "lblGroupname_Acs"
        Me.lblGroupname_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblGroupname_Acs.TabIndex = 4
        Me.lblGroupname_Acs.Tag = ""
        Me.lblGroupname_Acs.Text = "グループ名:"
        '
        'lblAdminPassword_Acs
        '
        Me.lblAdminPassword_Acs.Location = New System.Drawing.Point(4, 138)
        Me.lblAdminPassword_Acs.Name = "lblAdminPassword_Acs"
        Me.lblAdminPassword_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblAdminPassword_Acs.TabIndex = 8
        Me.lblAdminPassword_Acs.Tag = ""
        Me.lblAdminPassword_Acs.Text = "管理者パスワード:"
        '
        'lblRegistName_Acs
        '
        Me.lblRegistName_Acs.Location = New System.Drawing.Point(4, 104)
        Me.lblRegistName_Acs.Name = "lblRegistName_Acs"
        Me.lblRegistName_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblRegistName_Acs.TabIndex = 6
        Me.lblRegistName_Acs.Tag = ""
        Me.lblRegistName_Acs.Text = "登録名:"
        '
        'btnPasswordConfirm_AcsD
        '
        Me.btnPasswordConfirm_AcsD.Location = New System.Drawing.Point(373, 133)
        Me.btnPasswordConfirm_AcsD.Name = "btnPasswordConfirm_AcsD"
        Me.btnPasswordConfirm_AcsD.Size = New System.Drawing.Size(209, 29)
        Me.btnPasswordConfirm_AcsD.TabIndex = 12
        Me.btnPasswordConfirm_AcsD.Tag = ""
        Me.btnPasswordConfirm_AcsD.Text = "装置接続確認(&C)"
        Me.ToolTip1.SetToolTip(Me.btnPasswordConfirm_AcsD, "装置に接続し、パスワードを確認します。")
        '
        'txtAdminPasswordConfirm
        '
        Me.txtAdminPasswordConfirm.Location = New System.Drawing.Point(214, 172)
        Me.txtAdminPasswordConfirm.MaxLength = 64
        Me.txtAdminPasswordConfirm.Name = "txtAdminPasswordConfirm"
        Me.txtAdminPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAdminPasswordConfirm.Size = New System.Drawing.Size(93, 19)
        Me.txtAdminPasswordConfirm.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtAdminPasswordConfirm, "装置の管理者パスワードを入力して下さい。")
        '
        'grpAccessPermissionSetting
        '
        Me.grpAccessPermissionSetting.Controls.Add(Me.PictureBox3)
        Me.grpAccessPermissionSetting.Controls.Add(Me.chkAddress_Acs)
        Me.grpAccessPermissionSetting.Controls.Add(Me.chkAdminMode_Acs)
        Me.grpAccessPermissionSetting.Controls.Add(Me.PictureBox4)
        Me.grpAccessPermissionSetting.Controls.Add(Me.chkAuthentication_Acs)
        Me.grpAccessPermissionSetting.Controls.Add(Me.PictureBox1)
        Me.grpAccessPermissionSetting.Location = New System.Drawing.Point(9, 222)
        Me.grpAccessPermissionSetting.Name = "grpAccessPermissionSetting"
        Me.grpAccessPermissionSetting.Size = New System.Drawing.Size(355, 139)
        Me.grpAccessPermissionSetting.TabIndex = 1
        Me.grpAccessPermissionSetting.TabStop = False
        Me.grpAccessPermissionSetting.Text = "アクセスを許可する機能"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(12, 62)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(21, 23)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'chkAddress_Acs
        '
        Me.chkAddress_Acs.Checked = True
        Me.chkAddress_Acs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddress_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAddress_Acs.Location = New System.Drawing.Point(42, 94)
        Me.chkAddress_Acs.Name = "chkAddress_Acs"
        Me.chkAddress_Acs.Size = New System.Drawing.Size(306, 32)
        Me.chkAddress_Acs.TabIndex = 2
        Me.chkAddress_Acs.Text = "宛先設定"
        '
        'chkAdminMode_Acs
        '
        Me.chkAdminMode_Acs.Checked = True
        Me.chkAdminMode_Acs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminMode_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAdminMode_Acs.Location = New System.Drawing.Point(42, 20)
        Me.chkAdminMode_Acs.Name = "chkAdminMode_Acs"
        Me.chkAdminMode_Acs.Size = New System.Drawing.Size(306, 32)
        Me.chkAdminMode_Acs.TabIndex = 0
        Me.chkAdminMode_Acs.Text = "管理者設定"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(12, 96)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(21, 23)
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        '
        'chkAuthentication_Acs
        '
        Me.chkAuthentication_Acs.Checked = True
        Me.chkAuthentication_Acs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuthentication_Acs.Location = New System.Drawing.Point(42, 56)
        Me.chkAuthentication_Acs.Name = "chkAuthentication_Acs"
        Me.chkAuthentication_Acs.Size = New System.Drawing.Size(306, 32)
        Me.chkAuthentication_Acs.TabIndex = 1
        Me.chkAuthentication_Acs.Text = "認証設定"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 23)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'lblAdminPasswordConfirm_Acs
        '
        Me.lblAdminPasswordConfirm_Acs.Location = New System.Drawing.Point(4, 170)
        Me.lblAdminPasswordConfirm_Acs.Name = "lblAdminPasswordConfirm_Acs"
        Me.lblAdminPasswordConfirm_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblAdminPasswordConfirm_Acs.TabIndex = 10
        Me.lblAdminPasswordConfirm_Acs.Tag = ""
        Me.lblAdminPasswordConfirm_Acs.Text = "管理者パスワード確認用:"
        '
        'cmbGroupName
        '
        Me.cmbGroupName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupName.Location = New System.Drawing.Point(214, 72)
        Me.cmbGroupName.MaxLength = 64
        Me.cmbGroupName.Name = "cmbGroupName"
        Me.cmbGroupName.Size = New System.Drawing.Size(369, 20)
        Me.cmbGroupName.TabIndex = 5
        '
        'btnDetailSetting_AcsD
        '
        Me.btnDetailSetting_AcsD.Location = New System.Drawing.Point(373, 167)
        Me.btnDetailSetting_AcsD.Name = "btnDetailSetting_AcsD"
        Me.btnDetailSetting_AcsD.Size = New System.Drawing.Size(209, 29)
        Me.btnDetailSetting_AcsD.TabIndex = 13
        Me.btnDetailSetting_AcsD.Text = "詳細設定(&D)..."
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(10, 14)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 2
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbModelName
        '
        Me.cmbModelName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelName.Location = New System.Drawing.Point(214, 6)
        Me.cmbModelName.Name = "cmbModelName"
        Me.cmbModelName.Size = New System.Drawing.Size(369, 20)
        Me.cmbModelName.TabIndex = 1
        '
        'lblModelName_Acs
        '
        Me.lblModelName_Acs.Location = New System.Drawing.Point(4, 6)
        Me.lblModelName_Acs.Name = "lblModelName_Acs"
        Me.lblModelName_Acs.Size = New System.Drawing.Size(205, 28)
        Me.lblModelName_Acs.TabIndex = 0
        Me.lblModelName_Acs.Tag = ""
        Me.lblModelName_Acs.Text = "モデル名:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtRegisterName)
        Me.Panel1.Controls.Add(Me.txtAdminPassword)
        Me.Panel1.Controls.Add(Me.lblModelName_Acs)
        Me.Panel1.Controls.Add(Me.cmbModelName)
        Me.Panel1.Controls.Add(Me.lblAdminPassword_Acs)
        Me.Panel1.Controls.Add(Me.lblHostAddress_Acs)
        Me.Panel1.Controls.Add(Me.txtIP)
        Me.Panel1.Controls.Add(Me.lblAdminPasswordConfirm_Acs)
        Me.Panel1.Controls.Add(Me.cmbGroupName)
        Me.Panel1.Controls.Add(Me.btnDetailSetting_AcsD)
        Me.Panel1.Controls.Add(Me.lblGroupname_Acs)
        Me.Panel1.Controls.Add(Me.txtAdminPasswordConfirm)
        Me.Panel1.Controls.Add(Me.btnPasswordConfirm_AcsD)
        Me.Panel1.Controls.Add(Me.lblRegistName_Acs)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 206)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.lnkHelp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 374)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(594, 41)
        Me.Panel2.TabIndex = 2
        '
        'AccessControlFileEdit
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.grpAccessPermissionSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_AccessRestrict.html#Dev2")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccessControlFileEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アクセス制限ファイルの編集"
        Me.grpAccessPermissionSetting.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
