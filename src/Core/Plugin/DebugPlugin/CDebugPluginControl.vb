' Serves device plugins from a fixed set of plugin entries that are compiled into the application
' instead of read from a folder. The constructor fills the inherited collection once through
' CDebugPluginFileCollection.CreateDebugInstance. GetPlugin maps a device's SysOID to an entry and
' gives the returned plugin the common device, folder and title settings, while the two list
' methods hand back that same collection.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.PluginImpl.iOption


Namespace Core.Plugin.DebugPlugin

    Public Class CDebugPluginControl : Inherits AbstractPluginControl


#Region "コンストラクタ"

        Public Sub New()
            m_PluginFileCollection = CDebugPluginFileCollection.CreateDebugInstance
        End Sub
#End Region

        ''' <summary>
        ''' プラグインを読み込む
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">依頼するデバイス情報</param>
        ''' <param name="_iOption">1:Printer 2:iOptionSD 3:iOptionNW</param>
        ''' <returns>要求するデバイスのプラグイン</returns>
        ''' <remarks></remarks>
        Public Overrides Function GetPlugin(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _iOption As String) As AbstractDevicePlugin

            Dim _Result As AbstractDevicePlugin = Nothing

            Dim _sysOid As String = _DeviceManagementInfo.SysObjectId

            ' The SysOID is converted according to the option kind before any comparison, so both
            ' passes below match against the converted value, not the raw one from the device
            ' info.
            _sysOid = CConvForIOpt.ConvertToIOptionOid(_sysOid, _iOption)

            ' Exact pass first: the first entry in collection order whose IsTarget accepts the
            ' SysOID supplies the plugin and ends the search.
            For iPlugInIndex As Integer = 0 To m_PluginFileCollection.Count - 1
                ' アセンブリを読み込む
                If (m_PluginFileCollection.Item(iPlugInIndex).IsTarget(_sysOid) = True) Then
                    _Result = m_PluginFileCollection.Item(iPlugInIndex).GetPlugin(_sysOid)
                    Exit For
                End If
            Next

            ' 読み込まれていなかったら正規表現調査にてアセンブリを読み込む
            If (_Result Is Nothing) Then
                ' The pattern rules are tried in the same order only when the exact pass found no
                ' entry or the found entry's GetPlugin returned Nothing.
                For iPlugInIndex As Integer = 0 To m_PluginFileCollection.Count - 1
                    ' アセンブリを読み込む
                    If (m_PluginFileCollection.Item(iPlugInIndex).IsTargetEx(_sysOid) = True) Then
                        _Result = m_PluginFileCollection.Item(iPlugInIndex).GetPlugin(_sysOid)
                        Exit For
                    End If
                Next
            End If

            ' 読み込まれてプラグインが存在する場合のみ
            If (_Result Is Nothing = False) Then

                ' 共通設定を行う
                _Result.TargetDeviceManagementInfo = _DeviceManagementInfo
                _Result.DataFolderPath = CConst.DEVICE_DATA_FOLDER
                _Result.MessageBoxTitle = CConst.TITLE_MESSAGEBOX

                ' ヘルプフォルダを設定
                _Result.HelpFolderPath = CConst.HELP_FOLDER

                ' ログフォルダを設定
                _Result.LogFolderPath = CConst.LOG_FOLDER
            End If

            ' Nothing is returned when neither pass produced a plugin, and in that case no
            ' settings were applied, so callers must check before use.
            Return _Result
        End Function

        ''' <summary>
        ''' プラグインファイルの一覧取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function GetPluginFileList() As AbstractPluginFileCollection
            Return m_PluginFileCollection
        End Function

        ''' <summary>
        ''' Returns the collection built in the constructor as it is; nothing is reloaded.
        ''' </summary>
        Public Overrides Function initPluginClass() As AbstractPluginFileCollection
            Return m_PluginFileCollection
        End Function


    End Class

End Namespace
