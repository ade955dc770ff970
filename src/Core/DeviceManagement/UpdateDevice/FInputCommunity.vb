' Modal dialog that asks for a community name. On load it applies the shared form style and
' tooltip and adds a colon to the name label. The OK and Cancel buttons only set DialogResult,
' which closes the form and tells the caller which button was pressed.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.UpdateDevice
Public Class FInputCommunity

    ''' <summary>
    ''' OKボタンクリック
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a form shown with ShowDialog, and ShowDialog then returns
        ' OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' キャンセルクリック
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Returns Cancel to the caller without checking any input.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' ロード
    ''' </summary>
    Private Sub FInputCommunity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '========================================
        'フォーム全体の設定
        '========================================
        'フォームの設定
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        '========================================
        'コントロール別設定
        '========================================

        'コロンをつける必要のあるコントロール
        CFormUtility.AddColonMark(New Control() {lblCommunityName_Acs})
    End Sub
End Class
End Namespace
