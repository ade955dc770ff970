Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableFaxSend_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrint_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnablePrintSend_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableScan_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsContext_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NdsTree_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_NtlmDomain_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ServerType_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_LimitAction_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_CommonMode_NoAuthPrintOn_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblAuthMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblAuthMode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblSetting_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblTemplateName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lblTemplateName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwPrint_Print_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_BwSend_Send_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorPrint_Print_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_ColorSend_Send_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableBox_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableCopy_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableFaxSend_lblValidateDescription", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
