' Shows the devices picked for a multi-device settings load and lets the user choose, for the
' address, administrator and authentication settings, whether to load each one and whether to take
' it from the device or from a settings file. On Load, each list entry is matched by MAC and host
' address to a management record in DeviceInfoCollection. Per-setting capability flags are then
' combined across all matched records, and the checkbox, panel and radio button states come from
' those flags. On OK, the choices are written into every matched record's load configurations, and
' each record is passed to the collection's Update.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace UI
Public Class LoadMultiDeviceConfirmDialog

    '-----------------------------------
    ' Memberオブジェクト
    '-----------------------------------
    Private m_DeviceList As List(Of psda.Core.DataContainer.BeanDefine.Bean)
    ''' <summary>
    ''' Supplies the records that SelectedDevice matches against, and receives Update calls for each
    ''' matched record when OK is pressed.
    ''' </summary>
    Private m_DeviceCollection As CDeviceManagementInfoCollection
    ''' <summary>
    ''' These three arrays are indexed by the integer value of EFunction. They start at True, and
    ''' CheckLoadInfo ANDs in each target device, so a single device lacking a capability turns it
    ''' off for the whole selection.
    ''' </summary>
    Private mIsLoadFunc() As Boolean = {True, True, True, True, True, True}     'ロード機能をサポートするか(Multi用)
    Private mIsAccess() As Boolean = {True, True, True, True, True, True}       'ロード可能な設定かどうか(Multi用)
    Private mCanOperate() As Boolean = {True, True, True, True, True, True}     'Load機能を操作可能か
    ''' <summary>
    ''' False as soon as any target uses local file management; when False, the Load handler hides
    ''' every load-source option.
    ''' </summary>
    Private mIsDeviceManage As Boolean                                          'デバイス管理できる製品シリーズがあるか
    ''' <summary>
    ''' Filled by CreateHashTbl with only the matched records. OK_Button_Click and CheckLoadInfo
    ''' both walk its values.
    ''' </summary>
    Private mTargetDeviceTbl As Hashtable '機種キー：対象デバイス情報
    ''' <summary>
    ''' Used as bean value keys in SelectedDevice. DEF_HOSTADDRESS is also the name of the grid's
    ''' address column.
    ''' </summary>
    Private Const DEF_MACADDRESS As String = "MacAddress"
    Private Const DEF_HOSTADDRESS As String = "HostAddress"

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim oTmpData As CLoadConfig
        Dim oTmpTgtInfo As CDeviceManagementInfo
        Dim nL As Integer

        ' Every matched device receives the same choices, because the controls reflect combined
        ' flags rather than per-device ones.
        For Each oTmpTgtInfo In mTargetDeviceTbl.Values

            With oTmpTgtInfo

                For nL = 0 To .LoadConfigList.Count - 1

                    oTmpData = .LoadConfigList.Item(nL)

                    'Load設定の状態に応じて項目を設定
                    Select Case oTmpData.FunctionKind
                        Case EFunction.eFunc_Address   'Addressの設定内容変更を代入
                            ' The checkbox decides whether the setting loads at all; the "from
                            ' device" radio picks the source. When the options were hidden, the
                            ' radio's last state is still what gets read.
                            setLoadData(.LoadConfigList.Item(nL), chkAddress_Acs.Checked, rdoAddressLoadFromDevice_Acs.Checked)

                        Case EFunction.eFunc_Admin '管理者設定の設定内容変更を代入
                            setLoadData(.LoadConfigList.Item(nL), chkAdmin_Acs.Checked, rdoAdminLoadFromDevice_Acs.Checked)

                        Case EFunction.eFunc_Authentication   '認証の設定内容変更を代入
                            setLoadData(.LoadConfigList.Item(nL), chkAuthentication_Acs.Checked, rdoAuthenticationLoadFromDevice_Acs.Checked)
                        Case Else 'その他
                    End Select

                Next

                ' Updated only after all of the record's load configurations have been changed, so
                ' the collection gets one update per device.
                m_DeviceCollection.Update(oTmpTgtInfo)
            End With

        Next

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the radios in line with the checkbox. The file option becomes enabled again only if
    ''' every target allows access to this setting.
    ''' </summary>
    Private Sub chkAddress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddress_Acs.CheckedChanged

        rdoAddressLoadFromDevice_Acs.Enabled = chkAddress_Acs.Checked

        If chkAddress_Acs.Checked Then
            rdoAddressLoadFromFile_Acs.Enabled = mIsAccess(EFunction.eFunc_Address)
        Else
            rdoAddressLoadFromFile_Acs.Enabled = False
        End If

    End Sub

    Private Sub chkAdmin_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAdmin_Acs.CheckedChanged

        rdoAdminLoadFromDevice_Acs.Enabled = chkAdmin_Acs.Checked

        If chkAdmin_Acs.Checked Then
            rdoAdminLoadFromFile_Acs.Enabled = mIsAccess(EFunction.eFunc_Admin)
        Else
            rdoAdminLoadFromFile_Acs.Enabled = False
        End If

    End Sub

    Private Sub chkAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuthentication_Acs.CheckedChanged

        rdoAuthenticationLoadFromDevice_Acs.Enabled = chkAuthentication_Acs.Checked

        If chkAuthentication_Acs.Checked Then
            rdoAuthenticationLoadFromFile_Acs.Enabled = mIsAccess(EFunction.eFunc_Authentication)
        Else
            rdoAuthenticationLoadFromFile_Acs.Enabled = False
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub


    Public Property DeviceList() As List(Of psda.Core.DataContainer.BeanDefine.Bean)

        Get
            Return m_DeviceList

        End Get
        Set(ByVal Value As List(Of psda.Core.DataContainer.BeanDefine.Bean))

            m_DeviceList = Value

        End Set
    End Property

    Public Property DeviceInfoCollection() As CDeviceManagementInfoCollection

        Get
            Return m_DeviceCollection

        End Get
        Set(ByVal Value As CDeviceManagementInfoCollection)

            m_DeviceCollection = Value

        End Set
    End Property

    ''' <summary>
    ''' Control setup is order dependent: grid columns must exist before rows are added, and the
    ''' target table must be built before the flags are combined from it.
    ''' </summary>
    Private Sub LoadDeviceConfirmDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        'ヘルプファイルパス設定(ファイル名は仮)
        HelpProvider1.HelpNamespace = CConst.HELP_FOLDER & "\AdminToolHelp.chm"
        ' With no device list, the grid stays empty, no flags are computed and the controls keep
        ' their designer state.
        If m_DeviceList Is Nothing Then Exit Sub

        '--------------------------------------
        ' DeviceNameListへデータ追加
        '--------------------------------------
        Call initDeviceListColumn()
        Call updateDeviceListColumn()

        '--------------------------------------
        ' 設定変更対象デバイスの確認
        '--------------------------------------
        Call CreateHashTbl()
        ' Reads mTargetDeviceTbl, built just above, and sets the flags that the InitEnableControl
        ' calls below read.
        Call CheckLoadInfo()

        Call InitEnableControl(EFunction.eFunc_Admin, pnlAdminSetting_No, chkAdmin_Acs, rdoAdminLoadFromDevice_Acs, rdoAdminLoadFromFile_Acs)
        Call InitEnableControl(EFunction.eFunc_Address, pnlAddressSetting_No, chkAddress_Acs, rdoAddressLoadFromDevice_Acs, rdoAddressLoadFromFile_Acs)
        Call InitEnableControl(EFunction.eFunc_Authentication, pnlAuthenticationSetting_No, chkAuthentication_Acs, rdoAuthenticationLoadFromDevice_Acs, rdoAuthenticationLoadFromFile_Acs)

        ' Under local file management there is no choice of source, so the source radios and their
        ' label are hidden.
        If mIsDeviceManage = False Then

            lblLoadOption.Visible = False

            rdoAuthenticationLoadFromDevice_Acs.Visible = False
            rdoAuthenticationLoadFromFile_Acs.Visible = False

            rdoAdminLoadFromDevice_Acs.Visible = False
            rdoAdminLoadFromFile_Acs.Visible = False

            rdoAddressLoadFromDevice_Acs.Visible = False
            rdoAddressLoadFromFile_Acs.Visible = False

            ' Only the administrator setting is forced off and its panel disabled; address and
            ' authentication keep the state InitEnableControl gave them.
            chkAdmin_Acs.Checked = False
            pnlAdminSetting_No.Enabled = False

            Exit Sub

        End If

    End Sub

#Region "DeviceNameDisplayMethods"
    Private Sub initDeviceListColumn()

        ' Columns are added in the same order as the t_oValues indices filled in
        ' updateDeviceListColumn.
        DeviceDataGridView.Columns.Add("RegistName", My.Resources.DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col1)
        DeviceDataGridView.Columns.Add("GroupName", My.Resources.DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col0)
        DeviceDataGridView.Columns.Add("ModelName", My.Resources.DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col5)
        DeviceDataGridView.Columns.Add(DEF_HOSTADDRESS, My.Resources.DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col3)

        ' Widths are applied by position to the four columns just added.
        Dim t_iColSizes() As Integer = {100, 100, 180, 180}

        For nL As Integer = 0 To t_iColSizes.Length - 1

            DeviceDataGridView.Columns(nL).Width = t_iColSizes(nL)

        Next

    End Sub

    Private Sub updateDeviceListColumn()

        Dim t_oValues As Object() = New Object(3) {}
        Dim t_iRowIndex As Integer
        Dim t_oPair As psda.Core.DataContainer.BeanDefine.Bean

        ' Each bean becomes one row, including beans with no match in the device collection. Those
        ' show here but are not updated on OK.
        Using t_oEnum As IEnumerator(Of psda.Core.DataContainer.BeanDefine.Bean) = m_DeviceList.GetEnumerator()

            While t_oEnum.MoveNext()
                t_oPair = t_oEnum.Current

                t_oValues(0) = t_oPair.GetValue("RegistrationName")
                t_oValues(1) = t_oPair.GetValue("GroupName")
                t_oValues(2) = t_oPair.GetValue("ModelName")
                t_oValues(3) = t_oPair.GetValue(DEF_HOSTADDRESS)

                ' The row index returned by Add is used to store the bean's key in the row's Tag.
                t_iRowIndex = DeviceDataGridView.Rows.Add(t_oValues)

                'キーを設定
                Me.DeviceDataGridView.Rows(t_iRowIndex).Tag = t_oPair.GetValueAsString("Key")

            End While

        End Using

    End Sub

#End Region

    '---------------------------------------------------------------------------------
    '　機能：　デバイス設定状態(Load設定)の初期化
    '　引数：　

    '　戻値：　なし
    '
    '　備考：　
    '---------------------------------------------------------------------------------
    Private Sub InitEnableControl(ByVal targetType As EFunction, _
                                  ByVal pnlObject As Panel, _
                                  ByVal chkEnable As CheckBox, _
                                  ByVal rdoFromDevice As RadioButton, _
                                  ByVal rdoFromFile As RadioButton)

        '操作できない設定はグレー表示する
        pnlObject.Enabled = mCanOperate(targetType)

        ' Inside this block the panel state is replaced by the load-function flag. Example: an
        ' operable setting that one selected device cannot load gives a disabled panel and an
        ' unchecked box.
        If mCanOperate(targetType) Then

            'Load可能な設定の場合、ロード機能の有無を反映
            pnlObject.Enabled = mIsLoadFunc(targetType)
            ' Setting Checked raises the matching CheckedChanged handler when the value actually
            ' changes, and that handler also updates the radio enablement.
            chkEnable.Checked = mIsLoadFunc(targetType)

            'アクセス権の有無を反映
            If (chkEnable.Checked) Then
                'アクセスできない(NODATA)場合と、非ファイル管理の場合は設定ファイル側はON出来ない
                rdoFromFile.Enabled = mIsAccess(targetType)
            Else
                ' Both sources are disabled when loading is off, so no source can be picked for a
                ' setting that will not load.
                rdoFromDevice.Enabled = False
                rdoFromFile.Enabled = False
            End If

        End If

    End Sub

    '---------------------------------------------------------------------------------
    '　機能：　デバイス設定呼び出し結果の設定
    '　引数：　isLoad          : 変更チェック状態を含む設定呼び出し
    '　　　　　isLoadFromDevice: 設定ファイルからの呼び出しチェック状態
    '　戻値：　なし
    '
    '　備考：　
    '---------------------------------------------------------------------------------
    Private Sub setLoadData(ByVal config As CLoadConfig, ByVal isLoad As Boolean, ByVal isLoadFromDevice As Boolean)

        ' When isLoad is False, only DoLoad is cleared, and LoadOption keeps whatever value it had
        ' before.
        With config

            '設定呼び出し項目指定
            .DoLoad = isLoad

            '設定呼び出し場所
            If isLoad Then
                ' Example: box checked and "from device" selected gives DoLoad True with
                ' eLoadDevData; box checked with the file radio selected gives eLoadConfigFile.
                If isLoadFromDevice Then
                    .LoadOption = ELoadOption.eLoadDevData
                Else
                    .LoadOption = ELoadOption.eLoadConfigFile
                End If
            End If

        End With

    End Sub

    '-----------------------------------------------------------------------------
    '　機能：　対象デバイスのロード設定機能を確認し、対応型番、サポート機能、
    '　　　　　アクセス権限を取得
    '　引数：　なし
    '　戻値：　True/False
    '　機能説明：
    '
    '　備考：
    '-----------------------------------------------------------------------------
    Private Function CheckLoadInfo() As Boolean
        '変数初期化
        Me.mIsDeviceManage = True

        Dim nTargetFunc As EFunction
        Dim oTmpTgtInfo As CDeviceManagementInfo

        '対象デバイスの型番機能確認
        For Each oTmpTgtInfo In Me.mTargetDeviceTbl.Values

            ' The flag stays True only while every device seen so far does not use local file
            ' management. An empty table leaves it True.
            Me.mIsDeviceManage = (Me.mIsDeviceManage AndAlso oTmpTgtInfo.IsLocalFileManagement = False)

            '-------------------------------------------------------
            'アドレス帳の設定を確認
            '-------------------------------------------------------
            nTargetFunc = EFunction.eFunc_Address
            Me.mIsLoadFunc(nTargetFunc) = (Me.mIsLoadFunc(nTargetFunc) AndAlso oTmpTgtInfo.IsLoadFunction(nTargetFunc))      'ファンクション有無
            Me.mCanOperate(nTargetFunc) = (Me.mCanOperate(nTargetFunc) AndAlso oTmpTgtInfo.CanOperate(nTargetFunc))          '操作可能か
            ' The load configuration is fetched by the function's integer value, so the entry at
            ' that position in LoadConfigList is the one checked for no access.
            Me.mIsAccess(nTargetFunc) = (Me.mIsAccess(nTargetFunc) AndAlso Not (oTmpTgtInfo.LoadConfigList.Item(CInt(nTargetFunc)).IsNoAccess()))     'アクセス権の有無

            '-------------------------------------------------------
            '管理者設定の設定を確認
            '-------------------------------------------------------
            nTargetFunc = EFunction.eFunc_Admin
            Me.mIsLoadFunc(nTargetFunc) = (Me.mIsLoadFunc(nTargetFunc) AndAlso oTmpTgtInfo.IsLoadFunction(nTargetFunc))
            Me.mCanOperate(nTargetFunc) = (Me.mCanOperate(nTargetFunc) AndAlso oTmpTgtInfo.CanOperate(nTargetFunc))
            Me.mIsAccess(nTargetFunc) = (Me.mIsAccess(nTargetFunc) AndAlso Not (oTmpTgtInfo.LoadConfigList.Item(CInt(nTargetFunc)).IsNoAccess()))

            '-------------------------------------------------------
            '認証設定の設定を確認
            '-------------------------------------------------------
            nTargetFunc = EFunction.eFunc_Authentication
            Me.mIsLoadFunc(nTargetFunc) = (Me.mIsLoadFunc(nTargetFunc) AndAlso oTmpTgtInfo.IsLoadFunction(nTargetFunc))
            Me.mCanOperate(nTargetFunc) = (Me.mCanOperate(nTargetFunc) AndAlso oTmpTgtInfo.CanOperate(nTargetFunc))
            Me.mIsAccess(nTargetFunc) = (Me.mIsAccess(nTargetFunc) AndAlso Not (oTmpTgtInfo.LoadConfigList.Item(CInt(nTargetFunc)).IsNoAccess()))

        Next


        ' Always returns True, and the Load handler ignores the result.
        Return (True)

    End Function

    ''' <summary>
    ''' ロード対象デバイス情報テーブル作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateHashTbl()

        ' The table is created once and cleared on each call, so a repeated Load does not keep
        ' earlier targets.
        If Me.mTargetDeviceTbl Is Nothing Then Me.mTargetDeviceTbl = New Hashtable

        Me.mTargetDeviceTbl.Clear()

        Dim t_oTmpGrpInfo As CDeviceManagementInfo = Nothing
        Dim t_oBean As psda.Core.DataContainer.BeanDefine.Bean

        Using t_oEnum As IEnumerator(Of psda.Core.DataContainer.BeanDefine.Bean) = Me.m_DeviceList.GetEnumerator

            While t_oEnum.MoveNext

                t_oBean = t_oEnum.Current

                t_oTmpGrpInfo = Me.SelectedDevice(t_oBean)

                If t_oTmpGrpInfo IsNot Nothing Then
                    ' Hashtable.Add throws ArgumentException when two matched records share a
                    ' KeyIndex, for example when the same device is listed twice.
                    Me.mTargetDeviceTbl.Add(t_oTmpGrpInfo.KeyIndex, t_oTmpGrpInfo)

                End If

            End While

        End Using

    End Sub

    ''' <summary>
    ''' 選択デバイス情報(MACアドレスとホストアドレス)に一致する
    ''' デバイス管理情報コレクション中のデバイスを返す
    ''' </summary>
    ''' <param name="oTarget"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SelectedDevice(ByVal oTarget As psda.Core.DataContainer.BeanDefine.Bean) As CDeviceManagementInfo

        ' Both values are read before the null-collection check, so the bean itself must not be
        ' Nothing.
        Dim t_sMacAddress As String = oTarget.GetValueAsString(DEF_MACADDRESS)
        Dim t_sHostAddress As String = oTarget.GetValueAsString(DEF_HOSTADDRESS)

        If Me.m_DeviceCollection Is Nothing Then Return Nothing

        For nL As Integer = 0 To Me.m_DeviceCollection.Count - 1

            ' Both strings must be equal exactly. The first record that matches is returned, and
            ' any later duplicates are ignored.
            If t_sMacAddress = m_DeviceCollection.Item(nL).MacAddress AndAlso _
                t_sHostAddress = m_DeviceCollection.Item(nL).HostAddress Then

                Return m_DeviceCollection.Item(nL)

            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Opens the help file set on Load, using the navigator and keyword that the help provider
    ''' holds for this form.
    ''' </summary>
    Private Sub lnkHelp_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        'クリック時発生イベント
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpProvider1.GetHelpNavigator(Me), HelpProvider1.GetHelpKeyword(Me))
    End Sub


End Class
End Namespace
