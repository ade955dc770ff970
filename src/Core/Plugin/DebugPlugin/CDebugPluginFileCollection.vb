' Builds the plugin file list from four plugin classes compiled into the application.
' CreateDebugInstance creates one instance of each class and asks CreatePluginFileCollection to
' turn it into one CDebugPluginFile per device key that the plugin declares. The results are
' appended in the order the plugins are listed, and that is also the order in which lookups scan
' them.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Namespace Core.Plugin.DebugPlugin
Public Class CDebugPluginFileCollection : Inherits AbstractPluginFileCollection

#Region "コンストラクタ"
    Public Sub New()

    End Sub
#End Region

#Region "公開関数"


    ''' <summary>
    ''' プラグインファイルをデバッグ用に生成する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>プラグイン開発時を想定している</remarks>
    Public Shared Function CreateDebugInstance() As AbstractPluginFileCollection

        'リターンバリュー
        Dim fc As AbstractPluginFileCollection = Nothing
        Dim plugin As AbstractDevicePlugin = Nothing
        Dim col As New CDebugPluginFileCollection

        'プラグインファイルコレクションを生成して返す

        ' IT6プラグインインスタンス生成
        plugin = New DRADEVIO.bt.psa.v4.Plugin.IT6Ph233Plugin.CIT6Ph233Plugin

        ' プラグインファイルコレクションを作成する
        fc = CreatePluginFileCollection(plugin)

        'プラグインファイル内 プラグインごとに追加
        If fc IsNot Nothing Then
            ' A plugin whose entries could not be built yields Nothing and is skipped, so the
            ' remaining plugins are still added.
            For i As Integer = 0 To fc.Count - 1
                col.Add(fc(i))
            Next
        End If

        ' TGAYプラグインインスタンス生成
        plugin = New DRADEVIO.bt.psa.v4.Plugin.TgaYPh10Plugin.CTgaYPh10Plugin

        ' プラグインファイルコレクションを作成する
        fc = CreatePluginFileCollection(plugin)

        'プラグインファイル内 プラグインごとに追加
        If fc IsNot Nothing Then
            For i As Integer = 0 To fc.Count - 1
                col.Add(fc(i))
            Next
        End If

        ' プラグインインスタンス生成
        plugin = New DRADEVIO.bt.psa.v4.Plugin.CtrPh20Plugin.CCtrPh20Plugin

        ' プラグインファイルコレクションを作成する
        fc = CreatePluginFileCollection(plugin)

        'プラグインファイル内 プラグインごとに追加
        If fc IsNot Nothing Then
            For i As Integer = 0 To fc.Count - 1
                col.Add(fc(i))
            Next
        End If

        ' TGAプラグインインスタンス生成
        plugin = New DRADEVIO.bt.psa.v4.Plugin.TgaPh10Plugin.CTgaPh10Plugin

        ' プラグインファイルコレクションを作成する
        fc = CreatePluginFileCollection(plugin)

        'プラグインファイル内 プラグインごとに追加
        If fc IsNot Nothing Then
            For i As Integer = 0 To fc.Count - 1
                col.Add(fc(i))
            Next
        End If

        ' The result is never Nothing, but it is empty if every plugin failed.
        Return col
    End Function

#End Region

#Region "非公開関数"

    ''' <summary>
    ''' プラグインファイルコレクションを生成する
    ''' </summary>
    ''' <param name="_PluginInstance">プラグインインスタンス</param>
    ''' <returns>プラグインファイルコレクション</returns>
    ''' <remarks></remarks>
    Private Shared Function CreatePluginFileCollection(ByVal _PluginInstance As AbstractDevicePlugin) As CDebugPluginFileCollection

        'アセンブリ
        Dim assem As System.Reflection.Assembly = Nothing
        'リターンバリュー
        Dim ret As CDebugPluginFileCollection = New CDebugPluginFileCollection

        Try
            Dim currentPlugIn As AbstractDevicePlugin
            Dim path As String
            Dim version As String
            Dim pluginFile As CDebugPluginFile
            Dim indnex As Integer

            currentPlugIn = _PluginInstance

            ' A Nothing input gives Nothing, which the caller treats as a plugin to skip.
            If (currentPlugIn Is Nothing) Then
                Return Nothing
            End If

            ' 生成するのは必要な機能が備わっているアセンブリからタイプを取り出し
            assem = System.Reflection.Assembly.GetAssembly(currentPlugIn.GetType)

            ' File name and version come from the assembly that defines the plugin's runtime type,
            ' e.g. an assembly named X is reported as X.dll.
            path = assem.GetName().Name & ".dll"
            version = assem.GetName().Version.ToString

            'SysOidの数だけAPF生成
            For indnex = 0 To currentPlugIn.TargetDeviceKeyCollection.Count - 1

                ' One entry per device key: each carries that key's SysOID and display name, and
                ' all of them share the plugin instance and its two local-file flags.
                pluginFile = New CDebugPluginFile(currentPlugIn, path, version, currentPlugIn.TargetDeviceKeyCollection.Item(indnex).SysObjectId, currentPlugIn.TargetDeviceKeyCollection.Item(indnex).DeviceDisplayName, currentPlugIn.CanLocalFileManagment, currentPlugIn.CanLocalFileManagmentFromBackupFile)
                ret.Add(pluginFile)
            Next

            Return ret

        Catch ex As Exception
        Finally
            assem = Nothing

        End Try

        ' Any exception while reading keys or assembly data passes through the empty Catch to this
        ' line, and entries already built for this plugin are discarded.
        Return Nothing
    End Function


#End Region
End Class
End Namespace
