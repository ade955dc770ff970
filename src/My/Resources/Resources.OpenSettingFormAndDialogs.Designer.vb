Option Strict On
Option Explicit On

Namespace My.Resources
    
    Partial Friend Module Resources
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNextFalse_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNe"& _ 
                        "xtFalse_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNextFalse_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNe"& _ 
                        "xtFalse_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNextTrue_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNe"& _ 
                        "xtTrue_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNextTrue_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionLogNearFullGoNe"& _ 
                        "xtTrue_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToBlack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToBlack_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToBlack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToBlack_Acs_"& _ 
                        "ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToColor_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToColor_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToColor_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionYesToColor_Acs_T"& _ 
                        "oolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOff_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOff_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOff_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOff_Acs_ToolTip"& _ 
                        "", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOn_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoAutoBoxCreateOn_Acs_ToolTip",  _ 
                        resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData1_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData1_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData2_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBioData2_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBoxName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBoxName", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBoxName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoBoxName_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoFeliCa() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoFeliCa", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoFeliCa_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoFeliCa_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdordoNotSynchronizedTrack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdordoNotSynchronizedTrack", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdordoNotSynchronizedTrack_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdordoNotSynchronizedTrack_ToolTip",  _ 
                        resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoSynchronizedTrack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoSynchronizedTrack", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoSynchronizedTrack_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoSynchronizedTrack_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoTypeA() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoTypeA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoTypeA_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoTypeA_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoUserName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoUserName", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoUserName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdoUserName_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_btnOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_lblPluginList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_lblPluginList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FPluginVersionInfo_ltvDllVersion_Col3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnOK_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnVersion_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_btnVersion_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblCopyRight() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblCopyRight", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblPluginList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblPluginList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblProductName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Version_FVersionInformation_lblProductName", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_ComboBoxPanel_cmbItem_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_ComboBoxPanel_cmbItem_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_LunchTimePanel_chkEnable_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_LunchTimePanel_chkEnable_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_OverTimePanel_chkEnable_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_OverTimePanel_chkEnable_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_OverTimePanel_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_OverTimePanel_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_TextBoxPanel_TextBox1_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_TextBoxPanel_TextBox1_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_WeeklyTimerPanel_chkEnable_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Library_GUI_ListPanel_WeeklyTimerPanel_chkEnable_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpBioDataSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSetti"& _ 
                        "ngForAuth_grpBioDataSelect", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpBioDataSelect_lblBioDataDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSetti"& _ 
                        "ngForAuth_grpBioDataSelect_lblBioDataDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpBioDataSelect_rdoBioData1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSetti"& _ 
                        "ngForAuth_grpBioDataSelect_rdoBioData1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpBioDataSelect_rdoBioData2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_DonuBkPh10Plugin_GUI_Main_Controls_FFileImportOptionSetti"& _ 
                        "ngForAuth_grpBioDataSelect_rdoBioData2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Cancel_Button() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Cancel_Button", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Cancel_Button_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Cancel_Button_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAddress_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAddress_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAddress_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAdmin_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAdmin_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAdmin_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAdmin_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAuthentication_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAuthentication_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAuthentication_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_chkAuthentication_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_grpLoadSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_grpLoadSetting", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_Label4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lblLoadFunction() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lblLoadFunction", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lblLoadOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lblLoadOption", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lnkHelp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_OK_Button() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_OK_Button", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_OK_Button_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_OK_Button_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs_ToolTip",  _ 
                        resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAddressLoadFromFile_Acs_ToolTip",  _ 
                        resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs_ToolTip",  _ 
                        resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAdminLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs_T"& _ 
                        "oolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs_Tool"& _ 
                        "Tip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Cancel_Button() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Cancel_Button", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Cancel_Button_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Cancel_Button_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAddress_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAddress_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAddress_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAdmin_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAdmin_Acs", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
