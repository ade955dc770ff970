Namespace Core.Option.PasswordLock
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPasswordLockSetting
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblTimeOutValue_No = New System.Windows.Forms.Label()
        Me.lblTimeOut = New System.Windows.Forms.Label()
        Me.btnChangeTimeout_AcsD = New System.Windows.Forms.Button()
        Me.chkPasswordLock_Acs = New System.Windows.Forms.CheckBox()
        Me.btnClose_Acs = New System.Windows.Forms.Button()
        Me.btnChangePassword_AcsD = New System.Windows.Forms.Button()
        Me.pnlPasswordLockSettingDetail = New System.Windows.Forms.Panel()
        Me.lblPasswordValue_No = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlPasswordLockSettingDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTimeOutValue_No
        '
        Me.lblTimeOutValue_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeOutValue_No.Location = New System.Drawing.Point(203, 9)
        Me.lblTimeOutValue_No.Name = "lblTimeOutValue_No"
        Me.lblTimeOutValue_No.Size = New System.Drawing.Size(260, 23)
        Me.lblTimeOutValue_No.TabIndex = 1
        '
        'lblTimeOut
        '
        Me.lblTimeOut.Location = New System.Drawing.Point(6, 7)
        Me.lblTimeOut.Name = "lblTimeOut"
        Me.lblTimeOut.Size = New System.Drawing.Size(193, 32)
        Me.lblTimeOut.TabIndex = 0
        Me.lblTimeOut.Text = "タイムアウト指定時間:"
        '
        'btnChangeTimeout_AcsD
        '
        Me.btnChangeTimeout_AcsD.Location = New System.Drawing.Point(318, 39)
        Me.btnChangeTimeout_AcsD.Name = "btnChangeTimeout_AcsD"
        Me.btnChangeTimeout_AcsD.Size = New System.Drawing.Size(145, 38)
        Me.btnChangeTimeout_AcsD.TabIndex = 2
        Me.btnChangeTimeout_AcsD.Text = "変更(&C)..."
        '
        'chkPasswordLock_Acs
        '
        Me.chkPasswordLock_Acs.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPasswordLock_Acs.Location = New System.Drawing.Point(7, 12)
        Me.chkPasswordLock_Acs.Name = "chkPasswordLock_Acs"
        Me.chkPasswordLock_Acs.Size = New System.Drawing.Size(460, 32)
        Me.chkPasswordLock_Acs.TabIndex = 0
        Me.chkPasswordLock_Acs.Text = "起動時と指定時間無操作時に、パスワードロック画面を表示する。"
        Me.chkPasswordLock_Acs.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'btnClose_Acs
        '
        Me.btnClose_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose_Acs.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose_Acs.Location = New System.Drawing.Point(343, 259)
        Me.btnClose_Acs.Name = "btnClose_Acs"
        Me.btnClose_Acs.Size = New System.Drawing.Size(108, 26)
        Me.btnClose_Acs.TabIndex = 2
        Me.btnClose_Acs.Text = "閉じる(&C)"
        '
        'btnChangePassword_AcsD
        '
        Me.btnChangePassword_AcsD.Location = New System.Drawing.Point(318, 83)
        Me.btnChangePassword_AcsD.Name = "btnChangePassword_AcsD"
        Me.btnChangePassword_AcsD.Size = New System.Drawing.Size(145, 38)
        Me.btnChangePassword_AcsD.TabIndex = 5
        Me.btnChangePassword_AcsD.Text = "パスワード変更..."
        '
        'pnlPasswordLockSettingDetail
        '
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.lblTimeOutValue_No)
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.lblPasswordValue_No)
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.lblPassword)
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.lblTimeOut)
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.btnChangeTimeout_AcsD)
        Me.pnlPasswordLockSettingDetail.Controls.Add(Me.btnChangePassword_AcsD)
        Me.pnlPasswordLockSettingDetail.Location = New System.Drawing.Point(2, 62)
        Me.pnlPasswordLockSettingDetail.Name = "pnlPasswordLockSettingDetail"
        Me.pnlPasswordLockSettingDetail.Size = New System.Drawing.Size(470, 181)
        Me.pnlPasswordLockSettingDetail.TabIndex = 1
        '
        'lblPasswordValue_No
        '
        Me.lblPasswordValue_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPasswordValue_No.Location = New System.Drawing.Point(203, 84)
        Me.lblPasswordValue_No.Name = "lblPasswordValue_No"
        Me.lblPasswordValue_No.Size = New System.Drawing.Size(108, 23)
        Me.lblPasswordValue_No.TabIndex = 4
        Me.lblPasswordValue_No.Text = "********"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(6, 84)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(193, 32)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "パスワード:"
        '
        'lnkHelp
        '
        Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(14, 262)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 3
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FPasswordLockSetting
        '
        Me.AcceptButton = Me.btnClose_Acs
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose_Acs
        Me.ClientSize = New System.Drawing.Size(474, 295)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnClose_Acs)
        Me.Controls.Add(Me.chkPasswordLock_Acs)
        Me.Controls.Add(Me.pnlPasswordLockSettingDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_PasswordLock.html")
        Me.Name = "FPasswordLockSetting"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "パスワードロック設定"
        Me.pnlPasswordLockSettingDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnChangeTimeout_AcsD As System.Windows.Forms.Button                  '2012/01/27
    Friend WithEvents chkPasswordLock_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose_Acs As System.Windows.Forms.Button
    Friend WithEvents btnChangePassword_AcsD As System.Windows.Forms.Button                 '2012/01/27
    Friend WithEvents lblTimeOutValue_No As System.Windows.Forms.Label
    Friend WithEvents lblPasswordValue_No As System.Windows.Forms.Label
    Friend WithEvents pnlPasswordLockSettingDetail As System.Windows.Forms.Panel
    Friend WithEvents lblTimeOut As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
End Namespace
