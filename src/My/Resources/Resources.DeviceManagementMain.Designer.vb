Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnSelect" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnSelect" &
                        "_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnUnselect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnUnselect" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnUnselect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_btnUnselect" &
                        "_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_ctmSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_ctmSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_ctmUnelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_ctmUnelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lblDeviceLi" &
                        "st_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lblTopDescr" &
                        "iption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendDeviceFromAccessControlFile_lstDevice_C" &
                        "ol6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOpenFile_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOpenFile_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOpenFile_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_btnOpenFile_AcsD_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_grpSelectMethod() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_grpSelectMethod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblFileName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblFileName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblTopDescription1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblTopDescription1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblTopDescription2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lblTopDescription2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoNewFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoNewFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoNewFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoNewFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoOpenFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoOpenFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoOpenFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_rdoOpenFile_Acs_ToolTip" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_txtFileName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDevice_txtFileName_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbGroupName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbGroupName_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbMarketArea_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbMarketArea_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbModelName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_cmbModelName_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblGroupName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblGroupName_Acs" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblMarketArea_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblMarketArea_Ac" &
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblModelName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblModelName_Acs" &
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblRegisterName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblRegisterName_A" &
                        "cs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lblTopDescriptio" &
                        "n", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_txtModelName_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_txtModelName_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_txtRegisterName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAppendLocalFileDeviceRegist_txtRegisterName_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblMacAddressValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblMacAddressValue_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblModelNameValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblModelNameValue_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblSourceIPValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FAutoIpSetting_lblSourceIPValue_No", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendbySearch_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendbySearch_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendbySearch_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendbySearch_AcsD_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendFromAccessControlFile_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendFromAccessContr" &
                        "olFile_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendFromAccessControlFile_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendFromAccessContr" &
                        "olFile_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendLocalFile_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendLocalFile_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendLocalFile_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendLocalFile_AcsD_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendManual_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendManual_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendManual_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnAppendManual_AcsD_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnDelete_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnDelete_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnDelete_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnDelete_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnListviewOption_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnListviewOption_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnListviewOption_AcsD_T" &
                        "oolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnModify_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnModify_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnModify_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_btnModify_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_ctmEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_ctmEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_ctmRemove() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_ctmRemove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col9() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FDeviceManagementMain_lstDevice_Col9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnAdminPasswordConfirm_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnAdminPasswordCon" &
                        "firm_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnAdminPasswordConfirm_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnAdminPasswordCon" &
                        "firm_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_FEditDeviceManagementInfo_btnCancel", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
