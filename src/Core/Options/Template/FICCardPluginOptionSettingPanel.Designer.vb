Namespace Core.Options.Template
Partial Class FICCardPluginOptionSettingPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblICCardPluginListView_Acs As System.Windows.Forms.Label
    Friend WithEvents lstICCardPlugin As System.Windows.Forms.ListView
    Friend WithEvents btnSelect_AcsD As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelect_cmu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSelect_AcsD = New System.Windows.Forms.Button
        Me.lblICCardPluginListView_Acs = New System.Windows.Forms.Label
        Me.lstICCardPlugin = New System.Windows.Forms.ListView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelect_cmu = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSelect_AcsD)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(441, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(124, 382)
        Me.Panel2.TabIndex = 3
        '
        'btnSelect_AcsD
        '
        Me.btnSelect_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelect_AcsD.Location = New System.Drawing.Point(5, 37)
        Me.btnSelect_AcsD.Name = "btnSelect_AcsD"
        Me.btnSelect_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnSelect_AcsD.TabIndex = 4
        Me.btnSelect_AcsD.Text = "選択"
        '
        'lblICCardPluginListView_Acs
        '
        Me.lblICCardPluginListView_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblICCardPluginListView_Acs.Name = "lblICCardPluginListView_Acs"
        Me.lblICCardPluginListView_Acs.Size = New System.Drawing.Size(421, 19)
        Me.lblICCardPluginListView_Acs.TabIndex = 4
        Me.lblICCardPluginListView_Acs.Text = "ICカードプラグインオプション(&L):"
        Me.lblICCardPluginListView_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstICCardPlugin
        '
        Me.lstICCardPlugin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstICCardPlugin.Location = New System.Drawing.Point(4, 27)
        Me.lstICCardPlugin.Name = "lstICCardPlugin"
        Me.lstICCardPlugin.Size = New System.Drawing.Size(428, 348)
        Me.lstICCardPlugin.TabIndex = 5
        Me.lstICCardPlugin.UseCompatibleStateImageBehavior = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelect_cmu})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(95, 26)
        '
        'mnuSelect_cmu
        '
        Me.mnuSelect_cmu.Name = "mnuSelect_cmu"
        Me.mnuSelect_cmu.Size = New System.Drawing.Size(94, 22)
        Me.mnuSelect_cmu.Text = "選択"
        '
        'FICCardPluginOptionSettingPanel
        '
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.lstICCardPlugin)
        Me.Controls.Add(Me.lblICCardPluginListView_Acs)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FICCardPluginOptionSettingPanel"
        Me.Size = New System.Drawing.Size(565, 382)
        Me.Panel2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
