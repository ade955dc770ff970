Namespace My.Resources
Partial Friend Module Resources

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnCancel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnCancel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnCancel_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnCancel_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnOK As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnOK", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnOK_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_btnOK_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitBw_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitBw_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitBw_Acs_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitBw_Acs_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitColor_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitColor_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitColor_Acs_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitColor_Acs_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitOther_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitOther_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitOther_Acs_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitOther_Acs_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitTotalCounter_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitTotalCounter_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitTotalCounter_Acs_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_chkLimitTotalCounter_Acs_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox1 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox1", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox2 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox2", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox3 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_GroupBox3", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblBwPrintLimitMaxLength As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblBwPrintLimitMaxLength", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblColorPrintLimitMaxLength As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblColorPrintLimitMaxL"& _ 
                    "ength", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblFunctionLimit_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblFunctionLimit_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblFunctionLimitOverV50_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblFunctionLimitOverV50"& _ 
                    "_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitCol As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitCol", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitColor As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitColor", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitMono As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitMono", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitTotal As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblLimitTotal", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblNecessary As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblNecessary", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblTemplateName_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblTemplateName_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblTotalPrintLimitMaxLength As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lblTotalPrintLimitMaxLen"& _ 
                    "gth", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lnkHelp As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_lnkHelp", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage1 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage1", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage1_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage1_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage2 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage2", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage2_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage2_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage3 As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage3", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage3_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_TabPage3_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtBwPrintLimit_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtBwPrintLimit_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtColorPrintLimit_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtColorPrintLimit_ToolT"& _ 
                    "ip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtTemplateName_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtTemplateName_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtTotalPrintLimit_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FUserTemplateEdit_txtTotalPrintLimit_ToolT"& _ 
                    "ip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnCancel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnCancel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnCancel_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnCancel_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnOK As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnOK", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnOK_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_btnOK_ToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lblSetting_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lblSetting_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lblTemplateName_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lblTemplateName_A"& _ 
                    "cs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lnkHelp As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_lnkHelp", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_chkEnable_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_chkEnab"& _ 
                    "le_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblItem"& _ 
                    "_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOffTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOffTi"& _ 
                    "me_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOnTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblOnTim"& _ 
                    "e_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_lblTool"& _ 
                    "Tip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_LunchTime_ListLabe"& _ 
                    "l", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_chkEnable_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_chkEnable"& _ 
                    "_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblItem_A"& _ 
                    "cs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblPassword_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswo"& _ 
                    "rd_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswordRange As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblPasswor"& _ 
                    "dRange", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_lblToolTi"& _ 
                    "p", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_OverTime_ListLabel"& _ 
                    "", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint"& _ 
                    "_lblItem_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint"& _ 
                    "_lblToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_lblValidateDescription As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint"& _ 
                    "_lblValidateDescription", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_FaxPrint"& _ 
                    "_ListLabel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_"& _ 
                    "lblItem_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_"& _ 
                    "lblToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_lblValidateDescription As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_"& _ 
                    "lblValidateDescription", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_Permission_PcPrint_"& _ 
                    "ListLabel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_txbTemplateName_ToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_txbTemplateName_To"& _ 
                    "olTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_chkEnable_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_chkEnable_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_lblItem_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblOffTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_lblOffTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblOnTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_lblOnTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_lblToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList0_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List0_ListLabel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_chkEnable_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_chkEnable_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_lblItem_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblOffTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_lblOffTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblOnTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_lblOnTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_lblToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList1_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List1_ListLabel", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_chkEnable_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_chkEnable_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblItem_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_lblItem_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblOffTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_lblOffTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblOnTime_Acs As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_lblOnTime_Acs", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_lblToolTip As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_lblToolTip", resourceCulture)
        End Get
    End Property
    
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList2_ListLabel As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSetting"& _ 
                    "List2_ListLabel", resourceCulture)
        End Get
    End Property
End Module
End Namespace
