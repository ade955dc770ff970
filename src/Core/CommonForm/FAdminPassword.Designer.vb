Namespace Core.CommonForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAdminPassword
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel_Acs As System.Windows.Forms.Button
    Friend WithEvents btnOK_Acs As System.Windows.Forms.Button
    Friend WithEvents chkSave_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblGroupName_No As System.Windows.Forms.Label
    Friend WithEvents lblSysName_No As System.Windows.Forms.Label
    Friend WithEvents lblAddress_No As System.Windows.Forms.Label
    Friend WithEvents lblModelName_No As System.Windows.Forms.Label
    Friend WithEvents lblAdminPasswordConf_Acs As System.Windows.Forms.Label
    Friend WithEvents lblSysname As System.Windows.Forms.Label
    Friend WithEvents lblDeviceAddr As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents lblAdminPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents txtPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblTopDescription As System.Windows.Forms.Label
    Friend WithEvents lblRegistName_No As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtPasswordConfirm = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblAdminPasswordConf_Acs = New System.Windows.Forms.Label
        Me.lblGroupName_No = New System.Windows.Forms.Label
        Me.lblSysName_No = New System.Windows.Forms.Label
        Me.lblSysname = New System.Windows.Forms.Label
        Me.lblAddress_No = New System.Windows.Forms.Label
        Me.lblModelName_No = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.lblDeviceAddr = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblGroup = New System.Windows.Forms.Label
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancel_Acs = New System.Windows.Forms.Button
        Me.btnOK_Acs = New System.Windows.Forms.Button
        Me.lblTopDescription = New System.Windows.Forms.Label
        Me.chkSave_Acs = New System.Windows.Forms.CheckBox
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.lblAdminPassword_Acs = New System.Windows.Forms.Label
        Me.lblRegistName_No = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtPasswordConfirm
        '
        Me.txtPasswordConfirm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPasswordConfirm.Enabled = False
        Me.txtPasswordConfirm.Location = New System.Drawing.Point(268, 284)
        Me.txtPasswordConfirm.MaxLength = 64
        Me.txtPasswordConfirm.Name = "txtPasswordConfirm"
        Me.txtPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirm.Size = New System.Drawing.Size(224, 19)
        Me.txtPasswordConfirm.TabIndex = 15
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(268, 248)
        Me.txtPassword.MaxLength = 64
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(224, 19)
        Me.txtPassword.TabIndex = 13
        '
        'lblAdminPasswordConf_Acs
        '
        Me.lblAdminPasswordConf_Acs.Location = New System.Drawing.Point(13, 284)
        Me.lblAdminPasswordConf_Acs.Name = "lblAdminPasswordConf_Acs"
        Me.lblAdminPasswordConf_Acs.Size = New System.Drawing.Size(253, 26)
        Me.lblAdminPasswordConf_Acs.TabIndex = 14
        Me.lblAdminPasswordConf_Acs.Tag = "02957"
        Me.lblAdminPasswordConf_Acs.Text = "管理者パスワード(確認):"
        '
        'lblGroupName_No
        '
        Me.lblGroupName_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGroupName_No.Location = New System.Drawing.Point(268, 69)
        Me.lblGroupName_No.Name = "lblGroupName_No"
        Me.lblGroupName_No.Size = New System.Drawing.Size(308, 23)
        Me.lblGroupName_No.TabIndex = 4
        Me.lblGroupName_No.Text = "Label7"
        '
        'lblSysName_No
        '
        Me.lblSysName_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSysName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSysName_No.Location = New System.Drawing.Point(268, 174)
        Me.lblSysName_No.Name = "lblSysName_No"
        Me.lblSysName_No.Size = New System.Drawing.Size(308, 23)
        Me.lblSysName_No.TabIndex = 10
        Me.lblSysName_No.Text = "Label7"
        '
        'lblSysname
        '
        Me.lblSysname.Location = New System.Drawing.Point(13, 174)
        Me.lblSysname.Name = "lblSysname"
        Me.lblSysname.Size = New System.Drawing.Size(253, 26)
        Me.lblSysname.TabIndex = 9
        Me.lblSysname.Tag = ""
        Me.lblSysname.Text = "SysName:"
        '
        'lblAddress_No
        '
        Me.lblAddress_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddress_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress_No.Location = New System.Drawing.Point(268, 139)
        Me.lblAddress_No.Name = "lblAddress_No"
        Me.lblAddress_No.Size = New System.Drawing.Size(308, 23)
        Me.lblAddress_No.TabIndex = 8
        Me.lblAddress_No.Text = "Label7"
        '
        'lblModelName_No
        '
        Me.lblModelName_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblModelName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblModelName_No.Location = New System.Drawing.Point(268, 104)
        Me.lblModelName_No.Name = "lblModelName_No"
        Me.lblModelName_No.Size = New System.Drawing.Size(308, 23)
        Me.lblModelName_No.TabIndex = 6
        Me.lblModelName_No.Text = "Label6"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'lblDeviceAddr
        '
        Me.lblDeviceAddr.Location = New System.Drawing.Point(13, 139)
        Me.lblDeviceAddr.Name = "lblDeviceAddr"
        Me.lblDeviceAddr.Size = New System.Drawing.Size(253, 27)
        Me.lblDeviceAddr.TabIndex = 7
        Me.lblDeviceAddr.Tag = ""
        Me.lblDeviceAddr.Text = "装置アドレス:"
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(13, 104)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(253, 26)
        Me.lblModel.TabIndex = 5
        Me.lblModel.Tag = ""
        Me.lblModel.Text = "モデル名"
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(13, 69)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(253, 27)
        Me.lblGroup.TabIndex = 3
        Me.lblGroup.Tag = ""
        Me.lblGroup.Text = "登録グループ名:"
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Location = New System.Drawing.Point(13, 34)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(253, 26)
        Me.lblIPAddress.TabIndex = 1
        Me.lblIPAddress.Tag = ""
        Me.lblIPAddress.Text = "登録名:"
        '
        'btnCancel_Acs
        '
        Me.btnCancel_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel_Acs.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel_Acs.Location = New System.Drawing.Point(476, 382)
        Me.btnCancel_Acs.Name = "btnCancel_Acs"
        Me.btnCancel_Acs.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel_Acs.TabIndex = 17
        Me.btnCancel_Acs.Tag = "02124"
        Me.btnCancel_Acs.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel_Acs, "40017")
        '
        'btnOK_Acs
        '
        Me.btnOK_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK_Acs.Location = New System.Drawing.Point(360, 382)
        Me.btnOK_Acs.Name = "btnOK_Acs"
        Me.btnOK_Acs.Size = New System.Drawing.Size(108, 23)
        Me.btnOK_Acs.TabIndex = 16
        Me.btnOK_Acs.Tag = "02274"
        Me.btnOK_Acs.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK_Acs, "40016")
        '
        'lblTopDescription
        '
        Me.lblTopDescription.Location = New System.Drawing.Point(4, 4)
        Me.lblTopDescription.Name = "lblTopDescription"
        Me.lblTopDescription.Size = New System.Drawing.Size(572, 23)
        Me.lblTopDescription.TabIndex = 0
        Me.lblTopDescription.Text = "次の装置の管理者パスワードを入力して下さい。"
        '
        'chkSave_Acs
        '
        Me.chkSave_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSave_Acs.Location = New System.Drawing.Point(268, 210)
        Me.chkSave_Acs.Name = "chkSave_Acs"
        Me.chkSave_Acs.Size = New System.Drawing.Size(285, 24)
        Me.chkSave_Acs.TabIndex = 11
        Me.chkSave_Acs.Text = "保存する"
        '
        'lnkHelp
        '
        Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(13, 380)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 18)
        Me.lnkHelp.TabIndex = 18
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdminPassword_Acs
        '
        Me.lblAdminPassword_Acs.Location = New System.Drawing.Point(13, 248)
        Me.lblAdminPassword_Acs.Name = "lblAdminPassword_Acs"
        Me.lblAdminPassword_Acs.Size = New System.Drawing.Size(253, 26)
        Me.lblAdminPassword_Acs.TabIndex = 12
        Me.lblAdminPassword_Acs.Tag = "02957"
        Me.lblAdminPassword_Acs.Text = "管理者パスワード:"
        '
        'lblRegistName_No
        '
        Me.lblRegistName_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRegistName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegistName_No.Location = New System.Drawing.Point(268, 34)
        Me.lblRegistName_No.Name = "lblRegistName_No"
        Me.lblRegistName_No.Size = New System.Drawing.Size(308, 23)
        Me.lblRegistName_No.TabIndex = 2
        Me.lblRegistName_No.Text = "Label7"
        '
        'FAdminPassword
        '
        Me.AcceptButton = Me.btnOK_Acs
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel_Acs
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.lblAdminPasswordConf_Acs)
        Me.Controls.Add(Me.lblRegistName_No)
        Me.Controls.Add(Me.lblGroupName_No)
        Me.Controls.Add(Me.lblSysName_No)
        Me.Controls.Add(Me.lblSysname)
        Me.Controls.Add(Me.lblAddress_No)
        Me.Controls.Add(Me.lblModelName_No)
        Me.Controls.Add(Me.lblDeviceAddr)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.lblIPAddress)
        Me.Controls.Add(Me.btnCancel_Acs)
        Me.Controls.Add(Me.btnOK_Acs)
        Me.Controls.Add(Me.lblTopDescription)
        Me.Controls.Add(Me.chkSave_Acs)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblAdminPassword_Acs)
        Me.Controls.Add(Me.txtPasswordConfirm)
        Me.Controls.Add(Me.txtPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_EditRegDevice.html#adminpassword")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAdminPassword"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "管理者パスワード入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
