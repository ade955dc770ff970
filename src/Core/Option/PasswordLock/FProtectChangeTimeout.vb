' Dialog that changes the password-lock timeout. On construction, myInit fills the combo box with
' the timeout choices from a protect setting and selects either the stored value or the default
' index. OK checks the old password, saves the chosen minutes and closes with OK. lstTimeout holds
' the minute values in the same order as the combo items, so a selected index maps straight to
' minutes.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect


Namespace Core.Option.PasswordLock
Public Class FProtectChangeTimeout

    Private protectSetting As New CProtectSetting

#Region "Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        myInit() 'intialize('2007/11/13)
    End Sub

#End Region


    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim tmp As CProtectSetting = New CProtectSetting()

        ' On a wrong password the dialog stays open and nothing is saved.
        If tmp.checkPassword(txtOldPassword.Text) = False Then
            '2007/11/14 password is not correct
            CMessageBox.ShowConfirm("10059")
            Exit Sub
        End If

        ' This index lookup works only because myInit added the items in lstTimeout order.
        Me.protectSetting.TimeoutMinutes = Me.lstTimeout(cmbTimeOut.SelectedIndex)
        '2007/11 for timeout management
        Me.protectSetting.Save()
        Me.protectSetting = Nothing
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Dim lstTimeout() As Integer
    Private Sub myInit()
        Dim idx As Integer
        Dim currentIdx As Integer = -1
        protectSetting = New CProtectSetting()
        lstTimeout = protectSetting.TimeoutList
        With cmbTimeOut.Items
            For idx = 0 To lstTimeout.Length - 1
                .Add(CProtectSetting.ConvertTimeoutExpression(lstTimeout(idx)))
                ' If a value appears twice in the list, the last match is selected.
                If lstTimeout(idx) = protectSetting.TimeoutMinutes Then
                    currentIdx = idx
                End If
            Next
        End With
        ' If the stored minutes match no list entry, the default index is used.
        If currentIdx > -1 Then
            cmbTimeOut.SelectedIndex = currentIdx
        Else
            cmbTimeOut.SelectedIndex = protectSetting.DefaultTimeoutIndex
        End If

        '2007/11/13
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        CFormUtility.AddColonMark(Me.Controls, lblDescription)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
