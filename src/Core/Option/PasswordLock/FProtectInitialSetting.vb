' Shows a first-startup dialog where the user chooses whether to require a startup password,
' enters and confirms it, and picks a timeout. On Load, myInit fills the timeout combo box from
' the setting object's list, keeps the matching minute values in lstTimeout, and restores the
' previous choice. The radio-button handler enables or disables the password panel. The OK handler
' validates the input, copies UseProtect, TimeoutMinutes and Password into the shared
' CProtectSetting, saves it, and closes the dialog with OK.
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Library.Validate

Namespace Core.Option.PasswordLock

    ''' <summary>
    ''' 起動パスワードの初期設定（初回起動時）
    ''' </summary>
    Public Class FProtectInitialSetting

        ''' <summary>
        ''' myInit reads this object and btnOK_Click writes and saves it; the field is released
        ''' after a successful save.
        ''' </summary>
        Private protectSetting As New CProtectSetting
        ''' <summary>
        ''' Holds the minute values in the same order as the cmbTimeOut items, so a combo index maps
        ''' straight to minutes. It is filled only in myInit, during Load.
        ''' </summary>
        Private lstTimeout() As Integer

        ''' <summary>
        ''' 起動パスワードを使用する設定か取得します。
        ''' </summary>
        Public Property UseProtect() As Boolean
            Get
                Return rbtProtectOn_Acs.Checked
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    rbtProtectOn_Acs.Checked = True
                    rbtProtectOff_Acs.Checked = False
                Else
                    rbtProtectOn_Acs.Checked = False
                    rbtProtectOff_Acs.Checked = True
                End If
            End Set
        End Property

        Public Property Password() As String
            Get
                Return txtPassword.Text
            End Get
            Set(ByVal value As String)
                txtPassword.Text = value
            End Set
        End Property

        Public Property TimeoutMinutes() As Integer
            Get
                ' Turns the selected combo index back into minutes, for example index 2 returns
                ' lstTimeout(2). This needs Load to have filled the list and selected an item
                ' first.
                Return lstTimeout(cmbTimeOut.SelectedIndex)
            End Get
            Set(ByVal value As Integer)
                ' 初回起動時のダイアログは内部で設定を行うため呼び出し元からの設定は行わない
            End Set
        End Property

        Public Sub New()
            Call InitializeComponent()
        End Sub

        Private Sub myInit()
            'タイムアウトをコンボボックスに表示
            Dim selectedIndex As Integer = -1
            lstTimeout = protectSetting.TimeoutList
            With cmbTimeOut.Items
                For i As Integer = 0 To lstTimeout.Length - 1
                    .Add(CProtectSetting.ConvertTimeoutExpression(lstTimeout(i)))
                    ' Records the matching position so the saved timeout is preselected. If
                    ' nothing matches, the index stays at -1 and the default index is used below.
                    If lstTimeout(i) = protectSetting.TimeoutMinutes Then
                        selectedIndex = i
                    End If
                Next
            End With
            ' 前回設定を保持
            If selectedIndex > -1 Then
                cmbTimeOut.SelectedIndex = selectedIndex
            Else
                cmbTimeOut.SelectedIndex = protectSetting.DefaultTimeoutIndex
            End If

            ' 起動パスワードを利用するラジオボタンの初期状態を設定する
            UseProtect = protectSetting.UseProtect

            ' 共通設定
            Call Library.CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
            CFormUtility.AddColonMark(Me.Controls, Me.lblDescription, Me.lblDescription2, Me.lblPasswordDescription)
        End Sub

        ''' <summary>
        ''' 起動パスワードの使用有無を選択
        ''' </summary>
        Private Sub rbtProtectOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rbtProtectOff_Acs.CheckedChanged, rbtProtectOn_Acs.CheckedChanged
            ' Both radio buttons share this handler, so either change refreshes the panel. Turning
            ' protection off clears both password boxes so that stale input is not saved.
            If rbtProtectOn_Acs.Checked Then
                Me.pnlProtectSetting.Enabled = True
            Else
                Me.txtPassword.Text = ""
                Me.txtPasswordRetype.Text = ""
                Me.pnlProtectSetting.Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' [OK」ボタンクリック処理
        ''' </summary>
        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            'ASCII文字チェック
            If CCheckUtil.IsAscii(txtPassword.Text) = False Then
                CMessageBox.ShowConfirm("20138")
                txtPassword.Focus()
                Exit Sub
            End If

            ' The length and retype checks apply only when protection is on. When it is off, the
            ' boxes were normally cleared, so an empty password is saved.
            If UseProtect Then
                ' Requires at least 4 characters: "abc" is rejected and "abcd" passes.
                If Password.Length < 4 Then
                    CMessageBox.ShowConfirm("10035")
                    Exit Sub
                End If
                'パスワードチェック
                If Password <> txtPasswordRetype.Text Then
                    CMessageBox.ShowConfirm("10034")
                    Exit Sub
                End If
            End If

            With protectSetting
                .UseProtect = UseProtect
                .TimeoutMinutes = TimeoutMinutes
                .Password = Password
                .Save()
            End With
            protectSetting = Nothing
            ' Setting DialogResult closes the modal dialog and reports OK to the caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Sub

        Private Sub FProtectInitialSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Call myInit()
        End Sub
    End Class
End Namespace
