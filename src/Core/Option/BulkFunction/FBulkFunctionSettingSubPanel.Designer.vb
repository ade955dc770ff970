Namespace Core.Option.BulkFunction
Partial Class FBulkFunctionSettingSubPanel
    Inherits System.Windows.Forms.UserControl

    'ユーザー コントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.grpBulkFuncBlackOnlyToYes = New System.Windows.Forms.GroupBox()
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs = New System.Windows.Forms.RadioButton()
        Me.lblFuctionDetail = New System.Windows.Forms.Label()
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs = New System.Windows.Forms.RadioButton()
        Me.lblInfomation = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpBulkFuncYesToColor = New System.Windows.Forms.GroupBox()
        Me.rdo_BulkFunctionYesToColor_Acs = New System.Windows.Forms.RadioButton()
        Me.rdo_BulkFunctionYesToBlack_Acs = New System.Windows.Forms.RadioButton()
        Me.grpBulkFuncConvUserSelect = New System.Windows.Forms.GroupBox()
        Me.lblFuctionUserSelect = New System.Windows.Forms.Label()
        Me.rdoSynchronizedTrack = New System.Windows.Forms.RadioButton()
        Me.rdordoNotSynchronizedTrack = New System.Windows.Forms.RadioButton()
        Me.grpBulkFuncBlackOnlyToYes.SuspendLayout()
        Me.grpBulkFuncYesToColor.SuspendLayout()
        Me.grpBulkFuncConvUserSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBulkFuncBlackOnlyToYes
        '
        Me.grpBulkFuncBlackOnlyToYes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBulkFuncBlackOnlyToYes.Controls.Add(Me.rdo_BulkFunctionBlackOnlyToYes_Acs)
        Me.grpBulkFuncBlackOnlyToYes.Controls.Add(Me.lblInfomation)
        Me.grpBulkFuncBlackOnlyToYes.Controls.Add(Me.rdo_BulkFunctionBlackOnlyToNo_Acs)
        Me.grpBulkFuncBlackOnlyToYes.Location = New System.Drawing.Point(8, 6)
        Me.grpBulkFuncBlackOnlyToYes.Name = "grpBulkFuncBlackOnlyToYes"
        Me.grpBulkFuncBlackOnlyToYes.Size = New System.Drawing.Size(618, 120)
        Me.grpBulkFuncBlackOnlyToYes.TabIndex = 25
        Me.grpBulkFuncBlackOnlyToYes.TabStop = False
        Me.grpBulkFuncBlackOnlyToYes.Text = "許可機能:ブラック許可の変換方法"
        '
        'rdo_BulkFunctionBlackOnlyToYes_Acs
        '
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Checked = True
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Location = New System.Drawing.Point(14, 23)
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Name = "rdo_BulkFunctionBlackOnlyToYes_Acs"
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.TabIndex = 5
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.TabStop = True
        Me.rdo_BulkFunctionBlackOnlyToYes_Acs.Text = "許可として設定する"
        '
        'lblFuctionDetail
        '
        Me.lblFuctionDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFuctionDetail.Location = New System.Drawing.Point(6, 81)
        Me.lblFuctionDetail.Name = "lblFuctionDetail"
        Me.lblFuctionDetail.Size = New System.Drawing.Size(606, 36)
        Me.lblFuctionDetail.TabIndex = 85
        Me.lblFuctionDetail.Text = "許可・不許可で設定する装置からブラック許可のある装置へ許可の設定方法を指定します"
        '
        'rdo_BulkFunctionBlackOnlyToNo_Acs
        '
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Location = New System.Drawing.Point(14, 54)
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Name = "rdo_BulkFunctionBlackOnlyToNo_Acs"
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.TabIndex = 4
        Me.rdo_BulkFunctionBlackOnlyToNo_Acs.Text = "不許可として設定する"
        '
        'lblInfomation
        '
        Me.lblInfomation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfomation.Location = New System.Drawing.Point(6, 81)
        Me.lblInfomation.Name = "lblInfomation"
        Me.lblInfomation.Size = New System.Drawing.Size(606, 36)
        Me.lblInfomation.TabIndex = 86
        Me.lblInfomation.Text = "許可・不許可で設定する装置へのブラック許可の設定方法を指定します"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\source\v2\Alpha\v001\Core\bin\Help\AdminToolHelp.chm"
        '
        'grpBulkFuncYesToColor
        '
        Me.grpBulkFuncYesToColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBulkFuncYesToColor.Controls.Add(Me.lblFuctionDetail)
        Me.grpBulkFuncYesToColor.Controls.Add(Me.rdo_BulkFunctionYesToColor_Acs)
        Me.grpBulkFuncYesToColor.Controls.Add(Me.rdo_BulkFunctionYesToBlack_Acs)
        Me.grpBulkFuncYesToColor.Location = New System.Drawing.Point(8, 131)
        Me.grpBulkFuncYesToColor.Name = "grpBulkFuncYesToColor"
        Me.grpBulkFuncYesToColor.Size = New System.Drawing.Size(618, 120)
        Me.grpBulkFuncYesToColor.TabIndex = 26
        Me.grpBulkFuncYesToColor.TabStop = False
        Me.grpBulkFuncYesToColor.Text = "許可機能:許可の変換方法"
        '
        'rdo_BulkFunctionYesToColor_Acs
        '
        Me.rdo_BulkFunctionYesToColor_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionYesToColor_Acs.Checked = True
        Me.rdo_BulkFunctionYesToColor_Acs.Location = New System.Drawing.Point(14, 23)
        Me.rdo_BulkFunctionYesToColor_Acs.Name = "rdo_BulkFunctionYesToColor_Acs"
        Me.rdo_BulkFunctionYesToColor_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionYesToColor_Acs.TabIndex = 5
        Me.rdo_BulkFunctionYesToColor_Acs.TabStop = True
        Me.rdo_BulkFunctionYesToColor_Acs.Text = "カラー/ブラック許可として設定する"
        '
        'rdo_BulkFunctionYesToBlack_Acs
        '
        Me.rdo_BulkFunctionYesToBlack_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdo_BulkFunctionYesToBlack_Acs.Location = New System.Drawing.Point(14, 54)
        Me.rdo_BulkFunctionYesToBlack_Acs.Name = "rdo_BulkFunctionYesToBlack_Acs"
        Me.rdo_BulkFunctionYesToBlack_Acs.Size = New System.Drawing.Size(593, 24)
        Me.rdo_BulkFunctionYesToBlack_Acs.TabIndex = 4
        Me.rdo_BulkFunctionYesToBlack_Acs.Text = "ブラック許可として設定する"
        '
        'grpBulkFuncConvUserSelect
        '
        Me.grpBulkFuncConvUserSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBulkFuncConvUserSelect.Controls.Add(Me.lblFuctionUserSelect)
        Me.grpBulkFuncConvUserSelect.Controls.Add(Me.rdoSynchronizedTrack)
        Me.grpBulkFuncConvUserSelect.Controls.Add(Me.rdordoNotSynchronizedTrack)
        Me.grpBulkFuncConvUserSelect.Location = New System.Drawing.Point(8, 258)
        Me.grpBulkFuncConvUserSelect.Name = "grpBulkFuncConvUserSelect"
        Me.grpBulkFuncConvUserSelect.Size = New System.Drawing.Size(618, 115)
        Me.grpBulkFuncConvUserSelect.TabIndex = 27
        Me.grpBulkFuncConvUserSelect.TabStop = False
        Me.grpBulkFuncConvUserSelect.Text = "ユーザー認証/部門認証の連動設定：ユーザー別に設定の変換方法"
        '
        'lblFuctionUserSelect
        '
        Me.lblFuctionUserSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFuctionUserSelect.Location = New System.Drawing.Point(6, 86)
        Me.lblFuctionUserSelect.Name = "lblFuctionUserSelect"
        Me.lblFuctionUserSelect.Size = New System.Drawing.Size(606, 26)
        Me.lblFuctionUserSelect.TabIndex = 87
        Me.lblFuctionUserSelect.Text = "「ユーザー別に設定」がない装置に設定するときの設定方法を指定します"
        '
        'rdoSynchronizedTrack
        '
        Me.rdoSynchronizedTrack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSynchronizedTrack.Checked = True
        Me.rdoSynchronizedTrack.Location = New System.Drawing.Point(14, 30)
        Me.rdoSynchronizedTrack.Name = "rdoSynchronizedTrack"
        Me.rdoSynchronizedTrack.Size = New System.Drawing.Size(593, 24)
        Me.rdoSynchronizedTrack.TabIndex = 5
        Me.rdoSynchronizedTrack.TabStop = True
        Me.rdoSynchronizedTrack.Text = "連動するとして設定する"
        '
        'rdordoNotSynchronizedTrack
        '
        Me.rdordoNotSynchronizedTrack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdordoNotSynchronizedTrack.Location = New System.Drawing.Point(14, 58)
        Me.rdordoNotSynchronizedTrack.Name = "rdordoNotSynchronizedTrack"
        Me.rdordoNotSynchronizedTrack.Size = New System.Drawing.Size(593, 24)
        Me.rdordoNotSynchronizedTrack.TabIndex = 4
        Me.rdordoNotSynchronizedTrack.Text = "連動しないとして設定する"
        '
        'FBulkFunctionSettingSubPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpBulkFuncConvUserSelect)
        Me.Controls.Add(Me.grpBulkFuncYesToColor)
        Me.Controls.Add(Me.grpBulkFuncBlackOnlyToYes)
        Me.Name = "FBulkFunctionSettingSubPanel"
        Me.Size = New System.Drawing.Size(636, 383)
        Me.grpBulkFuncBlackOnlyToYes.ResumeLayout(False)
        Me.grpBulkFuncYesToColor.ResumeLayout(False)
        Me.grpBulkFuncConvUserSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpBulkFuncBlackOnlyToYes As System.Windows.Forms.GroupBox
    Friend WithEvents rdo_BulkFunctionBlackOnlyToYes_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents grpBulkFuncYesToColor As System.Windows.Forms.GroupBox
    Friend WithEvents rdo_BulkFunctionYesToColor_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_BulkFunctionYesToBlack_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents lblFuctionDetail As System.Windows.Forms.Label
    Friend WithEvents lblInfomation As System.Windows.Forms.Label
    Friend WithEvents grpBulkFuncConvUserSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSynchronizedTrack As System.Windows.Forms.RadioButton
    Friend WithEvents rdordoNotSynchronizedTrack As System.Windows.Forms.RadioButton
    Friend WithEvents lblFuctionUserSelect As System.Windows.Forms.Label
    Friend WithEvents rdo_BulkFunctionBlackOnlyToNo_Acs As System.Windows.Forms.RadioButton
End Class
End Namespace
