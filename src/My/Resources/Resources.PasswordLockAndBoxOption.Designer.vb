Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnRefresh_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnRefresh_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnRefresh_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnRefresh_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnSearch_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnSearch_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnSearch_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_btnSearch_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_cmbTimeout_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_cmbTimeout_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTimeout() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTimeout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTimeoutUnit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTimeoutUnit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTopDescription_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lblTopDescription_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FNetworkSetupDeviceList_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_lblCommunitName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_lblCommunitName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_lblTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_txtWriteCommunityName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_NetworkSetup_FWriteCommunitySetting_txtWriteCommunityName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_grpAutoMakeBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_grpAutoMakeBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOff_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOff_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOff_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOff_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOn_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BoxOption_FBoxOptionSetting_rdoAutoBoxCreateOn_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_grpAutoMakeBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_grpAutoMakeBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextFalse_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextFalse_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextFalse_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextFalse_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextTrue_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextTrue_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextTrue_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSetting_rdo_BulkFunctionLogNearFullGoNextTrue_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSettingSub1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_BulkFunction_FBulkFunctionSettingSub1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_FCardPluginOptionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_FCardPluginOptionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangePassword_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangePassword_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangePassword_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangePassword_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangeTimeout_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangeTimeout_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangeTimeout_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnChangeTimeout_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_chkPasswordLock_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_chkPasswordLock_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_chkPasswordLock_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_chkPasswordLock_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_grpPasswordSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_grpPasswordSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblPassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblPassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblPasswordValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblPasswordValue_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblTimeOut() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblTimeOut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblTimeOutValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lblTimeOutValue_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FPasswordLockSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblNewPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblNewPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblNewPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblNewPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblPasswordDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lblPasswordDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtNewPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtNewPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtOldPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtOldPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtRetypePassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangePassword_txtRetypePassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_cmbTimeOut_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_cmbTimeOut_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblTimeout_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lblTimeout_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_txtOldPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectChangeTimeout_txtOldPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
