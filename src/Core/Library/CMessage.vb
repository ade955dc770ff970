' Supplies display strings for the user interface. Label texts are keyed by EMessageID in a shared
' Hashtable filled once by the static constructor. The message box title used by CMessageBox is
' fixed text. A label for the simple authentication mode of a CAuthSetting is chosen from CConst
' constants.
Imports DRADEVIO.bt.psa.v2.DataObject
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth

Namespace Core.Library

    ''' <summary>
    ''' メッセージ制御クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CMessage
        ''' <summary>
        ''' メッセージの表示モード
        ''' </summary>
        ''' <remarks></remarks>
        Enum EMessageID
            ''' <summary>[:]をつける</summary>
            DoDisplayMark

            ''' <summary>[:]をつけない</summary>
            DontDisplayMark
        End Enum

        ''' <summary>
        ''' Only DoDisplayMark receives an entry, so GetMessage returns an empty string for
        ''' DontDisplayMark.
        ''' </summary>
        Private Shared m_MessageList As New Hashtable

        ''' <summary>
        ''' 静的コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Shared Sub New()
            ' Runs once before first use; another EMessageID gets a text only if an entry is added
            ' here.
            m_MessageList(EMessageID.DoDisplayMark) = CConst.LABEL_DEFAULT

        End Sub


        ''' <summary>
        ''' メッセージの取得
        ''' </summary>
        ''' <param name="_MessageID"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetMessage(ByVal _MessageID As EMessageID) As String
            ' Contains separates a missing key from a stored value; Convert.ToString turns the
            ' stored object into the returned string.
            If (m_MessageList.Contains(_MessageID)) Then
                Return System.Convert.ToString(m_MessageList(_MessageID))
            End If

            Return ""
        End Function

        ''' <summary>
        ''' メッセージボックスのタイトルを返す
        ''' </summary>
        ''' <returns>タイトル文字列</returns>
        ''' <remarks></remarks>
        Public Shared Function GetMessageBoxTitle() As String
            ' Fixed text, not read from resources, so it stays the same whatever the UI culture.
            Return "Data Administrator"
        End Function

        ''' <summary>
        ''' 認証モードの文字列を返す
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function GetAuthModeDisplayExpression(ByVal authSetting As CAuthSetting) As String
            'normal->スピーティイモードに変更
            Select Case authSetting.SimpleAuthenticateMode
                ' Each simple mode maps to one CConst label; None2 and any value not listed both
                ' return LABEL_AUTHMODE_ERROR.
                Case CAuthSetting.EAuthModeSimple.none  '< 利用者登録を行わない
                    Return CConst.LABEL_AUTHMODE_NONE

                Case CAuthSetting.EAuthModeSimple.trackName    '部門管理機能：部門ID方式
                    Return CConst.LABEL_AUTHMODE_TRACKACCOUNT

                Case CAuthSetting.EAuthModeSimple.trackPassword
                    Return CConst.LABEL_AUTHMODE_TRACKPASSWORDONLY

                Case CAuthSetting.EAuthModeSimple.user '< ユーザー認証のみ
                    Return CConst.LABEL_AUTHMODE_USERONLY

                Case CAuthSetting.EAuthModeSimple.userTrack      '< ユーザ認証方式 + 部門管理
                    Return CConst.LABEL_AUTHMODE_USERANDTRACK
                Case CAuthSetting.EAuthModeSimple.None2
                    '通常ここにはこない
                    Return CConst.LABEL_AUTHMODE_ERROR
                Case Else
                    Return CConst.LABEL_AUTHMODE_ERROR
            End Select


        End Function

    End Class
End Namespace
