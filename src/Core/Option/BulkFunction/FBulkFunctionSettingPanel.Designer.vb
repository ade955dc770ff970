Namespace Core.Option.BulkFunction
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBulkFunctionSettingPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpLogOptionBox As System.Windows.Forms.GroupBox
    Friend WithEvents rdo_BulkFunctionLogNearFullGoNextFalse_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents grpCardTypeSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rdoFeliCa As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTypeA As System.Windows.Forms.RadioButton
    Friend WithEvents lblCardTypeDetail As System.Windows.Forms.Label
    Friend WithEvents grpBioDataSelect As System.Windows.Forms.GroupBox
    Friend WithEvents lblBioDataDetail As System.Windows.Forms.Label
    Friend WithEvents rdoBioData1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBioData2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_BulkFunctionLogNearFullGoNextTrue_Acs As System.Windows.Forms.RadioButton

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpLogOptionBox = New System.Windows.Forms.GroupBox()
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs = New System.Windows.Forms.RadioButton()
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpCardTypeSelect = New System.Windows.Forms.GroupBox()
        Me.lblCardTypeDetail = New System.Windows.Forms.Label()
        Me.rdoFeliCa = New System.Windows.Forms.RadioButton()
        Me.rdoTypeA = New System.Windows.Forms.RadioButton()
        Me.grpBioDataSelect = New System.Windows.Forms.GroupBox()
        Me.lblBioDataDetail = New System.Windows.Forms.Label()
        Me.rdoBioData1 = New System.Windows.Forms.RadioButton()
        Me.rdoBioData2 = New System.Windows.Forms.RadioButton()
        Me.grpLogOptionBox.SuspendLayout()
        Me.grpCardTypeSelect.SuspendLayout()
        Me.grpBioDataSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLogOptionBox
        '
        Me.grpLogOptionBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLogOptionBox.Controls.Add(Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs)
        Me.grpLogOptionBox.Controls.Add(Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs)
        Me.grpLogOptionBox.Location = New System.Drawing.Point(8, 8)
        Me.grpLogOptionBox.Name = "grpLogOptionBox"
        Me.grpLogOptionBox.Size = New System.Drawing.Size(618, 90)
        Me.grpLogOptionBox.TabIndex = 25
        Me.grpLogOptionBox.TabStop = False
        Me.grpLogOptionBox.Text = "監査ログが一杯に近いときの処理方法"
        '
        'rdo_BulkFunctionLogNearFullGoNextFalse_Acs
        '
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Checked = True
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Location = New System.Drawing.Point(14, 23)
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Name = "rdo_BulkFunctionLogNearFullGoNextFalse_Acs"
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.TabIndex = 5
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.TabStop = True
        Me.rdo_BulkFunctionLogNearFullGoNextFalse_Acs.Text = "処理を中止する"
        '
        'rdo_BulkFunctionLogNearFullGoNextTrue_Acs
        '
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Location = New System.Drawing.Point(14, 54)
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Name = "rdo_BulkFunctionLogNearFullGoNextTrue_Acs"
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.TabIndex = 4
        Me.rdo_BulkFunctionLogNearFullGoNextTrue_Acs.Text = "処理を続ける"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\source\v2\Alpha\v001\Core\bin\Help\AdminToolHelp.chm"
        '
        'grpCardTypeSelect
        '
        Me.grpCardTypeSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCardTypeSelect.Controls.Add(Me.lblCardTypeDetail)
        Me.grpCardTypeSelect.Controls.Add(Me.rdoFeliCa)
        Me.grpCardTypeSelect.Controls.Add(Me.rdoTypeA)
        Me.grpCardTypeSelect.Location = New System.Drawing.Point(8, 104)
        Me.grpCardTypeSelect.Name = "grpCardTypeSelect"
        Me.grpCardTypeSelect.Size = New System.Drawing.Size(618, 140)
        Me.grpCardTypeSelect.TabIndex = 26
        Me.grpCardTypeSelect.TabStop = False
        Me.grpCardTypeSelect.Text = "カードタイプ優先順位"
        '
        'lblCardTypeDetail
        '
        Me.lblCardTypeDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCardTypeDetail.Location = New System.Drawing.Point(36, 88)
        Me.lblCardTypeDetail.Name = "lblCardTypeDetail"
        Me.lblCardTypeDetail.Size = New System.Drawing.Size(571, 40)
        Me.lblCardTypeDetail.TabIndex = 85
        Me.lblCardTypeDetail.Text = "複数のカードタイプのデータが存在する場合、ここで選択されたカードタイプのデータを優先的に登録します。"
        '
        'rdoFeliCa
        '
        Me.rdoFeliCa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoFeliCa.Checked = True
        Me.rdoFeliCa.Location = New System.Drawing.Point(14, 23)
        Me.rdoFeliCa.Name = "rdoFeliCa"
        Me.rdoFeliCa.Size = New System.Drawing.Size(593, 24)
        Me.rdoFeliCa.TabIndex = 5
        Me.rdoFeliCa.TabStop = True
        Me.rdoFeliCa.Text = "FeliCa/FCF/SSFC/FeliCaプライベート"
        '
        'rdoTypeA
        '
        Me.rdoTypeA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoTypeA.Location = New System.Drawing.Point(14, 54)
        Me.rdoTypeA.Name = "rdoTypeA"
        Me.rdoTypeA.Size = New System.Drawing.Size(593, 24)
        Me.rdoTypeA.TabIndex = 4
        Me.rdoTypeA.Text = "TypeA"
        '
        'grpBioDataSelect
        '
        Me.grpBioDataSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBioDataSelect.Controls.Add(Me.lblBioDataDetail)
        Me.grpBioDataSelect.Controls.Add(Me.rdoBioData1)
        Me.grpBioDataSelect.Controls.Add(Me.rdoBioData2)
        Me.grpBioDataSelect.Location = New System.Drawing.Point(8, 250)
        Me.grpBioDataSelect.Name = "grpBioDataSelect"
        Me.grpBioDataSelect.Size = New System.Drawing.Size(618, 123)
        Me.grpBioDataSelect.TabIndex = 27
        Me.grpBioDataSelect.TabStop = False
        Me.grpBioDataSelect.Text = "生体情報優先順位(AU-102)"
        '
        'lblBioDataDetail
        '
        Me.lblBioDataDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBioDataDetail.Location = New System.Drawing.Point(36, 88)
        Me.lblBioDataDetail.Name = "lblBioDataDetail"
        Me.lblBioDataDetail.Size = New System.Drawing.Size(571, 32)
        Me.lblBioDataDetail.TabIndex = 85
        Me.lblBioDataDetail.Text = "複数の生体情報が存在する場合、ここで選択された登録先のデータを優先的に登録します。"
        '
        'rdoBioData1
        '
        Me.rdoBioData1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBioData1.Checked = True
        Me.rdoBioData1.Location = New System.Drawing.Point(14, 23)
        Me.rdoBioData1.Name = "rdoBioData1"
        Me.rdoBioData1.Size = New System.Drawing.Size(593, 24)
        Me.rdoBioData1.TabIndex = 5
        Me.rdoBioData1.TabStop = True
        Me.rdoBioData1.Text = "登録先1を優先する"
        '
        'rdoBioData2
        '
        Me.rdoBioData2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBioData2.Location = New System.Drawing.Point(14, 54)
        Me.rdoBioData2.Name = "rdoBioData2"
        Me.rdoBioData2.Size = New System.Drawing.Size(593, 24)
        Me.rdoBioData2.TabIndex = 4
        Me.rdoBioData2.Text = "登録先2を優先する"
        '
        'FBulkFunctionSettingPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpBioDataSelect)
        Me.Controls.Add(Me.grpCardTypeSelect)
        Me.Controls.Add(Me.grpLogOptionBox)
        Me.Name = "FBulkFunctionSettingPanel"
        Me.Size = New System.Drawing.Size(636, 383)
        Me.grpLogOptionBox.ResumeLayout(False)
        Me.grpCardTypeSelect.ResumeLayout(False)
        Me.grpBioDataSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
