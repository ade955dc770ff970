' A dialog that replaces the protection password after checking the current one. The OK handler
' runs its checks in order: the old password must match, and the new one must be ASCII, at least
' four characters long and equal to the retyped copy. On the first failure it shows a numbered
' message, focuses the offending box and returns with the dialog still open.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Library.Validate

Namespace Core.Option.PasswordLock
Public Class FProtectChangePassword

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        myInit()
    End Sub
#End Region

#Region "Initialize of Controls"
    Private Sub myInit()
        ' Commonのフォームに対するスタイルを、スタイルシートより適用
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        CFormUtility.AddColonMark(Me.Controls, Me.lblDescription, Me.lblPasswordDescription)
    End Sub
#End Region

#Region "Event:btnOK_Click"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim prtSet As New Main.Protect.CProtectSetting

        If prtSet.checkPassword(txtOldPassword.Text) = False Then
            CMessageBox.ShowConfirm("10059")
            txtOldPassword.Focus()
            Return
        End If

        If CCheckUtil.IsAscii(txtNewPassword.Text) = False Then
            CMessageBox.ShowConfirm("20138")
            txtNewPassword.Focus()
            Return
        End If
        ' For example, "abc" has length 3 and is rejected here, while "abcd" passes.
        If txtNewPassword.Text.Length < 4 Then
            CMessageBox.ShowConfirm("10035")
            txtNewPassword.Focus()
            Return
        End If
        ' Confirm Check
        If txtNewPassword.Text <> txtRetypePassword.Text Then
            CMessageBox.ShowConfirm("10065")
            txtRetypePassword.Focus()
            Return
        End If

        ' Only reached when every check has passed, so nothing is stored on any failure.
        prtSet.Password = txtNewPassword.Text
        prtSet.Save()
        prtSet = Nothing

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "Button:btnCancel_Click"
    ''' <summary>
    ''' Closes without touching the stored password.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
End Namespace
