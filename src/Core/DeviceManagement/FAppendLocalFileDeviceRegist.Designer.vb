Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement
Namespace Core.DeviceManagement
Partial Class FAppendLocalFileDeviceRegist
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents txtRegisterName As System.Windows.Forms.TextBox
    Friend WithEvents cmbGroupName As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroupName_Acs As System.Windows.Forms.Label
    Friend WithEvents lblRegisterName_Acs As System.Windows.Forms.Label
    Friend WithEvents lblTopDescription As System.Windows.Forms.Label
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cmbModelName As System.Windows.Forms.ComboBox
    Friend WithEvents lblModelName_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbMarketArea As System.Windows.Forms.ComboBox
    Friend WithEvents lblMarketArea_Acs As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Protected WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtModelName_No As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblGroupName_Acs = New System.Windows.Forms.Label
        Me.lblRegisterName_Acs = New System.Windows.Forms.Label
        Me.txtRegisterName = New System.Windows.Forms.TextBox
        Me.lblTopDescription = New System.Windows.Forms.Label
        Me.cmbGroupName = New System.Windows.Forms.ComboBox
        Me.cmbModelName = New System.Windows.Forms.ComboBox
        Me.lblModelName_Acs = New System.Windows.Forms.Label
        Me.txtModelName_No = New System.Windows.Forms.Label
        Me.cmbMarketArea = New System.Windows.Forms.ComboBox
        Me.lblMarketArea_Acs = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(235, 298)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "表示されている装置情報を登録します。")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(355, 298)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Tag = "76202"
        Me.btnCancel.Text = "キャンセル"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "登録を中止します。")
        '
        'lblGroupName_Acs
        '
        Me.lblGroupName_Acs.Location = New System.Drawing.Point(8, 125)
        Me.lblGroupName_Acs.Name = "lblGroupName_Acs"
        Me.lblGroupName_Acs.Size = New System.Drawing.Size(157, 34)
        Me.lblGroupName_Acs.TabIndex = 5
        Me.lblGroupName_Acs.Tag = ""
        Me.lblGroupName_Acs.Text = "登録グループ名:"
        '
        'lblRegisterName_Acs
        '
        Me.lblRegisterName_Acs.Location = New System.Drawing.Point(8, 165)
        Me.lblRegisterName_Acs.Name = "lblRegisterName_Acs"
        Me.lblRegisterName_Acs.Size = New System.Drawing.Size(157, 34)
        Me.lblRegisterName_Acs.TabIndex = 7
        Me.lblRegisterName_Acs.Tag = ""
        Me.lblRegisterName_Acs.Text = "登録名:"
        '
        'txtRegisterName
        '
        Me.txtRegisterName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtRegisterName.Location = New System.Drawing.Point(167, 166)
        Me.txtRegisterName.MaxLength = 64
        Me.txtRegisterName.Name = "txtRegisterName"
        Me.txtRegisterName.Size = New System.Drawing.Size(302, 19)
        Me.txtRegisterName.TabIndex = 8
        '
        'lblTopDescription
        '
        Me.lblTopDescription.Location = New System.Drawing.Point(4, 4)
        Me.lblTopDescription.Name = "lblTopDescription"
        Me.lblTopDescription.Size = New System.Drawing.Size(464, 27)
        Me.lblTopDescription.TabIndex = 0
        Me.lblTopDescription.Tag = ""
        Me.lblTopDescription.Text = "装置の登録情報を入力して下さい。"
        Me.lblTopDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbGroupName
        '
        Me.cmbGroupName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupName.Location = New System.Drawing.Point(167, 126)
        Me.cmbGroupName.MaxLength = 64
        Me.cmbGroupName.Name = "cmbGroupName"
        Me.cmbGroupName.Size = New System.Drawing.Size(302, 20)
        Me.cmbGroupName.TabIndex = 6
        '
        'cmbModelName
        '
        Me.cmbModelName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelName.Location = New System.Drawing.Point(167, 46)
        Me.cmbModelName.Name = "cmbModelName"
        Me.cmbModelName.Size = New System.Drawing.Size(302, 20)
        Me.cmbModelName.TabIndex = 2
        '
        'lblModelName_Acs
        '
        Me.lblModelName_Acs.Location = New System.Drawing.Point(8, 45)
        Me.lblModelName_Acs.Name = "lblModelName_Acs"
        Me.lblModelName_Acs.Size = New System.Drawing.Size(157, 34)
        Me.lblModelName_Acs.TabIndex = 1
        Me.lblModelName_Acs.Tag = ""
        Me.lblModelName_Acs.Text = "モデル名:"
        '
        'txtModelName_No
        '
        Me.txtModelName_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtModelName_No.Location = New System.Drawing.Point(165, 224)
        Me.txtModelName_No.Name = "txtModelName_No"
        Me.txtModelName_No.Size = New System.Drawing.Size(302, 20)
        Me.txtModelName_No.TabIndex = 9
        Me.txtModelName_No.Tag = ""
        Me.txtModelName_No.Text = "model name"
        '
        'cmbMarketArea
        '
        Me.cmbMarketArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarketArea.Location = New System.Drawing.Point(167, 86)
        Me.cmbMarketArea.Name = "cmbMarketArea"
        Me.cmbMarketArea.Size = New System.Drawing.Size(302, 20)
        Me.cmbMarketArea.TabIndex = 4
        '
        'lblMarketArea_Acs
        '
        Me.lblMarketArea_Acs.Location = New System.Drawing.Point(8, 85)
        Me.lblMarketArea_Acs.Name = "lblMarketArea_Acs"
        Me.lblMarketArea_Acs.Size = New System.Drawing.Size(157, 34)
        Me.lblMarketArea_Acs.TabIndex = 3
        Me.lblMarketArea_Acs.Tag = ""
        Me.lblMarketArea_Acs.Text = "対象仕向け:"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(14, 300)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 12
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FAppendLocalFileDeviceRegist
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 335)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.cmbMarketArea)
        Me.Controls.Add(Me.lblMarketArea_Acs)
        Me.Controls.Add(Me.txtModelName_No)
        Me.Controls.Add(Me.cmbModelName)
        Me.Controls.Add(Me.lblModelName_Acs)
        Me.Controls.Add(Me.cmbGroupName)
        Me.Controls.Add(Me.txtRegisterName)
        Me.Controls.Add(Me.lblTopDescription)
        Me.Controls.Add(Me.lblGroupName_Acs)
        Me.Controls.Add(Me.lblRegisterName_Acs)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_RegDevice.html#Local2")
        Me.MinimizeBox = False
        Me.Name = "FAppendLocalFileDeviceRegist"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.Text = "ローカルファイルを登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
