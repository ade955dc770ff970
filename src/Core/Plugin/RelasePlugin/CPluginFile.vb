' Describes one SysOID supported by a plugin assembly on disk, and loads the plugin from that
' assembly when asked. The collection builds each entry with the assembly path, file name,
' version, SysOID, display name and local-file flags. IsTarget and IsTargetEx decide whether a
' device SysOID belongs to the entry, and GetPlugin then loads the assembly and creates the plugin
' class found in it. The two shared GetPluginFileInstance overloads do the type search, and the
' second also requires the plugin's first device key to carry the requested SysOID.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

Namespace Core.Plugin.RelasePlugin
Public Class CPluginFile
    Inherits AbstractPluginFile

#Region "メンバ"

#Region "非公開メンバ"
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
    Public Sub New(_FullPath As String _
                   , _Filename As String _
                   , _Version As String _
                   , _SysOid As String _
                   , _ModelName As String _
                   , _CanLocalFileManagement As Boolean _
                   , _CanLocalFileManagementFromBackup As Boolean)

        'ファイル名から生成
        m_FullPath = _FullPath
        m_FileName = _Filename
        m_Version = _Version
        m_SysOid = _SysOid
        m_ModelName = _ModelName
        m_CanLocalFileManagement = _CanLocalFileManagement
        m_CanLocalFileManagementFromBackup = _CanLocalFileManagementFromBackup


    End Sub


#End Region

#Region "公開プロパティ"

    Public Overrides ReadOnly Property FileName() As String
        Get
            Return m_FileName
        End Get
    End Property


    Public Overrides ReadOnly Property Version() As String
        Get
            Return m_Version
        End Get
    End Property


    Public Overrides Function GetPlugin(ByVal _sysOid As String) As AbstractDevicePlugin

        ' The SysOID argument is not used: each call scans the assembly again and returns a newly
        ' created plugin, or Nothing when loading fails or no plugin class is found.
        Return GetPluginFileInstance(m_FullPath)
    End Function


    Public Shared Function GetPluginFileInstance(ByVal _FullPath As String) As AbstractDevicePlugin
        'アセンブリ
        Dim hAssem As System.Reflection.Assembly = Nothing

        ' Assembly.LoadFrom returns the already loaded assembly when the same path was loaded
        ' before, so repeated calls do not load a second copy.
        Try
            ' まずアセンブリの情報からファイルを開く
            hAssem = System.Reflection.Assembly.LoadFrom(_FullPath)

            ' アセンブリの情報をひとつづつ見て行き
            For Each currentType As System.Type In hAssem.GetTypes

                ' クラスかつ
                If (currentType.IsClass = True) _
                    AndAlso (currentType.IsPublic = True) _
                    AndAlso (currentType.IsAbstract = False) _
                    AndAlso (currentType.BaseType IsNot Nothing) _
                    AndAlso (sPluginInterfaceName.Equals(currentType.BaseType.FullName) _
                    OrElse ((currentType.BaseType.BaseType) IsNot Nothing _
                    AndAlso (sPluginInterfaceName.Equals(currentType.BaseType.BaseType.FullName)))) Then
                    ' インスタンス化してから情報を書く込む
                    Dim currentPlugIn As AbstractDevicePlugin = CType(hAssem.CreateInstance(currentType.FullName), AbstractDevicePlugin)
                    ' The first public, concrete class whose base type, or the base type of that
                    ' base, has the full name of AbstractDevicePlugin is created and returned.
                    ' Classes further down the hierarchy are not recognised, and the match is made
                    ' by name string rather than by type identity.
                    Return currentPlugIn
                End If
            Next

            ' Reached when the assembly has no qualifying class; load or type errors, such as a
            ' file that is not an assembly, also end in Nothing through the Catch.
            Return Nothing

        Catch ex As Exception
            ' エラーは飲み込む.
            Return Nothing
        Finally
            hAssem = Nothing
        End Try
    End Function

    Public Shared Function GetPluginFileInstance(ByVal _FullPath As String _
                                               , ByVal _sysOid As String) As AbstractDevicePlugin
        'アセンブリ
        Dim hAssem As System.Reflection.Assembly = Nothing

        Try
            ' まずアセンブリの情報からファイルを開く
            hAssem = System.Reflection.Assembly.LoadFrom(_FullPath)

            ' アセンブリの情報をひとつづつ見て行き
            For Each currentType As System.Type In hAssem.GetTypes

                ' クラスかつ
                If (currentType.IsClass = True) _
                    AndAlso (currentType.IsPublic = True) _
                    AndAlso (currentType.IsAbstract = False) _
                    AndAlso (currentType.BaseType IsNot Nothing) _
                    AndAlso (sPluginInterfaceName.Equals(currentType.BaseType.FullName) _
                    OrElse ((currentType.BaseType.BaseType) IsNot Nothing _
                    AndAlso (sPluginInterfaceName.Equals(currentType.BaseType.BaseType.FullName)))) Then
                    '同じファイルに異なるSysOIDが登録されていた場合追加はしない
                    Dim currentPlugIn As AbstractDevicePlugin = CType(hAssem.CreateInstance(currentType.FullName), AbstractDevicePlugin)
                    ' Only the first qualifying class and only its first device key are checked.
                    ' If that key's SysOID differs, Nothing is returned at once without looking at
                    ' later classes, and a Nothing _sysOid throws here and ends in Nothing through
                    ' the Catch.
                    If _sysOid.Equals(currentPlugIn.TargetDeviceKeyCollection(0).SysObjectId) Then
                        Return currentPlugIn
                    Else
                        Return Nothing
                    End If
                End If
            Next

            Return Nothing

        Catch ex As Exception
            ' エラーは飲み込む.
            Return Nothing
        Finally
            hAssem = Nothing
        End Try
    End Function


    Public Overrides Function IsTarget(ByVal _sysOid As String) As Boolean
        If (_sysOid Is Nothing) Then Return False

        Return TargetSysOid.Equals(_sysOid)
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

        Return checkSysOid(_sysOid, TargetSysOid)

    End Function
    '     2019.01.10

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

        ' Pattern errors thrown by IsMatch are caught and reported as False, the same as a
        ' non-match.
        Return Result
    End Function

#End Region

End Class
End Namespace
