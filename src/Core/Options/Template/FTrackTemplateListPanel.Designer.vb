Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTrackTemplateListPanel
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTrackTemplateListPanel))
        Me.lblTrackTemplateList_Acs = New System.Windows.Forms.Label()
        Me.lstTemplate = New System.Windows.Forms.ListView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAuthSettingDefault_Acs = New System.Windows.Forms.Button()
        Me.btnAuthTempateRemove_Acs = New System.Windows.Forms.Button()
        Me.btnAuthTempateEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnAuthTempateAdd_AcsD = New System.Windows.Forms.Button()
        Me.chkTemplateAutoApply_Acs = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAppend_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefault_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTrackTemplateList_Acs
        '
        Me.lblTrackTemplateList_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblTrackTemplateList_Acs.Name = "lblTrackTemplateList_Acs"
        Me.lblTrackTemplateList_Acs.Size = New System.Drawing.Size(421, 19)
        Me.lblTrackTemplateList_Acs.TabIndex = 1
        Me.lblTrackTemplateList_Acs.Text = "部門テンプレート(&M):"
        Me.lblTrackTemplateList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstTemplate
        '
        Me.lstTemplate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTemplate.Location = New System.Drawing.Point(4, 27)
        Me.lstTemplate.Name = "lstTemplate"
        Me.lstTemplate.Size = New System.Drawing.Size(428, 306)
        Me.lstTemplate.TabIndex = 2
        Me.lstTemplate.UseCompatibleStateImageBehavior = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAuthSettingDefault_Acs)
        Me.Panel2.Controls.Add(Me.btnAuthTempateRemove_Acs)
        Me.Panel2.Controls.Add(Me.btnAuthTempateEdit_AcsD)
        Me.Panel2.Controls.Add(Me.btnAuthTempateAdd_AcsD)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(441, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 382)
        Me.Panel2.TabIndex = 3
        '
        'btnAuthSettingDefault_Acs
        '
        Me.btnAuthSettingDefault_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthSettingDefault_Acs.Location = New System.Drawing.Point(8, 185)
        Me.btnAuthSettingDefault_Acs.Name = "btnAuthSettingDefault_Acs"
        Me.btnAuthSettingDefault_Acs.Size = New System.Drawing.Size(108, 34)
        Me.btnAuthSettingDefault_Acs.TabIndex = 3
        Me.btnAuthSettingDefault_Acs.Text = "デフォルト設定"
        Me.btnAuthSettingDefault_Acs.UseVisualStyleBackColor = True
        '
        'btnAuthTempateRemove_Acs
        '
        Me.btnAuthTempateRemove_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateRemove_Acs.Image = CType(resources.GetObject("btnAuthTempateRemove_Acs.Image"), System.Drawing.Image)
        Me.btnAuthTempateRemove_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateRemove_Acs.Location = New System.Drawing.Point(5, 111)
        Me.btnAuthTempateRemove_Acs.Name = "btnAuthTempateRemove_Acs"
        Me.btnAuthTempateRemove_Acs.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateRemove_Acs.TabIndex = 2
        Me.btnAuthTempateRemove_Acs.Text = "削除"
        Me.btnAuthTempateRemove_Acs.UseVisualStyleBackColor = True
        '
        'btnAuthTempateEdit_AcsD
        '
        Me.btnAuthTempateEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateEdit_AcsD.Image = CType(resources.GetObject("btnAuthTempateEdit_AcsD.Image"), System.Drawing.Image)
        Me.btnAuthTempateEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateEdit_AcsD.Location = New System.Drawing.Point(5, 74)
        Me.btnAuthTempateEdit_AcsD.Name = "btnAuthTempateEdit_AcsD"
        Me.btnAuthTempateEdit_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateEdit_AcsD.TabIndex = 1
        Me.btnAuthTempateEdit_AcsD.Text = "編集"
        Me.btnAuthTempateEdit_AcsD.UseVisualStyleBackColor = True
        '
        'btnAuthTempateAdd_AcsD
        '
        Me.btnAuthTempateAdd_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateAdd_AcsD.Image = CType(resources.GetObject("btnAuthTempateAdd_AcsD.Image"), System.Drawing.Image)
        Me.btnAuthTempateAdd_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateAdd_AcsD.Location = New System.Drawing.Point(5, 37)
        Me.btnAuthTempateAdd_AcsD.Name = "btnAuthTempateAdd_AcsD"
        Me.btnAuthTempateAdd_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateAdd_AcsD.TabIndex = 0
        Me.btnAuthTempateAdd_AcsD.Text = "追加"
        Me.btnAuthTempateAdd_AcsD.UseVisualStyleBackColor = True
        '
        'chkTemplateAutoApply_Acs
        '
        Me.chkTemplateAutoApply_Acs.Location = New System.Drawing.Point(4, 339)
        Me.chkTemplateAutoApply_Acs.Name = "chkTemplateAutoApply_Acs"
        Me.chkTemplateAutoApply_Acs.Size = New System.Drawing.Size(425, 34)
        Me.chkTemplateAutoApply_Acs.TabIndex = 4
        Me.chkTemplateAutoApply_Acs.Text = "部門追加時にデフォルト設定を自動的に適用する"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAppend_cmu, Me.mnuEdit_cmu, Me.mnuDelete_cmu, Me.mnuDefault_cmu})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(139, 92)
        '
        'mnuAppend_cmu
        '
        Me.mnuAppend_cmu.Name = "mnuAppend_cmu"
        Me.mnuAppend_cmu.Size = New System.Drawing.Size(138, 22)
        Me.mnuAppend_cmu.Text = "追加"
        '
        'mnuEdit_cmu
        '
        Me.mnuEdit_cmu.Name = "mnuEdit_cmu"
        Me.mnuEdit_cmu.Size = New System.Drawing.Size(138, 22)
        Me.mnuEdit_cmu.Text = "編集"
        '
        'mnuDelete_cmu
        '
        Me.mnuDelete_cmu.Name = "mnuDelete_cmu"
        Me.mnuDelete_cmu.Size = New System.Drawing.Size(138, 22)
        Me.mnuDelete_cmu.Text = "削除"
        '
        'mnuDefault_cmu
        '
        Me.mnuDefault_cmu.Name = "mnuDefault_cmu"
        Me.mnuDefault_cmu.Size = New System.Drawing.Size(138, 22)
        Me.mnuDefault_cmu.Text = "デフォルト設定"
        '
        'FTrackTemplateListPanel
        '
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.chkTemplateAutoApply_Acs)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstTemplate)
        Me.Controls.Add(Me.lblTrackTemplateList_Acs)
        Me.Name = "FTrackTemplateListPanel"
        Me.Size = New System.Drawing.Size(565, 382)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTrackTemplateList_Acs As System.Windows.Forms.Label
    Friend WithEvents lstTemplate As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAuthTempateAdd_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnAuthTempateRemove_Acs As System.Windows.Forms.Button
    Friend WithEvents btnAuthTempateEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnAuthSettingDefault_Acs As System.Windows.Forms.Button
    Friend WithEvents chkTemplateAutoApply_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAppend_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefault_cmu As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
