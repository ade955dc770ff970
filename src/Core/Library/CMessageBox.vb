' Shows message boxes and file dialogs under a common title. Every message method reads its text
' by resource ID through CResourceUtility.GetResourceMessage and may fill placeholders with
' String.Format. It then shows the text under CMessage.GetMessageBoxTitle with a button set and
' icon matching its purpose. The Yes/No variants return the DialogResult to the caller. The two
' file dialogs share a .psa filter read from resources, start in the executable's folder and
' return an empty string when cancelled; the save dialog also asks through ShowYesNoIcon before an
' existing file is chosen.
Imports System.Windows.Forms

Namespace Core.Library
    ''' <summary>
    ''' 共通メッセージボックスクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CMessageBox
        ''' <summary>
        ''' ファイル種別
        ''' </summary>
        ''' <remarks></remarks>
        Enum EFileType
            ACCESSLIMIT
            BACKUP
        End Enum

        '2012_03_14 メッセージ追加
        ''' <summary>
        ''' SuperRestor対応相違Msgbox表示
        ''' </summary>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Sub ShowConfirm(ByVal resourceID As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            ' The resource text is shown as is; no placeholders are filled.
            Message = CResourceUtility.GetResourceMessage(resourceID)
            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

        '2012_05_22 ログメッセージに関するメッセージを2行で表示出来るようにする
        ''' <summary>
        ''' ログメッセージ対応2行Msgbox表示
        ''' </summary>
        ''' <param name="resourceID1">リソースID1</param>
        ''' <param name="resourceID2">リソースID2</param>
        ''' <remarks></remarks>
        Public Shared Sub ShowConfirm(ByVal resourceID1 As String, ByVal resourceID2 As String)
            Dim Title As String
            Dim Message1 As String
            Dim Message2 As String
            Title = CMessage.GetMessageBoxTitle()
            Message1 = CResourceUtility.GetResourceMessage(resourceID1)
            Message2 = CResourceUtility.GetResourceMessage(resourceID2)
            ' The two resource texts are joined with a line break so each appears on its own line.
            MessageBox.Show(Message1 & vbNewLine & Message2, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub
        '2012_05_22 ここまで↑

        '製品名で「警告」を出す
        ''' <summary>
        ''' Warning表示
        ''' </summary>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Sub ShowWarning(ByVal resourceID As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Sub

        '2012_05_22 メッセージに「はい」「いいえ」を選択可能なメッセージを追加
        ''' <summary>
        ''' 「はい」「いいえ」問い合わせ　Warning icon
        ''' </summary>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Function ShowYesNoWarning(ByVal resourceID As String) As DialogResult
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            ' Button1 of a Yes/No box is Yes, so pressing Enter answers Yes.
            Return MessageBox.Show(Message, Title, _
                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Function
        '2012_05_22 ここまで↑

        '2012_09_25 strResourceID 変更　IT2_IT6再構成対応。ここから↓
        '2012_09_25 製品名で「問い合わせ」を出す
        ''' <summary>
        ''' 「はい」「いいえ」問い合わせ
        ''' </summary>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Function ShowYesNoIcon(ByVal resourceID As String, Optional ByVal MsgBoxIcon As MessageBoxIcon = MessageBoxIcon.Information) As DialogResult
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            ' The icon defaults to Information unless the caller passes another MessageBoxIcon;
            ' Yes is again the default button.
            Return MessageBox.Show(Message, Title, _
                MessageBoxButtons.YesNo, MsgBoxIcon, MessageBoxDefaultButton.Button1)
        End Function
        '2012_09_25 IT2_IT6再構成対応。ここまで↑

        '製品名で「エラー」を出す
        ''' <summary>
        ''' Error表示
        ''' </summary>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Sub ShowError(ByVal resourceID As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' エラー表示
        ''' </summary>
        ''' <param name="resourceID">Error用リソースID</param>
        ''' <param name="arg0">挿入文字列</param>
        ''' <remarks></remarks>
        Public Shared Sub ShowError(ByVal resourceID As String, ByVal arg0 As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)

            ' The resource text takes arg0 at placeholder {0}; a text using a higher index such as
            ' {1} makes String.Format throw a FormatException.
            Message = String.Format(Message, arg0)

            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' ファイル保存ダイアログの表示
        ''' </summary>
        ''' <param name="fileType">ファイルタイプ</param>
        ''' <param name="_parent">親画面</param>
        ''' <returns>ファイル名</returns>
        ''' <remarks>キャンセルされた場合、「」を返す</remarks>
        Public Shared Function ShowFileSaveDialog(ByVal fileType As EFileType, ByVal _parent As Form) As String
            Dim ofd As New SaveFileDialog
            Dim result As String = ""

            Try
                ofd.DefaultExt = ".psa"

                '拡張子フィルターの設定

                ofd.Filter = CResourceUtility.GetResourceMessage("Filter.psa")

                ofd.InitialDirectory = Application.StartupPath
                ' The dialog's own overwrite prompt is off; the existing-file check below asks
                ' through ShowYesNoIcon instead.
                ofd.OverwritePrompt = False

                ' Cancel returns an empty string at once; the Finally block still disposes the
                ' dialog.
                If ofd.ShowDialog(_parent) = DialogResult.Cancel Then
                    '中止の場合、何もしない
                    Return ""
                End If

                'ファイルの存在確認を行う
                If Dir(ofd.FileName) <> "" Then
                    '確認メッセージを表示する
                    Const helpResourceID As String = "20513"      '「既にファイルが存在します、上書きしても良いですか?」
                    Dim msg As New CMessageBox
                    ' Dir returns the file name when the path exists, so reaching here means the
                    ' file is already there; answering No returns an empty string as if the dialog
                    ' had been cancelled.
                    If CMessageBox.ShowYesNoIcon(helpResourceID) = DialogResult.No Then
                        Return ""
                    End If
                End If

                result = ofd.FileName

            Catch ex As Exception
                '実行はないはず.....

            Finally
                ' Runs on every path, including the early returns inside Try.
                ofd.Dispose()
                ofd = Nothing
            End Try

            ' Stays empty when an exception occurred before the chosen name was stored, since the
            ' Catch swallows it.
            Return result
        End Function

        ''' <summary>
        ''' ファイル読み込みダイアログの表示
        ''' </summary>
        ''' <param name="fileType">ファイルタイプ</param>
        ''' <param name="_parent">親画面</param>
        ''' <returns>ファイル名</returns>
        ''' <remarks>キャンセルされた場合、「」を返す</remarks>
        Public Shared Function ShowFileOpenDialog(ByVal fileType As EFileType, ByVal _parent As Form) As String
            Dim ofd As New OpenFileDialog
            Dim result As String = ""

            Try
                ofd.DefaultExt = ".psa"


                '拡張子フィルターの設定
                ofd.Filter = CResourceUtility.GetResourceMessage("Filter.psa")

                ofd.InitialDirectory = Application.StartupPath
                ' Unlike the save dialog, no existence or overwrite check follows; the chosen name
                ' is returned directly.
                If ofd.ShowDialog(_parent) = DialogResult.Cancel Then
                    '中止の場合、何もしない
                    Return ""
                End If

                result = ofd.FileName

            Catch ex As Exception
                '実行はないはず.....

            Finally
                ofd.Dispose()
                ofd = Nothing

            End Try

            ' Empty on cancel or on a swallowed exception, otherwise the chosen path.
            Return result
        End Function

        '2012_03_14 メッセージ追加
        ''' <summary>
        ''' スーパーレストア情報無し問い合わせ表示
        ''' </summary>
        ''' <param name="sRegName">登録名</param>
        ''' <param name="sIpaddress">IPアドレス</param>
        ''' <param name="sModelName">機種情報</param>
        ''' <param name="resourceID">リソースID</param>
        ''' <remarks></remarks>
        Public Shared Sub SuperRestorWarning(ByVal sRegName As String, ByVal sIpaddress As String, ByVal sModelName As String, ByVal resourceID As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            ' Placeholders {0}, {1} and {2} receive the registration name, IP address and model
            ' name in that order.
            Message = String.Format(Message, sRegName, sIpaddress, sModelName)
            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Sub
        '2012_03_14 ここまで↑

        Public Shared Sub ShowLocalFileConfirm(ByVal resourceID As String, ByVal sModelName As String)
            Dim Title As String
            Dim Message As String
            Title = CMessage.GetMessageBoxTitle()
            Message = CResourceUtility.GetResourceMessage(resourceID)
            ' Placeholder {0} receives the model name.
            Message = String.Format(Message, sModelName)
            MessageBox.Show(Message, Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

    End Class
End Namespace
