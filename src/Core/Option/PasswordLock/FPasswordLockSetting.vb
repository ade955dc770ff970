' Shows and edits the password-lock setting. On Load it reads a CProtectSetting, mirrors its
' UseProtect flag into the checkbox and its timeout text into the label, and enables the detail
' panel to match. Toggling the checkbox opens either the unlock dialog or the protect-on dialog,
' and saves or reverts depending on the result. The timeout and password buttons open their own
' dialogs and, on OK, reload the stored setting and refresh the display. The checkbox handler is
' attached only after the initial state is set, and is detached while it runs.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Main.Protect

Namespace Core.Option.PasswordLock
''' <summary>
''' パスワードロック設定
''' </summary>
Public Class FPasswordLockSetting
    '---------------------------------------------------------------------------
    '   内部変数
    '---------------------------------------------------------------------------
    Private m_ProtectSetting As CProtectSetting
    '---------------------------------------------------------------------------
    '   コンストラクタ
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' デザイナ サポートに必要なコールです。 
        InitializeComponent()

    End Sub

    '---------------------------------------------------------------------------
    '   内部メソッド
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub myInit()
        Call CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        Call CFormUtility.AddColonMark(Controls, Nothing)

        m_ProtectSetting = New CProtectSetting()
        ' Assigned before the CheckedChanged handler is attached, so showing the stored state
        ' opens no dialog.
        chkPasswordLock_Acs.Checked = m_ProtectSetting.UseProtect
        lblTimeOutValue_No.Text = m_ProtectSetting.GetTimeoutExpression()
        updateControlEnableDisable()

        AddHandler chkPasswordLock_Acs.CheckedChanged, AddressOf chkPasswordLock_CheckedChanged
    End Sub

    ''' <summary>
    ''' チェックボックスの変更イベント
    ''' </summary>
    Private Sub chkPasswordLock_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' 再帰に入るのを防ぐ
        RemoveHandler chkPasswordLock_Acs.CheckedChanged, AddressOf chkPasswordLock_CheckedChanged

        ' Turning the lock off requires the unlock dialog to return OK; the disabled flag is saved
        ' through a fresh CProtectSetting, not m_ProtectSetting.
        If Not chkPasswordLock_Acs.Checked = True Then
            ' セットされなくなった場合
            Dim openForm As FUnLock = New FUnLock()
            ' Manual start position lets the placement set on the next line take effect instead of
            ' a system default.
            openForm.StartPosition = FormStartPosition.Manual
            CFormUtility.SetChildFormPosition(Me, openForm)
            If openForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim setting As New CProtectSetting()
                With setting
                    .UseProtect = False
                    .Save()
                End With
            Else
                ' The checkbox is reverted while the handler is detached, so the revert does not
                ' reopen a dialog.
                chkPasswordLock_Acs.Checked = True
            End If
        Else
            ' セットされた場合
            Dim openForm As FProtectOn = New FProtectOn()
            CFormUtility.SetChildFormPosition(Me, openForm)
            ' Any result other than Cancel is treated as acceptance, and the dialog's password and
            ' timeout are stored.
            If openForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then
                ' The checkbox is reverted with the handler detached, so the protect-on dialog is
                ' not reopened.
                chkPasswordLock_Acs.Checked = False
            Else
                m_ProtectSetting.UseProtect = True
                m_ProtectSetting.Password = openForm.Password
                m_ProtectSetting.TimeoutMinutes = openForm.TimeoutMinutes
                ' The setting is saved before the label is refreshed, so the label matches what
                ' was stored.
                m_ProtectSetting.Save()
                lblTimeOutValue_No.Text = m_ProtectSetting.GetTimeoutExpression()
            End If
        End If
        ' Runs after any revert, so the panel follows the checkbox's final state.
        updateControlEnableDisable()

        ' ハンドラの再設定
        AddHandler chkPasswordLock_Acs.CheckedChanged, AddressOf chkPasswordLock_CheckedChanged
    End Sub

    ''' <summary>
    ''' [変更(C)]ボタン押下
    ''' </summary>
    Private Sub btnChangeTimeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeTimeout_AcsD.Click
        ' 変更画面の生成と、中央に移動
        Dim openForm As FProtectChangeTimeout = New FProtectChangeTimeout()
        CFormUtility.SetChildFormPosition(Me, openForm)

        ' ダイアログの表示
        If openForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' 設定が変更されたら、設定を読みなおす
            m_ProtectSetting = New CProtectSetting
            ' The dialog stores its own change; the new CProtectSetting above rereads it before
            ' the display is refreshed.
            updateDisplay()
        End If
    End Sub

    ''' <summary>
    ''' [パスワード変更]ボタン押下
    ''' </summary>
    Private Sub btnChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePassword_AcsD.Click
        ' 変更画面の生成と、中央に移動
        Dim openForm As FProtectChangePassword = New FProtectChangePassword()
        CFormUtility.SetChildFormPosition(Me, openForm)

        ' ダイアログの表示
        If openForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' 設定が変更されたら、設定を読みなおす
            m_ProtectSetting = New CProtectSetting
            ' Reloads the setting in the same way as after a timeout change.
            updateDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Applies m_ProtectSetting to the checkbox, the timeout label and the panel's enabled state.
    ''' </summary>
    Private Sub updateDisplay()
        chkPasswordLock_Acs.Checked = m_ProtectSetting.UseProtect
        lblTimeOutValue_No.Text = m_ProtectSetting.GetTimeoutExpression()

        updateControlEnableDisable()
    End Sub

    '---------------------------------------------------------------------------
    '   イベント
    '---------------------------------------------------------------------------
    ''' <summary>
    ''' ロード時のイベント
    ''' </summary>
    Private Sub FPasswordLockSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialisation runs on Load, not in the constructor, so the designer-built controls
        ' already exist.
        Call myInit()
    End Sub

    Private Sub updateControlEnableDisable()
        ' The detail panel, which holds the timeout and password buttons, can be used only while
        ' the lock checkbox is checked.
        pnlPasswordLockSettingDetail.Enabled = chkPasswordLock_Acs.Checked
    End Sub
End Class
End Namespace
