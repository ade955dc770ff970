Namespace Core.MfpList
Partial Class MainDeviceList
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose( _
        ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows フォーム コンポーネント デザイナで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: ﾌｫｰﾑ ﾃﾞｻﾞｲﾅを使用して変更できます。
    'コード ｴﾃﾞｨﾀを使って変更しないでください。
    Friend WithEvents imgMfp As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents lstDevice As System.Windows.Forms.ListView
    Friend WithEvents lblDeviceList_Acs As System.Windows.Forms.Label
    Friend WithEvents btnListviewOption_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnSelectDevice_Acs As System.Windows.Forms.Button
    Friend WithEvents pnlClient As System.Windows.Forms.Panel
    Friend WithEvents mnuDeviceSeparator_cmu As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolSepartor_cmu As System.Windows.Forms.MenuItem
    Friend WithEvents pnlOperation As System.Windows.Forms.Panel
    Public WithEvents mnuDevice_mnu As System.Windows.Forms.MenuItem
    Public WithEvents mnuDeviceLoad_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuDeviceDateTimeChange_cmu As System.Windows.Forms.MenuItem
    Public WithEvents mnuTool_mnu As System.Windows.Forms.MenuItem
    Public WithEvents mnuExternalTool_cmu As System.Windows.Forms.MenuItem
    Public WithEvents ctmSelectDevice_cmu As System.Windows.Forms.MenuItem
    Public WithEvents ctmBackupUtility_cmu As System.Windows.Forms.MenuItem
    Public WithEvents ctmFontDownload_cmu As System.Windows.Forms.MenuItem
    Public WithEvents ctmLoad As System.Windows.Forms.ContextMenu
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnAppBackup As System.Windows.Forms.Button
    Friend WithEvents btnAppFont As System.Windows.Forms.Button
    Friend WithEvents btnAppCopy As System.Windows.Forms.Button
    Friend WithEvents btnAppLog As System.Windows.Forms.Button
    Friend WithEvents ctmCPU_cmu As System.Windows.Forms.MenuItem
    Friend WithEvents ctmLMU_cmu As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHDD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFONT As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCPU As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLOG As System.Windows.Forms.MenuItem
    'メモ: 以下のﾌﾟﾛｼｰｼﾞｬはﾌｫｰﾑ ﾃﾞｻﾞｲﾅで必要です。
    'ﾌｫｰﾑ ﾃﾞｻﾞｲﾅを使用して変更できます。
    'コード ｴﾃﾞｨﾀを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDeviceList))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuDevice_mnu = New System.Windows.Forms.MenuItem
        Me.mnuDeviceLoad_cmu = New System.Windows.Forms.MenuItem
        Me.mnuDeviceDateTimeChange_cmu = New System.Windows.Forms.MenuItem
        Me.mnuDeviceSeparator_cmu = New System.Windows.Forms.MenuItem
        Me.mnuTool_mnu = New System.Windows.Forms.MenuItem
        Me.mnuToolSepartor_cmu = New System.Windows.Forms.MenuItem
        Me.mnuExternalTool_cmu = New System.Windows.Forms.MenuItem
        Me.mnuHDD = New System.Windows.Forms.MenuItem
        Me.mnuFONT = New System.Windows.Forms.MenuItem
        Me.mnuCPU = New System.Windows.Forms.MenuItem
        Me.mnuLOG = New System.Windows.Forms.MenuItem
        Me.imgMfp = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnListviewOption_AcsD = New System.Windows.Forms.Button
        Me.btnSelectDevice_Acs = New System.Windows.Forms.Button
        Me.btnAppBackup = New System.Windows.Forms.Button
        Me.btnAppFont = New System.Windows.Forms.Button
        Me.btnAppCopy = New System.Windows.Forms.Button
        Me.btnAppLog = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlClient = New System.Windows.Forms.Panel
        Me.lstDevice = New System.Windows.Forms.ListView
        Me.ctmLoad = New System.Windows.Forms.ContextMenu
        Me.ctmSelectDevice_cmu = New System.Windows.Forms.MenuItem
        Me.ctmBackupUtility_cmu = New System.Windows.Forms.MenuItem
        Me.ctmFontDownload_cmu = New System.Windows.Forms.MenuItem
        Me.ctmCPU_cmu = New System.Windows.Forms.MenuItem
        Me.ctmLMU_cmu = New System.Windows.Forms.MenuItem
        Me.lblDeviceList_Acs = New System.Windows.Forms.Label
        Me.pnlOperation = New System.Windows.Forms.Panel
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.pnlClient.SuspendLayout()
        Me.pnlOperation.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDevice_mnu, Me.mnuTool_mnu})
        '
        'mnuDevice_mnu
        '
        Me.mnuDevice_mnu.Index = 0
        Me.mnuDevice_mnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDeviceLoad_cmu, Me.mnuDeviceDateTimeChange_cmu, Me.mnuDeviceSeparator_cmu})
        Me.mnuDevice_mnu.MergeOrder = 20
        Me.mnuDevice_mnu.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.mnuDevice_mnu.Text = "装置(&D)"
        '
        'mnuDeviceLoad_cmu
        '
        Me.mnuDeviceLoad_cmu.Index = 0
        Me.mnuDeviceLoad_cmu.MergeOrder = 11
        Me.mnuDeviceLoad_cmu.Text = "装置情報読込み(&L)"
        '
        'mnuDeviceDateTimeChange_cmu
        '
        Me.mnuDeviceDateTimeChange_cmu.Index = 1
        Me.mnuDeviceDateTimeChange_cmu.MergeOrder = 13
        Me.mnuDeviceDateTimeChange_cmu.Text = "日時変更(&D)..."
        '
        'mnuDeviceSeparator_cmu
        '
        Me.mnuDeviceSeparator_cmu.Index = 2
        Me.mnuDeviceSeparator_cmu.MergeOrder = 19
        Me.mnuDeviceSeparator_cmu.Text = "-"
        '
        'mnuTool_mnu
        '
        Me.mnuTool_mnu.Index = 1
        Me.mnuTool_mnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolSepartor_cmu, Me.mnuExternalTool_cmu})
        Me.mnuTool_mnu.MergeOrder = 40
        Me.mnuTool_mnu.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.mnuTool_mnu.Text = "ツール(&T)"
        '
        'mnuToolSepartor_cmu
        '
        Me.mnuToolSepartor_cmu.Index = 0
        Me.mnuToolSepartor_cmu.MergeOrder = 99
        Me.mnuToolSepartor_cmu.Text = "-"
        '
        'mnuExternalTool_cmu
        '
        Me.mnuExternalTool_cmu.Index = 1
        Me.mnuExternalTool_cmu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHDD, Me.mnuFONT, Me.mnuCPU, Me.mnuLOG})
        Me.mnuExternalTool_cmu.MergeOrder = 100
        Me.mnuExternalTool_cmu.Text = "外部ツール起動(&S)"
        '
        'mnuHDD
        '
        Me.mnuHDD.Index = 0
        Me.mnuHDD.Text = "HDD"
        '
        'mnuFONT
        '
        Me.mnuFONT.Index = 1
        Me.mnuFONT.Text = "FONT"
        '
        'mnuCPU
        '
        Me.mnuCPU.Index = 2
        Me.mnuCPU.Text = "CPU"
        '
        'mnuLOG
        '
        Me.mnuLOG.Index = 3
        Me.mnuLOG.Text = "LOG"
        '
        'imgMfp
        '
        Me.imgMfp.ImageStream = CType(resources.GetObject("imgMfp.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMfp.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMfp.Images.SetKeyName(0, "")
        Me.imgMfp.Images.SetKeyName(1, "")
        Me.imgMfp.Images.SetKeyName(2, "")
        '
        'btnListviewOption_AcsD
        '
        Me.btnListviewOption_AcsD.Image = CType(resources.GetObject("btnListviewOption_AcsD.Image"), System.Drawing.Image)
        Me.btnListviewOption_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListviewOption_AcsD.Location = New System.Drawing.Point(8, 350)
        Me.btnListviewOption_AcsD.Name = "btnListviewOption_AcsD"
        Me.btnListviewOption_AcsD.Size = New System.Drawing.Size(192, 30)
        Me.btnListviewOption_AcsD.TabIndex = 3
        Me.btnListviewOption_AcsD.Text = "表示ｵﾌﾟｼｮﾝ(&O)"
        Me.ToolTip1.SetToolTip(Me.btnListviewOption_AcsD, "装置一覧に表示する情報を選択します。")
        '
        'btnSelectDevice_Acs
        '
        Me.btnSelectDevice_Acs.Image = CType(resources.GetObject("btnSelectDevice_Acs.Image"), System.Drawing.Image)
        Me.btnSelectDevice_Acs.Location = New System.Drawing.Point(8, 28)
        Me.btnSelectDevice_Acs.Name = "btnSelectDevice_Acs"
        Me.btnSelectDevice_Acs.Size = New System.Drawing.Size(192, 86)
        Me.btnSelectDevice_Acs.TabIndex = 0
        Me.btnSelectDevice_Acs.Tag = "LOAD"
        Me.btnSelectDevice_Acs.Text = "宛先・認証・管理者設定(&R)"
        Me.btnSelectDevice_Acs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnSelectDevice_Acs, "装置に登録された、宛先・認証・管理者設定を編集または新規登録します。")
        '
        'btnAppBackup
        '
        Me.btnAppBackup.Location = New System.Drawing.Point(8, 128)
        Me.btnAppBackup.Name = "btnAppBackup"
        Me.btnAppBackup.Size = New System.Drawing.Size(192, 30)
        Me.btnAppBackup.TabIndex = 4
        Me.btnAppBackup.Text = "バックアップ"
        Me.ToolTip1.SetToolTip(Me.btnAppBackup, "HDD Backup Utilityを起動します。")
        '
        'btnAppFont
        '
        Me.btnAppFont.Location = New System.Drawing.Point(8, 173)
        Me.btnAppFont.Name = "btnAppFont"
        Me.btnAppFont.Size = New System.Drawing.Size(192, 30)
        Me.btnAppFont.TabIndex = 5
        Me.btnAppFont.Text = "フォント・マクロ"
        Me.ToolTip1.SetToolTip(Me.btnAppFont, "Font Management Utilityを起動します。")
        '
        'btnAppCopy
        '
        Me.btnAppCopy.Location = New System.Drawing.Point(8, 218)
        Me.btnAppCopy.Name = "btnAppCopy"
        Me.btnAppCopy.Size = New System.Drawing.Size(192, 30)
        Me.btnAppCopy.TabIndex = 6
        Me.btnAppCopy.Text = "地紋・スタンプ"
        Me.ToolTip1.SetToolTip(Me.btnAppCopy, "Copy Protection Utilityを起動します。")
        '
        'btnAppLog
        '
        Me.btnAppLog.Location = New System.Drawing.Point(8, 263)
        Me.btnAppLog.Name = "btnAppLog"
        Me.btnAppLog.Size = New System.Drawing.Size(192, 30)
        Me.btnAppLog.TabIndex = 7
        Me.btnAppLog.Text = "監査ログ"
        Me.ToolTip1.SetToolTip(Me.btnAppLog, "Log Management Utilityを起動します。")
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 397)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(743, 22)
        Me.StatusBar1.TabIndex = 0
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.MinWidth = 50
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 726
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMain.Controls.Add(Me.pnlClient)
        Me.pnlMain.Controls.Add(Me.pnlOperation)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(743, 397)
        Me.pnlMain.TabIndex = 8
        '
        'pnlClient
        '
        Me.pnlClient.Controls.Add(Me.lstDevice)
        Me.pnlClient.Controls.Add(Me.lblDeviceList_Acs)
        Me.pnlClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClient.Location = New System.Drawing.Point(0, 0)
        Me.pnlClient.Name = "pnlClient"
        Me.pnlClient.Size = New System.Drawing.Size(531, 393)
        Me.pnlClient.TabIndex = 7
        '
        'lstDevice
        '
        Me.lstDevice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstDevice.ContextMenu = Me.ctmLoad
        Me.lstDevice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstDevice.Location = New System.Drawing.Point(8, 28)
        Me.lstDevice.Name = "lstDevice"
        Me.lstDevice.Size = New System.Drawing.Size(519, 360)
        Me.lstDevice.StateImageList = Me.imgMfp
        Me.lstDevice.TabIndex = 2
        Me.lstDevice.UseCompatibleStateImageBehavior = False
        '
        'ctmLoad
        '
        Me.ctmLoad.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmSelectDevice_cmu, Me.ctmBackupUtility_cmu, Me.ctmFontDownload_cmu, Me.ctmCPU_cmu, Me.ctmLMU_cmu})
        '
        'ctmSelectDevice_cmu
        '
        Me.ctmSelectDevice_cmu.Index = 0
        Me.ctmSelectDevice_cmu.Text = "装置情報読込み"
        '
        'ctmBackupUtility_cmu
        '
        Me.ctmBackupUtility_cmu.Index = 1
        Me.ctmBackupUtility_cmu.Text = "バックアップユーティリティ起動"
        '
        'ctmFontDownload_cmu
        '
        Me.ctmFontDownload_cmu.Index = 2
        Me.ctmFontDownload_cmu.Text = "フォントダウンローダ起動"
        '
        'ctmCPU_cmu
        '
        Me.ctmCPU_cmu.Index = 3
        Me.ctmCPU_cmu.Text = "CPU"
        '
        'ctmLMU_cmu
        '
        Me.ctmLMU_cmu.Index = 4
        Me.ctmLMU_cmu.Text = "LOG"
        '
        'lblDeviceList_Acs
        '
        Me.lblDeviceList_Acs.Location = New System.Drawing.Point(8, 4)
        Me.lblDeviceList_Acs.Name = "lblDeviceList_Acs"
        Me.lblDeviceList_Acs.Size = New System.Drawing.Size(172, 20)
        Me.lblDeviceList_Acs.TabIndex = 1
        Me.lblDeviceList_Acs.Text = "装置一覧(&L)"
        Me.lblDeviceList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pnlOperation
        '
        Me.pnlOperation.AutoScroll = True
        Me.pnlOperation.Controls.Add(Me.btnAppLog)
        Me.pnlOperation.Controls.Add(Me.btnAppCopy)
        Me.pnlOperation.Controls.Add(Me.btnAppFont)
        Me.pnlOperation.Controls.Add(Me.btnAppBackup)
        Me.pnlOperation.Controls.Add(Me.btnListviewOption_AcsD)
        Me.pnlOperation.Controls.Add(Me.btnSelectDevice_Acs)
        Me.pnlOperation.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOperation.Location = New System.Drawing.Point(531, 0)
        Me.pnlOperation.Name = "pnlOperation"
        Me.pnlOperation.Size = New System.Drawing.Size(208, 393)
        Me.pnlOperation.TabIndex = 6
        '
        'MainDeviceList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(743, 419)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.StatusBar1)
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_RegDevList.html")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "MainDeviceList"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "装置一覧"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlClient.ResumeLayout(False)
        Me.pnlOperation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
