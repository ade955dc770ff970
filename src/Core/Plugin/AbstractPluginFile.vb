Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Namespace Core.Plugin
    ''' <summary>
    ''' One entry exists per supported SysOID, so a plugin assembly that lists several SysOIDs
    ''' yields several entries. IsTarget is an exact comparison and IsTargetEx is a pattern match.
    ''' The lookups here try IsTarget on every entry before any IsTargetEx, so an exact entry beats
    ''' a pattern entry whatever the list order. GetPlugin may return Nothing, and callers check for
    ''' it.
    ''' </summary>
    Public MustInherit Class AbstractPluginFile
        ''' <summary>
        ''' サポート対象機種名を取得する
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property TargetModelName() As String

        ''' <summary>
        ''' サポート対象SysOIDを取得する
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property TargetSysOid() As String

        ''' <summary>
        ''' ファイル名を取得する
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property FileName() As String
        ''' <summary>
        ''' バージョンを取得する
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property Version() As String
        ''' <summary>
        ''' ローカルファイル管理可能
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property CanLocalFileManagement() As Boolean

        ''' <summary>
        ''' Backuoフォルダからのローカルファイル管理可能
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride ReadOnly Property CanLocalFileManagmentFromBackupFile() As Boolean
        ''' <summary>
        ''' プラグインを取得する
        ''' </summary>
        ''' <param name="_sysOid">顧客が使用する機種のsysoid</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetPlugin(ByVal _sysOid As String) As AbstractDevicePlugin

        ''' <summary>
        ''' SysOIDに対応するかどうか
        ''' </summary>
        ''' <param name="_sysOid">顧客が使用する機種のsysoid</param>
        ''' <returns>対応している場合にtrue、それ以外の場合にfalse</returns>
        ''' <remarks></remarks>
        Public MustOverride Function IsTarget(ByVal _sysOid As String) As Boolean

        ''' <summary>
        ''' SysOIDに対応するかどうか、正規表現で判断
        ''' </summary>
        ''' <param name="_sysOid">顧客が使用する機種のsysoid</param>
        ''' <returns>対応している場合にtrue、それ以外の場合にfalse</returns>
        ''' <remarks></remarks>
        Public MustOverride Function IsTargetEx(ByVal _sysOid As String) As Boolean

    End Class

End Namespace
