Namespace Core.DeviceManagement.UpdateDevice
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAutoIpSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblSourceIP = New System.Windows.Forms.Label()
        Me.lblSourceIPValue_No = New System.Windows.Forms.Label()
        Me.grpDestinationSetting = New System.Windows.Forms.GroupBox()
        Me.txtDefaultGateway = New System.Windows.Forms.TextBox()
        Me.lblDestDefaultGateway_Acs = New System.Windows.Forms.Label()
        Me.txtSubnetMask = New System.Windows.Forms.TextBox()
        Me.lblDestSubnetMask_Acs = New System.Windows.Forms.Label()
        Me.txtIPAddress = New System.Windows.Forms.TextBox()
        Me.lblDestIP_Acs = New System.Windows.Forms.Label()
        Me.lblModelNameValue_No = New System.Windows.Forms.Label()
        Me.lblModelName = New System.Windows.Forms.Label()
        Me.lblMacAddressValue_No = New System.Windows.Forms.Label()
        Me.lblMacAddress = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTopDescription = New System.Windows.Forms.Label()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.txtWriteCommunityname = New System.Windows.Forms.TextBox()
        Me.lblWriteCommunityName_Acs = New System.Windows.Forms.Label()
        Me.grpDevice = New System.Windows.Forms.GroupBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpDestinationSetting.SuspendLayout()
        Me.grpDevice.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSourceIP
        '
        Me.lblSourceIP.Location = New System.Drawing.Point(11, 18)
        Me.lblSourceIP.Name = "lblSourceIP"
        Me.lblSourceIP.Size = New System.Drawing.Size(187, 23)
        Me.lblSourceIP.TabIndex = 0
        Me.lblSourceIP.Text = "元のIP"
        '
        'lblSourceIPValue_No
        '
        Me.lblSourceIPValue_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSourceIPValue_No.Location = New System.Drawing.Point(203, 21)
        Me.lblSourceIPValue_No.Name = "lblSourceIPValue_No"
        Me.lblSourceIPValue_No.Size = New System.Drawing.Size(272, 19)
        Me.lblSourceIPValue_No.TabIndex = 1
        Me.lblSourceIPValue_No.Text = "Auto IP(169.254.30.39)"
        '
        'grpDestinationSetting
        '
        Me.grpDestinationSetting.Controls.Add(Me.txtDefaultGateway)
        Me.grpDestinationSetting.Controls.Add(Me.lblDestDefaultGateway_Acs)
        Me.grpDestinationSetting.Controls.Add(Me.txtSubnetMask)
        Me.grpDestinationSetting.Controls.Add(Me.lblDestSubnetMask_Acs)
        Me.grpDestinationSetting.Controls.Add(Me.txtIPAddress)
        Me.grpDestinationSetting.Controls.Add(Me.lblDestIP_Acs)
        Me.grpDestinationSetting.Location = New System.Drawing.Point(8, 183)
        Me.grpDestinationSetting.Name = "grpDestinationSetting"
        Me.grpDestinationSetting.Size = New System.Drawing.Size(332, 120)
        Me.grpDestinationSetting.TabIndex = 6
        Me.grpDestinationSetting.TabStop = False
        Me.grpDestinationSetting.Text = "新しい設定"
        '
        'txtDefaultGateway
        '
        Me.txtDefaultGateway.Location = New System.Drawing.Point(209, 90)
        Me.txtDefaultGateway.Name = "txtDefaultGateway"
        Me.txtDefaultGateway.Size = New System.Drawing.Size(107, 19)
        Me.txtDefaultGateway.TabIndex = 5
        Me.txtDefaultGateway.Text = "203.0.113.1"
        '
        'lblDestDefaultGateway_Acs
        '
        Me.lblDestDefaultGateway_Acs.Location = New System.Drawing.Point(8, 86)
        Me.lblDestDefaultGateway_Acs.Name = "lblDestDefaultGateway_Acs"
        Me.lblDestDefaultGateway_Acs.Size = New System.Drawing.Size(189, 23)
        Me.lblDestDefaultGateway_Acs.TabIndex = 4
        Me.lblDestDefaultGateway_Acs.Text = "デフォルトゲートウェイ"
        '
        'txtSubnetMask
        '
        Me.txtSubnetMask.Location = New System.Drawing.Point(209, 53)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.Size = New System.Drawing.Size(107, 19)
        Me.txtSubnetMask.TabIndex = 3
        Me.txtSubnetMask.Text = "255.255.255.0"
        '
        'lblDestSubnetMask_Acs
        '
        Me.lblDestSubnetMask_Acs.Location = New System.Drawing.Point(8, 53)
        Me.lblDestSubnetMask_Acs.Name = "lblDestSubnetMask_Acs"
        Me.lblDestSubnetMask_Acs.Size = New System.Drawing.Size(189, 23)
        Me.lblDestSubnetMask_Acs.TabIndex = 2
        Me.lblDestSubnetMask_Acs.Text = "サブネットマスク"
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Location = New System.Drawing.Point(209, 24)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.Size = New System.Drawing.Size(107, 19)
        Me.txtIPAddress.TabIndex = 1
        '
        'lblDestIP_Acs
        '
        Me.lblDestIP_Acs.Location = New System.Drawing.Point(8, 20)
        Me.lblDestIP_Acs.Name = "lblDestIP_Acs"
        Me.lblDestIP_Acs.Size = New System.Drawing.Size(189, 23)
        Me.lblDestIP_Acs.TabIndex = 0
        Me.lblDestIP_Acs.Text = "IPアドレス"
        '
        'lblModelNameValue_No
        '
        Me.lblModelNameValue_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblModelNameValue_No.Location = New System.Drawing.Point(203, 53)
        Me.lblModelNameValue_No.Name = "lblModelNameValue_No"
        Me.lblModelNameValue_No.Size = New System.Drawing.Size(272, 19)
        Me.lblModelNameValue_No.TabIndex = 3
        Me.lblModelNameValue_No.Text = "750"
        '
        'lblModelName
        '
        Me.lblModelName.Location = New System.Drawing.Point(11, 50)
        Me.lblModelName.Name = "lblModelName"
        Me.lblModelName.Size = New System.Drawing.Size(187, 23)
        Me.lblModelName.TabIndex = 2
        Me.lblModelName.Text = "モデル名:"
        '
        'lblMacAddressValue_No
        '
        Me.lblMacAddressValue_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMacAddressValue_No.Location = New System.Drawing.Point(203, 85)
        Me.lblMacAddressValue_No.Name = "lblMacAddressValue_No"
        Me.lblMacAddressValue_No.Size = New System.Drawing.Size(272, 19)
        Me.lblMacAddressValue_No.TabIndex = 5
        Me.lblMacAddressValue_No.Text = "00:0B:CA:74:12:34"
        '
        'lblMacAddress
        '
        Me.lblMacAddress.Location = New System.Drawing.Point(11, 82)
        Me.lblMacAddress.Name = "lblMacAddress"
        Me.lblMacAddress.Size = New System.Drawing.Size(187, 23)
        Me.lblMacAddress.TabIndex = 4
        Me.lblMacAddress.Text = "MACアドレス:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(328, 377)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(452, 377)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        '
        'lblTopDescription
        '
        Me.lblTopDescription.Location = New System.Drawing.Point(8, 7)
        Me.lblTopDescription.Name = "lblTopDescription"
        Me.lblTopDescription.Size = New System.Drawing.Size(578, 36)
        Me.lblTopDescription.TabIndex = 9
        Me.lblTopDescription.Text = "Auto IPで割り当てられたIPアドレスのままでは、PSDAから装置へのアクセスができません。IPアドレスを設定して下さい。"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(8, 381)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 11
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWriteCommunityname
        '
        Me.txtWriteCommunityname.Location = New System.Drawing.Point(216, 317)
        Me.txtWriteCommunityname.Name = "txtWriteCommunityname"
        Me.txtWriteCommunityname.Size = New System.Drawing.Size(108, 19)
        Me.txtWriteCommunityname.TabIndex = 13
        Me.txtWriteCommunityname.Text = "private"
        '
        'lblWriteCommunityName_Acs
        '
        Me.lblWriteCommunityName_Acs.Location = New System.Drawing.Point(15, 313)
        Me.lblWriteCommunityName_Acs.Name = "lblWriteCommunityName_Acs"
        Me.lblWriteCommunityName_Acs.Size = New System.Drawing.Size(190, 23)
        Me.lblWriteCommunityName_Acs.TabIndex = 12
        Me.lblWriteCommunityName_Acs.Text = "Write Community Name"
        '
        'grpDevice
        '
        Me.grpDevice.Controls.Add(Me.lblSourceIP)
        Me.grpDevice.Controls.Add(Me.lblModelNameValue_No)
        Me.grpDevice.Controls.Add(Me.lblModelName)
        Me.grpDevice.Controls.Add(Me.lblMacAddressValue_No)
        Me.grpDevice.Controls.Add(Me.lblMacAddress)
        Me.grpDevice.Controls.Add(Me.lblSourceIPValue_No)
        Me.grpDevice.Location = New System.Drawing.Point(8, 53)
        Me.grpDevice.Name = "grpDevice"
        Me.grpDevice.Size = New System.Drawing.Size(564, 121)
        Me.grpDevice.TabIndex = 14
        Me.grpDevice.TabStop = False
        Me.grpDevice.Text = "装置"
        '
        'FAutoIpSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.grpDevice)
        Me.Controls.Add(Me.txtWriteCommunityname)
        Me.Controls.Add(Me.lblWriteCommunityName_Acs)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblTopDescription)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpDestinationSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_RegDevice.html#Search2")
        Me.Name = "FAutoIpSetting"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.Text = "IPアドレス設定"
        Me.grpDestinationSetting.ResumeLayout(False)
        Me.grpDestinationSetting.PerformLayout()
        Me.grpDevice.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblSourceIP As System.Windows.Forms.Label
    Friend WithEvents lblSourceIPValue_No As System.Windows.Forms.Label
    Friend WithEvents grpDestinationSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblDestDefaultGateway_Acs As System.Windows.Forms.Label
    Friend WithEvents lblDestSubnetMask_Acs As System.Windows.Forms.Label
    Friend WithEvents lblDestIP_Acs As System.Windows.Forms.Label
    Friend WithEvents lblModelNameValue_No As System.Windows.Forms.Label
    Friend WithEvents lblModelName As System.Windows.Forms.Label
    Friend WithEvents lblMacAddressValue_No As System.Windows.Forms.Label
    Friend WithEvents lblMacAddress As System.Windows.Forms.Label
    Friend WithEvents txtDefaultGateway As System.Windows.Forms.TextBox
    Friend WithEvents txtSubnetMask As System.Windows.Forms.TextBox
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtWriteCommunityname As System.Windows.Forms.TextBox
    Friend WithEvents lblWriteCommunityName_Acs As System.Windows.Forms.Label
    Friend WithEvents grpDevice As System.Windows.Forms.GroupBox
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblTopDescription As System.Windows.Forms.Label
End Class
End Namespace
