' Opens one of three dialogs from the host's option menu as a standalone plugin action, choosing
' it by the action id that Init stores. Init must run before Execute. Execute shows the chosen
' dialog modally over the parent form and raises OnExit with the access info from Init whether the
' dialog was cancelled, accepted or threw an exception. The remaining interface members return
' fixed values: the error queries return empty strings, context and window changes are ignored and
' no target devices are set. The shown code never raises OnAccess or lock events from this action.
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.PluginFunction.[Option]
Imports DRADEVIO.bt.psa.v4.Core.Options.UI
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Core.Version

Namespace PluginImpl

    ''' <summary>
    ''' オプションメニュー用単独アクション
    ''' </summary>
    ''' <remarks></remarks>
    Public Class COptionSettingAction
        Implements IMyAction

        ''' <summary>
        ''' Stored once in Init; ActionId and Execute use this value, so later context changes do
        ''' not alter which dialog opens.
        ''' </summary>
        Private m_actionid As String
        ''' <summary>
        ''' Passed unchanged in the OnExit event arguments at the end of every Execute.
        ''' </summary>
        Private m_AccessInfo As Bean
        ''' <summary>
        ''' Kept so that ExtensionId and PluginId read from the context Init received, since
        ''' ChangeAppContext ignores later contexts.
        ''' </summary>
        Private m_AppContext As Bean

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' アクションの初期化
        ''' </summary>
        ''' <param name="AppContext">カレントのコンテクスト情報</param>
        ''' <param name="accessInfoBean">このアクション用に作成されたアクセス情報(Dataの中身が無いもの)</param>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Function Init(ByVal AppContext As Bean, ByVal accessInfoBean As Bean) As Boolean Implements IMyAction.Init
            ' AppContext must not be Nothing, because the next line reads from it.
            m_AppContext = AppContext
            m_actionid = m_AppContext.GetValueAsString("actionid")
            m_AccessInfo = accessInfoBean
            ' Always reports success; no error state is recorded.
            Return True
        End Function

        ''' <summary>
        ''' アクションの実行
        ''' </summary>
        ''' <param name="parent">このアクションを実行しようとするときの親フォーム</param>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Function Execute(parent As Form) As Boolean Implements IMyAction.Execute
            ' Stays True unless an exception occurs; a cancelled dialog returns False directly
            ' instead.
            Dim bRet As Boolean = True
            Try
                ' Calling Equals on the literal means a Nothing action id does not throw here; it
                ' falls through to the version information dialog.
                If "optionsetting1".Equals(m_actionid) Then
                    Using testForm As OpenSettingForm = New OpenSettingForm
                        ' Only Cancel counts as failure; any other DialogResult leaves bRet True.
                        If testForm.ShowDialog(parent) = Windows.Forms.DialogResult.Cancel Then
                            ' Before this value is returned, the Using block disposes the form and
                            ' the Finally block still raises OnExit.
                            Return False
                        End If
                    End Using
                ElseIf "optionsetting2".Equals(m_actionid) Then
                    Using testForm As OpenSettingAdminForm = New OpenSettingAdminForm
                        If testForm.ShowDialog(parent) = Windows.Forms.DialogResult.Cancel Then
                            Return False
                        End If
                    End Using
                Else
                    ' Any action id other than the two above, including unknown ones, shows the
                    ' plugin version information.
                    Using frmPluginVersionInfo As New FPluginVersionInfo
                        If frmPluginVersionInfo.ShowDialog(parent) = DialogResult.Cancel Then
                            Return False
                        End If
                    End Using
                End If
            Catch ex As Exception
                ' The exception is not kept, so GetLastErrorMessage cannot report it.
                bRet = False
            Finally
                ' Raised on every exit path, so the host always learns that the action ended;
                ' IsEnd marks the access as finished.
                Dim AccessEndEventArgs As pluginEvent.DeviceAccessEventArgs = New pluginEvent.DeviceAccessEventArgs(m_AccessInfo)
                AccessEndEventArgs.IsEnd = True
                RaiseEvent OnExit(Me, AccessEndEventArgs)
            End Try

            Return bRet

        End Function

        ''' <summary>
        ''' アクションIDプロパティ
        ''' </summary>
        ''' <value></value>
        ''' <returns>アクションID</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ActionId() As String Implements psda.Core.PluginAppInterface.IMyAction.ActionId
            Get
                ' Returns the id from Init, whereas ExtensionId and PluginId read the stored
                ' context on each access.
                Return m_actionid
            End Get
        End Property


        ''' <summary>
        ''' コンテキストの変更を通知します。
        ''' </summary>
        ''' <param name="AppContext">アプリケーションコンテキスト</param>
        ''' <remarks></remarks>
        Public Sub ChangeAppContext(ByVal AppContext As Bean) Implements psda.Core.PluginAppInterface.IMyAction.ChangeAppContext
            '何もしない
        End Sub

        ''' <summary>
        ''' ウィンドウの状態の変更を通知します。
        ''' </summary>
        ''' <param name="WindowState">新しいウィンドウの状態('NORMAL'/'MODAL'/'MAXMUM'/'NOCHANGE')</param>
        ''' <remarks></remarks>
        Public Sub ChangeWindowState(ByVal WindowState As String) Implements psda.Core.PluginAppInterface.IMyAction.ChangeWindowState
            '何もしない
        End Sub

        ''' <summary>
        ''' 終了を要求します。
        ''' </summary>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Function ConfirmQuit() As Boolean Implements psda.Core.PluginAppInterface.IMyAction.ConfirmQuit

        End Function

        ''' <summary>
        ''' インスタンスの廃棄
        ''' </summary>
        ''' <remarks>ファイナライザに指定する前にインスタンスを破棄するときに呼ばれる</remarks>
        Public Sub DoQuit() Implements psda.Core.PluginAppInterface.IMyAction.DoQuit
            '廃棄
        End Sub

        ''' <summary>
        ''' ExtensionID
        ''' </summary>
        ''' <value></value>
        ''' <returns>EXTENSIONID</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property ExtensionId() As String Implements psda.Core.PluginAppInterface.IMyAction.ExtensionId
            Get
                ' Reading this before Init throws, because m_AppContext is set only there.
                Return m_AppContext.GetValueAsString("extensionid")
            End Get
        End Property

        ''' <summary>
        ''' 最後に呼び出したインターフェース（Init / Execute / GetLastErrorMessage
        ''' </summary>
        ''' <returns>エラーレベル文字列（fatal; error; warn; info</returns>
        ''' <remarks></remarks>
        Public Function GetLastErrorLevel() As String Implements psda.Core.PluginAppInterface.IMyAction.GetLastErrorLevel
            ' A fixed value whatever Execute's outcome, since this class keeps no error state.
            Return ""
        End Function

        ''' <summary>
        ''' 最後に呼び出したインターフェースで問題があった場合に、内容を返します
        ''' </summary>
        ''' <returns>エラーメッセージ</returns>
        ''' <remarks></remarks>
        Public Function GetLastErrorMessage() As String Implements psda.Core.PluginAppInterface.IMyAction.GetLastErrorMessage
            ' A fixed value as well; failures show only through Execute returning False.
            Return ""
        End Function

        ''' <summary>
        ''' プラグインがメイン処理をバックグラウンドで実行していてまだ何も返していない場合には True
        ''' Cancel ボタンの活性・非活性制御に使う
        ''' - True : 動作中
        ''' - False: 動作終了済 or 非動作中
        ''' </summary>
        ''' <returns>動作中か否か</returns>
        ''' <remarks></remarks>
        Public Function IsAlive() As Boolean Implements psda.Core.PluginAppInterface.IMyAction.IsAlive

        End Function

        ''' <summary>
        ''' OnAccess-------------------------------------------------------------------------------.
        ''' </summary>
        ''' <param name="sender">このイベントの呼び元</param>
        ''' <param name="e">イベントオブジェクト</param>
        ''' <remarks></remarks>
        Public Event OnAccess As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements psda.Core.PluginAppInterface.IMyAction.OnAccess

        ''' <summary>
        ''' デバイス情報が変更された場合(機内更新など)に発生
        ''' </summary>
        ''' <param name="sender">このイベントの呼び元</param>
        ''' <param name="e">イベントオブジェクト</param>
        ''' <remarks></remarks>
        Public Event OnDeviceInfoChanged As EventHandler(Of pluginEvent.DeviceInfoChangedEventArgs) Implements psda.Core.PluginAppInterface.IMyAction.OnDeviceInfoChanged

        ''' <summary>
        ''' アクション実行時のデバイス情報に対して操作ロックしてほしい場合に発生
        ''' </summary>
        ''' <param name="sender">このイベントの呼び元</param>
        ''' <param name="e">イベントオブジェクト</param>
        ''' <remarks></remarks>
        Public Event OnDeviceInfoEditLock As EventHandler(Of pluginEvent.EditLockEventArgs) Implements psda.Core.PluginAppInterface.IMyAction.OnDeviceInfoEditLock

        ''' <summary>
        ''' メインメニューへ戻るときに発生する
        ''' </summary>
        ''' <param name="sender">このイベントの呼び元</param>
        ''' <param name="e">イベントオブジェクト</param>
        ''' <remarks></remarks>
        Public Event OnExit As EventHandler(Of pluginEvent.DeviceAccessEventArgs) Implements psda.Core.PluginAppInterface.IMyAction.OnExit

        ''' <summary>
        ''' PluginID
        ''' </summary>
        ''' <value></value>
        ''' <returns>プラグインID</returns>
        ''' <remarks></remarks>
        Public ReadOnly Property PluginId() As String Implements psda.Core.PluginAppInterface.IMyAction.PluginId
            Get
                ' Like ExtensionId, reads the context stored by Init.
                Return m_AppContext.GetValueAsString("pluginid")
            End Get
        End Property

        ''' <summary>
        ''' 処理対象となるデバイスモデル情報を指定するための格納場所
        ''' </summary>
        ''' <remarks></remarks>
        ReadOnly Property TargetDeviceList As System.Collections.Specialized.StringCollection Implements psda.Core.PluginAppInterface.IMyAction.TargetDeviceList
            Get
                ' 制限をかける必要がないので返すのは Nothing とする
                Return Nothing
            End Get
        End Property

        '2013.04.01 追加 対象モデルの指定
        Public Sub SetTargetDevice(ByVal device As Bean)

        End Sub

#Region " IDisposable Support "
        ' 重複する呼び出しを検出するには
        Private disposedValue As Boolean = False

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            ' Only records that Dispose has run; this class holds nothing to release.
            Me.disposedValue = True
        End Sub

        ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region


    End Class

End Namespace
