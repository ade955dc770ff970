Namespace Library.GUI.ListPanel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComboBoxPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pctInformation As System.Windows.Forms.PictureBox
    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents lblItem_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbItem As System.Windows.Forms.ComboBox
    Friend WithEvents lblValidateDescription As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComboBoxPanel))
        Me.pctInformation = New System.Windows.Forms.PictureBox()
        Me.lblToolTip = New System.Windows.Forms.Label()
        Me.lblItem_Acs = New System.Windows.Forms.Label()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.lblValidateDescription = New System.Windows.Forms.Label()
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctInformation
        '
        Me.pctInformation.Image = CType(resources.GetObject("pctInformation.Image"), System.Drawing.Image)
        Me.pctInformation.Location = New System.Drawing.Point(8, 64)
        Me.pctInformation.Name = "pctInformation"
        Me.pctInformation.Size = New System.Drawing.Size(16, 16)
        Me.pctInformation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctInformation.TabIndex = 1
        Me.pctInformation.TabStop = False
        '
        'lblToolTip
        '
        Me.lblToolTip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblToolTip.Location = New System.Drawing.Point(30, 64)
        Me.lblToolTip.Name = "lblToolTip"
        Me.lblToolTip.Size = New System.Drawing.Size(377, 43)
        Me.lblToolTip.TabIndex = 2
        '
        'lblItem_Acs
        '
        Me.lblItem_Acs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblItem_Acs.Location = New System.Drawing.Point(4, 4)
        Me.lblItem_Acs.Name = "lblItem_Acs"
        Me.lblItem_Acs.Size = New System.Drawing.Size(405, 20)
        Me.lblItem_Acs.TabIndex = 3
        '
        'cmbItem
        '
        Me.cmbItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem.Location = New System.Drawing.Point(30, 32)
        Me.cmbItem.Name = "cmbItem"
        Me.cmbItem.Size = New System.Drawing.Size(372, 20)
        Me.cmbItem.TabIndex = 4
        '
        'lblValidateDescription
        '
        Me.lblValidateDescription.Location = New System.Drawing.Point(263, 32)
        Me.lblValidateDescription.Name = "lblValidateDescription"
        Me.lblValidateDescription.Size = New System.Drawing.Size(145, 23)
        Me.lblValidateDescription.TabIndex = 5
        Me.lblValidateDescription.Text = "(validatedescription)"
        Me.lblValidateDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblValidateDescription.Visible = False
        '
        'ComboBoxPanel
        '
        Me.Controls.Add(Me.lblValidateDescription)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.lblItem_Acs)
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.pctInformation)
        Me.Name = "ComboBoxPanel"
        Me.Size = New System.Drawing.Size(415, 110)
        CType(Me.pctInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
