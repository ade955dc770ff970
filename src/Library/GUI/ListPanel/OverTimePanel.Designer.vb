Namespace Library.GUI.ListPanel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class OverTimePanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pctInformation As System.Windows.Forms.PictureBox
    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents lblItem_Acs As System.Windows.Forms.Label
    Friend WithEvents chkEnable_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword_Acs As System.Windows.Forms.Label
    Friend WithEvents pnlPassword As System.Windows.Forms.Panel
    Friend WithEvents lblPasswordRange As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OverTimePanel))
        Me.pctInformation = New System.Windows.Forms.PictureBox()
        Me.lblToolTip = New System.Windows.Forms.Label()
        Me.lblItem_Acs = New System.Windows.Forms.Label()
        Me.chkEnable_Acs = New System.Windows.Forms.CheckBox()
        Me.pnlPassword = New System.Windows.Forms.Panel()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblPassword_Acs = New System.Windows.Forms.Label()
        Me.lblPasswordRange = New System.Windows.Forms.Label()
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'pctInformation
        '
        Me.pctInformation.Image = CType(resources.GetObject("pctInformation.Image"), System.Drawing.Image)
        Me.pctInformation.Location = New System.Drawing.Point(8, 104)
        Me.pctInformation.Name = "pctInformation"
        Me.pctInformation.Size = New System.Drawing.Size(16, 16)
        Me.pctInformation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctInformation.TabIndex = 1
        Me.pctInformation.TabStop = False
        '
        'lblToolTip
        '
        Me.lblToolTip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblToolTip.Location = New System.Drawing.Point(30, 104)
        Me.lblToolTip.Name = "lblToolTip"
        Me.lblToolTip.Size = New System.Drawing.Size(545, 35)
        Me.lblToolTip.TabIndex = 2
        '
        'lblItem_Acs
        '
        Me.lblItem_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItem_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblItem_Acs.Name = "lblItem_Acs"
        Me.lblItem_Acs.Size = New System.Drawing.Size(563, 20)
        Me.lblItem_Acs.TabIndex = 3
        Me.lblItem_Acs.Text = "時間外使用パスワード設定"
        '
        'chkEnable_Acs
        '
        Me.chkEnable_Acs.Location = New System.Drawing.Point(7, 30)
        Me.chkEnable_Acs.Name = "chkEnable_Acs"
        Me.chkEnable_Acs.Size = New System.Drawing.Size(249, 29)
        Me.chkEnable_Acs.TabIndex = 4
        Me.chkEnable_Acs.Text = "時間外使用する"
        '
        'pnlPassword
        '
        Me.pnlPassword.Controls.Add(Me.txtPassword)
        Me.pnlPassword.Controls.Add(Me.lblPassword_Acs)
        Me.pnlPassword.Location = New System.Drawing.Point(8, 66)
        Me.pnlPassword.Name = "pnlPassword"
        Me.pnlPassword.Size = New System.Drawing.Size(314, 32)
        Me.pnlPassword.TabIndex = 11
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(170, 6)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(138, 19)
        Me.txtPassword.TabIndex = 1
        '
        'lblPassword_Acs
        '
        Me.lblPassword_Acs.Location = New System.Drawing.Point(4, 6)
        Me.lblPassword_Acs.Name = "lblPassword_Acs"
        Me.lblPassword_Acs.Size = New System.Drawing.Size(163, 23)
        Me.lblPassword_Acs.TabIndex = 0
        Me.lblPassword_Acs.Text = "パスワード"
        '
        'lblPasswordRange
        '
        Me.lblPasswordRange.Location = New System.Drawing.Point(325, 72)
        Me.lblPasswordRange.Name = "lblPasswordRange"
        Me.lblPasswordRange.Size = New System.Drawing.Size(251, 20)
        Me.lblPasswordRange.TabIndex = 12
        Me.lblPasswordRange.Text = "8文字"
        '
        'OverTimePanel
        '
        Me.Controls.Add(Me.lblPasswordRange)
        Me.Controls.Add(Me.pnlPassword)
        Me.Controls.Add(Me.chkEnable_Acs)
        Me.Controls.Add(Me.lblItem_Acs)
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.pctInformation)
        Me.Name = "OverTimePanel"
        Me.Size = New System.Drawing.Size(583, 142)
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPassword.ResumeLayout(False)
        Me.pnlPassword.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
