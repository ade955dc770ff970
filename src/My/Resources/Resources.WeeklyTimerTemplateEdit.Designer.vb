Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateEdit_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateRemove_Ac" &
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnAuthTempateRemove_Ac" &
                        "s_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_chkDefaultAutoApply_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_chkDefaultAutoApply_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_chkDefaultAutoApply_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_chkDefaultAutoApply_Acs_" &
                        "ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lblTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lblTemplateList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_lstTemplate_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuAppend_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuAppend_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuDefault_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuDefault_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuDelete_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuDelete_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FUserTemplateList_mnuEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lblSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lblSetting_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lblTemplateName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lblTemplateName_A" &
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_chkEnabl" &
                        "e_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblItem_" &
                        "Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOffTim" &
                        "e_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOnTime" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_lblToolT" &
                        "ip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_LunchTime_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_chkEnable_" &
                        "Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblItem_Ac" &
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswor" &
                        "d_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswordRange() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswor" &
                        "dRange", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_lblToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_OverTime_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrin" &
                        "t_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrin" &
                        "t_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrin" &
                        "t_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint" &
                        "_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_" &
                        "lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_" &
                        "lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_" &
                        "lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_" &
                        "ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_txbTemplateName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_txbTemplateName_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List0_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List1_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List2_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List3_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List4_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List5_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List5_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List5_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List5_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting" &
                        "List5_lblToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
