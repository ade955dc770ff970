Namespace Core.Option.BoxOption
Partial Class FBoxOptionSettingPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDescription As System.Windows.Forms.Label

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpAutoMakeBox = New System.Windows.Forms.GroupBox()
        Me.chkAutoBoxCreateOn_Acs = New System.Windows.Forms.CheckBox()
        Me.rdoBoxName = New System.Windows.Forms.RadioButton()
        Me.rdoUserName = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.grpAutoMakeBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAutoMakeBox
        '
        Me.grpAutoMakeBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpAutoMakeBox.Controls.Add(Me.chkAutoBoxCreateOn_Acs)
        Me.grpAutoMakeBox.Controls.Add(Me.rdoBoxName)
        Me.grpAutoMakeBox.Controls.Add(Me.rdoUserName)
        Me.grpAutoMakeBox.Location = New System.Drawing.Point(8, 8)
        Me.grpAutoMakeBox.Name = "grpAutoMakeBox"
        Me.grpAutoMakeBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpAutoMakeBox.Size = New System.Drawing.Size(462, 121)
        Me.grpAutoMakeBox.TabIndex = 25
        Me.grpAutoMakeBox.TabStop = False
        Me.grpAutoMakeBox.Text = "ボックス自動生成オプション"
        '
        'chkAutoBoxCreateOn_Acs
        '
        Me.chkAutoBoxCreateOn_Acs.AutoSize = True
        Me.chkAutoBoxCreateOn_Acs.Location = New System.Drawing.Point(7, 19)
        Me.chkAutoBoxCreateOn_Acs.Name = "chkAutoBoxCreateOn_Acs"
        Me.chkAutoBoxCreateOn_Acs.Size = New System.Drawing.Size(176, 16)
        Me.chkAutoBoxCreateOn_Acs.TabIndex = 8
        Me.chkAutoBoxCreateOn_Acs.Text = "ユーザー追加時に自動作成する"
        Me.chkAutoBoxCreateOn_Acs.UseVisualStyleBackColor = True
        '
        'rdoBoxName
        '
        Me.rdoBoxName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBoxName.Checked = True
        Me.rdoBoxName.Location = New System.Drawing.Point(58, 77)
        Me.rdoBoxName.Name = "rdoBoxName"
        Me.rdoBoxName.Size = New System.Drawing.Size(398, 30)
        Me.rdoBoxName.TabIndex = 7
        Me.rdoBoxName.TabStop = True
        Me.rdoBoxName.Text = "ボックス番号をボックス名とする"
        '
        'rdoUserName
        '
        Me.rdoUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoUserName.Location = New System.Drawing.Point(58, 41)
        Me.rdoUserName.Name = "rdoUserName"
        Me.rdoUserName.Size = New System.Drawing.Size(398, 30)
        Me.rdoUserName.TabIndex = 6
        Me.rdoUserName.Text = "ユーザー名をボックス名とする"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\source\v2\Alpha\v001\Core\bin\Help\AdminToolHelp.chm"
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescription.Location = New System.Drawing.Point(6, 132)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(431, 69)
        Me.lblDescription.TabIndex = 29
        Me.lblDescription.Text = "(注意1)パスワード規約設定がONの装置に対しては、ボックスの自動作成を行いません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（注意２）ユーザー名を指定してもボックス名に出来ない装置もあ" & _
    "ります。詳細はヘルプを参照ください。"
        '
        'FBoxOptionSettingPanel
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.grpAutoMakeBox)
        Me.Name = "FBoxOptionSettingPanel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(480, 247)
        Me.grpAutoMakeBox.ResumeLayout(False)
        Me.grpAutoMakeBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdoBoxName As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUserName As System.Windows.Forms.RadioButton
    Friend WithEvents chkAutoBoxCreateOn_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoMakeBox As System.Windows.Forms.GroupBox

End Class
End Namespace
