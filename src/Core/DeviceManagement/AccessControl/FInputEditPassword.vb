' Dialog that asks for a required password, closes with OK only when one was typed, and lets the
' caller read or preset it through Key.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl
Public Class FInputEditPassword

    '//20070227
    Public Sub New()

        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化処理を これらの呼び出しの下に記述してください。
        myInit()
    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent because it styles controls that must already exist and marks
    ''' the password label as required.
    ''' </summary>
    Private Sub myInit()
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        CFormUtility.AddNECESSARY_MARK(lblPassword_Acs)
    End Sub

    'Property
    Public Property Key() As String
        Get
            Key = txtPassword.Text
        End Get
        Set(ByVal Value As String)
            txtPassword.Text = Value
        End Set
    End Property

    Private Sub FInputCryptoKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub

    'OK押下
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OrElse skips Equals when the text is Nothing.
        If (txtPassword.Text Is Nothing) OrElse txtPassword.Text.Equals("") Then
            txtPassword.Focus()
            CMessageBox.ShowError("Common.ErrorRequired")
            ' None keeps the dialog open for another try.
            Me.DialogResult = DialogResult.None
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
End Namespace
