Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist5_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingL" &
                        "ist6_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateAdd_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateAdd_AcsD_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateEdit_AcsD_" &
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_btnTempateRemove_Acs" &
                        "_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lblTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lblTemplateList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lstTemplate_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lstTemplate_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lstTemplate_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_lstTemplate_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuAppend_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuAppend_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuDelete_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuDelete_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateList_mnuEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_lstEditView_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_GroupBox2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_GroupBox2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_grpMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_grpMode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_grpTrack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_grpTrack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_RadioButton3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_RadioButton3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_RadioButton4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_RadioButton4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoAccount_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoAccount_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoAccount_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoAccount_Acs_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoPassword_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoPassword_Acs_ToolT" &
                        "ip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoTRACK_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoTRACK_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoTRACK_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoTRACK_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSER_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSER_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSER_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSER_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser" &
                        "_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMax() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser" &
                        "_lblMax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMin() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser" &
                        "_lblMin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser" &
                        "_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser" &
                        "_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblItem_A" &
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_lblValida" &
                        "teDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_AuthType_ListLabel" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblItem_Acs" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_lblValidate" &
                        "Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ListOn_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblIte" &
                        "m_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblToo" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblVali" &
                        "dateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_PublicUser_ListLab" &
                        "el", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Act" &
                        "iveDirectoryDomain_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Act" &
                        "iveDirectoryDomain_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Act" &
                        "iveDirectoryDomain_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Act" &
                        "iveDirectoryDomain_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableBox_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableBox_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableBox_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableBox_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableCopy_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableCopy_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableCopy_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableCopy_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableFaxSend_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableFaxSend_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableFaxSend_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_AuthMode_ServerSetting_Fun" &
                        "ctionLimit_EnableFaxSend_ListLabel", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
