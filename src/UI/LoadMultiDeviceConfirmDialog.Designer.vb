Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoadMultiDeviceConfirmDialog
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoadMultiDeviceConfirmDialog))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DeviceDataGridView = New System.Windows.Forms.DataGridView()
        Me.grpLoadSetting = New System.Windows.Forms.GroupBox()
        Me.lblLoadFunction = New System.Windows.Forms.Label()
        Me.pnlAddressSetting_No = New System.Windows.Forms.Panel()
        Me.chkAddress_Acs = New System.Windows.Forms.CheckBox()
        Me.PictureBox4_No = New System.Windows.Forms.PictureBox()
        Me.rdoAddressLoadFromFile_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoAddressLoadFromDevice_Acs = New System.Windows.Forms.RadioButton()
        Me.pnlAuthenticationSetting_No = New System.Windows.Forms.Panel()
        Me.chkAuthentication_Acs = New System.Windows.Forms.CheckBox()
        Me.PictureBox3_No = New System.Windows.Forms.PictureBox()
        Me.rdoAuthenticationLoadFromFile_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoAuthenticationLoadFromDevice_Acs = New System.Windows.Forms.RadioButton()
        Me.lblLoadOption = New System.Windows.Forms.Label()
        Me.pnlAdminSetting_No = New System.Windows.Forms.Panel()
        Me.chkAdmin_Acs = New System.Windows.Forms.CheckBox()
        Me.PictureBox1_No = New System.Windows.Forms.PictureBox()
        Me.rdoAdminLoadFromFile_Acs = New System.Windows.Forms.RadioButton()
        Me.rdoAdminLoadFromDevice_Acs = New System.Windows.Forms.RadioButton()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeviceDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoadSetting.SuspendLayout()
        Me.pnlAddressSetting_No.SuspendLayout()
        CType(Me.PictureBox4_No, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAuthenticationSetting_No.SuspendLayout()
        CType(Me.PictureBox3_No, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdminSetting_No.SuspendLayout()
        CType(Me.PictureBox1_No, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'DeviceDataGridView
        '
        Me.DeviceDataGridView.AllowUserToAddRows = False
        Me.DeviceDataGridView.AllowUserToDeleteRows = False
        Me.DeviceDataGridView.AllowUserToOrderColumns = True
        Me.DeviceDataGridView.AllowUserToResizeRows = False
        Me.DeviceDataGridView.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DeviceDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DeviceDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeviceDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DeviceDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceDataGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.DeviceDataGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DeviceDataGridView.GridColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.DeviceDataGridView, "DeviceDataGridView")
        Me.DeviceDataGridView.Name = "DeviceDataGridView"
        Me.DeviceDataGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeviceDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DeviceDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DeviceDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DeviceDataGridView.RowTemplate.Height = 21
        Me.DeviceDataGridView.RowTemplate.ReadOnly = True
        Me.DeviceDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DeviceDataGridView.StandardTab = True
        '
        'grpLoadSetting
        '
        Me.grpLoadSetting.Controls.Add(Me.lblLoadFunction)
        Me.grpLoadSetting.Controls.Add(Me.pnlAddressSetting_No)
        Me.grpLoadSetting.Controls.Add(Me.pnlAuthenticationSetting_No)
        Me.grpLoadSetting.Controls.Add(Me.lblLoadOption)
        Me.grpLoadSetting.Controls.Add(Me.pnlAdminSetting_No)
        resources.ApplyResources(Me.grpLoadSetting, "grpLoadSetting")
        Me.grpLoadSetting.Name = "grpLoadSetting"
        Me.grpLoadSetting.TabStop = False
        '
        'lblLoadFunction
        '
        resources.ApplyResources(Me.lblLoadFunction, "lblLoadFunction")
        Me.lblLoadFunction.Name = "lblLoadFunction"
        '
        'pnlAddressSetting_No
        '
        Me.pnlAddressSetting_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAddressSetting_No.Controls.Add(Me.chkAddress_Acs)
        Me.pnlAddressSetting_No.Controls.Add(Me.PictureBox4_No)
        Me.pnlAddressSetting_No.Controls.Add(Me.rdoAddressLoadFromFile_Acs)
        Me.pnlAddressSetting_No.Controls.Add(Me.rdoAddressLoadFromDevice_Acs)
        resources.ApplyResources(Me.pnlAddressSetting_No, "pnlAddressSetting_No")
        Me.pnlAddressSetting_No.Name = "pnlAddressSetting_No"
        '
        'chkAddress_Acs
        '
        resources.ApplyResources(Me.chkAddress_Acs, "chkAddress_Acs")
        Me.chkAddress_Acs.Name = "chkAddress_Acs"
        '
        'PictureBox4_No
        '
        resources.ApplyResources(Me.PictureBox4_No, "PictureBox4_No")
        Me.PictureBox4_No.Name = "PictureBox4_No"
        Me.PictureBox4_No.TabStop = False
        '
        'rdoAddressLoadFromFile_Acs
        '
        resources.ApplyResources(Me.rdoAddressLoadFromFile_Acs, "rdoAddressLoadFromFile_Acs")
        Me.rdoAddressLoadFromFile_Acs.Name = "rdoAddressLoadFromFile_Acs"
        '
        'rdoAddressLoadFromDevice_Acs
        '
        resources.ApplyResources(Me.rdoAddressLoadFromDevice_Acs, "rdoAddressLoadFromDevice_Acs")
        Me.rdoAddressLoadFromDevice_Acs.Checked = True
        Me.rdoAddressLoadFromDevice_Acs.Name = "rdoAddressLoadFromDevice_Acs"
        Me.rdoAddressLoadFromDevice_Acs.TabStop = True
        '
        'pnlAuthenticationSetting_No
        '
        Me.pnlAuthenticationSetting_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAuthenticationSetting_No.Controls.Add(Me.chkAuthentication_Acs)
        Me.pnlAuthenticationSetting_No.Controls.Add(Me.PictureBox3_No)
        Me.pnlAuthenticationSetting_No.Controls.Add(Me.rdoAuthenticationLoadFromFile_Acs)
        Me.pnlAuthenticationSetting_No.Controls.Add(Me.rdoAuthenticationLoadFromDevice_Acs)
        resources.ApplyResources(Me.pnlAuthenticationSetting_No, "pnlAuthenticationSetting_No")
        Me.pnlAuthenticationSetting_No.Name = "pnlAuthenticationSetting_No"
        '
        'chkAuthentication_Acs
        '
        resources.ApplyResources(Me.chkAuthentication_Acs, "chkAuthentication_Acs")
        Me.chkAuthentication_Acs.Name = "chkAuthentication_Acs"
        '
        'PictureBox3_No
        '
        resources.ApplyResources(Me.PictureBox3_No, "PictureBox3_No")
        Me.PictureBox3_No.Name = "PictureBox3_No"
        Me.PictureBox3_No.TabStop = False
        '
        'rdoAuthenticationLoadFromFile_Acs
        '
        resources.ApplyResources(Me.rdoAuthenticationLoadFromFile_Acs, "rdoAuthenticationLoadFromFile_Acs")
        Me.rdoAuthenticationLoadFromFile_Acs.Name = "rdoAuthenticationLoadFromFile_Acs"
        '
        'rdoAuthenticationLoadFromDevice_Acs
        '
        resources.ApplyResources(Me.rdoAuthenticationLoadFromDevice_Acs, "rdoAuthenticationLoadFromDevice_Acs")
        Me.rdoAuthenticationLoadFromDevice_Acs.Checked = True
        Me.rdoAuthenticationLoadFromDevice_Acs.Name = "rdoAuthenticationLoadFromDevice_Acs"
        Me.rdoAuthenticationLoadFromDevice_Acs.TabStop = True
        '
        'lblLoadOption
        '
        resources.ApplyResources(Me.lblLoadOption, "lblLoadOption")
        Me.lblLoadOption.Name = "lblLoadOption"
        '
        'pnlAdminSetting_No
        '
        Me.pnlAdminSetting_No.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAdminSetting_No.Controls.Add(Me.chkAdmin_Acs)
        Me.pnlAdminSetting_No.Controls.Add(Me.PictureBox1_No)
        Me.pnlAdminSetting_No.Controls.Add(Me.rdoAdminLoadFromFile_Acs)
        Me.pnlAdminSetting_No.Controls.Add(Me.rdoAdminLoadFromDevice_Acs)
        resources.ApplyResources(Me.pnlAdminSetting_No, "pnlAdminSetting_No")
        Me.pnlAdminSetting_No.Name = "pnlAdminSetting_No"
        '
        'chkAdmin_Acs
        '
        resources.ApplyResources(Me.chkAdmin_Acs, "chkAdmin_Acs")
        Me.chkAdmin_Acs.Name = "chkAdmin_Acs"
        '
        'PictureBox1_No
        '
        resources.ApplyResources(Me.PictureBox1_No, "PictureBox1_No")
        Me.PictureBox1_No.Name = "PictureBox1_No"
        Me.PictureBox1_No.TabStop = False
        '
        'rdoAdminLoadFromFile_Acs
        '
        resources.ApplyResources(Me.rdoAdminLoadFromFile_Acs, "rdoAdminLoadFromFile_Acs")
        Me.rdoAdminLoadFromFile_Acs.Name = "rdoAdminLoadFromFile_Acs"
        '
        'rdoAdminLoadFromDevice_Acs
        '
        resources.ApplyResources(Me.rdoAdminLoadFromDevice_Acs, "rdoAdminLoadFromDevice_Acs")
        Me.rdoAdminLoadFromDevice_Acs.Checked = True
        Me.rdoAdminLoadFromDevice_Acs.Name = "rdoAdminLoadFromDevice_Acs"
        Me.rdoAdminLoadFromDevice_Acs.TabStop = True
        '
        'lnkHelp
        '
        resources.ApplyResources(Me.lnkHelp, "lnkHelp")
        Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
        Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HelpProvider1.SetHelpKeyword(Me.lnkHelp, resources.GetString("lnkHelp.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.lnkHelp, CType(resources.GetObject("lnkHelp.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.lnkHelp.Name = "lnkHelp"
        Me.HelpProvider1.SetShowHelp(Me.lnkHelp, CType(resources.GetObject("lnkHelp.ShowHelp"), Boolean))
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Tag = "02611"
        '
        'HelpProvider1
        '
        resources.ApplyResources(Me.HelpProvider1, "HelpProvider1")
        '
        'LoadMultiDeviceConfirmDialog
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.lnkHelp)
        Me.Controls.Add(Me.grpLoadSetting)
        Me.Controls.Add(Me.DeviceDataGridView)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoadMultiDeviceConfirmDialog"
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeviceDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoadSetting.ResumeLayout(False)
        Me.pnlAddressSetting_No.ResumeLayout(False)
        CType(Me.PictureBox4_No, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAuthenticationSetting_No.ResumeLayout(False)
        CType(Me.PictureBox3_No, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdminSetting_No.ResumeLayout(False)
        CType(Me.PictureBox1_No, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DeviceDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents grpLoadSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoadFunction As System.Windows.Forms.Label
    Friend WithEvents pnlAddressSetting_No As System.Windows.Forms.Panel
    Friend WithEvents chkAddress_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4_No As System.Windows.Forms.PictureBox
    Friend WithEvents rdoAddressLoadFromFile_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAddressLoadFromDevice_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAuthenticationSetting_No As System.Windows.Forms.Panel
    Friend WithEvents chkAuthentication_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3_No As System.Windows.Forms.PictureBox
    Friend WithEvents rdoAuthenticationLoadFromFile_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAuthenticationLoadFromDevice_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents lblLoadOption As System.Windows.Forms.Label
    Friend WithEvents pnlAdminSetting_No As System.Windows.Forms.Panel
    Friend WithEvents chkAdmin_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1_No As System.Windows.Forms.PictureBox
    Friend WithEvents rdoAdminLoadFromFile_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAdminLoadFromDevice_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
End Namespace
