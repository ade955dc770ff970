Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTrackTemplateEdit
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim dataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.txtTemplateName = New System.Windows.Forms.TextBox()
        Me.lblTemplateName_Acs = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.lblNecessary = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblFunctionLimit_Acs = New System.Windows.Forms.Label()
        Me.clbFunctionPermission = New System.Windows.Forms.CheckedListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvFunctionLimit = New System.Windows.Forms.DataGridView()
        Me.colPlugin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInst = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.lblFunctionLimitOverV50_Acs = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblLimitColLabel = New System.Windows.Forms.Label()
        Me.chkLimitTotalCounter_Acs = New System.Windows.Forms.CheckBox()
        Me.lblBw = New System.Windows.Forms.Label()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.chkLimitBw_Acs = New System.Windows.Forms.CheckBox()
        Me.chkLimitColor_Acs = New System.Windows.Forms.CheckBox()
        Me.lblBwPrintLimitMaxLength = New System.Windows.Forms.Label()
        Me.lblColorPrintLimitMaxLength = New System.Windows.Forms.Label()
        Me.lblTotalPrintLimitMaxLength = New System.Windows.Forms.Label()
        Me.txtTotalPrintLimit = New System.Windows.Forms.TextBox()
        Me.txtColorPrintLimit = New System.Windows.Forms.TextBox()
        Me.txtBwPrintLimit = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvFunctionLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTemplateName
        '
        Me.txtTemplateName.Location = New System.Drawing.Point(238, 2)
        Me.txtTemplateName.MaxLength = 64
        Me.txtTemplateName.Name = "txtTemplateName"
        Me.txtTemplateName.Size = New System.Drawing.Size(338, 20)
        Me.txtTemplateName.TabIndex = 1
        Me.txtTemplateName.Text = "Template Name"
        '
        'lblTemplateName_Acs
        '
        Me.lblTemplateName_Acs.Location = New System.Drawing.Point(6, 4)
        Me.lblTemplateName_Acs.Name = "lblTemplateName_Acs"
        Me.lblTemplateName_Acs.Size = New System.Drawing.Size(228, 18)
        Me.lblTemplateName_Acs.TabIndex = 0
        Me.lblTemplateName_Acs.Tag = "02663"
        Me.lblTemplateName_Acs.Text = "TemplateName"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(360, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 24)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Tag = "02274"
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "40016")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(478, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Tag = "02124"
        Me.btnCancel.Text = "キャンセル"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "40017")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkHelp)
        Me.Panel1.Controls.Add(Me.lblNecessary)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 369)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 39)
        Me.Panel1.TabIndex = 4
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(10, 9)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 17)
        Me.lnkHelp.TabIndex = 2
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNecessary
        '
        Me.lblNecessary.Location = New System.Drawing.Point(122, 8)
        Me.lblNecessary.Name = "lblNecessary"
        Me.lblNecessary.Size = New System.Drawing.Size(214, 18)
        Me.lblNecessary.TabIndex = 3
        Me.lblNecessary.Tag = "40689"
        Me.lblNecessary.Text = "AboutNecessary"
        Me.lblNecessary.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(10, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(572, 325)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(564, 333)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblFunctionLimit_Acs)
        Me.GroupBox2.Controls.Add(Me.clbFunctionPermission)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(558, 327)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "02651"
        Me.GroupBox2.Text = "許可機能設定"
        '
        'lblFunctionLimit_Acs
        '
        Me.lblFunctionLimit_Acs.Location = New System.Drawing.Point(6, 21)
        Me.lblFunctionLimit_Acs.Name = "lblFunctionLimit_Acs"
        Me.lblFunctionLimit_Acs.Size = New System.Drawing.Size(222, 30)
        Me.lblFunctionLimit_Acs.TabIndex = 0
        Me.lblFunctionLimit_Acs.Tag = ""
        Me.lblFunctionLimit_Acs.Text = "機能ごとの許可設定："
        '
        'clbFunctionPermission
        '
        Me.clbFunctionPermission.CheckOnClick = True
        Me.clbFunctionPermission.Items.AddRange(New Object() {"カラー印字許可", "モノクロ印字許可"})
        Me.clbFunctionPermission.Location = New System.Drawing.Point(202, 54)
        Me.clbFunctionPermission.Name = "clbFunctionPermission"
        Me.clbFunctionPermission.Size = New System.Drawing.Size(340, 49)
        Me.clbFunctionPermission.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(564, 333)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvFunctionLimit)
        Me.GroupBox1.Controls.Add(Me.lblFunctionLimitOverV50_Acs)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 327)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "02651"
        Me.GroupBox1.Text = "許可機能設定"
        '
        'dgvFunctionLimit
        '
        Me.dgvFunctionLimit.AllowUserToAddRows = False
        Me.dgvFunctionLimit.AllowUserToDeleteRows = False
        Me.dgvFunctionLimit.AllowUserToResizeRows = False
        Me.dgvFunctionLimit.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFunctionLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvFunctionLimit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFunctionLimit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPlugin, Me.colInst})
        Me.dgvFunctionLimit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvFunctionLimit.Location = New System.Drawing.Point(9, 54)
        Me.dgvFunctionLimit.MultiSelect = False
        Me.dgvFunctionLimit.Name = "dgvFunctionLimit"
        Me.dgvFunctionLimit.RowHeadersVisible = False
        Me.dgvFunctionLimit.RowTemplate.Height = 21
        Me.dgvFunctionLimit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvFunctionLimit.ShowEditingIcon = False
        Me.dgvFunctionLimit.Size = New System.Drawing.Size(543, 143)
        Me.dgvFunctionLimit.TabIndex = 2
        '
        'colPlugin
        '
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.colPlugin.DefaultCellStyle = dataGridViewCellStyle4
        Me.colPlugin.HeaderText = "プラグイン"
        Me.colPlugin.Name = "colPlugin"
        Me.colPlugin.ReadOnly = True
        Me.colPlugin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colPlugin.Width = 250
        '
        'colInst
        '
        Me.colInst.HeaderText = "インストール"
        Me.colInst.Name = "colInst"
        Me.colInst.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colInst.Width = 80
        '
        'lblFunctionLimitOverV50_Acs
        '
        Me.lblFunctionLimitOverV50_Acs.Location = New System.Drawing.Point(6, 21)
        Me.lblFunctionLimitOverV50_Acs.Name = "lblFunctionLimitOverV50_Acs"
        Me.lblFunctionLimitOverV50_Acs.Size = New System.Drawing.Size(224, 30)
        Me.lblFunctionLimitOverV50_Acs.TabIndex = 0
        Me.lblFunctionLimitOverV50_Acs.Text = "機能ごとの許可設定："
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(564, 333)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblLimitColLabel)
        Me.GroupBox3.Controls.Add(Me.chkLimitTotalCounter_Acs)
        Me.GroupBox3.Controls.Add(Me.lblBw)
        Me.GroupBox3.Controls.Add(Me.lblColor)
        Me.GroupBox3.Controls.Add(Me.lblTotal)
        Me.GroupBox3.Controls.Add(Me.chkLimitBw_Acs)
        Me.GroupBox3.Controls.Add(Me.chkLimitColor_Acs)
        Me.GroupBox3.Controls.Add(Me.lblBwPrintLimitMaxLength)
        Me.GroupBox3.Controls.Add(Me.lblColorPrintLimitMaxLength)
        Me.GroupBox3.Controls.Add(Me.lblTotalPrintLimitMaxLength)
        Me.GroupBox3.Controls.Add(Me.txtTotalPrintLimit)
        Me.GroupBox3.Controls.Add(Me.txtColorPrintLimit)
        Me.GroupBox3.Controls.Add(Me.txtBwPrintLimit)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(557, 301)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "29330"
        Me.GroupBox3.Text = "カウンタの上限値設定"
        '
        'lblLimitColLabel
        '
        Me.lblLimitColLabel.Location = New System.Drawing.Point(212, 21)
        Me.lblLimitColLabel.Name = "lblLimitColLabel"
        Me.lblLimitColLabel.Size = New System.Drawing.Size(108, 23)
        Me.lblLimitColLabel.TabIndex = 0
        Me.lblLimitColLabel.Tag = "40753"
        Me.lblLimitColLabel.Text = "上限値設定"
        Me.lblLimitColLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkLimitTotalCounter_Acs
        '
        Me.chkLimitTotalCounter_Acs.Location = New System.Drawing.Point(114, 47)
        Me.chkLimitTotalCounter_Acs.Name = "chkLimitTotalCounter_Acs"
        Me.chkLimitTotalCounter_Acs.Size = New System.Drawing.Size(118, 26)
        Me.chkLimitTotalCounter_Acs.TabIndex = 2
        Me.chkLimitTotalCounter_Acs.Tag = "40750"
        Me.chkLimitTotalCounter_Acs.Text = "設定する"
        '
        'lblBw
        '
        Me.lblBw.Location = New System.Drawing.Point(8, 106)
        Me.lblBw.Name = "lblBw"
        Me.lblBw.Size = New System.Drawing.Size(100, 25)
        Me.lblBw.TabIndex = 9
        Me.lblBw.Text = "モノクロ"
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(8, 76)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(100, 25)
        Me.lblColor.TabIndex = 5
        Me.lblColor.Text = "カラー"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(8, 48)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(100, 25)
        Me.lblTotal.TabIndex = 1
        Me.lblTotal.Text = "トータル"
        '
        'chkLimitBw_Acs
        '
        Me.chkLimitBw_Acs.Location = New System.Drawing.Point(114, 105)
        Me.chkLimitBw_Acs.Name = "chkLimitBw_Acs"
        Me.chkLimitBw_Acs.Size = New System.Drawing.Size(118, 26)
        Me.chkLimitBw_Acs.TabIndex = 10
        Me.chkLimitBw_Acs.Tag = "40752"
        Me.chkLimitBw_Acs.Text = "設定する"
        '
        'chkLimitColor_Acs
        '
        Me.chkLimitColor_Acs.Location = New System.Drawing.Point(114, 75)
        Me.chkLimitColor_Acs.Name = "chkLimitColor_Acs"
        Me.chkLimitColor_Acs.Size = New System.Drawing.Size(118, 26)
        Me.chkLimitColor_Acs.TabIndex = 6
        Me.chkLimitColor_Acs.Tag = "40750"
        Me.chkLimitColor_Acs.Text = "設定する"
        '
        'lblBwPrintLimitMaxLength
        '
        Me.lblBwPrintLimitMaxLength.Location = New System.Drawing.Point(304, 108)
        Me.lblBwPrintLimitMaxLength.Name = "lblBwPrintLimitMaxLength"
        Me.lblBwPrintLimitMaxLength.Size = New System.Drawing.Size(92, 21)
        Me.lblBwPrintLimitMaxLength.TabIndex = 12
        Me.lblBwPrintLimitMaxLength.Tag = ""
        Me.lblBwPrintLimitMaxLength.Text = "(1-99999999)"
        Me.lblBwPrintLimitMaxLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColorPrintLimitMaxLength
        '
        Me.lblColorPrintLimitMaxLength.Location = New System.Drawing.Point(304, 78)
        Me.lblColorPrintLimitMaxLength.Name = "lblColorPrintLimitMaxLength"
        Me.lblColorPrintLimitMaxLength.Size = New System.Drawing.Size(92, 21)
        Me.lblColorPrintLimitMaxLength.TabIndex = 8
        Me.lblColorPrintLimitMaxLength.Tag = ""
        Me.lblColorPrintLimitMaxLength.Text = "(1-99999999)"
        Me.lblColorPrintLimitMaxLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalPrintLimitMaxLength
        '
        Me.lblTotalPrintLimitMaxLength.Location = New System.Drawing.Point(304, 50)
        Me.lblTotalPrintLimitMaxLength.Name = "lblTotalPrintLimitMaxLength"
        Me.lblTotalPrintLimitMaxLength.Size = New System.Drawing.Size(92, 20)
        Me.lblTotalPrintLimitMaxLength.TabIndex = 4
        Me.lblTotalPrintLimitMaxLength.Tag = ""
        Me.lblTotalPrintLimitMaxLength.Text = "(1-99999999)"
        Me.lblTotalPrintLimitMaxLength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalPrintLimit
        '
        Me.txtTotalPrintLimit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTotalPrintLimit.Location = New System.Drawing.Point(236, 50)
        Me.txtTotalPrintLimit.MaxLength = 8
        Me.txtTotalPrintLimit.Name = "txtTotalPrintLimit"
        Me.txtTotalPrintLimit.Size = New System.Drawing.Size(64, 20)
        Me.txtTotalPrintLimit.TabIndex = 3
        Me.txtTotalPrintLimit.Text = "123456789"
        Me.txtTotalPrintLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtColorPrintLimit
        '
        Me.txtColorPrintLimit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtColorPrintLimit.Location = New System.Drawing.Point(236, 78)
        Me.txtColorPrintLimit.MaxLength = 8
        Me.txtColorPrintLimit.Name = "txtColorPrintLimit"
        Me.txtColorPrintLimit.Size = New System.Drawing.Size(64, 20)
        Me.txtColorPrintLimit.TabIndex = 7
        Me.txtColorPrintLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBwPrintLimit
        '
        Me.txtBwPrintLimit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBwPrintLimit.Location = New System.Drawing.Point(236, 108)
        Me.txtBwPrintLimit.MaxLength = 8
        Me.txtBwPrintLimit.Name = "txtBwPrintLimit"
        Me.txtBwPrintLimit.Size = New System.Drawing.Size(64, 20)
        Me.txtBwPrintLimit.TabIndex = 11
        Me.txtBwPrintLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FTrackTemplateEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 408)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtTemplateName)
        Me.Controls.Add(Me.lblTemplateName_Acs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#AccountEdit")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTrackTemplateEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "02654"
        Me.Text = "ユーザテンプレート"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvFunctionLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtTemplateName As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblNecessary As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFunctionLimit_Acs As System.Windows.Forms.Label
    Friend WithEvents clbFunctionPermission As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLimitColLabel As System.Windows.Forms.Label
    Friend WithEvents chkLimitTotalCounter_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblBw As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents chkLimitBw_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents chkLimitColor_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblBwPrintLimitMaxLength As System.Windows.Forms.Label
    Friend WithEvents lblColorPrintLimitMaxLength As System.Windows.Forms.Label
    Friend WithEvents lblTotalPrintLimitMaxLength As System.Windows.Forms.Label
    Friend WithEvents txtTotalPrintLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtColorPrintLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtBwPrintLimit As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvFunctionLimit As DataGridView
    Friend WithEvents colPlugin As DataGridViewTextBoxColumn
    Friend WithEvents colInst As DataGridViewComboBoxColumn
    Friend WithEvents lblFunctionLimitOverV50_Acs As Label
    Friend WithEvents lblTemplateName_Acs As Label
End Class
End Namespace
