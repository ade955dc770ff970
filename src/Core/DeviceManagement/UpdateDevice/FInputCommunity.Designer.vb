Namespace Core.DeviceManagement.UpdateDevice
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FInputCommunity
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

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCommunityName_Acs As System.Windows.Forms.Label
    Friend WithEvents lblTopDescription As System.Windows.Forms.Label
    Friend WithEvents txtWriteCommunityName As System.Windows.Forms.TextBox
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtWriteCommunityName = New System.Windows.Forms.TextBox
        Me.lblCommunityName_Acs = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTopDescription = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'txtWriteCommunityName
        '
        Me.txtWriteCommunityName.Location = New System.Drawing.Point(160, 67)
        Me.txtWriteCommunityName.Name = "txtWriteCommunityName"
        Me.txtWriteCommunityName.Size = New System.Drawing.Size(199, 19)
        Me.txtWriteCommunityName.TabIndex = 1
        '
        'lblCommunityName_Acs
        '
        Me.lblCommunityName_Acs.Location = New System.Drawing.Point(14, 65)
        Me.lblCommunityName_Acs.Name = "lblCommunityName_Acs"
        Me.lblCommunityName_Acs.Size = New System.Drawing.Size(137, 23)
        Me.lblCommunityName_Acs.TabIndex = 0
        Me.lblCommunityName_Acs.Text = "Writeコミュニティ名:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(151, 121)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(275, 121)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        '
        'lblTopDescription
        '
        Me.lblTopDescription.Location = New System.Drawing.Point(10, 8)
        Me.lblTopDescription.Name = "lblTopDescription"
        Me.lblTopDescription.Size = New System.Drawing.Size(355, 37)
        Me.lblTopDescription.TabIndex = 9
        Me.lblTopDescription.Text = "SNMPのWriteコミュニティ名が変更されている可能性があります。正しいコミュニティ名を入力して下さい。"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(14, 121)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 11
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FInputCommunity
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 155)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblTopDescription)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblCommunityName_Acs)
        Me.Controls.Add(Me.txtWriteCommunityName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/ABU2_devDearch.html#SetCom")
        Me.Name = "FInputCommunity"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.Text = "SNMP通信設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
