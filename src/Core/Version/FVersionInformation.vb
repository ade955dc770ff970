' Shows the application's version dialog. On load it styles the form and fills the executing
' assembly's version into the product label. Its button opens the plugin version dialog modally,
' positioned relative to this form, and disposes it on close.
Option Explicit On
Option Strict On

Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Version
''' <summary>
''' バージョン情報ダイヤログクラス
''' </summary>
''' <remarks></remarks>
Public Class FVersionInformation
    ''' <summary>
    ''' ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FVersionDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, Nothing)
        '
        ' GUI表示処理
        '
        updateGui()

    End Sub

    Private Sub updateGui()
        ' The label's designer text acts as a format string, so its {0} placeholder receives the
        ' version.
        lblProductName.Text = String.Format(lblProductName.Text, System.Reflection.Assembly.GetExecutingAssembly().GetName().Version)
    End Sub

    Private Sub btnVersion_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVersion_Acs.Click
        Using dlgDLLVersion As New FPluginVersionInfo
            CFormUtility.SetChildFormPosition(Me, dlgDLLVersion)
            dlgDLLVersion.ShowDialog(Me)
        End Using
    End Sub
End Class
End Namespace
