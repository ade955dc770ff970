Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorInput() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorIP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorListColumnCannotAllClear() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorListColumnCannotAllClear", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNetworkDisable() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNetworkDisable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNoLastAccessData() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNoLastAccessData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNoSearchSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorNoSearchSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorPasswordMismatch() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorPasswordMismatch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorRequired() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorRequired", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorUpdateIP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ErrorUpdateIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ModelNotMatch() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ModelNotMatch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Confirm() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Confirm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Fails() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Fails", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_GetFails() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_GetFails", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Success() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_Success", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_WarningRestart() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_NetworkSetting_WarningRestart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressConfirmAdmin() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressConfirmAdmin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressSearch() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressSearch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressWriteWithPercent() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_ProgressWriteWithPercent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_RegistrationAlert() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_RegistrationAlert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_WaitingStart() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_WaitingStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Common_WarningForVersionup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Common_WarningForVersionup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_ERROR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_TRACKACCOUNT() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_TRACKACCOUNT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_TRACKPASSWORDONLY() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_TRACKPASSWORDONLY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_USERANDTRACK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_USERANDTRACK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_USERONLY() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_AUTHMODE_USERONLY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_DEFAULT() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_DEFAULT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_DEFAULT_NAME() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_DEFAULT_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_ENABLE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_ENABLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_NOTPERMISSION() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_NOTPERMISSION", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_NOTSUPPORT() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_NOTSUPPORT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_PERMISSION_NO() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_PERMISSION_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_PERMISSION_YES() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_PERMISSION_YES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_AUTOIP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_AUTOIP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_OFF() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_ON() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_REGISTERD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SELECT_REGISTERD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SHOWLIST_OFF() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SHOWLIST_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SHOWLIST_ON() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SHOWLIST_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SSL_OFF() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SSL_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SSL_ON() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_SSL_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_UPDATE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_UPDATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_WEEKLYTIMER_NOTLIMIT() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Const_LABEL_WEEKLYTIMER_NOTLIMIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_EnableBlackOnly() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_EnableBlackOnly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_EnableColorBlack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_EnableColorBlack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FaxOnly() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FaxOnly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_all() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_all", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_bin() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_bin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_csv() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_csv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_ldf() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_ldf", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_notes() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_notes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_psa() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_psa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Filter_txt() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Filter_txt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableColorPrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableColorPrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableColorSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableColorSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableMonoPrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateEdit_EnableMonoPrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_COLOR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_COLOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_LIMIT_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_LIMIT_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_MONO() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_MONO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_MONO_COLOR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_MONO_COLOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_TOTAL() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FTrackTemplateList_TOTAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableAuthDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableAuthDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableColorPrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableColorPrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableColorSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableColorSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableCopy() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableFaxSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableFaxSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableMobilePrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableMobilePrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableMonoPrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableMonoPrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnablePrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnablePrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnablePrintSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnablePrintSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableScan() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableScan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableScanToUSBSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableScanToUSBSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableUsbRead() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableUsbRead", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableWebBrowser() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_EnableWebBrowser", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_ScanAddressManualInput() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateEdit_ScanAddressManualInput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_COLOR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_COLOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_DisEnableAll() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_DisEnableAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableAll() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableCopy() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableCopy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableFaxSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableFaxSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableLimit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableLimit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnablePrint() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnablePrint", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnablePrintSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnablePrintSend", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableScan() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_EnableScan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_LIMIT_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_LIMIT_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_MONO() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_MONO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_MONO_COLOR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_MONO_COLOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_TOTAL() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_FUserTemplateList_TOTAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_HeaderText_Function() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_HeaderText_Function", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_HeaderText_Setting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_HeaderText_Setting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_NOT_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_NOT_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_SERVER() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_AUTH_SERVER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_CONNECT() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_CONNECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_INTERUPTED() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_INTERUPTED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_LOGIN() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_LOGIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_NONE() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_OTHER() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_IExecutableTask_ErrorCode_OTHER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_LunchTimeDisable() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_LunchTimeDisable", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_NoAccess() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_NoAccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_NonPermission() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_NonPermission", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Not_Admin() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Not_Admin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_ListOn_Off() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_ListOn_Off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Message_Parameter_ListOn_On() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Message_Parameter_ListOn_On", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
