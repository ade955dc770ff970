Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkReferLicence_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkReferLicence_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkReferLicence_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkReferLicence_Acs_ToolT" &
                        "ip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSelectFunction() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSelectFunction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSourceAddressData() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSourceAddressData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSourceAuthData() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_grpSourceAuthData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAbbrCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAbbrCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAddressComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAddressComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAddressDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAddressDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthMode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthTrackCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthTrackCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthUserCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblAuthUserCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblGroupCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblGroupCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lbllblSourceDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lbllblSourceDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblProgramCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblProgramCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnBack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnBack_A" &
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnBack_A" &
                        "cs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnCancel" &
                        "_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnNext_A" &
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_btnNext_A" &
                        "cs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_ConnectSourceDevicePanel_lblDescri" &
                        "ption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_SelectSourceDevicePanel_btnBack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FWizardMain_SelectSourceDevicePanel_btnBack_Ac" &
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_Acs_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnBack_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnCancel_ToolTip" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnChangePassword_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnChangePassword_" &
                        "AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnChangePassword_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnChangePassword_" &
                        "AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnListviewOption_" &
                        "AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnListviewOption_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnListviewOption_" &
                        "AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnNext_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnNext_Acs_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnSelect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnSelect_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnUnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnUnSelect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnUnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_btnUnSelect_Acs_To" &
                        "olTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_chkSkipConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_chkSkipConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_chkSkipConfirm_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_chkSkipConfirm_Acs_" &
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_grpSourceDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_grpSourceDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblAddressSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblAddressSetti" &
                        "ng", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblAuthSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblAuthSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblSourceDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lbllblSourceDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lblTopDescription" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectDestinationDevicePanel_lstDevice_Col7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnChangePassword_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnChangePassword_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnChangePassword_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnChangePassword_AcsD_" &
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnListviewOption_AcsD" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnListviewOption_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnListviewOption_AcsD_" &
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnNext_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnNext_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnSelect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_btnSelect_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_grpLoadOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_grpLoadOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_lstDevice_Col7", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
