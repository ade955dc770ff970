Namespace Core.Options.Template
Partial Class FIPv6FilterRangeEdit
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtEndIP As System.Windows.Forms.TextBox
    Friend WithEvents lblEndIP_Acs As System.Windows.Forms.Label
    Friend WithEvents txtStartIP As System.Windows.Forms.TextBox
    Friend WithEvents lblStartIP_Acs As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblStartIPComment As System.Windows.Forms.Label
    Friend WithEvents lblEndIPComment As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtEndIP = New System.Windows.Forms.TextBox
        Me.lblEndIP_Acs = New System.Windows.Forms.Label
        Me.txtStartIP = New System.Windows.Forms.TextBox
        Me.lblStartIP_Acs = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.lblStartIPComment = New System.Windows.Forms.Label
        Me.lblEndIPComment = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'txtEndIP
        '
        Me.txtEndIP.Location = New System.Drawing.Point(154, 69)
        Me.txtEndIP.Name = "txtEndIP"
        Me.txtEndIP.Size = New System.Drawing.Size(100, 20)
        Me.txtEndIP.TabIndex = 3
        Me.txtEndIP.Visible = False
        '
        'lblEndIP_Acs
        '
        Me.lblEndIP_Acs.Location = New System.Drawing.Point(8, 67)
        Me.lblEndIP_Acs.Name = "lblEndIP_Acs"
        Me.lblEndIP_Acs.Size = New System.Drawing.Size(142, 37)
        Me.lblEndIP_Acs.TabIndex = 2
        Me.lblEndIP_Acs.Text = "終了アドレス"
        Me.lblEndIP_Acs.Visible = False
        '
        'txtStartIP
        '
        Me.txtStartIP.Location = New System.Drawing.Point(154, 20)
        Me.txtStartIP.Name = "txtStartIP"
        Me.txtStartIP.Size = New System.Drawing.Size(100, 20)
        Me.txtStartIP.TabIndex = 1
        '
        'lblStartIP_Acs
        '
        Me.lblStartIP_Acs.Location = New System.Drawing.Point(8, 17)
        Me.lblStartIP_Acs.Name = "lblStartIP_Acs"
        Me.lblStartIP_Acs.Size = New System.Drawing.Size(142, 37)
        Me.lblStartIP_Acs.TabIndex = 0
        Me.lblStartIP_Acs.Text = "開始アドレス"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(286, 76)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 25)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(169, 76)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(108, 25)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(20, 80)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 17)
        Me.lnkHelp.TabIndex = 6
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartIPComment
        '
        Me.lblStartIPComment.Location = New System.Drawing.Point(258, 14)
        Me.lblStartIPComment.Name = "lblStartIPComment"
        Me.lblStartIPComment.Size = New System.Drawing.Size(140, 31)
        Me.lblStartIPComment.TabIndex = 7
        Me.lblStartIPComment.Text = "例)192.168.1.11"
        Me.lblStartIPComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndIPComment
        '
        Me.lblEndIPComment.Location = New System.Drawing.Point(258, 69)
        Me.lblEndIPComment.Name = "lblEndIPComment"
        Me.lblEndIPComment.Size = New System.Drawing.Size(140, 21)
        Me.lblEndIPComment.TabIndex = 8
        Me.lblEndIPComment.Text = "例)192.168.1.20"
        Me.lblEndIPComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEndIPComment.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#ipedit")
        Me.HelpProvider1.SetShowHelp(Me, True)
        '
        'FIPv6FilterRangeEdit
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(408, 111)
        Me.Controls.Add(Me.lblEndIPComment)
        Me.Controls.Add(Me.lblStartIPComment)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtEndIP)
        Me.Controls.Add(Me.lblEndIP_Acs)
        Me.Controls.Add(Me.txtStartIP)
        Me.Controls.Add(Me.lblStartIP_Acs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FIPv6FilterRangeEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IPv6アドレス編集"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
