' Turns on password protection. myInit fills the timeout combo from the protect setting's list and
' selects the saved timeout, or the default index if none matches. OK checks that the password is
' ASCII, at least four characters long and matches the retyped copy. It then writes UseProtect,
' the chosen timeout and the password to the setting, saves it, and closes the dialog with OK.
' SetChangeMode is an optional extra step that makes Cancel available.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect

Namespace Core.Option.PasswordLock

    Public Class FProtectOn

        Private protectSetting As New CProtectSetting()

        ''' <summary>
        ''' Timeout values in minutes, in the same order as the cmbTimeOut items, so a combo index
        ''' maps straight back to minutes.
        ''' </summary>
        Private lstTimeout() As Integer

        Public Property Password() As String
            Get
                Password = txtPassword.Text
            End Get
            Set(ByVal Value As String)
                txtPassword.Text = Value
            End Set
        End Property

        Public Property TimeoutMinutes() As Integer
            Get
                ' Works only because myInit adds one combo item per lstTimeout entry in the same
                ' order.
                TimeoutMinutes = lstTimeout(cmbTimeOut.SelectedIndex)
            End Get
            Set(ByVal Value As Integer)

            End Set
        End Property

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            myInit()

        End Sub

        Private Sub myInit()
            Dim i As Integer
            ' -1 means no list entry equals the saved timeout.
            Dim seleted As Integer = -1

            'Timeout
            lstTimeout = protectSetting.TimeoutList
            For i = 0 To lstTimeout.Length - 1
                cmbTimeOut.Items.Add(CProtectSetting.ConvertTimeoutExpression(lstTimeout(i)))
                If lstTimeout(i) = protectSetting.TimeoutMinutes Then
                    seleted = i
                End If
            Next
            ' Example: a list of {5, 10, 30} with a saved 10 selects index 1, while a saved 15
            ' matches nothing and falls back to DefaultTimeoutIndex.
            If seleted > -1 Then
                cmbTimeOut.SelectedIndex = seleted
            Else
                cmbTimeOut.SelectedIndex = protectSetting.DefaultTimeoutIndex
            End If

            CFormUtility.SetCommonFormStyle(Me, ToolTip1)
            CFormUtility.AddColonMark(Me.Controls, lblDescription, lblPasswordDescription)
        End Sub

        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

            ' Each check stops at the first failure, so only one message shows, and non-ASCII
            ' input is caught before length or match.
            If Not DRADEVIO.bt.psa.v4.Library.Validate.CCheckUtil.IsAscii(txtPassword.Text) Then

                CMessageBox.ShowConfirm("20138")
                txtPassword.Focus()
                Exit Sub
            End If

            ' Length counts characters, so "abc" fails and "abcd" passes.
            If Me.Password.Length < 4 Then
                CMessageBox.ShowConfirm("10035")
                Exit Sub
            End If

            If (Password <> txtPasswordRetype.Text) Then

                CMessageBox.ShowConfirm("10034")
                Exit Sub
            End If

            '------------------------ Save protect setting
            With protectSetting
                .UseProtect = True
                .TimeoutMinutes = Me.TimeoutMinutes
                .Password = Me.Password
                .Save()
            End With
            Me.protectSetting = Nothing

            ' Setting DialogResult closes the modal dialog and reports OK to the caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK


        End Sub

        ''' <summary>
        ''' Shows and enables Cancel so the dialog can be left without saving.
        ''' </summary>
        Public Sub SetChangeMode()
            btnCancel.Visible = True
            btnCancel.Enabled = True
        End Sub

    End Class
End Namespace
