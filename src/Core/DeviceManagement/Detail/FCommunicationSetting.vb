' Edits the OpenAPI port, SSL port and optional saved user credentials held on a device management
' settings object. Setting DeviceManagementInfoData stores a copy, fills the controls from it and
' sets whether the password panel is enabled. Reading the property returns another copy, so
' callers never share the form's working instance. On OK, checkValidate runs first, and only if
' every check passes does updateData write the controls back into the working copy and close with
' OK.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.Detail
Public Class FCommunicationSetting

    ''' <summary>
    ''' Working copy that updateData changes in place. It is Nothing until the property is set, so
    ''' reading the property before that throws on Copy.
    ''' </summary>
    Dim m_DeviceManagementInfo As CDeviceManagementInfo

    Public Property DeviceManagementInfoData() As CDeviceManagementInfo
        Get
            'Clone処理を行い返す
            Return m_DeviceManagementInfo.Copy
        End Get
        Set(ByVal value As CDeviceManagementInfo)
            'Clone処理を行いコピー
            m_DeviceManagementInfo = value.Copy
            'データを元に画面を作り直す処理
            updateDisplay()
            updateControlEnable()
        End Set
    End Property

    ''' <summary>
    ''' Runs both on user clicks and when updateDisplay assigns Checked, so the password panel
    ''' always follows the checkbox.
    ''' </summary>
    Private Sub chkSavePassword_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSavePassword_Acs.CheckedChanged
        updateControlEnable()
    End Sub

   Private Sub updateDisplay()
        '[OpenAPI]パネルの初期化
        txtOpenApiPort.Text = Convert.ToString(m_DeviceManagementInfo.OpenApiInfo.Port)
        txtOpenAPISslPort.Text = Convert.ToString(m_DeviceManagementInfo.OpenApiInfo.SslPort)
        chkSavePassword_Acs.Checked = m_DeviceManagementInfo.OpenApiInfo.SaveOpenApiUserPassword
        txtOpenApiUserName.Text = m_DeviceManagementInfo.OpenApiInfo.OpenApiUserName
        txtOpenApiPassword.Text = m_DeviceManagementInfo.OpenApiInfo.OpenApiPassword
        ' The confirm box gets the stored password too, so reopening and pressing OK unchanged
        ' passes the mismatch check.
        txtOpenApiPasswordConfirm.Text = m_DeviceManagementInfo.OpenApiInfo.OpenApiPassword
    End Sub

    Private Sub updateData()
        '[OpenAPI]をセット
        m_DeviceManagementInfo.OpenApiInfo.Port = Convert.ToInt32(txtOpenApiPort.Text)
        m_DeviceManagementInfo.OpenApiInfo.SslPort = Convert.ToInt32(txtOpenAPISslPort.Text)
        m_DeviceManagementInfo.OpenApiInfo.SaveOpenApiUserPassword = chkSavePassword_Acs.Checked
        m_DeviceManagementInfo.OpenApiInfo.OpenApiUserName = txtOpenApiUserName.Text
        m_DeviceManagementInfo.OpenApiInfo.OpenApiPassword = txtOpenApiPassword.Text
    End Sub

    Private Sub updateControlEnable()
        '[OpenAPI]の入力項目の設定
        pnlPassword.Enabled = chkSavePassword_Acs.Checked
    End Sub

    ''' <summary>
    ''' Port labels get the required mark, and the panel state is synced in case the property was
    ''' set before the form loaded.
    ''' </summary>
    Private Sub FDeviceDetailSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)
        CFormUtility.AddNECESSARY_MARK(lblPort_Acs)
        CFormUtility.AddNECESSARY_MARK(lblSslPort_Acs)
        CFormUtility.AddColonMark(Me.Controls, lblPortDescription, lblUserDescription)
        updateControlEnable()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' checkValidate returns True on failure. DialogResult None keeps the dialog open so the
        ' user can correct the focused box.
        If (checkValidate()) Then
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If
        updateData()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Function checkValidate() As Boolean
        Dim setValue As String

        '---[OpenAPIポート]---
        '必須チェック
        setValue = txtOpenApiPort.Text
        ' Whitespace such as " " passes this check but then fails the TryParse below.
        If setValue Is Nothing OrElse setValue.Equals("") Then
            txtOpenApiPort.Focus()
            CMessageBox.ShowError("Common.ErrorRequired")
            Return True
        End If
        '数値チェック
        If Not Integer.TryParse(setValue, Nothing) Then
            txtOpenApiPort.Focus()
            CMessageBox.ShowError("Common.ErrorInput")
            Return True
        End If
        '範囲チェック
        Dim openApiPort As Integer
        openApiPort = Convert.ToInt32(setValue)
        ' Valid TCP port range. For example, 0 and 65536 are rejected, while 443 is accepted.
        If openApiPort < 1 OrElse 65535 < openApiPort Then
            txtOpenApiPort.Focus()
            CMessageBox.ShowError("Common.ErrorInput")
            Return True
        End If

        '---[OpenAPI SSLポート]---
        '必須チェック
        setValue = txtOpenAPISslPort.Text
        If setValue Is Nothing OrElse setValue.Equals("") Then
            txtOpenAPISslPort.Focus()
            CMessageBox.ShowError("Common.ErrorRequired")
            Return True
        End If
        '数値チェック
        If Not Integer.TryParse(setValue, Nothing) Then
            txtOpenAPISslPort.Focus()
            CMessageBox.ShowError("Common.ErrorInput")
            Return True
        End If
        '範囲チェック
        Dim SslPort As Integer
        SslPort = Convert.ToInt32(setValue)
        If SslPort < 1 OrElse 65535 < SslPort Then
            txtOpenAPISslPort.Focus()
            CMessageBox.ShowError("Common.ErrorInput")
            Return True
        End If


        '---[パスワード確認]---
        If chkSavePassword_Acs.Checked Then
            If txtOpenApiPassword.Text <> txtOpenApiPasswordConfirm.Text Then
                txtOpenApiPassword.Focus()
                CMessageBox.ShowError("Common.ErrorPasswordMismatch")
                Return True
            End If
        End If

        ' False means every check passed and btnOK_Click may save.
        Return False
    End Function

End Class
End Namespace
