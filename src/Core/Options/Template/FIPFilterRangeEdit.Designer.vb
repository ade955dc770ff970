Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FIPFilterRangeEdit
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
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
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
        Me.txtEndIP.Location = New System.Drawing.Point(154, 64)
        Me.txtEndIP.Name = "txtEndIP"
        Me.txtEndIP.Size = New System.Drawing.Size(100, 19)
        Me.txtEndIP.TabIndex = 3
        '
        'lblEndIP_Acs
        '
        Me.lblEndIP_Acs.Location = New System.Drawing.Point(8, 62)
        Me.lblEndIP_Acs.Name = "lblEndIP_Acs"
        Me.lblEndIP_Acs.Size = New System.Drawing.Size(142, 34)
        Me.lblEndIP_Acs.TabIndex = 2
        Me.lblEndIP_Acs.Text = "終了アドレス"
        '
        'txtStartIP
        '
        Me.txtStartIP.Location = New System.Drawing.Point(154, 18)
        Me.txtStartIP.Name = "txtStartIP"
        Me.txtStartIP.Size = New System.Drawing.Size(100, 19)
        Me.txtStartIP.TabIndex = 1
        Me.txtStartIP.Text = "999.999.999.999"
        '
        'lblStartIP_Acs
        '
        Me.lblStartIP_Acs.Location = New System.Drawing.Point(8, 16)
        Me.lblStartIP_Acs.Name = "lblStartIP_Acs"
        Me.lblStartIP_Acs.Size = New System.Drawing.Size(142, 34)
        Me.lblStartIP_Acs.TabIndex = 0
        Me.lblStartIP_Acs.Text = "開始アドレス"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(283, 123)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(166, 123)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(108, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(20, 126)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 6
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartIPComment
        '
        Me.lblStartIPComment.Location = New System.Drawing.Point(258, 18)
        Me.lblStartIPComment.Name = "lblStartIPComment"
        Me.lblStartIPComment.Size = New System.Drawing.Size(126, 19)
        Me.lblStartIPComment.TabIndex = 7
        Me.lblStartIPComment.Text = "例)192.168.1.11"
        Me.lblStartIPComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEndIPComment
        '
        Me.lblEndIPComment.Location = New System.Drawing.Point(258, 64)
        Me.lblEndIPComment.Name = "lblEndIPComment"
        Me.lblEndIPComment.Size = New System.Drawing.Size(126, 19)
        Me.lblEndIPComment.TabIndex = 8
        Me.lblEndIPComment.Text = "例)192.168.1.20"
        Me.lblEndIPComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'ADD TEMPLATEEDIT START 2016.5.31 ---------------------------------------
        '
        'FIPFilterRangeEdit
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 155)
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
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#ipedit")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FIPFilterRangeEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        'ADD TEMPLATEEDIT END   --------------------------------------------------------------------
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IPアドレス編集"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
