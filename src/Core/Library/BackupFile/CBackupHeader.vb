' Holds header data shared by every backup format: the kind of backup, the source device, when and
' by whom it was taken, and which function produced it. The fields are public, so XmlSerializer
' writes and reads them as elements of the enclosing container. A new header defaults to a system
' backup produced by the backup function.
Imports System
Imports DRADEVIO.bt.psa.v4.Core.Library.BackupFile.v10


Namespace Core.Library.BackupFile
''' <summary>
''' すべてのバックアップ形式に共通するヘッダー
''' </summary>
Public Class CBackupHeader

    ' 旧形式(v1.0~ v5.0?)ファイルフォーマットバージョン登録時
    ''' <summary>internal structが不要になる１つ前(必ず１つ下がること)のバージョンを登録する</summary>
    Public FileFormatVersion As String

    ' *********************************************************************************
    ' 列挙定数
    ' *********************************************************************************


    Public Enum EBackupType
        ''' <summary>システム設定（全設定)</summary>
        SystemBackup
        ''' <summary>ユーザー設定(認証関連のみ)</summary>
        UserBackupAuthenticationOnly
        ''' <summary>ユーザー設定(アドレス帳関連のみ)</summary>
        UserBackupAddressOnly
        ''' <summary>ユーザー設定(すべての設定)</summary>
        UserBackupAll
        Debug
    End Enum

    ' *********************************************************************************
    ' メンバー変数
    ' *********************************************************************************

    Public BackupType As EBackupType = EBackupType.SystemBackup

    '' <summary>ファイル・プロジェクト内のデバイス名</summary>
    Public ProjectDeviceName As String = ""

    '' <summary>デバイス情報</summary>
    Public DeviceInfo As CDeviceInfo

    ' ************* 以後はファイルに書き出し *************
    '' <summary>バックアップの取得日時</summary>
    Public BackupDate As DateTime

    '' <summary>バックアップのユーザー名</summary>
    Public BackupUser As String
    ' *********************************************************************************
    ' 列挙定数
    ' *********************************************************************************
    Public Enum EFunctionType
        ''' <summary>
        ''' Members without explicit values are numbered from 0 in order, so InstallWizard is 0 and
        ''' Backup is 3. XmlSerializer writes enums by name, so reordering changes stored numbers
        ''' but not XML.
        ''' </summary>
        InstallWizard
        ChangeModeWizard
        ChangeCounterRangeWizard
        Backup
    End Enum
    ''' <summary>
    ''' The v1.0 conversion sets neither this nor BackupType, so converted files keep Backup and
    ''' SystemBackup.
    ''' </summary>
    Public FunctionType As EFunctionType = EFunctionType.Backup

End Class
End Namespace
