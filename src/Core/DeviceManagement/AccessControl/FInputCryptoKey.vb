' Shows a dialog in which the user types a key, which the caller reads or presets through Key. The
' FileExtension passed to the constructor only decides which help page the form's help provider
' opens.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl

''' <summary>
''' パスワード入力画面
''' </summary>
Public Class FInputCryptoKey

    Public Sub New(ByVal _FileExtension As FileExtension)
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後に追加します。
        myInit(_FileExtension)

    End Sub
    Public Enum FileExtension
        bin
        psa
    End Enum

    Private Sub myInit(ByVal _FileExtension As FileExtension)
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        ' A value other than bin or psa sets no help keyword.
        Select Case _FileExtension
            Case FileExtension.bin
                HelpProvider1.SetHelpKeyword(Me, "/data/ABU2_fileImport.html#cryptKey")
            Case FileExtension.psa
                HelpProvider1.SetHelpKeyword(Me, "/data/PSDA_AccessRestrict.html#EdutAcFile")
        End Select

    End Sub

    Public Property Key() As String
        Get
            Return txtPassword.Text
        End Get
        Set(ByVal Value As String)
            txtPassword.Text = Value
        End Set
    End Property


End Class
End Namespace
