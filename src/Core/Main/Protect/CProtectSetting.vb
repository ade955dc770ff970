Imports DRADEVIO.bt.psa.v2.Library.AppSetting
Imports System.Security.Cryptography
Namespace Core.Main.Protect
''' <summary>
''' Keeps the protection flag, password hash and timeout in the registry through CRegistry.
''' </summary>
Public Class CProtectSetting
    ''' <summary>
    ''' An "Install" value of "2" in the root key triggers a one-time reset of the protect subkey.
    ''' </summary>
    Dim myInitialKey As String = "Install"
    Dim myProtectKey As String = "protect"
    ''' <summary>
    ''' タイムアウト値
    ''' </summary>
    Dim lstTimeout() As Integer = {1, 10, 30, 60, 120, 180, 240, 300}
    ''' <summary>
    ''' デフォルトのタイムアウト時間
    ''' </summary>
    Dim intDefaultTimeoutIndex As Integer = 2
    ''' <summary>
    ''' True only when the constructor performed that reset.
    ''' </summary>
    Dim blnIsNew As Boolean = False

    ''' <summary>
    ''' 使用／未使用
    ''' </summary>
    ''' <remarks></remarks>
    Dim blnProtectOn As Boolean

    ''' <summary>
    ''' パスワード（未使用）
    ''' </summary>
    ''' <remarks></remarks>
    Dim strPassword As String

    ''' <summary>
    ''' タイムアウト時間
    ''' </summary>
    ''' <remarks></remarks>
    Dim intTimeoutMinutes As Integer

    ''' <summary>
    ''' This is the MD5 digest of the UTF-8 password, and it is the only form of the password that
    ''' Save writes. After a reset it stays Nothing until Password is set.
    ''' </summary>
    Dim hashPassword() As Byte

    ''' <summary>
    ''' コンストラクター
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Dim regTest As New CRegistry("")

        Dim s As String = Convert.ToString(regTest.GetValue(myInitialKey))

        ' Convert.ToString(Nothing) returns "", so a missing Install value takes the Else branch
        ' and loads the existing settings.
        If s.Equals("2") Then
            blnIsNew = True
            ' Writing "1" makes the reset happen only once. After it, the fields keep their
            ' defaults: protection off, timeout 0 and no hash.
            regTest.SetValue(myInitialKey, "1")
            regTest.DeleteSubKey(myProtectKey)

            regTest.CreateSubKey(myProtectKey)
        Else
            regTest = New CRegistry(myProtectKey)

            ' Missing values convert to False and 0.
            blnProtectOn = Convert.ToBoolean(regTest.GetValue("protect"))
            intTimeoutMinutes = Convert.ToInt32(regTest.GetValue("timeout"))
            hashPassword = regTest.GetValue("password")

        End If
    End Sub

    ''' <summary>
    ''' セーブ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Save()
        ' The property setters change only fields. Nothing reaches the registry until Save is
        ' called.
        Dim regTest As New CRegistry(myProtectKey)
        regTest.SetValue("protect", blnProtectOn)
        regTest.SetValue("password", hashPassword)
        regTest.SetValue("timeout", intTimeoutMinutes)

    End Sub

    ''' <summary>
    ''' パスワード検証
    ''' </summary>
    ''' <param name="inputPassword">入力されたパスワード</param>
    ''' <returns>正しいか否か</returns>
    ''' <remarks></remarks>
    Public Function checkPassword(ByVal inputPassword As String) As Boolean

        ' Hashes the input and compares it byte by byte with the stored hash. A length difference
        ' or any indexing error gives False.
        Dim target() As Byte
        target = getHashByte(inputPassword)

        Dim i As Integer

        If hashPassword.Length <> target.Length Then
            Return False
        End If

        Try
            For i = 0 To hashPassword.Length - 1
                If hashPassword(i) <> target(i) Then
                    Return False
                End If
            Next
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 保護を使用するか
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property UseProtect() As Boolean
        Get
            Return blnProtectOn
        End Get
        Set(ByVal Value As Boolean)
            blnProtectOn = Value
        End Set
    End Property

    ''' <summary>
    ''' パスワード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WriteOnly Property Password() As String
        Set(ByVal Value As String)
            ' Only the hash is saved. strPassword stays in memory in this instance.
            strPassword = Value
            hashPassword = getHashByte(strPassword)
        End Set
    End Property

    ''' <summary>
    ''' タイムアウトの長さを表す文字列を調達する
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function ConvertTimeoutExpression(ByVal _minutes As Integer) As String
        ' Values under 60 are shown in minutes, using the singular form for 1. Larger values are
        ' shown in whole hours: for example, 90 gives 1 (Hour), 240 gives 4 (Hours), and 0 uses
        ' the plural minutes text.
        If _minutes < 60 Then
            If _minutes = 1 Then
                Return String.Format(Library.CResourceUtility.GetResourceMessage("TimeoutExpression.Minute"), _minutes)
            Else
                Return String.Format(Library.CResourceUtility.GetResourceMessage("TimeoutExpression.Minutes"), _minutes)
            End If
        Else
            Dim hours As Integer = _minutes \ 60

            If hours = 1 Then
                Return String.Format(Library.CResourceUtility.GetResourceMessage("TimeoutExpression.Hour"), hours)
            Else
                Return String.Format(Library.CResourceUtility.GetResourceMessage("TimeoutExpression.Hours"), hours)
            End If
        End If

    End Function

    ''' <summary>
    ''' タイムアウトの長さを表す文字列を調達する
    ''' </summary>
    ''' <returns></returns>
    Public Function GetTimeoutExpression() As String
        ' Uses the current property value, which may not have been saved yet.
        Return ConvertTimeoutExpression(Me.TimeoutMinutes)
    End Function

    ''' <summary>
    ''' タイムアウト時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property TimeoutMinutes() As Integer
        Get
            Return intTimeoutMinutes
        End Get
        Set(ByVal Value As Integer)
            intTimeoutMinutes = Value
        End Set
    End Property

    ''' <summary>
    ''' 既存か新規か
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property IsNew() As Boolean
        Get
            Return blnIsNew
        End Get
    End Property

    ''' <summary>
    ''' タイムアウト時間リスト
    ''' </summary>
    Public ReadOnly Property TimeoutList() As Integer()
        Get
            ' Returns the field array itself, so a caller who changes it changes this instance's
            ' list. DefaultTimeoutIndex 2 selects 30 minutes.
            Return lstTimeout
        End Get
    End Property

    ''' <summary>
    ''' デフォルトのタイムアウト値
    ''' </summary>
    ''' <returns></returns>
    ReadOnly Property DefaultTimeoutIndex() As Integer
        Get
            Return intDefaultTimeoutIndex
        End Get
    End Property

    ''' <summary>
    ''' ハッシュ値生成
    ''' </summary>
    ''' <param name="strDist">生成元の文字列</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getHashByte(ByVal strDist As String) As Byte()
        Dim cryptServiceProvider As New MD5CryptoServiceProvider
        ' Always returns a 16-byte MD5 digest of the UTF-8 bytes.
        Return cryptServiceProvider.ComputeHash(System.Text.Encoding.UTF8.GetBytes(strDist))
    End Function

End Class
End Namespace
