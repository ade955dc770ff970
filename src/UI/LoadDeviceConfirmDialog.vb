' A confirmation dialog in which the user picks, for the administrator, address book and
' authentication functions, whether each is loaded and whether it comes from the device or from a
' file. The caller sets DeviceManagementInfo, which fills the group, registration name and host
' address boxes, and DeviceManagement, which drives the per-function controls, before the form
' loads. The Load handler fills the boxes and runs InitEnableControl once per function; that
' method calls GetAccessTime to label each file radio. The checkbox handlers keep the radios in
' step when a box is toggled. OK writes the choices back into the LoadConfigList entries of the
' same DeviceManagement object through setLoadData, while Cancel leaves them untouched.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace UI
''' <summary>
''' ロード確認画面のフォーム定義クラス
''' </summary>
Public Class LoadDeviceConfirmDialog

#Region "変数定義"

#Region "インスタンス変数"

    ''' <summary>ロードデバイス情報</summary>
    Private m_DeviceManagementInfo As psda.Core.DataContainer.BeanDefine.Bean
    ''' <summary>ロードデバイス情報(プラグイン配布)</summary>
    Private m_DeviceManagement As CDeviceManagementInfo
#End Region '### インスタンス変数　終わり ###

#End Region '### 変数定義　終わり ###

#Region "イベント定義"

#Region "コントロールイベント処理"

    ''' <summary>ＯＫボタン押下時イベント処理</summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '戻り値を設定
        Dim deviceInfo As CDeviceManagementInfo = m_DeviceManagement
        ' The loop walks every entry by position and matches on FunctionKind rather than list
        ' position, so the order of the list does not matter; entries of any other kind are left
        ' as they are.
        For index As Integer = 0 To deviceInfo.LoadConfigList.Count - 1
            Dim loadConfig As CLoadConfig = deviceInfo.LoadConfigList(index)
            Select Case loadConfig.FunctionKind
                Case EFunction.ADDRESS
                    ' For example, with the address box checked and its device radio selected, the
                    ' entry gets DoLoad True and ACS_LOAD_FROM_DEVICE; with the box unchecked it
                    ' gets DoLoad False and keeps its previous LoadOption.
                    setLoadData(deviceInfo.LoadConfigList(index), Me.chkAddress_Acs.Checked, Me.rdoAddressLoadFromDevice_Acs.Checked)
                Case EFunction.ADMINISTRATOR
                    setLoadData(deviceInfo.LoadConfigList(index), Me.chkAdmin_Acs.Checked, Me.rdoAdminLoadFromDevice_Acs.Checked)
                Case EFunction.AUTHENTICATION
                    setLoadData(deviceInfo.LoadConfigList(index), Me.chkAuthentication_Acs.Checked, Me.rdoAuthenticationLoadFromDevice_Acs.Checked)
            End Select
        Next
        '### 戻り値を設定　終わり ###

        'ダイアログを閉じる
        Me.DialogResult = DialogResult.OK
        ' The caller reads DialogResult.OK to know the LoadConfigList entries now hold the user's
        ' choices.
        Me.Close()
    End Sub 'OK_Button_Click

    Private Sub chkAddress_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAddress_Acs.CheckedChanged
        '選択制御
        rdoAddressLoadFromDevice_Acs.Enabled = chkAddress_Acs.Checked

        'アクセスなしの場合は不可
        If chkAddress_Acs.Checked = True Then
            ' The file radio is enabled only when the device as a whole and this function's own
            ' config are both accessible; if either reports no access, it stays disabled.
            rdoAddressLoadFromFile_Acs.Enabled = Not (m_DeviceManagement.IsNoAccess() OrElse m_DeviceManagement.LoadConfigList(EFunction.ADDRESS).IsNoAccess())
        Else
            ' With the function unchecked, neither source can be chosen.
            rdoAddressLoadFromFile_Acs.Enabled = False
        End If
    End Sub

    Private Sub chkAdmin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdmin_Acs.CheckedChanged
        '選択制御
        rdoAdminLoadFromDevice_Acs.Enabled = chkAdmin_Acs.Checked

        'アクセスなしの場合は不可
        If chkAdmin_Acs.Checked = True Then
            rdoAdminLoadFromFile_Acs.Enabled = Not (m_DeviceManagement.IsNoAccess() OrElse m_DeviceManagement.LoadConfigList(EFunction.ADMINISTRATOR).IsNoAccess())
        Else
            rdoAdminLoadFromFile_Acs.Enabled = False
        End If
    End Sub

    Private Sub chkAuthentication_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAuthentication_Acs.CheckedChanged
        '選択制御
        rdoAuthenticationLoadFromDevice_Acs.Enabled = chkAuthentication_Acs.Checked

        'アクセスなしの場合は不可
        If chkAuthentication_Acs.Checked = True Then
            rdoAuthenticationLoadFromFile_Acs.Enabled = Not (m_DeviceManagement.IsNoAccess() OrElse m_DeviceManagement.LoadConfigList(EFunction.AUTHENTICATION).IsNoAccess())
        Else
            rdoAuthenticationLoadFromFile_Acs.Enabled = False
        End If
    End Sub

    ''' <summary>Ｃａｎｃｅｌボタン押下時イベント処理</summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'ダイアログを閉じる
        Me.DialogResult = DialogResult.Cancel
        ' No setLoadData call happens on this path, so the configs keep their values from before
        ' the dialog opened.
        Me.Close()
    End Sub 'Cancel_Button_Click

#End Region '### コントロールイベント処理　終わり ###

#End Region '### イベント定義　終わり ###

#Region "プロパティ定義"

    ''' <summary>ロードデバイス情報プロパティ</summary>
    Public Property DeviceManagement() As CDeviceManagementInfo
        Get
            Return Me.m_DeviceManagement
        End Get
        Set(ByVal value As CDeviceManagementInfo)
            Me.m_DeviceManagement = value
        End Set
    End Property 'DeviceManagement

    ''' <summary>ロードデバイス情報プロパティ</summary>
    Public Property DeviceManagementInfo() As psda.Core.DataContainer.BeanDefine.Bean
        Get
            Return Me.m_DeviceManagementInfo
        End Get
        Set(ByVal value As psda.Core.DataContainer.BeanDefine.Bean)
            Me.m_DeviceManagementInfo = value
        End Set
    End Property 'DeviceManagementInfo

#End Region '### プロパティ定義　終わり ###

#Region "公開メソッド定義"

#Region "初期化処理"

    ''' <summary>
    ''' デバイス詳細ダイアログの初期表示処理
    ''' </summary>
    Private Sub LoadDeviceConfirmDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The shared styling runs before the early returns below, so it applies even when no
        ' device data was supplied.
        CFormUtility.SetCommonFormStyle(Me, ToolTip1, RegistGroupTextBox, RegistNameTextBox, HostAddressTextBox)
        ' The help file path is stored on the provider so that lnkHelp can open it later.
        HelpProvider1.HelpNamespace = Core.CConst.HELP_FOLDER & "\AdminToolHelp.chm"

        '基本情報の表示
        '情報なしの場合
        If (m_DeviceManagementInfo Is Nothing) Then
            ' Without the bean nothing further is filled, and the function controls keep their
            ' designer defaults even if DeviceManagement was set.
            Return
        End If
        Me.RegistGroupTextBox.Text = m_DeviceManagementInfo.GetValueAsString("GroupName")
        Me.RegistNameTextBox.Text = m_DeviceManagementInfo.GetValueAsString("RegistrationName")
        Me.HostAddressTextBox.Text = m_DeviceManagementInfo.GetValueAsString("HostAddress")

        'ロード機能情報
        '情報なしの場合
        If (m_DeviceManagement Is Nothing) Then
            Return
        End If

        '処理インデックス
        Dim i As Integer = 0

        Dim deviceInfo As CDeviceManagementInfo = m_DeviceManagement

        '管理者情報操作（初期状態）
        InitEnableControl(EFunction.ADMINISTRATOR, pnlAdminSetting_No, chkAdmin_Acs, rdoAdminLoadFromDevice_Acs, rdoAdminLoadFromFile_Acs)

        'アドレス帳情報操作（初期状態）
        InitEnableControl(EFunction.ADDRESS, pnlAddressSetting_No, chkAddress_Acs, rdoAddressLoadFromDevice_Acs, rdoAddressLoadFromFile_Acs)

        '認証情報操作（初期状態）
        InitEnableControl(EFunction.AUTHENTICATION, pnlAuthenticationSetting_No, chkAuthentication_Acs, rdoAuthenticationLoadFromDevice_Acs, rdoAuthenticationLoadFromFile_Acs)

        ' In local-file mode the source choice is hidden entirely, and the administrator function
        ' is unchecked and locked.
        If (deviceInfo.IsLocalFileManagement = True) Then
            '装置から取得を表示無し
            Me.lblLoadOption.Visible = False
            Me.rdoAuthenticationLoadFromDevice_Acs.Visible = False
            Me.rdoAuthenticationLoadFromFile_Acs.Visible = False
            Me.rdoAdminLoadFromDevice_Acs.Visible = False
            Me.rdoAdminLoadFromFile_Acs.Visible = False
            Me.rdoAddressLoadFromDevice_Acs.Visible = False
            Me.rdoAddressLoadFromFile_Acs.Visible = False
            '管理者情報をロードするチェックOFFとする
            Me.chkAdmin_Acs.Checked = False
            Me.pnlAdminSetting_No.Enabled = False

        End If


    End Sub
    Private Sub InitEnableControl(ByVal targetType As EFunction, ByVal pnlObject As Panel, ByVal chkEnable As CheckBox, ByVal rdoFromDevice As RadioButton, ByVal rdoFromFile As RadioButton)
        Dim deviceInfo As CDeviceManagementInfo = m_DeviceManagement

        ' The panel ends up enabled only when the function is both operable and offered for
        ' loading; for example, CanOperate True with IsLoadFunction False gives a disabled panel,
        ' an unchecked box and two disabled radios.
        pnlObject.Enabled = deviceInfo.CanOperate(targetType)
        If deviceInfo.CanOperate(targetType) Then
            'ロードにもあれば、選択可能とする
            pnlObject.Enabled = deviceInfo.IsLoadFunction(targetType)
            ' Assigning Checked here raises the matching CheckedChanged handler, which sets the
            ' radios before the lines below adjust them again.
            chkEnable.Checked = deviceInfo.IsLoadFunction(targetType)

            '対象指定OFFの場合は、すべて選択不可
            If chkEnable.Checked Then
                ' This covers only the device-wide check; the function-level no-access case is
                ' handled by GetAccessTime.
                If deviceInfo.IsNoAccess() = True Then rdoFromFile.Enabled = False
            Else
                rdoFromDevice.Enabled = False
                rdoFromFile.Enabled = False
            End If

            ' This runs whether or not the box is checked, so every operable function's file radio
            ' gets a suffix.
            Me.GetAccessTime(deviceInfo.LoadConfigList(targetType), rdoFromFile)
        End If
    End Sub
    ''' <summary>
    ''' The radio's text gets a suffix in parentheses: either the localized no-access message, which
    ''' also disables the radio, or the config's last access date.
    ''' </summary>
    Private Sub GetAccessTime(ByVal config As CLoadConfig, ByVal radio As RadioButton)
        If config.IsNoAccess() Then
            radio.Enabled = False
            radio.Text &= "(" & CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.Message.NoAccess") & ")"
        Else
            ' ToShortDateString formats the date in the current culture's short date pattern.
            radio.Text &= "(" & config.LastAccessDate.ToShortDateString & ")"
        End If
    End Sub

    Private myFuncName As String

    Public Property FunctionName() As String
        Get
            Return myFuncName
        End Get
        Set(ByVal value As String)
            myFuncName = value
        End Set
    End Property

    ''' <summary>
    ''' ロード機能情報を設定する
    ''' </summary>
    ''' <param name="config">設定対象</param>
    ''' <param name="isLoad">対象指定</param>
    ''' <param name="isLoadFromDevice">装置指定</param>
    Private Sub setLoadData(ByVal config As CLoadConfig, ByVal isLoad As Boolean, ByVal isLoadFromDevice As Boolean)
        With config
            .DoLoad = isLoad
            ' When isLoad is False the LoadOption is left unchanged, and only DoLoad records that
            ' the function is skipped.
            If isLoad Then
                If isLoadFromDevice Then
                    .LoadOption = ELoadOption.ACS_LOAD_FROM_DEVICE
                Else
                    ' Any checked function whose device radio is not selected falls through to
                    ' loading from file.
                    .LoadOption = ELoadOption.ACS_LOAD_FROM_FILE
                End If
            End If
        End With
    End Sub


#End Region '### 初期化処理　終わり ###

#End Region '### 公開メソッド定義　終わり ###

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        'Formのヘルプキーワードを使ってヘルプを開く
        System.Windows.Forms.Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpProvider1.GetHelpNavigator(Me), HelpProvider1.GetHelpKeyword(Me))
    End Sub
End Class
End Namespace
