Namespace Core.DeviceManagement.AccessControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectDevice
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectDevice))
		Me.lstDevice = New System.Windows.Forms.ListView()
		Me.EditContextMenu = New System.Windows.Forms.ContextMenu()
		Me.ctmSelect_cmu = New System.Windows.Forms.MenuItem()
		Me.ctmUnselect_cmu = New System.Windows.Forms.MenuItem()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.btnListviewOption_AcsD = New System.Windows.Forms.Button()
		Me.btnUnselect_Acs = New System.Windows.Forms.Button()
		Me.btnSelectDevice_Acs = New System.Windows.Forms.Button()
		Me.lblDeviceList_Acs = New System.Windows.Forms.Label()
		Me.btnOK = New System.Windows.Forms.Button()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
		Me.Panel2.SuspendLayout
		Me.Panel1.SuspendLayout
		Me.SuspendLayout
		'
		'lstDevice
		'
		Me.lstDevice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.lstDevice.ContextMenu = Me.EditContextMenu
		Me.lstDevice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.lstDevice.Location = New System.Drawing.Point(4, 27)
		Me.lstDevice.Name = "lstDevice"
		Me.lstDevice.Size = New System.Drawing.Size(425, 347)
		Me.lstDevice.TabIndex = 1
		Me.lstDevice.UseCompatibleStateImageBehavior = false
		'
		'EditContextMenu
		'
		Me.EditContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSelect_cmu, Me.ctmUnselect_cmu})
		'
		'ctmSelect_cmu
		'
		Me.ctmSelect_cmu.Index = 0
		Me.ctmSelect_cmu.Text = "選択"
		'
		'ctmUnselect_cmu
		'
		Me.ctmUnselect_cmu.Index = 1
		Me.ctmUnselect_cmu.Text = "解除"
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(480, 7)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(108, 23)
		Me.btnCancel.TabIndex = 9
		Me.btnCancel.Tag = "76202"
		Me.btnCancel.Text = "キャンセル"
		Me.ToolTip1.SetToolTip(Me.btnCancel, "登録を中止します。")
		'
		'btnListviewOption_AcsD
		'
		Me.btnListviewOption_AcsD.Image = CType(resources.GetObject("btnListviewOption_AcsD.Image"),System.Drawing.Image)
		Me.btnListviewOption_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnListviewOption_AcsD.Location = New System.Drawing.Point(8, 164)
		Me.btnListviewOption_AcsD.Name = "btnListviewOption_AcsD"
		Me.btnListviewOption_AcsD.Size = New System.Drawing.Size(144, 29)
		Me.btnListviewOption_AcsD.TabIndex = 6
		Me.btnListviewOption_AcsD.Text = "表示オプション"
		Me.ToolTip1.SetToolTip(Me.btnListviewOption_AcsD, "登録済み装置の登録情報を編集します。")
		Me.btnListviewOption_AcsD.Visible = false
		'
		'btnUnselect_Acs
		'
		Me.btnUnselect_Acs.Image = CType(resources.GetObject("btnUnselect_Acs.Image"),System.Drawing.Image)
		Me.btnUnselect_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnUnselect_Acs.Location = New System.Drawing.Point(8, 76)
		Me.btnUnselect_Acs.Name = "btnUnselect_Acs"
		Me.btnUnselect_Acs.Size = New System.Drawing.Size(144, 29)
		Me.btnUnselect_Acs.TabIndex = 1
		Me.btnUnselect_Acs.Text = "解除"
		Me.ToolTip1.SetToolTip(Me.btnUnselect_Acs, "装置アドレスを直接入力して登録またはIT管理者からの配布ファイルを使って登録します。")
		'
		'btnSelectDevice_Acs
		'
		Me.btnSelectDevice_Acs.Image = CType(resources.GetObject("btnSelectDevice_Acs.Image"),System.Drawing.Image)
		Me.btnSelectDevice_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSelectDevice_Acs.Location = New System.Drawing.Point(8, 36)
		Me.btnSelectDevice_Acs.Name = "btnSelectDevice_Acs"
		Me.btnSelectDevice_Acs.Size = New System.Drawing.Size(144, 29)
		Me.btnSelectDevice_Acs.TabIndex = 0
		Me.btnSelectDevice_Acs.Text = "選択(&S)"
		Me.ToolTip1.SetToolTip(Me.btnSelectDevice_Acs, "ネットワークから装置を検索して登録します。")
		'
		'lblDeviceList_Acs
		'
		Me.lblDeviceList_Acs.Location = New System.Drawing.Point(4, 4)
		Me.lblDeviceList_Acs.Name = "lblDeviceList_Acs"
		Me.lblDeviceList_Acs.Size = New System.Drawing.Size(259, 19)
		Me.lblDeviceList_Acs.TabIndex = 0
		Me.lblDeviceList_Acs.Text = "登録装置一覧(&L)"
		Me.lblDeviceList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.btnOK.Location = New System.Drawing.Point(360, 7)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(108, 23)
		Me.btnOK.TabIndex = 8
		Me.btnOK.Tag = ""
		Me.btnOK.Text = "OK"
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.btnOK)
		Me.Panel2.Controls.Add(Me.btnCancel)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel2.Location = New System.Drawing.Point(0, 380)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(594, 35)
		Me.Panel2.TabIndex = 10
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.btnListviewOption_AcsD)
		Me.Panel1.Controls.Add(Me.btnUnselect_Acs)
		Me.Panel1.Controls.Add(Me.btnSelectDevice_Acs)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel1.Location = New System.Drawing.Point(434, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(160, 380)
		Me.Panel1.TabIndex = 11
		'
		'SelectDevice
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(594, 415)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.lblDeviceList_Acs)
		Me.Controls.Add(Me.lstDevice)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_AccessRestrict.html#Dev1")
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "SelectDevice"
		Me.HelpProvider1.SetShowHelp(Me, true)
		Me.ShowInTaskbar = false
		Me.Text = "装置選択"
		Me.Panel2.ResumeLayout(false)
		Me.Panel1.ResumeLayout(false)
		Me.ResumeLayout(false)

End Sub

    Friend WithEvents lstDevice As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblDeviceList_Acs As System.Windows.Forms.Label
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnListviewOption_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnUnselect_Acs As System.Windows.Forms.Button
    Friend WithEvents btnSelectDevice_Acs As System.Windows.Forms.Button
    Protected WithEvents btnOK As System.Windows.Forms.Button
    Public WithEvents ctmSelect_cmu As System.Windows.Forms.MenuItem
    Public WithEvents ctmUnselect_cmu As System.Windows.Forms.MenuItem
    Public WithEvents EditContextMenu As System.Windows.Forms.ContextMenu
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
End Namespace
