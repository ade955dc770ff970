Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine


Namespace Core.Options.Template

Partial Class FWeeklyTimerTemplateListPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblWeeklyTemplateList_Acs As System.Windows.Forms.Label
    Friend WithEvents lstTemplate As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnTempateAdd_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnTempateRemove_Acs As System.Windows.Forms.Button
    Friend WithEvents btnTempateEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAppend_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDelete_cmu As System.Windows.Forms.ToolStripMenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FWeeklyTimerTemplateListPanel))
        Me.lblWeeklyTemplateList_Acs = New System.Windows.Forms.Label()
        Me.lstTemplate = New System.Windows.Forms.ListView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnTempateRemove_Acs = New System.Windows.Forms.Button()
        Me.btnTempateEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnTempateAdd_AcsD = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAppend_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete_cmu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWeeklyTemplateList_Acs
        '
        Me.lblWeeklyTemplateList_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblWeeklyTemplateList_Acs.Name = "lblWeeklyTemplateList_Acs"
        Me.lblWeeklyTemplateList_Acs.Size = New System.Drawing.Size(421, 19)
        Me.lblWeeklyTemplateList_Acs.TabIndex = 1
        Me.lblWeeklyTemplateList_Acs.Text = "ウィークリータイマーテンプレート(&M):"
        Me.lblWeeklyTemplateList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstTemplate
        '
        Me.lstTemplate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTemplate.Location = New System.Drawing.Point(4, 27)
        Me.lstTemplate.Name = "lstTemplate"
        Me.lstTemplate.Size = New System.Drawing.Size(428, 348)
        Me.lstTemplate.TabIndex = 2
        Me.lstTemplate.UseCompatibleStateImageBehavior = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnTempateRemove_Acs)
        Me.Panel2.Controls.Add(Me.btnTempateEdit_AcsD)
        Me.Panel2.Controls.Add(Me.btnTempateAdd_AcsD)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(441, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 382)
        Me.Panel2.TabIndex = 3
        '
        'btnTempateRemove_Acs
        '
        Me.btnTempateRemove_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTempateRemove_Acs.Image = CType(resources.GetObject("btnTempateRemove_Acs.Image"), System.Drawing.Image)
        Me.btnTempateRemove_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateRemove_Acs.Location = New System.Drawing.Point(5, 111)
        Me.btnTempateRemove_Acs.Name = "btnTempateRemove_Acs"
        Me.btnTempateRemove_Acs.Size = New System.Drawing.Size(108, 26)
        Me.btnTempateRemove_Acs.TabIndex = 2
        Me.btnTempateRemove_Acs.Text = "削除"
        Me.btnTempateRemove_Acs.UseVisualStyleBackColor = True
        '
        'btnTempateEdit_AcsD
        '
        Me.btnTempateEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTempateEdit_AcsD.Image = CType(resources.GetObject("btnTempateEdit_AcsD.Image"), System.Drawing.Image)
        Me.btnTempateEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateEdit_AcsD.Location = New System.Drawing.Point(5, 74)
        Me.btnTempateEdit_AcsD.Name = "btnTempateEdit_AcsD"
        Me.btnTempateEdit_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnTempateEdit_AcsD.TabIndex = 1
        Me.btnTempateEdit_AcsD.Text = "編集"
        Me.btnTempateEdit_AcsD.UseVisualStyleBackColor = True
        '
        'btnTempateAdd_AcsD
        '
        Me.btnTempateAdd_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTempateAdd_AcsD.Image = CType(resources.GetObject("btnTempateAdd_AcsD.Image"), System.Drawing.Image)
        Me.btnTempateAdd_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateAdd_AcsD.Location = New System.Drawing.Point(5, 37)
        Me.btnTempateAdd_AcsD.Name = "btnTempateAdd_AcsD"
        Me.btnTempateAdd_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnTempateAdd_AcsD.TabIndex = 0
        Me.btnTempateAdd_AcsD.Text = "追加"
        Me.btnTempateAdd_AcsD.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAppend_cmu, Me.mnuEdit_cmu, Me.mnuDelete_cmu})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(95, 70)
        '
        'mnuAppend_cmu
        '
        Me.mnuAppend_cmu.Name = "mnuAppend_cmu"
        Me.mnuAppend_cmu.Size = New System.Drawing.Size(94, 22)
        Me.mnuAppend_cmu.Text = "追加"
        '
        'mnuEdit_cmu
        '
        Me.mnuEdit_cmu.Name = "mnuEdit_cmu"
        Me.mnuEdit_cmu.Size = New System.Drawing.Size(94, 22)
        Me.mnuEdit_cmu.Text = "編集"
        '
        'mnuDelete_cmu
        '
        Me.mnuDelete_cmu.Name = "mnuDelete_cmu"
        Me.mnuDelete_cmu.Size = New System.Drawing.Size(94, 22)
        Me.mnuDelete_cmu.Text = "削除"
        '
        'FWeeklyTimerTemplateListPanel
        '
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstTemplate)
        Me.Controls.Add(Me.lblWeeklyTemplateList_Acs)
        Me.Name = "FWeeklyTimerTemplateListPanel"
        Me.Size = New System.Drawing.Size(565, 382)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
