Namespace Core.DeviceManagement
Partial Class FAppendLocalFileDevice
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblTopDescription1 As System.Windows.Forms.Label
    Friend WithEvents btnOpenFile_AcsD As System.Windows.Forms.Button
    Friend WithEvents rdoOpenFile_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNewFile_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents lblTopDescription2 As System.Windows.Forms.Label
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Protected WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtFileName_No As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents grpSelectMethod As System.Windows.Forms.GroupBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタでは変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblTopDescription1 = New System.Windows.Forms.Label()
        Me.grpSelectMethod = New System.Windows.Forms.GroupBox()
        Me.txtFileName_No = New System.Windows.Forms.Label()
        Me.btnOpenFile_AcsD = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.rdoOpenFile_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoNewFile_Acs = New System.Windows.Forms.RadioButton()
        Me.lblTopDescription2 = New System.Windows.Forms.Label()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.grpSelectMethod.SuspendLayout()
        Me.SuspendLayout()
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(261, 289)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "40001")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(381, 289)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Tag = "76202"
        Me.btnCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "40003")
        '
        'lblTopDescription1
        '
        Me.lblTopDescription1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTopDescription1.Location = New System.Drawing.Point(4, 4)
        Me.lblTopDescription1.Name = "lblTopDescription1"
        Me.lblTopDescription1.Size = New System.Drawing.Size(489, 23)
        Me.lblTopDescription1.TabIndex = 0
        Me.lblTopDescription1.Tag = ""
        Me.lblTopDescription1.Text = "装置に接続しないで、ローカルファイルに装置の設定情報を作成します。"
        Me.lblTopDescription1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpSelectMethod
        '
        Me.grpSelectMethod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSelectMethod.Controls.Add(Me.txtFileName_No)
        Me.grpSelectMethod.Controls.Add(Me.btnOpenFile_AcsD)
        Me.grpSelectMethod.Controls.Add(Me.lblFileName)
        Me.grpSelectMethod.Controls.Add(Me.rdoOpenFile_Acs)
        Me.grpSelectMethod.Controls.Add(Me.rdoNewFile_Acs)
        Me.grpSelectMethod.Location = New System.Drawing.Point(4, 82)
        Me.grpSelectMethod.Name = "grpSelectMethod"
        Me.grpSelectMethod.Size = New System.Drawing.Size(488, 195)
        Me.grpSelectMethod.TabIndex = 2
        Me.grpSelectMethod.TabStop = False
        Me.grpSelectMethod.Text = "ローカルファイルの作成方法"
        '
        'txtFileName_No
        '
        Me.txtFileName_No.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFileName_No.Location = New System.Drawing.Point(129, 68)
        Me.txtFileName_No.Name = "txtFileName_No"
        Me.txtFileName_No.Size = New System.Drawing.Size(351, 83)
        Me.txtFileName_No.TabIndex = 3
        '
        'btnOpenFile_AcsD
        '
        Me.btnOpenFile_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenFile_AcsD.Location = New System.Drawing.Point(337, 158)
        Me.btnOpenFile_AcsD.Name = "btnOpenFile_AcsD"
        Me.btnOpenFile_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnOpenFile_AcsD.TabIndex = 4
        Me.btnOpenFile_AcsD.Text = "ファイル選択"
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(14, 72)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(110, 23)
        Me.lblFileName.TabIndex = 2
        Me.lblFileName.Text = "ファイル名:"
        '
        'rdoOpenFile_Acs
        '
        Me.rdoOpenFile_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoOpenFile_Acs.Location = New System.Drawing.Point(8, 44)
        Me.rdoOpenFile_Acs.Name = "rdoOpenFile_Acs"
        Me.rdoOpenFile_Acs.Size = New System.Drawing.Size(476, 24)
        Me.rdoOpenFile_Acs.TabIndex = 1
        Me.rdoOpenFile_Acs.Text = "バックアップファイルから読込み"
        '
        'rdoNewFile_Acs
        '
        Me.rdoNewFile_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoNewFile_Acs.Checked = True
        Me.rdoNewFile_Acs.Location = New System.Drawing.Point(8, 18)
        Me.rdoNewFile_Acs.Name = "rdoNewFile_Acs"
        Me.rdoNewFile_Acs.Size = New System.Drawing.Size(476, 24)
        Me.rdoNewFile_Acs.TabIndex = 0
        Me.rdoNewFile_Acs.TabStop = True
        Me.rdoNewFile_Acs.Text = "新規作成"
        '
        'lblTopDescription2
        '
        Me.lblTopDescription2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTopDescription2.Location = New System.Drawing.Point(4, 31)
        Me.lblTopDescription2.Name = "lblTopDescription2"
        Me.lblTopDescription2.Size = New System.Drawing.Size(489, 44)
        Me.lblTopDescription2.TabIndex = 1
        Me.lblTopDescription2.Tag = ""
        Me.lblTopDescription2.Text = "新しくファイルを作成する場合は「新規作成」を選択して下さい。装置の設定情報のバックアップファイ" & _
            "ルから読み込む場合は「バックアップファイルから読込み」を選択して下さい。"
        Me.lblTopDescription2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkHelp
        '
        Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(8, 289)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 8
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FAppendLocalFileDevice
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(500, 321)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.lblTopDescription2)
        Me.Controls.Add(Me.grpSelectMethod)
        Me.Controls.Add(Me.lblTopDescription1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_RegDevice.html#Local1")
        Me.MinimizeBox = False
        Me.Name = "FAppendLocalFileDevice"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.Text = "ローカルファイルを登録"
        Me.grpSelectMethod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
