Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAuthTemplateListPanel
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FAuthTemplateListPanel))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAuthTempateEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnAuthTempateAdd_AcsD = New System.Windows.Forms.Button()
        Me.btnAuthTempateRemove_Acs = New System.Windows.Forms.Button()
        Me.btnAuthSettingDefault_Acs = New System.Windows.Forms.Button()
        Me.lblAuthListView_Acs = New System.Windows.Forms.Label()
        Me.lstAuthTemplate = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAppend_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefault_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAuthTempateEdit_AcsD)
        Me.Panel2.Controls.Add(Me.btnAuthTempateAdd_AcsD)
        Me.Panel2.Controls.Add(Me.btnAuthTempateRemove_Acs)
        Me.Panel2.Controls.Add(Me.btnAuthSettingDefault_Acs)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(441, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 382)
        Me.Panel2.TabIndex = 3
        '
        'btnAuthTempateEdit_AcsD
        '
        Me.btnAuthTempateEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateEdit_AcsD.Image = CType(resources.GetObject("btnAuthTempateEdit_AcsD.Image"), System.Drawing.Image)
        Me.btnAuthTempateEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateEdit_AcsD.Location = New System.Drawing.Point(5, 74)
        Me.btnAuthTempateEdit_AcsD.Name = "btnAuthTempateEdit_AcsD"
        Me.btnAuthTempateEdit_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateEdit_AcsD.TabIndex = 5
        Me.btnAuthTempateEdit_AcsD.Text = "編集"
        '
        'btnAuthTempateAdd_AcsD
        '
        Me.btnAuthTempateAdd_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateAdd_AcsD.Image = CType(resources.GetObject("btnAuthTempateAdd_AcsD.Image"), System.Drawing.Image)
        Me.btnAuthTempateAdd_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateAdd_AcsD.Location = New System.Drawing.Point(5, 37)
        Me.btnAuthTempateAdd_AcsD.Name = "btnAuthTempateAdd_AcsD"
        Me.btnAuthTempateAdd_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateAdd_AcsD.TabIndex = 4
        Me.btnAuthTempateAdd_AcsD.Text = "追加"
        '
        'btnAuthTempateRemove_Acs
        '
        Me.btnAuthTempateRemove_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthTempateRemove_Acs.Image = CType(resources.GetObject("btnAuthTempateRemove_Acs.Image"), System.Drawing.Image)
        Me.btnAuthTempateRemove_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAuthTempateRemove_Acs.Location = New System.Drawing.Point(5, 111)
        Me.btnAuthTempateRemove_Acs.Name = "btnAuthTempateRemove_Acs"
        Me.btnAuthTempateRemove_Acs.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthTempateRemove_Acs.TabIndex = 6
        Me.btnAuthTempateRemove_Acs.Text = "削除"
        '
        'btnAuthSettingDefault_Acs
        '
        Me.btnAuthSettingDefault_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAuthSettingDefault_Acs.Location = New System.Drawing.Point(5, 185)
        Me.btnAuthSettingDefault_Acs.Name = "btnAuthSettingDefault_Acs"
        Me.btnAuthSettingDefault_Acs.Size = New System.Drawing.Size(108, 26)
        Me.btnAuthSettingDefault_Acs.TabIndex = 3
        Me.btnAuthSettingDefault_Acs.Text = "デフォルト設定"
        Me.btnAuthSettingDefault_Acs.Visible = False
        '
        'lblAuthListView_Acs
        '
        Me.lblAuthListView_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblAuthListView_Acs.Name = "lblAuthListView_Acs"
        Me.lblAuthListView_Acs.Size = New System.Drawing.Size(421, 19)
        Me.lblAuthListView_Acs.TabIndex = 4
        Me.lblAuthListView_Acs.Text = "認証モードテンプレート(&L):"
        Me.lblAuthListView_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstAuthTemplate
        '
        Me.lstAuthTemplate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAuthTemplate.Location = New System.Drawing.Point(4, 27)
        Me.lstAuthTemplate.Name = "lstAuthTemplate"
        Me.lstAuthTemplate.Size = New System.Drawing.Size(428, 348)
        Me.lstAuthTemplate.TabIndex = 5
        Me.lstAuthTemplate.UseCompatibleStateImageBehavior = False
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
        Me.mnuDefault_cmu.Visible = False
        '
        'FAuthTemplateListPanel
        '
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.lstAuthTemplate)
        Me.Controls.Add(Me.lblAuthListView_Acs)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FAuthTemplateListPanel"
        Me.Size = New System.Drawing.Size(565, 382)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnAuthSettingDefault_Acs As System.Windows.Forms.Button
    Friend WithEvents lblAuthListView_Acs As System.Windows.Forms.Label
    Friend WithEvents lstAuthTemplate As System.Windows.Forms.ListView
    Friend WithEvents btnAuthTempateEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnAuthTempateAdd_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnAuthTempateRemove_Acs As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAppend_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefault_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
