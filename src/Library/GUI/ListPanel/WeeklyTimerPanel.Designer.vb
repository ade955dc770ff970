Namespace Library.GUI.ListPanel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WeeklyTimerPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pctInformation As System.Windows.Forms.PictureBox
    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents lblItem_Acs As System.Windows.Forms.Label
    Friend WithEvents chkEnable_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblOnTime_Acs As System.Windows.Forms.Label
    Friend WithEvents nudOntimeHH As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOntimeMM As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOfftimeMM As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOfftimeHH As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOffTime_Acs As System.Windows.Forms.Label
    Friend WithEvents pnlTimerSetting As Panel
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pctInformation = New System.Windows.Forms.PictureBox()
        Me.lblToolTip = New System.Windows.Forms.Label()
        Me.lblItem_Acs = New System.Windows.Forms.Label()
        Me.chkEnable_Acs = New System.Windows.Forms.CheckBox()
        Me.lblOnTime_Acs = New System.Windows.Forms.Label()
        Me.nudOntimeHH = New System.Windows.Forms.NumericUpDown()
        Me.nudOntimeMM = New System.Windows.Forms.NumericUpDown()
        Me.nudOfftimeMM = New System.Windows.Forms.NumericUpDown()
        Me.nudOfftimeHH = New System.Windows.Forms.NumericUpDown()
        Me.lblOffTime_Acs = New System.Windows.Forms.Label()
        Me.pnlTimerSetting = New System.Windows.Forms.Panel()
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOntimeHH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOntimeMM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOfftimeMM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOfftimeHH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTimerSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'pctInformation
        '
        Me.pctInformation.Location = New System.Drawing.Point(8, 64)
        Me.pctInformation.Name = "pctInformation"
        Me.pctInformation.Size = New System.Drawing.Size(16, 16)
        Me.pctInformation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctInformation.TabIndex = 1
        Me.pctInformation.TabStop = False
        '
        'lblToolTip
        '
        Me.lblToolTip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToolTip.Location = New System.Drawing.Point(30, 64)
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
        Me.lblItem_Acs.Size = New System.Drawing.Size(219, 20)
        Me.lblItem_Acs.TabIndex = 3
        '
        'chkEnable_Acs
        '
        Me.chkEnable_Acs.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkEnable_Acs.Location = New System.Drawing.Point(227, 4)
        Me.chkEnable_Acs.Name = "chkEnable_Acs"
        Me.chkEnable_Acs.Size = New System.Drawing.Size(347, 23)
        Me.chkEnable_Acs.TabIndex = 4
        Me.chkEnable_Acs.Text = "使用時刻を制限する"
        Me.chkEnable_Acs.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblOnTime_Acs
        '
        Me.lblOnTime_Acs.Location = New System.Drawing.Point(2, 4)
        Me.lblOnTime_Acs.Name = "lblOnTime_Acs"
        Me.lblOnTime_Acs.Size = New System.Drawing.Size(194, 30)
        Me.lblOnTime_Acs.TabIndex = 5
        Me.lblOnTime_Acs.Text = "使用開始時刻"
        '
        'nudOntimeHH
        '
        Me.nudOntimeHH.Location = New System.Drawing.Point(198, 4)
        Me.nudOntimeHH.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudOntimeHH.Name = "nudOntimeHH"
        Me.nudOntimeHH.Size = New System.Drawing.Size(35, 19)
        Me.nudOntimeHH.TabIndex = 6
        Me.nudOntimeHH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudOntimeMM
        '
        Me.nudOntimeMM.Location = New System.Drawing.Point(236, 4)
        Me.nudOntimeMM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudOntimeMM.Name = "nudOntimeMM"
        Me.nudOntimeMM.Size = New System.Drawing.Size(35, 19)
        Me.nudOntimeMM.TabIndex = 7
        Me.nudOntimeMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudOfftimeMM
        '
        Me.nudOfftimeMM.Location = New System.Drawing.Point(504, 4)
        Me.nudOfftimeMM.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudOfftimeMM.Name = "nudOfftimeMM"
        Me.nudOfftimeMM.Size = New System.Drawing.Size(35, 19)
        Me.nudOfftimeMM.TabIndex = 10
        Me.nudOfftimeMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudOfftimeHH
        '
        Me.nudOfftimeHH.Location = New System.Drawing.Point(466, 4)
        Me.nudOfftimeHH.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudOfftimeHH.Name = "nudOfftimeHH"
        Me.nudOfftimeHH.Size = New System.Drawing.Size(35, 19)
        Me.nudOfftimeHH.TabIndex = 9
        Me.nudOfftimeHH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOffTime_Acs
        '
        Me.lblOffTime_Acs.Location = New System.Drawing.Point(274, 4)
        Me.lblOffTime_Acs.Name = "lblOffTime_Acs"
        Me.lblOffTime_Acs.Size = New System.Drawing.Size(188, 30)
        Me.lblOffTime_Acs.TabIndex = 8
        Me.lblOffTime_Acs.Text = "使用終了時刻"
        '
        'pnlTimerSetting
        '
        Me.pnlTimerSetting.Controls.Add(Me.lblOffTime_Acs)
        Me.pnlTimerSetting.Controls.Add(Me.nudOfftimeMM)
        Me.pnlTimerSetting.Controls.Add(Me.nudOntimeHH)
        Me.pnlTimerSetting.Controls.Add(Me.nudOntimeMM)
        Me.pnlTimerSetting.Controls.Add(Me.lblOnTime_Acs)
        Me.pnlTimerSetting.Controls.Add(Me.nudOfftimeHH)
        Me.pnlTimerSetting.Location = New System.Drawing.Point(29, 25)
        Me.pnlTimerSetting.Name = "pnlTimerSetting"
        Me.pnlTimerSetting.Size = New System.Drawing.Size(551, 36)
        Me.pnlTimerSetting.TabIndex = 11
        '
        'WeeklyTimerPanel
        '
        Me.Controls.Add(Me.pnlTimerSetting)
        Me.Controls.Add(Me.chkEnable_Acs)
        Me.Controls.Add(Me.lblItem_Acs)
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.pctInformation)
        Me.Name = "WeeklyTimerPanel"
        Me.Size = New System.Drawing.Size(583, 102)
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOntimeHH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOntimeMM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOfftimeMM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOfftimeHH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTimerSetting.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
