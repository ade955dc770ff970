Namespace Core.Options.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FIPFilterTemplateEdit
  Inherits System.Windows.Forms.Form

  'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents lblTemplateName_Acs As System.Windows.Forms.Label
  Friend WithEvents grpRejectionRange As System.Windows.Forms.GroupBox
  Friend WithEvents btnClearRejection_Acs As System.Windows.Forms.Button
  Friend WithEvents btnRejectionEdit_AcsD As System.Windows.Forms.Button
  Friend WithEvents chkRejectionRangeEnable_Acs As System.Windows.Forms.CheckBox
  Friend WithEvents lstRejectionRange As System.Windows.Forms.ListView
  Friend WithEvents grpAdmissionRange As System.Windows.Forms.GroupBox
  Friend WithEvents btnClearAdminssion_Acs As System.Windows.Forms.Button
  Friend WithEvents btnAdmissionEdit_AcsD As System.Windows.Forms.Button
  Friend WithEvents chkAdmissionRangeEnable_Acs As System.Windows.Forms.CheckBox
  Friend WithEvents lstAdmissionRange As System.Windows.Forms.ListView
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents txtTemplateName As System.Windows.Forms.TextBox
  Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
  Friend WithEvents imlButton As System.Windows.Forms.ImageList
  Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1", "203.0.113.1 - 203.0.113.255"}, -1)
    Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"2", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"3", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"4", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"5", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1", "203.0.113.32 - 203.0.113.255"}, -1)
    Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"2", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"3", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"4", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"5", "0.0.0.0 - 0.0.0.0"}, -1)
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FIPFilterTemplateEdit))
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.btnOK = New System.Windows.Forms.Button()
    Me.txtTemplateName = New System.Windows.Forms.TextBox()
    Me.lblTemplateName_Acs = New System.Windows.Forms.Label()
    Me.grpRejectionRange = New System.Windows.Forms.GroupBox()
    Me.btnClearRejection_Acs = New System.Windows.Forms.Button()
    Me.imlButton = New System.Windows.Forms.ImageList(Me.components)
    Me.btnRejectionEdit_AcsD = New System.Windows.Forms.Button()
    Me.chkRejectionRangeEnable_Acs = New System.Windows.Forms.CheckBox()
    Me.lstRejectionRange = New System.Windows.Forms.ListView()
    Me.grpAdmissionRange = New System.Windows.Forms.GroupBox()
    Me.btnClearAdminssion_Acs = New System.Windows.Forms.Button()
    Me.btnAdmissionEdit_AcsD = New System.Windows.Forms.Button()
    Me.chkAdmissionRangeEnable_Acs = New System.Windows.Forms.CheckBox()
    Me.lstAdmissionRange = New System.Windows.Forms.ListView()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.lnkHelp = New System.Windows.Forms.LinkLabel()
    Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
    Me.grpRejectionRange.SuspendLayout()
    Me.grpAdmissionRange.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(475, 384)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(108, 23)
    Me.btnCancel.TabIndex = 5
    Me.btnCancel.Text = "Cancel"
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(362, 384)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(108, 23)
    Me.btnOK.TabIndex = 4
    Me.btnOK.Text = "OK"
    '
    'txtTemplateName
    '
    Me.txtTemplateName.Location = New System.Drawing.Point(183, 10)
    Me.txtTemplateName.MaxLength = 64
    Me.txtTemplateName.Name = "txtTemplateName"
    Me.txtTemplateName.Size = New System.Drawing.Size(342, 19)
    Me.txtTemplateName.TabIndex = 1
    Me.txtTemplateName.Text = "管理部設定"
    '
    'lblTemplateName_Acs
    '
    Me.lblTemplateName_Acs.Location = New System.Drawing.Point(3, 8)
    Me.lblTemplateName_Acs.Name = "lblTemplateName_Acs"
    Me.lblTemplateName_Acs.Size = New System.Drawing.Size(172, 23)
    Me.lblTemplateName_Acs.TabIndex = 0
    Me.lblTemplateName_Acs.Text = "テンプレート名:"
    '
    'grpRejectionRange
    '
    Me.grpRejectionRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.grpRejectionRange.Controls.Add(Me.btnClearRejection_Acs)
    Me.grpRejectionRange.Controls.Add(Me.btnRejectionEdit_AcsD)
    Me.grpRejectionRange.Controls.Add(Me.chkRejectionRangeEnable_Acs)
    Me.grpRejectionRange.Controls.Add(Me.lstRejectionRange)
    Me.grpRejectionRange.Location = New System.Drawing.Point(6, 202)
    Me.grpRejectionRange.Name = "grpRejectionRange"
    Me.grpRejectionRange.Size = New System.Drawing.Size(584, 162)
    Me.grpRejectionRange.TabIndex = 3
    Me.grpRejectionRange.TabStop = False
    Me.grpRejectionRange.Text = "拒否範囲"
    '
    'btnClearRejection_Acs
    '
    Me.btnClearRejection_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClearRejection_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnClearRejection_Acs.ImageIndex = 1
    Me.btnClearRejection_Acs.ImageList = Me.imlButton
    Me.btnClearRejection_Acs.Location = New System.Drawing.Point(430, 99)
    Me.btnClearRejection_Acs.Name = "btnClearRejection_Acs"
    Me.btnClearRejection_Acs.Size = New System.Drawing.Size(144, 29)
    Me.btnClearRejection_Acs.TabIndex = 3
    Me.btnClearRejection_Acs.Text = "消去"
    '
    'imlButton
    '
    Me.imlButton.ImageStream = CType(resources.GetObject("imlButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlButton.TransparentColor = System.Drawing.Color.Transparent
    Me.imlButton.Images.SetKeyName(0, "")
    Me.imlButton.Images.SetKeyName(1, "")
    '
    'btnRejectionEdit_AcsD
    '
    Me.btnRejectionEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnRejectionEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnRejectionEdit_AcsD.ImageIndex = 0
    Me.btnRejectionEdit_AcsD.ImageList = Me.imlButton
    Me.btnRejectionEdit_AcsD.Location = New System.Drawing.Point(430, 59)
    Me.btnRejectionEdit_AcsD.Name = "btnRejectionEdit_AcsD"
    Me.btnRejectionEdit_AcsD.Size = New System.Drawing.Size(144, 29)
    Me.btnRejectionEdit_AcsD.TabIndex = 2
    Me.btnRejectionEdit_AcsD.Text = "編集(&E)"
    '
    'chkRejectionRangeEnable_Acs
    '
    Me.chkRejectionRangeEnable_Acs.Location = New System.Drawing.Point(4, 12)
    Me.chkRejectionRangeEnable_Acs.Name = "chkRejectionRangeEnable_Acs"
    Me.chkRejectionRangeEnable_Acs.Size = New System.Drawing.Size(416, 24)
    Me.chkRejectionRangeEnable_Acs.TabIndex = 0
    Me.chkRejectionRangeEnable_Acs.Text = "IPアドレス拒否設定を使用する"
    '
    'lstRejectionRange
    '
    Me.lstRejectionRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.lstRejectionRange.FullRowSelect = True
    Me.lstRejectionRange.GridLines = True
    Me.lstRejectionRange.HideSelection = False
    Me.lstRejectionRange.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30})
    Me.lstRejectionRange.Location = New System.Drawing.Point(3, 40)
    Me.lstRejectionRange.Name = "lstRejectionRange"
    Me.lstRejectionRange.Size = New System.Drawing.Size(416, 106)
    Me.lstRejectionRange.TabIndex = 1
    Me.lstRejectionRange.UseCompatibleStateImageBehavior = False
    Me.lstRejectionRange.View = System.Windows.Forms.View.Details
    '
    'grpAdmissionRange
    '
    Me.grpAdmissionRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grpAdmissionRange.Controls.Add(Me.btnClearAdminssion_Acs)
    Me.grpAdmissionRange.Controls.Add(Me.btnAdmissionEdit_AcsD)
    Me.grpAdmissionRange.Controls.Add(Me.chkAdmissionRangeEnable_Acs)
    Me.grpAdmissionRange.Controls.Add(Me.lstAdmissionRange)
    Me.grpAdmissionRange.Location = New System.Drawing.Point(6, 41)
    Me.grpAdmissionRange.Name = "grpAdmissionRange"
    Me.grpAdmissionRange.Size = New System.Drawing.Size(584, 144)
    Me.grpAdmissionRange.TabIndex = 2
    Me.grpAdmissionRange.TabStop = False
    Me.grpAdmissionRange.Text = "許可範囲"
    '
    'btnClearAdminssion_Acs
    '
    Me.btnClearAdminssion_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClearAdminssion_Acs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnClearAdminssion_Acs.ImageIndex = 1
    Me.btnClearAdminssion_Acs.ImageList = Me.imlButton
    Me.btnClearAdminssion_Acs.Location = New System.Drawing.Point(430, 100)
    Me.btnClearAdminssion_Acs.Name = "btnClearAdminssion_Acs"
    Me.btnClearAdminssion_Acs.Size = New System.Drawing.Size(144, 29)
    Me.btnClearAdminssion_Acs.TabIndex = 3
    Me.btnClearAdminssion_Acs.Text = "消去"
    '
    'btnAdmissionEdit_AcsD
    '
    Me.btnAdmissionEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnAdmissionEdit_AcsD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAdmissionEdit_AcsD.ImageIndex = 0
    Me.btnAdmissionEdit_AcsD.ImageList = Me.imlButton
    Me.btnAdmissionEdit_AcsD.Location = New System.Drawing.Point(430, 59)
    Me.btnAdmissionEdit_AcsD.Name = "btnAdmissionEdit_AcsD"
    Me.btnAdmissionEdit_AcsD.Size = New System.Drawing.Size(144, 29)
    Me.btnAdmissionEdit_AcsD.TabIndex = 2
    Me.btnAdmissionEdit_AcsD.Text = "編集(&E)"
    '
    'chkAdmissionRangeEnable_Acs
    '
    Me.chkAdmissionRangeEnable_Acs.Location = New System.Drawing.Point(4, 12)
    Me.chkAdmissionRangeEnable_Acs.Name = "chkAdmissionRangeEnable_Acs"
    Me.chkAdmissionRangeEnable_Acs.Size = New System.Drawing.Size(416, 24)
    Me.chkAdmissionRangeEnable_Acs.TabIndex = 0
    Me.chkAdmissionRangeEnable_Acs.Text = "IPアドレス許可設定を使用する"
    '
    'lstAdmissionRange
    '
    Me.lstAdmissionRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.lstAdmissionRange.FullRowSelect = True
    Me.lstAdmissionRange.GridLines = True
    Me.lstAdmissionRange.HideSelection = False
    Me.lstAdmissionRange.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35})
    Me.lstAdmissionRange.Location = New System.Drawing.Point(4, 40)
    Me.lstAdmissionRange.Name = "lstAdmissionRange"
    Me.lstAdmissionRange.Size = New System.Drawing.Size(416, 96)
    Me.lstAdmissionRange.TabIndex = 1
    Me.lstAdmissionRange.UseCompatibleStateImageBehavior = False
    Me.lstAdmissionRange.View = System.Windows.Forms.View.Details
    '
    'lnkHelp
    '
    Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
    Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
    Me.lnkHelp.Location = New System.Drawing.Point(12, 388)
    Me.lnkHelp.Name = "lnkHelp"
    Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
    Me.lnkHelp.TabIndex = 7
    Me.lnkHelp.TabStop = True
    Me.lnkHelp.Tag = "02611"
    Me.lnkHelp.Text = "Help"
    Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'HelpProvider1
    '
    '
    'FIPFilterTemplateEdit
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(594, 415)
    Me.Controls.Add(Me.lnkHelp)
    Me.Controls.Add(Me.grpRejectionRange)
    Me.Controls.Add(Me.grpAdmissionRange)
    Me.Controls.Add(Me.txtTemplateName)
    Me.Controls.Add(Me.lblTemplateName_Acs)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_Template.html#IPFilter")
    Me.Name = "FIPFilterTemplateEdit"
    Me.HelpProvider1.SetShowHelp(Me, True)
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "IPフィルターテンプレート編集"
    Me.grpRejectionRange.ResumeLayout(False)
    Me.grpAdmissionRange.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class
End Namespace
