' Shows a dialog that collects a key and a required edit key, each typed twice. Clicking OK checks
' both pairs and closes the form only when they pass, after which the caller reads Key and
' EditKey.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl

''' <summary>
''' パスワード入力画面
''' </summary>
Public Class FInputCryptoKeyWithConfirm

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後に追加します。
        myInit()

    End Sub

    Private Sub myInit()
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        ' 編集用パスワードが必須となったため必須マークをつける
        CFormUtility.AddNECESSARY_MARK(Me.lblEditPasssword_Acs)
        CFormUtility.AddNECESSARY_MARK(Me.lblEditPasswordConfirm_Acs)
        ' 注釈にコロンマークをつける

        CFormUtility.AddColonMark(Me.Controls, lblCryptoKeyComment, lblEditCryptoKeyComment)

    End Sub

    Public Property Key() As String
        Get
            Return Me.txtPassword.Text
        End Get
        Set(ByVal Value As String)
            Me.txtPassword.Text = Value
        End Set
    End Property

    ' 編集パスワードをプロパティで取得できる様に追加 2007.02.21
    Public ReadOnly Property EditKey() As String
        Get
            Return Me.txtEditPassword.Text
        End Get
    End Property

    ''' <summary>
    ''' キーダウンハンドラ
    ''' </summary>
    Private Sub FInputCryptoKey_KeyDown(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.KeyEventArgs) _
                                          Handles MyBase.KeyDown

    End Sub


    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure: the key against its
    ''' confirmation, then whether the edit key is present, then the edit key against its
    ''' confirmation. The key itself may be empty, because only the edit key is required.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' String.Equals compares ordinally, so "Abc" and "abc" count as a mismatch.
        If Not Me.txtPassword.Text.Equals(Me.txtPasswordConfirm.Text) Then
            'パスワード不一致
            Me.txtPassword.Focus()
            CMessageBox.ShowConfirm("Common.ErrorPasswordMismatch")
            ' Resetting DialogResult to None keeps the modal form open, so the user can correct
            ' the box that now has focus.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        ElseIf Me.txtEditPassword.Text.Equals("") Then
            '必須入力をチェックする
            Me.txtEditPassword.Focus()
            CMessageBox.ShowError("Common.ErrorRequired")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        ElseIf Not Me.txtEditPassword.Text.Equals(Me.txtEditPasswordConfirm.Text) Then
            'パスワード不一致
            Me.txtEditPassword.Focus()
            CMessageBox.ShowConfirm("Common.ErrorPasswordMismatch")
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        Else
            ' Setting OK closes the modal dialog and tells the caller that both entries passed the
            ' checks.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
End Namespace
