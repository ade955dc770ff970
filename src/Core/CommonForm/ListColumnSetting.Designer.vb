Imports System.ComponentModel
Namespace Core.CommonForm
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListColumnSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents clbListColumn As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblList_Acs As System.Windows.Forms.Label
    Friend WithEvents btnSet_Acs As System.Windows.Forms.Button
    Friend WithEvents btnUnset_Acs As System.Windows.Forms.Button
    Friend WithEvents btnUp_Acs As System.Windows.Forms.Button
    Friend WithEvents btnDown_Acs As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblList_Acs = New System.Windows.Forms.Label()
        Me.clbListColumn = New System.Windows.Forms.CheckedListBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSet_Acs = New System.Windows.Forms.Button()
        Me.btnUnset_Acs = New System.Windows.Forms.Button()
        Me.btnUp_Acs = New System.Windows.Forms.Button()
        Me.btnDown_Acs = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'lblList_Acs
        '
        Me.lblList_Acs.Location = New System.Drawing.Point(8, 2)
        Me.lblList_Acs.Name = "lblList_Acs"
        Me.lblList_Acs.Size = New System.Drawing.Size(273, 19)
        Me.lblList_Acs.TabIndex = 0
        Me.lblList_Acs.Text = "表示列(&L):"
        Me.lblList_Acs.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'clbListColumn
        '
        Me.clbListColumn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clbListColumn.CheckOnClick = True
        Me.clbListColumn.Location = New System.Drawing.Point(8, 24)
        Me.clbListColumn.Name = "clbListColumn"
        Me.clbListColumn.Size = New System.Drawing.Size(308, 270)
        Me.clbListColumn.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(238, 302)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(108, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(357, 302)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        '
        'btnSet_Acs
        '
        Me.btnSet_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSet_Acs.Location = New System.Drawing.Point(323, 41)
        Me.btnSet_Acs.Name = "btnSet_Acs"
        Me.btnSet_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnSet_Acs.TabIndex = 2
        Me.btnSet_Acs.Text = "表示"
        '
        'btnUnset_Acs
        '
        Me.btnUnset_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnset_Acs.Location = New System.Drawing.Point(323, 79)
        Me.btnUnset_Acs.Name = "btnUnset_Acs"
        Me.btnUnset_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnUnset_Acs.TabIndex = 3
        Me.btnUnset_Acs.Text = "非表示"
        '
        'btnUp_Acs
        '
        Me.btnUp_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp_Acs.Location = New System.Drawing.Point(323, 117)
        Me.btnUp_Acs.Name = "btnUp_Acs"
        Me.btnUp_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnUp_Acs.TabIndex = 4
        Me.btnUp_Acs.Text = "上へ"
        '
        'btnDown_Acs
        '
        Me.btnDown_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown_Acs.Location = New System.Drawing.Point(323, 155)
        Me.btnDown_Acs.Name = "btnDown_Acs"
        Me.btnDown_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnDown_Acs.TabIndex = 5
        Me.btnDown_Acs.Text = "下へ"
        '
        'lnkHelp
        '
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lnkHelp.Location = New System.Drawing.Point(11, 309)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 16)
        Me.lnkHelp.TabIndex = 8
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        Me.lnkHelp.Text = "Help"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListColumnSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 335)
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.btnDown_Acs)
        Me.Controls.Add(Me.btnUp_Acs)
        Me.Controls.Add(Me.btnUnset_Acs)
        Me.Controls.Add(Me.btnSet_Acs)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.clbListColumn)
        Me.Controls.Add(Me.lblList_Acs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_DisplayOption.html")
        Me.Name = "ListColumnSetting"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "表示オプション設定"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
End Namespace
