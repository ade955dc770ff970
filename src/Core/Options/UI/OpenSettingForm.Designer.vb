Namespace Core.Options.UI
Partial Class OpenSettingForm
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
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ボックスオプション")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("一括処理オプション")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("一括処理オプション", New System.Windows.Forms.TreeNode() {TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("認証設定テンプレート")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ユーザテンプレート")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("部門テンプレート")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ICカードプラグイン")
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.treOptionFunc = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.ctlIcCardPluginOptionSettingPanel = New DRADEVIO.bt.psa.v4.Core.Options.Template.FICCardPluginOptionSettingPanel
        Me.ctlBulkFunctionSettingSub1 = New DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingSubPanel
        Me.ctlTrackTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FTrackTemplateListPanel
        Me.ctlUserTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FUserTemplateListPanel
        Me.ctlAuthTemplateList = New DRADEVIO.bt.psa.v4.Core.Options.Template.FAuthTemplateListPanel
        Me.ctlBulkFunctionSetting = New DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingPanel
        Me.ctlBoxOptionSetting = New DRADEVIO.bt.psa.v4.Core.Option.BoxOption.FBoxOptionSettingPanel
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkHelp)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 40)
        Me.Panel1.TabIndex = 4
        '
        'lnkHelp
        '
        Me.lnkHelp.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.lnkHelp, "/data/PSDA_SoftOption.html#Auth")
        Me.HelpProvider1.SetHelpNavigator(Me.lnkHelp, System.Windows.Forms.HelpNavigator.Topic)
        Me.lnkHelp.Location = New System.Drawing.Point(3, 11)
        Me.lnkHelp.Name = "lnkHelp"
        Me.HelpProvider1.SetShowHelp(Me.lnkHelp, True)
        Me.lnkHelp.Size = New System.Drawing.Size(55, 12)
        Me.lnkHelp.TabIndex = 2
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "ヘルプ(F1)"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(474, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 26)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(360, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 26)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlIcCardPluginOptionSettingPanel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlBulkFunctionSettingSub1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlTrackTemplateList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlUserTemplateList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlAuthTemplateList)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlBulkFunctionSetting)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ctlBoxOptionSetting)
        Me.SplitContainer1.Size = New System.Drawing.Size(594, 375)
        Me.SplitContainer1.SplitterDistance = 142
        Me.SplitContainer1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.treOptionFunc)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 375)
        Me.Panel2.TabIndex = 0
        '
        'treOptionFunc
        '
        Me.treOptionFunc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.treOptionFunc.Location = New System.Drawing.Point(0, 23)
        Me.treOptionFunc.Name = "treOptionFunc"
        TreeNode1.Name = "BoxOptionNode"
        TreeNode1.Text = "ボックスオプション"
        TreeNode2.Name = "BulkFunctionOptionChild"
        TreeNode2.Text = "一括処理オプション"
        TreeNode3.Name = "BulkFunctionOptionNode"
        TreeNode3.Text = "一括処理オプション"
        TreeNode4.Name = "AuthTemplateNode"
        TreeNode4.Text = "認証設定テンプレート"
        TreeNode5.Name = "UserTemplateNode"
        TreeNode5.Text = "ユーザテンプレート"
        TreeNode6.Name = "TrackTemplateNode"
        TreeNode6.Text = "部門テンプレート"
        TreeNode7.Name = "IcCardPluginNode"
        TreeNode7.Text = "ICカードプラグイン"
        Me.treOptionFunc.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7})
        Me.treOptionFunc.Size = New System.Drawing.Size(142, 352)
        Me.treOptionFunc.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "設定の対象(&L):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctlIcCardPluginOptionSettingPanel
        '
        Me.ctlIcCardPluginOptionSettingPanel.Location = New System.Drawing.Point(278, 298)
        Me.ctlIcCardPluginOptionSettingPanel.Name = "ctlIcCardPluginOptionSettingPanel"
        Me.ctlIcCardPluginOptionSettingPanel.Size = New System.Drawing.Size(167, 74)
        Me.ctlIcCardPluginOptionSettingPanel.TabIndex = 6
        '
        'ctlBulkFunctionSettingSub1
        '
        Me.ctlBulkFunctionSettingSub1.DiscriptionBlackOnlyToYes = "許可・不許可で設定する装置へのブラック許可の設定方法を指定します"
        Me.ctlBulkFunctionSettingSub1.DiscriptionYesToColor = "許可・不許可で設定する装置からブラック許可のある装置へ許可の設定方法を指定します"
        Me.ctlBulkFunctionSettingSub1.Location = New System.Drawing.Point(186, 227)
        Me.ctlBulkFunctionSettingSub1.Name = "ctlBulkFunctionSettingSub1"
        Me.ctlBulkFunctionSettingSub1.rdoBulkFunctionBlackOnlyToNo = "不許可として設定する"
        Me.ctlBulkFunctionSettingSub1.rdoBulkFunctionBlackOnlyToYes = "許可として設定する"
        Me.ctlBulkFunctionSettingSub1.Size = New System.Drawing.Size(183, 119)
        Me.ctlBulkFunctionSettingSub1.TabIndex = 5
        Me.ctlBulkFunctionSettingSub1.TitleCopyOption2to3 = "許可機能:許可の変換方法"
        Me.ctlBulkFunctionSettingSub1.TitleCopyOption3to2 = "許可機能:ブラック許可の変換方法"
        '
        'ctlTrackTemplateList
        '
        Me.ctlTrackTemplateList.chkTemplateAutoApply = False
        Me.HelpProvider1.SetHelpKeyword(Me.ctlTrackTemplateList, "/data/PSDA_Template.html#Account")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlTrackTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlTrackTemplateList.Location = New System.Drawing.Point(5, 265)
        Me.ctlTrackTemplateList.Name = "ctlTrackTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlTrackTemplateList, True)
        Me.ctlTrackTemplateList.Size = New System.Drawing.Size(209, 104)
        Me.ctlTrackTemplateList.TabIndex = 4
        Me.ctlTrackTemplateList.TextbtnAdd = "追加"
        Me.ctlTrackTemplateList.TextbtnDefault = "デフォルト設定"
        Me.ctlTrackTemplateList.TextbtnDelete = "削除"
        Me.ctlTrackTemplateList.TextbtnEdit = "編集"
        Me.ctlTrackTemplateList.TextMenuAppend = "追加"
        Me.ctlTrackTemplateList.TextMenuDefault = "デフォルト設定"
        Me.ctlTrackTemplateList.TextMenuDelete = "削除"
        Me.ctlTrackTemplateList.TextMenuEdit = "編集"
        Me.ctlTrackTemplateList.TextTemplateAutoApply = "部門追加時にデフォルト設定を自動的に適用する"
        Me.ctlTrackTemplateList.Title = "部門テンプレート(&M):"
        '
        'ctlUserTemplateList
        '
        Me.ctlUserTemplateList.chkTemplateAutoApply = False
        Me.HelpProvider1.SetHelpKeyword(Me.ctlUserTemplateList, "/data/PSDA_Template.html#User")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlUserTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlUserTemplateList.Location = New System.Drawing.Point(217, 128)
        Me.ctlUserTemplateList.Name = "ctlUserTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlUserTemplateList, True)
        Me.ctlUserTemplateList.Size = New System.Drawing.Size(213, 117)
        Me.ctlUserTemplateList.TabIndex = 3
        Me.ctlUserTemplateList.TextbtnAdd = "追加"
        Me.ctlUserTemplateList.TextbtnDefault = "デフォルト設定"
        Me.ctlUserTemplateList.TextbtnDelete = "削除"
        Me.ctlUserTemplateList.TextbtnEdit = "編集"
        Me.ctlUserTemplateList.TextMenuAppend = "追加"
        Me.ctlUserTemplateList.TextMenuDefault = "デフォルト設定"
        Me.ctlUserTemplateList.TextMenuDelete = "削除"
        Me.ctlUserTemplateList.TextMenuEdit = "編集"
        Me.ctlUserTemplateList.TextTemplateAutoApply = "ユーザ追加時にデフォルト設定を自動的に適用する"
        Me.ctlUserTemplateList.Title = "認証ユーザテンプレート(&N):"
        '
        'ctlAuthTemplateList
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlAuthTemplateList, "/data/PSDA_Template.html#Auth")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlAuthTemplateList, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlAuthTemplateList.Location = New System.Drawing.Point(5, 129)
        Me.ctlAuthTemplateList.Name = "ctlAuthTemplateList"
        Me.HelpProvider1.SetShowHelp(Me.ctlAuthTemplateList, True)
        Me.ctlAuthTemplateList.Size = New System.Drawing.Size(194, 108)
        Me.ctlAuthTemplateList.TabIndex = 2
        Me.ctlAuthTemplateList.TextbtnAdd = "追加"
        Me.ctlAuthTemplateList.TextbtnDefault = "デフォルト設定"
        Me.ctlAuthTemplateList.TextbtnDelete = "削除"
        Me.ctlAuthTemplateList.TextbtnEdit = "編集"
        Me.ctlAuthTemplateList.TextMenuAppend = "追加"
        Me.ctlAuthTemplateList.TextMenuDefault = "デフォルト設定"
        Me.ctlAuthTemplateList.TextMenuDelete = "削除"
        Me.ctlAuthTemplateList.TextMenuEdit = "編集"
        Me.ctlAuthTemplateList.Title = "認証モードテンプレート(&L):"
        '
        'ctlBulkFunctionSetting
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlBulkFunctionSetting, "/data/PSDA_BulkOption.html")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlBulkFunctionSetting, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlBulkFunctionSetting.Location = New System.Drawing.Point(199, 3)
        Me.ctlBulkFunctionSetting.Name = "ctlBulkFunctionSetting"
        Me.ctlBulkFunctionSetting.rdoBulkFunctionAbort = True
        Me.ctlBulkFunctionSetting.rdoBulkFunctionContinue = False
        Me.HelpProvider1.SetShowHelp(Me.ctlBulkFunctionSetting, True)
        Me.ctlBulkFunctionSetting.Size = New System.Drawing.Size(231, 135)
        Me.ctlBulkFunctionSetting.TabIndex = 1
        Me.ctlBulkFunctionSetting.TitleAbortBulkFunctionLogNearFull = "処理を中止する"
        Me.ctlBulkFunctionSetting.TitleContinueBulkFunctionLogNearFull = "処理を続ける"
        Me.ctlBulkFunctionSetting.TitleLogOption = "監査ログが一杯に近いときの処理方法"
        '
        'ctlBoxOptionSetting
        '
        Me.HelpProvider1.SetHelpKeyword(Me.ctlBoxOptionSetting, "/data/PSDA_BoxSwitch.html")
        Me.HelpProvider1.SetHelpNavigator(Me.ctlBoxOptionSetting, System.Windows.Forms.HelpNavigator.Topic)
        Me.ctlBoxOptionSetting.Location = New System.Drawing.Point(5, 3)
        Me.ctlBoxOptionSetting.Name = "ctlBoxOptionSetting"
        Me.ctlBoxOptionSetting.rdoAutoBoxCreateOn = False
        Me.ctlBoxOptionSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.ctlBoxOptionSetting, True)
        Me.ctlBoxOptionSetting.Size = New System.Drawing.Size(200, 135)
        Me.ctlBoxOptionSetting.TabIndex = 0
        Me.ctlBoxOptionSetting.TitleAutoBoxCreateOn = "ユーザ追加時に自動作成する"
        Me.ctlBoxOptionSetting.TitleAutoMakeBox = "ボックス自動生成オプション"
        Me.ctlBoxOptionSetting.TitleDescription = "(注意)パスワード規約設定がONの装置に対しては、ボックスの自動作成を行いません。"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'OpenSettingForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_SoftOption.html#Auth")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpenSettingForm"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "認証と宛先のオプション設定"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ctlBoxOptionSetting As DRADEVIO.bt.psa.v4.Core.Option.BoxOption.FBoxOptionSettingPanel
    Friend WithEvents ctlBulkFunctionSetting As DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingPanel
    Friend WithEvents ctlUserTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FUserTemplateListPanel
    Friend WithEvents ctlAuthTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FAuthTemplateListPanel
    Friend WithEvents ctlTrackTemplateList As DRADEVIO.bt.psa.v4.Core.Options.Template.FTrackTemplateListPanel
    Friend WithEvents treOptionFunc As System.Windows.Forms.TreeView
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctlBulkFunctionSettingSub1 As DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingSubPanel
    Friend WithEvents ctlIcCardPluginOptionSettingPanel As DRADEVIO.bt.psa.v4.Core.Options.Template.FICCardPluginOptionSettingPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
