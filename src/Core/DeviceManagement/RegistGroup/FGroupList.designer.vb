Namespace Core.DeviceManagement.RegistGroup
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FGroupList
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントのクリーンアップを実行するために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnClose_Acs As System.Windows.Forms.Button
    Friend WithEvents lblGroupList_Acs As System.Windows.Forms.Label
    Friend WithEvents lstGroup As System.Windows.Forms.ListView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォームデザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlOperationButton As System.Windows.Forms.Panel
    Friend WithEvents btnTempateAdd_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnTempateEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnSettingDefault_Acs As System.Windows.Forms.Button
    Friend WithEvents btnTempateRemove_Acs As System.Windows.Forms.Button
    Friend WithEvents pnlButtom As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents imlButton As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Public WithEvents mnuAppend_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuEdit_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuDelete_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuDefault_cmu As System.Windows.Forms.MenuItem
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FGroupList))
        Me.btnClose_Acs = New System.Windows.Forms.Button()
        Me.lblGroupList_Acs = New System.Windows.Forms.Label()
        Me.lstGroup = New System.Windows.Forms.ListView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.mnuAppend_cmu = New System.Windows.Forms.MenuItem()
        Me.mnuEdit_cmu = New System.Windows.Forms.MenuItem()
        Me.mnuDelete_cmu = New System.Windows.Forms.MenuItem()
        Me.mnuDefault_cmu = New System.Windows.Forms.MenuItem()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.pnlOperationButton = New System.Windows.Forms.Panel()
        Me.btnTempateAdd_AcsD = New System.Windows.Forms.Button()
        Me.btnTempateEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnSettingDefault_Acs = New System.Windows.Forms.Button()
        Me.btnTempateRemove_Acs = New System.Windows.Forms.Button()
        Me.imlButton = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlButtom = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlLeft.SuspendLayout()
        Me.pnlOperationButton.SuspendLayout()
        Me.pnlButtom.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose_Acs
        '
        Me.btnClose_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose_Acs.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose_Acs.Location = New System.Drawing.Point(476, 9)
        Me.btnClose_Acs.Name = "btnClose_Acs"
        Me.btnClose_Acs.Size = New System.Drawing.Size(108, 23)
        Me.btnClose_Acs.TabIndex = 0
        Me.btnClose_Acs.Text = "閉じる(&C)"
        '
        'lblGroupList_Acs
        '
        Me.lblGroupList_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblGroupList_Acs.Name = "lblGroupList_Acs"
        Me.lblGroupList_Acs.Size = New System.Drawing.Size(192, 19)
        Me.lblGroupList_Acs.TabIndex = 0
        Me.lblGroupList_Acs.Text = "登録グループ(&L):"
        Me.lblGroupList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstGroup
        '
        Me.lstGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstGroup.ContextMenu = Me.ContextMenu1
        Me.lstGroup.Location = New System.Drawing.Point(4, 27)
        Me.lstGroup.Name = "lstGroup"
        Me.lstGroup.Size = New System.Drawing.Size(427, 344)
        Me.lstGroup.TabIndex = 1
        Me.lstGroup.UseCompatibleStateImageBehavior = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAppend_cmu, Me.mnuEdit_cmu, Me.mnuDelete_cmu, Me.mnuDefault_cmu})
        '
        'mnuAppend_cmu
        '
        Me.mnuAppend_cmu.Index = 0
        Me.mnuAppend_cmu.Text = "追加"
        '
        'mnuEdit_cmu
        '
        Me.mnuEdit_cmu.Index = 1
        Me.mnuEdit_cmu.Text = "編集"
        '
        'mnuDelete_cmu
        '
        Me.mnuDelete_cmu.Index = 2
        Me.mnuDelete_cmu.Text = "削除"
        '
        'mnuDefault_cmu
        '
        Me.mnuDefault_cmu.Index = 3
        Me.mnuDefault_cmu.Text = "デフォルト設定"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(10, 14)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(166, 16)
        Me.lnkHelp.TabIndex = 1
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.lstGroup)
        Me.pnlLeft.Controls.Add(Me.lblGroupList_Acs)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(594, 374)
        Me.pnlLeft.TabIndex = 0
        '
        'pnlOperationButton
        '
        Me.pnlOperationButton.Controls.Add(Me.btnTempateAdd_AcsD)
        Me.pnlOperationButton.Controls.Add(Me.btnTempateEdit_AcsD)
        Me.pnlOperationButton.Controls.Add(Me.btnSettingDefault_Acs)
        Me.pnlOperationButton.Controls.Add(Me.btnTempateRemove_Acs)
        Me.pnlOperationButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOperationButton.Location = New System.Drawing.Point(434, 0)
        Me.pnlOperationButton.Name = "pnlOperationButton"
        Me.pnlOperationButton.Size = New System.Drawing.Size(160, 374)
        Me.pnlOperationButton.TabIndex = 1
        '
        'btnTempateAdd_AcsD
        '
        Me.btnTempateAdd_AcsD.Image = CType(resources.GetObject("btnTempateAdd_AcsD.Image"), System.Drawing.Image)
        Me.btnTempateAdd_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateAdd_AcsD.Location = New System.Drawing.Point(8, 38)
        Me.btnTempateAdd_AcsD.Name = "btnTempateAdd_AcsD"
        Me.btnTempateAdd_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnTempateAdd_AcsD.TabIndex = 0
        Me.btnTempateAdd_AcsD.Text = "追加"
        '
        'btnTempateEdit_AcsD
        '
        Me.btnTempateEdit_AcsD.Image = CType(resources.GetObject("btnTempateEdit_AcsD.Image"), System.Drawing.Image)
        Me.btnTempateEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateEdit_AcsD.Location = New System.Drawing.Point(8, 75)
        Me.btnTempateEdit_AcsD.Name = "btnTempateEdit_AcsD"
        Me.btnTempateEdit_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnTempateEdit_AcsD.TabIndex = 1
        Me.btnTempateEdit_AcsD.Text = "編集"
        '
        'btnSettingDefault_Acs
        '
        Me.btnSettingDefault_Acs.Location = New System.Drawing.Point(8, 252)
        Me.btnSettingDefault_Acs.Name = "btnSettingDefault_Acs"
        Me.btnSettingDefault_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnSettingDefault_Acs.TabIndex = 3
        Me.btnSettingDefault_Acs.Text = "デフォルト設定"
        '
        'btnTempateRemove_Acs
        '
        Me.btnTempateRemove_Acs.Image = CType(resources.GetObject("btnTempateRemove_Acs.Image"), System.Drawing.Image)
        Me.btnTempateRemove_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTempateRemove_Acs.Location = New System.Drawing.Point(8, 112)
        Me.btnTempateRemove_Acs.Name = "btnTempateRemove_Acs"
        Me.btnTempateRemove_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnTempateRemove_Acs.TabIndex = 2
        Me.btnTempateRemove_Acs.Text = "削除"
        '
        'imlButton
        '
        Me.imlButton.ImageStream = CType(resources.GetObject("imlButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlButton.TransparentColor = System.Drawing.Color.Transparent
        Me.imlButton.Images.SetKeyName(0, "")
        Me.imlButton.Images.SetKeyName(1, "")
        Me.imlButton.Images.SetKeyName(2, "")
        '
        'pnlButtom
        '
        Me.pnlButtom.Controls.Add(Me.lnkHelp)
        Me.pnlButtom.Controls.Add(Me.btnClose_Acs)
        Me.pnlButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtom.Location = New System.Drawing.Point(0, 374)
        Me.pnlButtom.Name = "pnlButtom"
        Me.pnlButtom.Size = New System.Drawing.Size(594, 41)
        Me.pnlButtom.TabIndex = 1
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlOperationButton)
        Me.pnlMain.Controls.Add(Me.pnlLeft)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(594, 374)
        Me.pnlMain.TabIndex = 0
        '
        'FGroupList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnClose_Acs
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlButtom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_RegDevGrp.html#Grp1")
        Me.Name = "FGroupList"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "登録グループ設定"
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlOperationButton.ResumeLayout(False)
        Me.pnlButtom.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
