Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAuthTemplateEdit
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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txbTemplateName As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents txtAuthMode As System.Windows.Forms.Label
    Friend WithEvents lstSetting As System.Windows.Forms.ListView
    Friend WithEvents lblTemplateName_Acs As System.Windows.Forms.Label
    Friend WithEvents lblAuthMode As System.Windows.Forms.Label
    Friend WithEvents lblSetting_Acs As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txbTemplateName = New System.Windows.Forms.TextBox()
        Me.lblTemplateName_Acs = New System.Windows.Forms.Label()
        Me.lblAuthMode = New System.Windows.Forms.Label()
        Me.txtAuthMode = New System.Windows.Forms.Label()
        Me.lblSetting_Acs = New System.Windows.Forms.Label()
        Me.lstSetting = New System.Windows.Forms.ListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(475, 385)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "キャンセル"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(360, 385)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'txbTemplateName
        '
        Me.txbTemplateName.Location = New System.Drawing.Point(158, 4)
        Me.txbTemplateName.MaxLength = 64
        Me.txbTemplateName.Name = "txbTemplateName"
        Me.txbTemplateName.Size = New System.Drawing.Size(428, 19)
        Me.txbTemplateName.TabIndex = 1
        '
        'lblTemplateName_Acs
        '
        Me.lblTemplateName_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblTemplateName_Acs.Name = "lblTemplateName_Acs"
        Me.lblTemplateName_Acs.Size = New System.Drawing.Size(150, 23)
        Me.lblTemplateName_Acs.TabIndex = 0
        Me.lblTemplateName_Acs.Text = "テンプレート名:"
        '
        'lblAuthMode
        '
        Me.lblAuthMode.Location = New System.Drawing.Point(4, 30)
        Me.lblAuthMode.Name = "lblAuthMode"
        Me.lblAuthMode.Size = New System.Drawing.Size(150, 23)
        Me.lblAuthMode.TabIndex = 2
        Me.lblAuthMode.Text = "認証モード"
        '
        'txtAuthMode
        '
        Me.txtAuthMode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAuthMode.Location = New System.Drawing.Point(158, 27)
        Me.txtAuthMode.Name = "txtAuthMode"
        Me.txtAuthMode.Size = New System.Drawing.Size(428, 40)
        Me.txtAuthMode.TabIndex = 3
        Me.txtAuthMode.Text = "ユーザ認証（外部サーバ）と部門管理"
        Me.txtAuthMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSetting_Acs
        '
        Me.lblSetting_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblSetting_Acs.Name = "lblSetting_Acs"
        Me.lblSetting_Acs.Size = New System.Drawing.Size(226, 19)
        Me.lblSetting_Acs.TabIndex = 0
        Me.lblSetting_Acs.Text = "設定"
        Me.lblSetting_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstSetting
        '
        Me.lstSetting.Location = New System.Drawing.Point(4, 26)
        Me.lstSetting.Name = "lstSetting"
        Me.lstSetting.Size = New System.Drawing.Size(583, 168)
        Me.lstSetting.TabIndex = 1
        Me.lstSetting.UseCompatibleStateImageBehavior = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.lstSetting)
        Me.Panel1.Controls.Add(Me.lblSetting_Acs)
        Me.Panel1.Location = New System.Drawing.Point(0, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 306)
        Me.Panel1.TabIndex = 4
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTop.Location = New System.Drawing.Point(5, 200)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(583, 102)
        Me.pnlTop.TabIndex = 2
        '
        'lnkHelp
        '
        Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(6, 386)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
        Me.lnkHelp.TabIndex = 7
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FAuthTemplateEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtAuthMode)
        Me.Controls.Add(Me.lblAuthMode)
        Me.Controls.Add(Me.txbTemplateName)
        Me.Controls.Add(Me.lblTemplateName_Acs)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#AuthTempEdit")
        Me.MinimizeBox = False
        Me.Name = "FAuthTemplateEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "認証モードテンプレート編集"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
