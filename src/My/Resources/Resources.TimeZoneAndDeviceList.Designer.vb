Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_NonAuthPrint_Off() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_NonAuthPrint_Off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_NonAuthPrint_On() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_NonAuthPrint_On", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus10() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus11() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus12() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus9() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Minus9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus10() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus11() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus12() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus9() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_TimeZone_Plus9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_UserWorkwithTrack_Off() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_UserWorkwithTrack_Off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_UserWorkwithTrack_On() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_UserWorkwithTrack_On", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Permission() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Permission", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_SuperRestoreWaning() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_SuperRestoreWaning", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Hour() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Hour", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Hours() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Hours", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Minute() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Minute", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Minutes() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_TimeoutExpression_Minutes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Fri() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Fri", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Mon() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Mon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Sat() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Sat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Sun() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Sun", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Thu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Thu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Tue() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Tue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Week_Wed() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Week_Wed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppBackup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppBackup_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppBackup_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppCopy() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppCopy_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppCopy_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppFont() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppFont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppFont_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppFont_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppLog() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppLog", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppLog_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnAppLog_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnBackupUtility_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnBackupUtility_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnBackupUtility_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnBackupUtility_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnFontUtility_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnFontUtility_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnFontUtility_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnFontUtility_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnListviewOption_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnListviewOption_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnListviewOption_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnSelectDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnSelectDevice_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnSelectDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_btnSelectDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmBackupUtility_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmBackupUtility_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmFontDownload_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmFontDownload_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmSelectDevice_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_ctmSelectDevice_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_lstDevice_Col8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuBackUtility_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuBackUtility_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDevice_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDevice_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceChangePassword_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceChangePassword_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceDateTimeChange_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceDateTimeChange_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceLoad_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceLoad_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceNetworkClear_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceNetworkClear_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceSeparator_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuDeviceSeparator_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuExternalTool_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuExternalTool_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuFontUtility_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuFontUtility_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuTool_mnu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuTool_mnu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuToolSepartor_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MainDeviceList_mnuToolSepartor_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_cmbHour_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_cmbHour_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_cmbMiniute_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_cmbMiniute_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_grpDatetimeSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_grpDatetimeSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblAdminPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblDate_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblDate_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblGroupName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblGroupName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblHostAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblHostAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lbllblSysName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lbllblSysName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblMfpCurrentDatetime() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblMfpCurrentDatetime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblModelName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblModelName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblRegistName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblRegistName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTimeUnitHours() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_MfpList_MfpOperation_FChangeDateTime_lblTimeUnitHours", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
