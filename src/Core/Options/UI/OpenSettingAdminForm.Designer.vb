Namespace Core.Options.UI
Partial Class OpenSettingAdminForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ウィークリータイマーテンプレート")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("IPフィルタリングテンプレート")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("IPv6フィルタリングテンプレート")
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.treOptionFunc = New System.Windows.Forms.TreeView()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ctlIpFilterTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FIPFilterTemplateListPanel()
        Me.ctlIpv6FilterTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FIPv6FilterTemplateListPanel()
        Me.ctlWeeklyTimerTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FWeeklyTimerTemplateListPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.btnCancel_AcsD = New System.Windows.Forms.Button()
        Me.btnOK_AcsD = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlIpFilterTemplateList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlWeeklyTimerTemplateList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlIpv6FilterTemplateList)
        Me.SplitContainer1.Size = New System.Drawing.Size(594, 375)
        Me.SplitContainer1.SplitterDistance = 162
        Me.SplitContainer1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.treOptionFunc)
        Me.Panel2.Controls.Add(Me.lblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(162, 375)
        Me.Panel2.TabIndex = 0
        '
        'treOptionFunc
        '
        Me.treOptionFunc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.treOptionFunc.Location = New System.Drawing.Point(0, 23)
        Me.treOptionFunc.Name = "treOptionFunc"
        TreeNode1.Name = "WeeklyTimerTemplateNode"
        TreeNode1.Text = "ウィークリータイマーテンプレート"
        TreeNode2.Name = "IPFilterTemplateNode"
        TreeNode2.Text = "IPフィルタリングテンプレート"
        TreeNode3.Name = "IPv6FilterTemplateNode"
        TreeNode3.Text = "IPv6フィルタリングテンプレート"
        Me.treOptionFunc.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3})
        Me.treOptionFunc.Size = New System.Drawing.Size(162, 352)
        Me.treOptionFunc.TabIndex = 3
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(162, 23)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "設定の対象(&S):"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctlIpFilterTemplateList
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlIpFilterTemplateList, "/data/PSDA_Template.html#IPFilter")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlIpFilterTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlIpFilterTemplateList.Location = New System.Drawing.Point(15, 12)
        Me.ctlIpFilterTemplateList.Name = "ctlIpFilterTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlIpFilterTemplateList, true)
        Me.ctlIpFilterTemplateList.Size = New System.Drawing.Size(375, 179)
        Me.ctlIpFilterTemplateList.TabIndex = 1
        Me.ctlIpFilterTemplateList.TextbtnAdd = "追加"
        Me.ctlIpFilterTemplateList.TextbtnDelete = "削除"
        Me.ctlIpFilterTemplateList.TextbtnEdit = "編集"
        Me.ctlIpFilterTemplateList.TextMenuAppend = "追加"
        Me.ctlIpFilterTemplateList.TextMenuDelete = "削除"
        Me.ctlIpFilterTemplateList.TextMenuEdit = "編集"
        Me.ctlIpFilterTemplateList.Title = "IPフィルタリングテンプレート(&L):"
        '
        'ctlIpv6FilterTemplateList
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlIpv6FilterTemplateList, "/data/PSDA_Template.html#IPFilter")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlIpv6FilterTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlIpv6FilterTemplateList.Location = New System.Drawing.Point(15, 12)
        Me.ctlIpv6FilterTemplateList.Name = "ctlIpv6FilterTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlIpv6FilterTemplateList, true)
        Me.ctlIpv6FilterTemplateList.Size = New System.Drawing.Size(375, 179)
        Me.ctlIpv6FilterTemplateList.TabIndex = 1
        Me.ctlIpv6FilterTemplateList.TextbtnAdd = "追加"
        Me.ctlIpv6FilterTemplateList.TextbtnDelete = "削除"
        Me.ctlIpv6FilterTemplateList.TextbtnEdit = "編集"
        Me.ctlIpv6FilterTemplateList.TextMenuAppend = "追加"
        Me.ctlIpv6FilterTemplateList.TextMenuDelete = "削除"
        Me.ctlIpv6FilterTemplateList.TextMenuEdit = "編集"
        Me.ctlIpv6FilterTemplateList.Title = "IPv6フィルタリングテンプレート(&L):"
        '
        'ctlWeeklyTimerTemplateList
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlWeeklyTimerTemplateList, "/data/PSDA_Template.html#Power")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlWeeklyTimerTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlWeeklyTimerTemplateList.Location = New System.Drawing.Point(15, 197)
        Me.ctlWeeklyTimerTemplateList.Name = "ctlWeeklyTimerTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlWeeklyTimerTemplateList, true)
        Me.ctlWeeklyTimerTemplateList.Size = New System.Drawing.Size(375, 172)
        Me.ctlWeeklyTimerTemplateList.TabIndex = 0
        Me.ctlWeeklyTimerTemplateList.TextbtnAdd = "追加"
        Me.ctlWeeklyTimerTemplateList.TextbtnDelete = "削除"
        Me.ctlWeeklyTimerTemplateList.TextbtnEdit = "編集"
        Me.ctlWeeklyTimerTemplateList.TextMenuAppend = "追加"
        Me.ctlWeeklyTimerTemplateList.TextMenuDelete = "削除"
        Me.ctlWeeklyTimerTemplateList.TextMenuEdit = "編集"
        Me.ctlWeeklyTimerTemplateList.Title = "ウィークリータイマーテンプレート(&M):"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkHelp)
        Me.Panel1.Controls.Add(Me.btnCancel_AcsD)
        Me.Panel1.Controls.Add(Me.btnOK_AcsD)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 40)
        Me.Panel1.TabIndex = 4
        '
        'lnkHelp
        '
        Me.lnkHelp.AutoSize = true
        Me.HelpProvider1.SetHelpKeyword(Me.lnkHelp, "/data/PSDA_SoftOption.html#Admin")
        Me.HelpProvider1.SetHelpNavigator(Me.lnkHelp, System.Windows.Forms.HelpNavigator.Topic)
        Me.lnkHelp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lnkHelp.Location = New System.Drawing.Point(3, 11)
        Me.lnkHelp.Name = "lnkHelp"
        Me.HelpProvider1.SetShowHelp(Me.lnkHelp, true)
        Me.lnkHelp.Size = New System.Drawing.Size(55, 12)
        Me.lnkHelp.TabIndex = 2
        Me.lnkHelp.TabStop = true
        Me.lnkHelp.Text = "ヘルプ(F1)"
        '
        'btnCancel_AcsD
        '
        Me.btnCancel_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel_AcsD.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel_AcsD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel_AcsD.Location = New System.Drawing.Point(474, 3)
        Me.btnCancel_AcsD.Name = "btnCancel_AcsD"
        Me.btnCancel_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnCancel_AcsD.TabIndex = 1
        Me.btnCancel_AcsD.Text = "キャンセル"
        Me.btnCancel_AcsD.UseVisualStyleBackColor = true
        '
        'btnOK_AcsD
        '
        Me.btnOK_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK_AcsD.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK_AcsD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK_AcsD.Location = New System.Drawing.Point(360, 3)
        Me.btnOK_AcsD.Name = "btnOK_AcsD"
        Me.btnOK_AcsD.Size = New System.Drawing.Size(108, 26)
        Me.btnOK_AcsD.TabIndex = 0
        Me.btnOK_AcsD.Text = "OK"
        Me.btnOK_AcsD.UseVisualStyleBackColor = true
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'OpenSettingAdminForm
        '
        Me.AcceptButton = Me.btnOK_AcsD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel_AcsD
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_SoftOption.html#Admin")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "OpenSettingAdminForm"
        Me.HelpProvider1.SetShowHelp(Me, true)
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "管理者設定オプション"
        Me.SplitContainer1.Panel1.ResumeLayout(false)
        Me.SplitContainer1.Panel2.ResumeLayout(false)
        Me.SplitContainer1.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnOK_AcsD As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ctlIpFilterTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FIPFilterTemplateListPanel
    Friend WithEvents ctlIpv6FilterTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FIPv6FilterTemplateListPanel
    Friend WithEvents ctlWeeklyTimerTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FWeeklyTimerTemplateListPanel
    Friend WithEvents treOptionFunc As System.Windows.Forms.TreeView
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblTitle As System.Windows.Forms.Label
End Class
End Namespace
