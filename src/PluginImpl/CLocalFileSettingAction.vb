' Registers a new device that is described by a local settings file and reports it to the host.
' Init takes the action id, group list path and access info from the application context, and
' DeviceManagementInfoList must be set before Execute. Execute opens the add dialog and stores the
' new entry in the collection. It then raises OnDeviceInfoChanged once to obtain an empty device
' Bean from the host, fills and saves it, and raises the event again with the finished Bean. The
' outcome is kept for GetLastErrorLevel and GetLastErrorMessage, and OnExit ends every run that
' gets past the m_CanLoad check.
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent
Imports DRADEVIO.bt.psda.Core.DataContainer
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library


Namespace PluginImpl

    ''' <summary>
    ''' 対象機器設定ファイル指定アクション
    ''' </summary>
    Public Class CLocalFileSettingAction
        Implements IMyAction
        ''' <summary>
        ''' もしも、ユーザーキャンセルの場合、このメッセージがPlugin通知に乗ります。
        ''' </summary>
        ''' <remarks></remarks>
        Const DEF_USERCANCEL As String = "User Cancel"

        ''' <summary>
        ''' Read from the application context in Init; Execute does its work only when this equals
        ''' "localfilesetting".
        ''' </summary>
        Private m_actionid As String
        ''' <summary>
        ''' Passed back in the DeviceAccessEventArgs of OnExit.
        ''' </summary>
        Private m_AccessInfo As Bean
        Private m_AppContext As Bean
        ''' <summary>
        ''' Collection that the new device is added to and saved through; Execute reports an error
        ''' if it was never set.
        ''' </summary>
        Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
        ''' <summary>
        ''' Level and message of the last outcome; the constructor and Init set them to info level
        ''' with the user cancel text, so a run that adds nothing still reports that.
        ''' </summary>
        Private m_ErrorInfo As String
        Private m_ErrorMsg As String
        ''' <summary>
        ''' Handed to the add dialog as its RegistGroupListPath.
        ''' </summary>
        Private m_RegistGroupListPath As String

        ''' <summary>
        ''' Set from the constructor; when False, Execute refuses without opening the dialog.
        ''' </summary>
        Private m_CanLoad As Boolean


        ''' <summary>
        ''' タスクが実施中の場合のイベント(必要なし)
        ''' </summary>
        ''' <remarks></remarks>
        Public Event OnAccess(ByVal sender As System.Object, ByVal e As DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnAccess
        ''' <summary>
        ''' タスクでデバイスの変更が起こった時のイベント
        ''' </summary>
        ''' <remarks></remarks>
        Public Event OnDeviceInfoChanged(ByVal sender As System.Object, ByVal e As DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent.DeviceInfoChangedEventArgs) Implements IMyAction.OnDeviceInfoChanged

        ''' <summary>
        ''' デバイスの排他制御
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Event OnDeviceInfoEditLock(ByVal sender As System.Object, ByVal e As DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent.EditLockEventArgs) Implements IMyAction.OnDeviceInfoEditLock

        ''' <summary>
        ''' (必要なし)
        ''' </summary>
        ''' <remarks></remarks>
        Public Event OnExit(ByVal sender As System.Object, ByVal e As DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent.DeviceAccessEventArgs) Implements IMyAction.OnExit


        Public ReadOnly Property ActionId() As String Implements IMyAction.ActionId
            Get
                Return m_actionid
            End Get
        End Property
        ''' <summary>
        ''' Aplication Contextに変更があった場合この関数がコールされる
        ''' </summary>
        ''' <param name="AppContext">セットするApplication Context</param>
        ''' <remarks></remarks>
        Public Sub ChangeAppContext(ByVal AppContext As DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean) Implements IMyAction.ChangeAppContext
            ' Replacing the context changes what ExtensionId and PluginId return, but not the
            ' action id or group list path already read in Init.
            m_AppContext = AppContext
        End Sub
        ''' <summary>
        ''' 画面を開く場合にコールされる
        ''' </summary>
        ''' <param name="WindowState">クラス生成時組立てる状態</param>
        ''' <remarks></remarks>
        Public Sub ChangeWindowState(ByVal WindowState As String) Implements IMyAction.ChangeWindowState

        End Sub
        ''' <summary>
        ''' (必要なし)
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function ConfirmQuit() As Boolean Implements IMyAction.ConfirmQuit
            Return True
        End Function

        ''' <summary>
        ''' (不要)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DoQuit() Implements IMyAction.DoQuit

        End Sub

        ''' <summary>
        ''' Actionに通信が必要な場合コールする
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Execute(parent As System.Windows.Forms.Form) As Boolean Implements IMyAction.Execute
            ' This return comes before the Try, so OnExit is not raised in this case.
            If m_CanLoad = False Then
                m_ErrorMsg = CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.Common.ErrorCannotOperateDeviceManagement_Ex")
                m_ErrorInfo = CConst.ErrorLvInfo.W.ToString()
                Return False
            End If


            Try
                ' Any other action id skips the work and still returns True.
                If "localfilesetting".Equals(m_actionid) = True Then

                    If m_DeviceManagementInfoList Is Nothing Then
                        Throw New Exception("System Error : CDeviceManagementInfoCollection is Nothing")
                    End If

                    ' 対象機器ファイル追加で新規機器の設定
                    Dim oDeviceControl As New CAppendLocalFileDeviceControl(parent)

                    ' URL集を設定
                    oDeviceControl.RegistGroupListPath = m_RegistGroupListPath

                    ' Nothing here means the user added no device; Execute then returns True and
                    ' the outcome keeps its defaults.
                    Dim oNewDeviceManagementInfo As CDeviceManagementInfo = oDeviceControl.AddNewLocalFileDevice(m_DeviceManagementInfoList)
                    If oNewDeviceManagementInfo IsNot Nothing Then
                        If oNewDeviceManagementInfo.LocalFileName.Length < 1 Then
                            Throw New Exception("System Error : LocalFileName is Nothing")
                        End If

                        'リストへ追加
                        Dim iKeyIndex As Integer = m_DeviceManagementInfoList.Add(oNewDeviceManagementInfo)
                        ' The key index returned by Add is written back to the entry and used to
                        ' look up the stored copy; an empty stored file name is filled from the
                        ' new entry before Update writes the entry into the collection.
                        oNewDeviceManagementInfo.KeyIndex = iKeyIndex
                        If m_DeviceManagementInfoList.ItemByKeyIndex(iKeyIndex).LocalFileName = "" Then
                            m_DeviceManagementInfoList.ItemByKeyIndex(iKeyIndex).LocalFileName = oNewDeviceManagementInfo.LocalFileName
                        End If
                        m_DeviceManagementInfoList.Update(oNewDeviceManagementInfo)

                        'event call for new Device bean get
                        m_NewDeviceSeed = Nothing 'initial

                        'Bean問い合わせイベントCall
                        fireChangeDeviceInfoForGetNewDeviceSeed()

                        ' The seed is cleared just before the request, so a Bean left from an
                        ' earlier run cannot be reused; a handler of OnDeviceInfoChanged must put
                        ' a Bean into the event's DeviceInfo, or the run ends as an error.
                        If m_NewDeviceSeed Is Nothing Then
                            Throw New Exception("System Error : Bean(NewDeviceSeed) is Nothing")
                        End If

                        'DeviceManagementInfo user edited to Bean new deviceSeed
                        CPluginAppImpl.CreateBeanFromDeviceManagementInfo(oNewDeviceManagementInfo, m_NewDeviceSeed)

                        ' The finished Bean is announced only after the collection was saved, and
                        ' the completion message is shown only after that as well.
                        If m_DeviceManagementInfoList.Save() = True Then
                            '正常にCDeviceManagementInfoをCBeanデバイス情報に反映できた時点で
                            'イベント「OnDeviceInfoChangedEvent」にてデータ通知 
                            fireChangeDeviceInfo()
                        Else
                            Throw New Exception("System Error : Save File")
                        End If

                        'ローカル端末情報を情報を登録しました
                        CMessageBox.ShowLocalFileConfirm("Common.Complete.RegistLocalFile", oNewDeviceManagementInfo.ModelName)

                    End If

                End If

            Catch ex As Exception
                ' The full exception text, not just its message, becomes the error message at E
                ' level.
                SetErrorInfo(CConst.ErrorLvInfo.E, ex.ToString)
                Return False
            Finally
                ' Finally runs on success, cancel and error alike, including after the Return in
                ' Catch, so the host gets an OnExit with IsEnd set.
                Dim e As New DeviceAccessEventArgs(m_AccessInfo)
                e.IsEnd = True
                RaiseEvent OnExit(Me, e)
            End Try
            Return True
        End Function

        Public ReadOnly Property ExtensionId() As String Implements IMyAction.ExtensionId
            Get
                ' Needs Init or ChangeAppContext first, since the value is read from the stored
                ' context on every access.
                Return m_AppContext.GetValueAsString("extensionid")
            End Get
        End Property

        ''' <summary>
        ''' ユーザーが何を押してキャンセルしたか分かる手段が無い？
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetLastErrorLevel() As String Implements IMyAction.GetLastErrorLevel
            Return m_ErrorInfo
        End Function
        ''' <summary>
        ''' ユーザーが何を押してキャンセルしたか分かる手段が無い？
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetLastErrorMessage() As String Implements IMyAction.GetLastErrorMessage
            Return m_ErrorMsg
        End Function

        ''' <summary>
        ''' クラスの生成直後コールする
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function Init(ByVal AppContext As DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean, ByVal accessInfoBean As DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean) As Boolean Implements IMyAction.Init
            m_AppContext = AppContext

            m_AccessInfo = accessInfoBean

            m_actionid = m_AppContext.GetValueAsString("actionid")
            m_RegistGroupListPath = m_AppContext.GetValueAsString("RegistGroupListPath")
            ' Each Init resets the outcome, so an earlier error does not carry into the next run.
            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString()
            m_ErrorMsg = DEF_USERCANCEL

            Return True
        End Function

        Public Function IsAlive() As Boolean Implements IMyAction.IsAlive
            ' Always reports the action as not running.
            Return False
        End Function

        Public ReadOnly Property PluginId() As String Implements IMyAction.PluginId
            Get
                Return m_AppContext.GetValueAsString("pluginid")
            End Get
        End Property
        ''' <summary>
        ''' 実行可能なデバイスのリスト
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property TargetDeviceList() As System.Collections.Specialized.StringCollection Implements IMyAction.TargetDeviceList
            Get
                'Noneだと思う
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' [プロパティ] デバイス管理情報
        ''' <example>
        ''' 使用法
        ''' <code>
        '''  instance.DeviceManagementInfoList = 設定値
        ''' </code>
        ''' </example>
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property DeviceManagementInfoList() As CDeviceManagementInfoCollection
            Get
                Return m_DeviceManagementInfoList
            End Get
            Set(ByVal value As CDeviceManagementInfoCollection)
                m_DeviceManagementInfoList = value
            End Set
        End Property

        ''' <summary>
        ''' Bean handed back by the host in reply to the first OnDeviceInfoChanged; Execute fills it
        ''' from the new entry, and the second event sends it back.
        ''' </summary>
        Private m_NewDeviceSeed As Bean
        Private Function fireChangeDeviceInfoForGetNewDeviceSeed() As Boolean
            Dim GroupList As New System.Collections.Specialized.StringCollection
            ' DeviceInfo starts as Nothing and an empty group list is passed; the handler's reply
            ' is read back from the same argument after RaiseEvent returns, since handlers run
            ' synchronously.
            Dim arg As New pluginEvent.DeviceInfoChangedEventArgs(Nothing, GroupList)

            RaiseEvent OnDeviceInfoChanged(Me, arg)

            ' CType fails if the handler stored something other than a Bean.
            m_NewDeviceSeed = CType(arg.DeviceInfo, Bean)

        End Function

        Private Function fireChangeDeviceInfo() As Boolean
            Dim GroupList As New System.Collections.Specialized.StringCollection
            ' Marks the seed as a local file device before it is sent.
            m_NewDeviceSeed.SetValue("IsLocalFileManagement", True)
            Dim arg As New pluginEvent.DeviceInfoChangedEventArgs(m_NewDeviceSeed, GroupList)

            RaiseEvent OnDeviceInfoChanged(Me, arg)

        End Function


        ''' <summary>
        ''' エラー情報設定
        ''' </summary>
        ''' <param name="eErrLv">エラーレベル</param>
        ''' <param name="sErrMsg">エラーメッセージ</param>
        ''' <remarks></remarks>
        Private Sub SetErrorInfo(ByVal eErrLv As CConst.ErrorLvInfo, ByVal sErrMsg As String)
            m_ErrorInfo = eErrLv.ToString
            m_ErrorMsg = sErrMsg
        End Sub

#Region "IDisposable Members"
        ''' <summary>
        ''' Records that Dispose already ran; no resources are released, so repeated calls change
        ''' nothing further.
        ''' </summary>
        Private disposedValue As Boolean = False        ' 重複する呼び出しを検出するには

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
        Public Sub Dispose() Implements IDisposable.Dispose
            ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean)
            ' ヘルパー メソッドに記述します。
            Dispose(True)
            ' Tells the garbage collector not to run a finalizer for this object.
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region
        ''' <param name="CanExecute">基本なし</param>
        ''' <remarks></remarks>
        Public Sub New(Optional ByVal CanExecute As Boolean = True)
            ' Passing False makes every Execute return False with a warning that device management
            ' cannot be operated.
            m_CanLoad = CanExecute
            m_ErrorInfo = CConst.ErrorLvInfo.I.ToString()
            'ユーザーキャンセルのメッセージしかない
            m_ErrorMsg = DEF_USERCANCEL
        End Sub

    End Class
End Namespace
