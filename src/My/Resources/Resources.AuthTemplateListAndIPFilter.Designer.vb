Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnableFaxSend_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrint_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrint_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrint_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrint_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrint_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrint_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrint_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrint_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrintSend_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrintSend_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrintSend_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnablePrintSend_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnableScan_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnableScan_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnableScan_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_Fun"& _ 
                        "ctionLimit_EnableScan_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthentication_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthenticatio"& _ 
                        "n_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthentication_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthenticatio"& _ 
                        "n_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthentication_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthenticatio"& _ 
                        "n_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthentication_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_TrackWithAuthenticatio"& _ 
                        "n_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_txbTemplateName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_txbTemplateName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_txtAuthMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_txtAuthMode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthSettingDefault_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthSettingDefault_Ac" & _ 
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthSettingDefault_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthSettingDefault_Ac" & _ 
                        "s_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateAdd_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateAdd_AcsD_T" & _ 
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateEdit_AcsD_" & _ 
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnAuthTempateRemove_Ac" & _ 
                        "s_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lblListView_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lblListView_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_lstAuthTemplate_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuAppend_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuAppend_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuDefault_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuDefault_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuDelete_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuDelete_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateList_mnuEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnOk() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnOk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnOk_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_btnOk_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblEndIP_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblEndIP_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblEndIPComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblEndIPComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblStartIP_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblStartIP_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblStartIPComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lblStartIPComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_txtEndIP_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_txtEndIP_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_txtStartIP_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterRangeEdit_txtStartIP_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnAdmissionEdit_Ac" & _ 
                        "sD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnAdmissionEdit_Ac" & _ 
                        "sD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearAdminssion_A" & _ 
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearAdminssion_A" & _ 
                        "cs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearRejection_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearRejection_Ac" & _ 
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearRejection_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnClearRejection_Ac" & _ 
                        "s_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnRejectionEdit_Acs" & _ 
                        "D", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_btnRejectionEdit_Acs" & _ 
                        "D_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkAdmissionRangeEna" & _ 
                        "ble_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkAdmissionRangeEna" & _ 
                        "ble_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkRejectionRangeEna" & _ 
                        "ble_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_chkRejectionRangeEna" & _ 
                        "ble_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_grpAdmissionRange() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_grpAdmissionRange", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_grpRejectionRange() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_grpRejectionRange", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lblTemplateName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lblTemplateName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstAdmissionRange_Co" & _ 
                        "l0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstAdmissionRange_Co" & _ 
                        "l1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstRejectionRange_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstRejectionRange_Co" & _ 
                        "l0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstRejectionRange_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_lstRejectionRange_Co" & _ 
                        "l1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_txtTemplateName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateEdit_txtTemplateName_Tool" & _ 
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnClose_Acs_ToolTip" & _ 
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateAdd_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateAdd_AcsD_To" & _ 
                        "olTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateEdit_AcsD_T" & _ 
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FIPFilterTemplateList_btnTempateRemove_Acs_" & _ 
                        "ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
