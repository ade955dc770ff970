Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Friend Partial Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_chkSavePassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_chkSavePassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_chkSavePassword_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_chkSavePassword_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_grpPortSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_grpPortSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_grpUserSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_grpUserSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPort_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPort_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPortDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblPortDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblSslPort_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblSslPort_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblUserDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblUserDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblUserName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lblUserName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPasswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPort_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiPort_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenAPISslPort_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenAPISslPort_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiUserName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FCommunicationSetting_txtOpenApiUserName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FDevicePassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_Detail_FDevicePassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnAutoIpSetting_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnAutoIpSetting_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnAutoIpSetting_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnAutoIpSetting_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnListviewOption_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnRefresh_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnRefresh_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnRefresh_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnRefresh_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSearch_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSearch_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSearch_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSearch_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSelect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnSelect_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnUnselect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnUnselect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnUnselect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_btnUnselect_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_cmbTimeout_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_cmbTimeout_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_ctmSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_ctmSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_ctmUnelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_ctmUnelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTimeout() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTimeout", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTimeoutUnit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTimeoutUnit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTopDescription_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lblTopDescription_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByDiscover_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnAdminPasswordConfirm_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnAdminPasswordConfirm_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnAdminPasswordConfirm_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnAdminPasswordConfirm_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnDetailSetting_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnDetailSetting_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnDetailSetting_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnDetailSetting_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkManagementOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkManagementOn_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkSaveAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkSaveAdminPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkSaveAdminPassword_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_chkSaveAdminPassword_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_cmbGroupName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_cmbGroupName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_cmbModelName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_cmbModelName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblAdminPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblAdminPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblAdminPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblDeviceAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblDeviceAddress_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblGroupName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblGroupName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblModelName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblModelName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblRegisterName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblRegisterName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtAdminPassword_Confirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtAdminPassword_Confirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtAdminPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtAdminPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtDeviceAddressValue_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtDeviceAddressValue_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtRegisterName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceByManual_txtRegisterName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnAdminPasswordConfirm_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnAdminPasswordConfirm_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnAdminPasswordConfirm_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnAdminPasswordConfirm_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnOK_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
