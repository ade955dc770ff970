Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControl_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControl_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControlNew_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControlNew_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControlOpen_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuAcccessControlOpen_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatch_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatch_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchCopy_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchCopy_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenance_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenance_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceAddress_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceAddress_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceTrack_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceTrack_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceTrackPassword_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceTrackPassword_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceUser_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchMaintenanceUser_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchSetting_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuBatchSetting_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDevice_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDevice_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceGroupEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceGroupEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceList_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceList_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceNetworkSetup_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceNetworkSetup_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceRegist_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuDeviceRegist_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuFile_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuFile_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuFileExit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuFileExit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelp_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelp_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpHelp_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpHelp_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpSeparator_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpSeparator_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpVersion_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuHelpVersion_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuOther_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuOther_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplate_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplate_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateAuthsetting_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateAuthsetting_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateAuthUser_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateAuthUser_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateIpFilter_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateIpFilter_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateSeparator_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateSeparator_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateTrack_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateTrack_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateWeeklyTimer_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuTemplateWeeklyTimer_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolLdap_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolLdap_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolOption_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolOption_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolPasswordLock_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuToolPasswordLock_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindow_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindow_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowCascade_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowCascade_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWIndowHorizontal_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWIndowHorizontal_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowTile_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowTile_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowVertical_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_mnuWindowVertical_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbDeviceManagement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbDeviceManagement", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbDeviceManagement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbDeviceManagement_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbMainHome() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbMainHome", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbMainHome_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbMainHome_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbNetworkSetup_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Main_MDIMain_tbbNetworkSetup_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_AddressCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_AddressCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_CompleteWizardPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_CompleteWizardPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_ConnectDestinationDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_ConnectDestinationDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_ConnectSourceDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_ConnectSourceDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_FunctionSelectPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_FunctionSelectPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_SelectDestinationDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_SelectDestinationDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_SelectSourceDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_SelectSourceDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_WriteProcessing() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_WriteProcessing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_WriteStartPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_Title_WriteStartPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_TrackCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_TrackCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_UserCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_UserCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_WriteStart_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_BulkCopy_WriteStart_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Address() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Address", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Administrator() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Administrator", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Auth() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Auth", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_BulkCopy_NonSSL() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_BulkCopy_NonSSL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Back() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Back", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Back_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Back_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Cancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Cancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Cancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Cancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Finish() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Finish", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Next() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Next", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Next_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Button_Next_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_Error() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_Error", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_RegistLocalFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_RegistLocalFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_Success() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_Complete_Success", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmClear() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmClear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectNotSupport() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectNotSupport", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmConnectOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDelete() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDelete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDeleteDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDeleteDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDiscard() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmDiscard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmForDeleteCache() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmForDeleteCache", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmForVersionup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmForVersionup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmSelectDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmSelectDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmSelectFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmSelectFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmStartDeviceSearch() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmStartDeviceSearch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateDevicePassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateDevicePassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateDeviceTime() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateDeviceTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateIP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ConfirmUpdateIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotFoundCommonLibrary() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotFoundCommonLibrary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotFoundExternalApp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotFoundExternalApp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotGetDeviceTime() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotGetDeviceTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotLoadDLL() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotLoadDLL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOpenFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOpenFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchCopy() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchCopyDeviceNone() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchCopyDeviceNone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchFunction() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchFunction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchMaintenance() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateBatchMaintenance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateDeviceManagement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateDeviceManagement", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateDeviceManagement_Ex() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotOperateDeviceManagement_Ex", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotSaveFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotUpdateDevicePassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotUpdateDevicePassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotUpdateDeviceTime() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorCannotUpdateDeviceTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConfirmAdminExist() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConfirmAdminExist", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConfirmSsl() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConfirmSsl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConflictedAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorConflictedAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorDecipher() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorDecipher", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorDecrypto() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorDecrypto", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
