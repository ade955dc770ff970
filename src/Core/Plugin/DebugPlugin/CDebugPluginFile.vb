' Describes one SysOID supported by a plugin object that already exists in memory, so no assembly
' has to be loaded from disk. Each entry keeps a reference to that plugin together with the
' SysOID, display name, file name, version and local-file flags given at construction. It answers
' whether a device SysOID matches, either exactly or by treating the stored SysOID as a regular
' expression.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Namespace Core.Plugin.DebugPlugin
Public Class CDebugPluginFile
    Inherits AbstractPluginFile

#Region "メンバ"

#Region "非公開メンバ"
    ''' <summary>プラグイン</summary>
    Private m_DevicePlugin As AbstractDevicePlugin

    Private m_FullPath As String
    Private m_FileName As String
    Private m_Version As String
    Private m_SysOid As String
    Private m_ModelName As String
    Private m_CanLocalFileManagement As Boolean
    Private m_CanLocalFileManagementFromBackup As Boolean

    ''' <summary>プラグインインターフェース名</summary>
    Private Shared sPluginInterfaceName As String = GetType(AbstractDevicePlugin).FullName
#End Region


#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(_DevicePlugin As AbstractDevicePlugin, _Filename As String _
                   , _Version As String, _SysOid As String, _ModelName As String _
                   , _CanLocalFileManagement As Boolean, _CanLocalFileManagementFromBackup As Boolean)

        'ファイル名から生成
        m_DevicePlugin = _DevicePlugin
        m_FileName = _Filename
        m_Version = _Version
        m_SysOid = _SysOid
        m_ModelName = _ModelName
        m_CanLocalFileManagement = _CanLocalFileManagement
        m_CanLocalFileManagementFromBackup = _CanLocalFileManagementFromBackup


    End Sub


#End Region

#Region "公開プロパティ"

    Public Overrides ReadOnly Property CanLocalFileManagement() As Boolean
        Get
            Return m_CanLocalFileManagement
        End Get
    End Property

    Public Overrides ReadOnly Property CanLocalFileManagmentFromBackupFile() As Boolean
        Get
            Return m_CanLocalFileManagementFromBackup
        End Get
    End Property


    Public Overrides ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property


    ''' <summary>
    ''' The SysOID argument is ignored and the object passed to the constructor is returned on every
    ''' call, so all entries built from one plugin share a single instance and its state.
    ''' </summary>
    Public Overrides Function GetPlugin(ByVal _sysOid As String) As AbstractDevicePlugin
        Return m_DevicePlugin
    End Function


    Public Overrides Function IsTarget(ByVal _sysOid As String) As Boolean
        If (_sysOid Is Nothing) Then Return False

        Return m_SysOid.Equals(_sysOid)
    End Function

    ''' <summary>
    ''' SysOIDに対応するかどうか、正規表現で判断
    ''' </summary>
    ''' <param name="_sysOid">顧客が使用する機種のsysoid</param>
    ''' <returns>対応している場合にtrue、それ以外の場合にfalse</returns>
    ''' <remarks></remarks>
    '''     2019.01.10
    Public Overrides Function IsTargetEx(ByVal _sysOid As String) As Boolean

        If (_sysOid Is Nothing) Then Return False

        ' The stored SysOID serves as the pattern, so each of its dots matches any character and
        ' an asterisk repeats the character before it.
        Return checkSysOid(_sysOid, m_SysOid)

    End Function
    '    2019.01.10

    Public Overrides ReadOnly Property TargetModelName() As String
        Get
            Return m_ModelName
        End Get
    End Property

    Public Overrides ReadOnly Property TargetSysOid() As String
        Get
            Return m_SysOid
        End Get
    End Property

    Public Overrides ReadOnly Property Version() As String
        Get
            Return "Debug." + m_Version
        End Get
    End Property

#End Region

#Region "非公開関数"


    ''' <summary>
    ''' 正規表現でSysOIDと比較する
    ''' </summary>
    ''' <param name="strChack">比較対象のSysOID</param>
    ''' <param name="REG_SysOid">プラグインに記載してあるSysOID</param>
    ''' <returns>True:正常を示す　False:エラー</returns>
    ''' <remarks></remarks>
    Private Function checkSysOid(ByVal strChack As String, ByVal REG_SysOid As String) As Boolean

        Dim Result As Boolean = True

        Try
            'System.Text.RegularExpressions.Regex.IsMatc() を使用した判断
            If System.Text.RegularExpressions.Regex.IsMatch(strChack, "^" + REG_SysOid + "$") = False Then
                Result = False
            End If
        Catch ex As Exception
            '失敗
            Result = False
        End Try

        ' A stored SysOID that is not a valid pattern makes IsMatch throw, and the Catch reports
        ' it as no match.
        Return Result
    End Function

#End Region

End Class
End Namespace
