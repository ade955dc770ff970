Namespace Core.Library.BackupFile.v10
''' <summary>
''' デバイスインフォメーション情報
''' </summary>
Public Class CDeviceInfo
    ''' <summary>製造元、メーカ名</summary>
    Public Company As String
    ''' <summary>製品名 カタログ名など</summary>
    Public ProductName As String
    ''' <summary>製品識別番号。オブジェクトIDとの相違に注意</summary>
    Public ProductID As String

End Class
End Namespace
