Namespace Core.Options.Template
Partial Class FAuthTemplateAddOption
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents rdoUSERTRACK_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUSER_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTRACK_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPassword_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAccount_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents grpMode As System.Windows.Forms.GroupBox
    Friend WithEvents grpTrack As System.Windows.Forms.GroupBox
    Friend WithEvents lblTopDescription As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.rdoUSERTRACK_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoUSER_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoTRACK_Acs = New System.Windows.Forms.RadioButton()
        Me.grpMode = New System.Windows.Forms.GroupBox()
        Me.grpTrack = New System.Windows.Forms.GroupBox()
        Me.rdoPassword_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoAccount_Acs = New System.Windows.Forms.RadioButton()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.lblTopDescription = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpMode.SuspendLayout()
        Me.grpTrack.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(350, 306)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "キャンセル"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(225, 306)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'rdoUSERTRACK_Acs
        '
        Me.rdoUSERTRACK_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoUSERTRACK_Acs.Checked = True
        Me.rdoUSERTRACK_Acs.Location = New System.Drawing.Point(14, 52)
        Me.rdoUSERTRACK_Acs.Name = "rdoUSERTRACK_Acs"
        Me.rdoUSERTRACK_Acs.Size = New System.Drawing.Size(438, 28)
        Me.rdoUSERTRACK_Acs.TabIndex = 1
        Me.rdoUSERTRACK_Acs.TabStop = True
        Me.rdoUSERTRACK_Acs.Tag = "02633"
        Me.rdoUSERTRACK_Acs.Text = "ユーザ認証と部門管理"
        '
        'rdoUSER_Acs
        '
        Me.rdoUSER_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoUSER_Acs.Location = New System.Drawing.Point(14, 20)
        Me.rdoUSER_Acs.Name = "rdoUSER_Acs"
        Me.rdoUSER_Acs.Size = New System.Drawing.Size(438, 28)
        Me.rdoUSER_Acs.TabIndex = 0
        Me.rdoUSER_Acs.Tag = "02656"
        Me.rdoUSER_Acs.Text = "ユーザ認証のみ"
        '
        'rdoTRACK_Acs
        '
        Me.rdoTRACK_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoTRACK_Acs.Location = New System.Drawing.Point(14, 84)
        Me.rdoTRACK_Acs.Name = "rdoTRACK_Acs"
        Me.rdoTRACK_Acs.Size = New System.Drawing.Size(438, 28)
        Me.rdoTRACK_Acs.TabIndex = 2
        Me.rdoTRACK_Acs.Tag = "03039"
        Me.rdoTRACK_Acs.Text = "部門管理のみ"
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.rdoUSERTRACK_Acs)
        Me.grpMode.Controls.Add(Me.rdoUSER_Acs)
        Me.grpMode.Controls.Add(Me.rdoTRACK_Acs)
        Me.grpMode.Location = New System.Drawing.Point(6, 47)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(458, 121)
        Me.grpMode.TabIndex = 1
        Me.grpMode.TabStop = False
        Me.grpMode.Text = "認証モード"
        '
        'grpTrack
        '
        Me.grpTrack.Controls.Add(Me.rdoPassword_Acs)
        Me.grpTrack.Controls.Add(Me.rdoAccount_Acs)
        Me.grpTrack.Enabled = False
        Me.grpTrack.Location = New System.Drawing.Point(37, 181)
        Me.grpTrack.Name = "grpTrack"
        Me.grpTrack.Size = New System.Drawing.Size(425, 94)
        Me.grpTrack.TabIndex = 2
        Me.grpTrack.TabStop = False
        Me.grpTrack.Text = "部門管理方法"
        '
        'rdoPassword_Acs
        '
        Me.rdoPassword_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoPassword_Acs.Location = New System.Drawing.Point(10, 55)
        Me.rdoPassword_Acs.Name = "rdoPassword_Acs"
        Me.rdoPassword_Acs.Size = New System.Drawing.Size(407, 28)
        Me.rdoPassword_Acs.TabIndex = 1
        Me.rdoPassword_Acs.Text = "パスワードのみで認証"
        '
        'rdoAccount_Acs
        '
        Me.rdoAccount_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoAccount_Acs.Checked = True
        Me.rdoAccount_Acs.Location = New System.Drawing.Point(10, 21)
        Me.rdoAccount_Acs.Name = "rdoAccount_Acs"
        Me.rdoAccount_Acs.Size = New System.Drawing.Size(407, 28)
        Me.rdoAccount_Acs.TabIndex = 0
        Me.rdoAccount_Acs.TabStop = True
        Me.rdoAccount_Acs.Text = "部門名とパスワード認証"
        '
        'lnkHelp
        '
        Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(6, 299)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
        Me.lnkHelp.TabIndex = 5
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTopDescription
        '
        Me.lblTopDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTopDescription.Location = New System.Drawing.Point(8, 3)
        Me.lblTopDescription.Name = "lblTopDescription"
        Me.lblTopDescription.Size = New System.Drawing.Size(460, 37)
        Me.lblTopDescription.TabIndex = 0
        Me.lblTopDescription.Text = "作成するテンプレートの認証モードを選択してください"
        '
        'FAuthTemplateAddOption
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 335)
        Me.Controls.Add(Me.lblTopDescription)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.grpTrack)
        Me.Controls.Add(Me.grpMode)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#AuthTempNew")
        Me.Name = "FAuthTemplateAddOption"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "認証モードテンプレート編集"
        Me.grpMode.ResumeLayout(False)
        Me.grpTrack.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
