Namespace Core.Option.PasswordLock

    Partial Class FUnLock
        Inherits System.Windows.Forms.Form

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.lblDesciption = New System.Windows.Forms.Label()
            Me.lblPassword_Acs = New System.Windows.Forms.Label()
            Me.txtPassword = New System.Windows.Forms.TextBox()
            Me.lblMessage = New System.Windows.Forms.Label()
            Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
            Me.lnkHelp = New System.Windows.Forms.LinkLabel()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.SuspendLayout()
            '
            'btnOK
            '
            Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnOK.Location = New System.Drawing.Point(274, 178)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(108, 26)
            Me.btnOK.TabIndex = 4
            Me.btnOK.Tag = "02274"
            Me.btnOK.Text = "OK"
            '
            'lblDesciption
            '
            Me.lblDesciption.Location = New System.Drawing.Point(8, 8)
            Me.lblDesciption.Name = "lblDesciption"
            Me.lblDesciption.Size = New System.Drawing.Size(360, 28)
            Me.lblDesciption.TabIndex = 0
            Me.lblDesciption.Tag = "29140"
            Me.lblDesciption.Text = "Application is under protection. Please input a password for stop protection and" &
    " click O.K."
            '
            'lblPassword_Acs
            '
            Me.lblPassword_Acs.Location = New System.Drawing.Point(16, 68)
            Me.lblPassword_Acs.Name = "lblPassword_Acs"
            Me.lblPassword_Acs.Size = New System.Drawing.Size(160, 24)
            Me.lblPassword_Acs.TabIndex = 1
            Me.lblPassword_Acs.Tag = "29192"
            Me.lblPassword_Acs.Text = "password:"
            '
            'txtPassword
            '
            Me.txtPassword.Location = New System.Drawing.Point(184, 66)
            Me.txtPassword.MaxLength = 8
            Me.txtPassword.Name = "txtPassword"
            Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.txtPassword.Size = New System.Drawing.Size(178, 20)
            Me.txtPassword.TabIndex = 2
            '
            'lblMessage
            '
            Me.lblMessage.ForeColor = System.Drawing.Color.Crimson
            Me.lblMessage.Location = New System.Drawing.Point(8, 100)
            Me.lblMessage.Name = "lblMessage"
            Me.lblMessage.Size = New System.Drawing.Size(360, 23)
            Me.lblMessage.TabIndex = 3
            Me.lblMessage.Visible = False
            '
            'HelpProvider1
            '
            Me.HelpProvider1.HelpNamespace = "AdminToolHelp.chm"
            '
            'lnkHelp
            '
            Me.lnkHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.lnkHelp.BackColor = System.Drawing.Color.Transparent
            Me.lnkHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
            Me.lnkHelp.Location = New System.Drawing.Point(8, 180)
            Me.lnkHelp.Name = "lnkHelp"
            Me.lnkHelp.Size = New System.Drawing.Size(104, 24)
            Me.lnkHelp.TabIndex = 5
            Me.lnkHelp.TabStop = True
            Me.lnkHelp.Tag = "02611"
            Me.lnkHelp.Text = "Help"
            Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'FUnLock
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
            Me.ClientSize = New System.Drawing.Size(394, 215)
            Me.Controls.Add(Me.lnkHelp)
            Me.Controls.Add(Me.lblMessage)
            Me.Controls.Add(Me.txtPassword)
            Me.Controls.Add(Me.lblPassword_Acs)
            Me.Controls.Add(Me.lblDesciption)
            Me.Controls.Add(Me.btnOK)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_PasswordLock.html")
            Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
            Me.KeyPreview = True
            Me.Name = "FUnLock"
            Me.HelpProvider1.SetShowHelp(Me, True)
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Tag = "03059"
            Me.Text = "stop protection"
            Me.ResumeLayout(False)

        End Sub

        Private WithEvents lblMessage As System.Windows.Forms.Label
        Private WithEvents btnOK As System.Windows.Forms.Button
        Private WithEvents lblDesciption As System.Windows.Forms.Label
        Public WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
        Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents lblPassword_Acs As System.Windows.Forms.Label
        Protected WithEvents txtPassword As System.Windows.Forms.TextBox

    End Class

End Namespace
