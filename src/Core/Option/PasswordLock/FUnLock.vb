' Locks the user out behind a modal dialog until the entered password passes
' CProtectSetting.checkPassword. On a match, OK sets bolUnlockOK and DialogResult. On a mismatch
' it shows lblMessage and refocuses the password box. The Closing handler cancels every close
' while bolUnlockOK is False, and KeyDown marks Alt+F4 as handled. Styling is applied on Load
' rather than in the constructor.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect

Namespace Core.Option.PasswordLock

    Public Class FUnLock

        ''' <summary>
        ''' Gate read by the Closing handler, and only a successful password check sets it True.
        ''' </summary>
        Private bolUnlockOK As Boolean = False

        Public ReadOnly Property Password() As String
            Get
                Password = txtPassword.Text
            End Get
        End Property

        Public Sub New()
            MyBase.New()

            InitializeComponent()


        End Sub

        Private Sub myInit()
            CFormUtility.SetCommonFormStyle(Me, ToolTip1)
            CFormUtility.AddColonMark(lblPassword_Acs)
        End Sub

        Private Sub OK(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Dim objSetting As New CProtectSetting()
            ' bolUnlockOK is set before DialogResult, because setting DialogResult may raise
            ' Closing at once (Mono does), and Closing cancels while it is False.
            If objSetting.checkPassword(Me.txtPassword.Text) = True Then
                bolUnlockOK = True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.lblMessage.Visible = False
            Else
                Me.lblMessage.Visible = True
                Me.txtPassword.Focus()
                ' Keeping the flag False makes Closing go on cancelling, so the dialog stays open
                ' after a wrong password.
                bolUnlockOK = False
            End If

        End Sub

        Private Sub FUnLock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            myInit()
        End Sub

        ''' <summary>
        ''' Marks Alt+F4 as handled, and any close that still happens is cancelled in Closing until
        ''' unlock succeeds.
        ''' </summary>
        Private Sub FUnLock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

            '[Alt]+[F4]
            If e.Alt = True Then
                If e.KeyCode = Keys.F4 Then
                    e.Handled = True
                End If
            End If
        End Sub

        Private Sub FUnLock_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
            If bolUnlockOK = False Then
                e.Cancel = True
            End If
        End Sub
    End Class

End Namespace
