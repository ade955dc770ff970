Namespace Core.Library.BackupFile

    ''' <summary>
    ''' バックアップ対象機器の情報
    ''' </summary>
    Public Class MfpDataHeader

        ''' <summary>バックアップツール上での機器名</summary>
        Public DisplayDeviceName As String = ""
        ''' <summary>ファイル・プロジェクト内のデバイス名</summary>
        Public ProjectDeviceName As String = ""
        ''' <summary>ファームウェアVer</summary>
        Public FirmwareVersion As String

        ''<summary>デバイス名ではなく、グループ名でも登録時指定された登録ID名 ※ListからのデバイスはDeviceと同じDeviceName</summary>
        Public RegistryDeviceName As String
        ''<summary>グループ名でも登録時指定された登録グループID名</summary>
        Public RegistryGroupName As String

        ''<summary>IPアドレス</summary>
        Public IPAddress As String
        ''<summary>HOSTNAME</summary>
        Public HostName As String
        ''<summary>SysObjectID</summary>
        Public SysObjectId As String
        ''<summary>MFPのOpenApiパスワード</summary>
        Public OpenApiPassword As String
        ''<summary>MFPの管理者パスワード</summary>
        Public AdminPassword As String
        ''<summary>Macアドレス ※他のMacAddressはHex文字列に変更</summary>
        Public MacAddress As String = ""
    End Class
End Namespace
