Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnCancel_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnDetailSetting_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnDetailSet" &
                        "ting_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnDetailSetting_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnDetailSet" &
                        "ting_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkManagementOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkManagement" &
                        "On_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkManagementOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkManagement" &
                        "On_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkSaveAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkSaveAdminP" &
                        "assword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkSaveAdminPassword_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_chkSaveAdminP" &
                        "assword_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_cmbGroupName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_cmbGroupName_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAccessControlDescription1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAccessCont" &
                        "rolDescription1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAccessControlDescription2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAccessCont" &
                        "rolDescription2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAdminPassw" &
                        "ord_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAdminPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblAdminPassw" &
                        "ordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblGroupName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblGroupName_" &
                        "Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblHostAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblHostAddress" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lbllblSysName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lbllblSysName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblModelName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblRegistName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblRegistName_" &
                        "Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblTopDesciption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lblTopDesciption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtAdminPassword_Confirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtAdminPassw" &
                        "ord_Confirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtAdminPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtAdminPasswo" &
                        "rd_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtIP_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtIP_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtModelName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtModelName_N" &
                        "o", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtRegisterName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtRegisterNam" &
                        "e_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtSysName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_txtSysName_No" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_lblGroupName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_lblGroupName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_txtRegistGroupName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FEditGroup_txtRegistGroupName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnClose_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnSettingDefault_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnSettingDefault" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnSettingDefault_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnSettingDefault" &
                        "_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateAdd_Acs" &
                        "D", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateAdd_Acs" &
                        "D_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateEdit_Acs" &
                        "D", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateEdit_Acs" &
                        "D_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateRemove_" &
                        "Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_btnTempateRemove_" &
                        "Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lblGroupList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lblGroupList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lnkHelp_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lnkHelp_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lstGroup_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lstGroup_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lstGroup_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_lstGroup_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuAppend_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuAppend_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuDefault_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuDefault_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuDelete_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuDelete_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_RegistGroup_FGroupList_mnuEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnCancel_To" &
                        "olTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_btnOK_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_grpDestinationSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_grpDestinatio" &
                        "nSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_grpDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_grpDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestDefaultGateway_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestDefau" &
                        "ltGateway_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestIP_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestIP_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestSubnetMask_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblDestSubne" &
                        "tMask_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblMacAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblMacAddre" &
                        "ss", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblModelName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblSourceIP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblSourceIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblTopDescri" &
                        "ption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblWriteCommunityName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lblWriteComm" &
                        "unityName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtDefaultGateway_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtDefaultGa" &
                        "teway_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtIPAddress_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtIPAddress" &
                        "_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtSubnetMask_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtSubnetMas" &
                        "k_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtWriteCommunityname_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FAutoIpSetting_txtWriteComm" &
                        "unityname_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnCancel_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_btnOK_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lblCommunityName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lblCommunit" &
                        "yName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lblTopDescr" &
                        "iption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_txtWriteCommunityName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_UpdateDevice_FInputCommunity_txtWriteCom" &
                        "munityName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Library_VersionCheck_FCommonProgress_lblDescription", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
