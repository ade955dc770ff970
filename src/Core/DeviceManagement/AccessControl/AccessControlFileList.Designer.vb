Namespace Core.DeviceManagement.AccessControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AccessControlFileList
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstAccessList As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnClose_Acs As System.Windows.Forms.Button
    Friend WithEvents btnRemove_Acs As System.Windows.Forms.Button
    Friend WithEvents btnEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnNew_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnSaveAs_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnImport_AcsD As System.Windows.Forms.Button
    Friend WithEvents lblTopDiscription_Acs As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents imlButton As System.Windows.Forms.ImageList
    Public WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Public WithEvents mnuAppend_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuEdit_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuDelete_cmu As System.Windows.Forms.MenuItem
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AccessControlFileList))
        Me.btnClose_Acs = New System.Windows.Forms.Button()
        Me.btnRemove_Acs = New System.Windows.Forms.Button()
        Me.imlButton = New System.Windows.Forms.ImageList(Me.components)
        Me.btnEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnNew_AcsD = New System.Windows.Forms.Button()
        Me.lstAccessList = New System.Windows.Forms.ListView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.mnuAppend_cmu = New System.Windows.Forms.MenuItem()
        Me.mnuEdit_cmu = New System.Windows.Forms.MenuItem()
        Me.mnuDelete_cmu = New System.Windows.Forms.MenuItem()
        Me.btnSaveAs_AcsD = New System.Windows.Forms.Button()
        Me.btnImport_AcsD = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTopDiscription_Acs = New System.Windows.Forms.Label()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose_Acs
        '
        Me.btnClose_Acs.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose_Acs.Location = New System.Drawing.Point(469, 12)
        Me.btnClose_Acs.Name = "btnClose_Acs"
        Me.btnClose_Acs.Size = New System.Drawing.Size(108, 23)
        Me.btnClose_Acs.TabIndex = 0
        Me.btnClose_Acs.Text = "閉じる(&C)"
        '
        'btnRemove_Acs
        '
        Me.btnRemove_Acs.Image = CType(resources.GetObject("btnRemove_Acs.Image"), System.Drawing.Image)
        Me.btnRemove_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemove_Acs.Location = New System.Drawing.Point(8, 108)
        Me.btnRemove_Acs.Name = "btnRemove_Acs"
        Me.btnRemove_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnRemove_Acs.TabIndex = 2
        Me.btnRemove_Acs.Tag = ""
        Me.btnRemove_Acs.Text = "削除"
        Me.ToolTip1.SetToolTip(Me.btnRemove_Acs, "選択しているアクセス情報を削除します。")
        '
        'imlButton
        '
        Me.imlButton.ImageStream = CType(resources.GetObject("imlButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlButton.TransparentColor = System.Drawing.Color.Transparent
        Me.imlButton.Images.SetKeyName(0, "")
        Me.imlButton.Images.SetKeyName(1, "")
        Me.imlButton.Images.SetKeyName(2, "")
        '
        'btnEdit_AcsD
        '
        Me.btnEdit_AcsD.Image = CType(resources.GetObject("btnEdit_AcsD.Image"), System.Drawing.Image)
        Me.btnEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit_AcsD.Location = New System.Drawing.Point(8, 68)
        Me.btnEdit_AcsD.Name = "btnEdit_AcsD"
        Me.btnEdit_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnEdit_AcsD.TabIndex = 1
        Me.btnEdit_AcsD.Tag = ""
        Me.btnEdit_AcsD.Text = "編集"
        Me.ToolTip1.SetToolTip(Me.btnEdit_AcsD, "選択しているアクセス情報を編集します。")
        '
        'btnNew_AcsD
        '
        Me.btnNew_AcsD.Image = CType(resources.GetObject("btnNew_AcsD.Image"), System.Drawing.Image)
        Me.btnNew_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew_AcsD.Location = New System.Drawing.Point(8, 28)
        Me.btnNew_AcsD.Name = "btnNew_AcsD"
        Me.btnNew_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnNew_AcsD.TabIndex = 0
        Me.btnNew_AcsD.Tag = ""
        Me.btnNew_AcsD.Text = "追加"
        Me.ToolTip1.SetToolTip(Me.btnNew_AcsD, "リストにアクセス情報を追加します。")
        '
        'lstAccessList
        '
        Me.lstAccessList.ContextMenu = Me.ContextMenu1
        Me.lstAccessList.Location = New System.Drawing.Point(4, 27)
        Me.lstAccessList.Name = "lstAccessList"
        Me.lstAccessList.Size = New System.Drawing.Size(425, 341)
        Me.lstAccessList.TabIndex = 1
        Me.lstAccessList.UseCompatibleStateImageBehavior = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAppend_cmu, Me.mnuEdit_cmu, Me.mnuDelete_cmu})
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
        'btnSaveAs_AcsD
        '
        Me.btnSaveAs_AcsD.Image = CType(resources.GetObject("btnSaveAs_AcsD.Image"), System.Drawing.Image)
        Me.btnSaveAs_AcsD.Location = New System.Drawing.Point(8, 236)
        Me.btnSaveAs_AcsD.Name = "btnSaveAs_AcsD"
        Me.btnSaveAs_AcsD.Size = New System.Drawing.Size(144, 102)
        Me.btnSaveAs_AcsD.TabIndex = 4
        Me.btnSaveAs_AcsD.Tag = ""
        Me.btnSaveAs_AcsD.Text = "名前を付けて保存(&A)..."
        Me.btnSaveAs_AcsD.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnSaveAs_AcsD, "アクセス情報ファイルを名前を付けて保存します。")
        '
        'btnImport_AcsD
        '
        Me.btnImport_AcsD.Location = New System.Drawing.Point(8, 178)
        Me.btnImport_AcsD.Name = "btnImport_AcsD"
        Me.btnImport_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnImport_AcsD.TabIndex = 3
        Me.btnImport_AcsD.Tag = ""
        Me.btnImport_AcsD.Text = "管理装置から選択..."
        Me.ToolTip1.SetToolTip(Me.btnImport_AcsD, "装置リストに登録されている装置を読み込みます。")
        '
        'lblTopDiscription_Acs
        '
        Me.lblTopDiscription_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblTopDiscription_Acs.Name = "lblTopDiscription_Acs"
        Me.lblTopDiscription_Acs.Size = New System.Drawing.Size(423, 19)
        Me.lblTopDiscription_Acs.TabIndex = 0
        Me.lblTopDiscription_Acs.Text = "アクセス制限情報リスト(&L):"
        Me.lblTopDiscription_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(10, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 1
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkHelp)
        Me.Panel1.Controls.Add(Me.btnClose_Acs)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 372)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 43)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSaveAs_AcsD)
        Me.Panel2.Controls.Add(Me.btnImport_AcsD)
        Me.Panel2.Controls.Add(Me.btnRemove_Acs)
        Me.Panel2.Controls.Add(Me.btnNew_AcsD)
        Me.Panel2.Controls.Add(Me.btnEdit_AcsD)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(434, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 372)
        Me.Panel2.TabIndex = 2
        '
        'AccessControlFileList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnClose_Acs
        Me.ClientSize = New System.Drawing.Size(594, 415)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTopDiscription_Acs)
        Me.Controls.Add(Me.lstAccessList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_AccessRestrict.html#Dev0")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccessControlFileList"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アクセス制限ファイル編集"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
