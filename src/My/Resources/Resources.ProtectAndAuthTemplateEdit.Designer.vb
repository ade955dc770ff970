Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_cmbTimeOut_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_cmbTimeOut_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblConfirmPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblConfirmPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblDescription2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblDescription2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblPasswordDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblPasswordDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblTimeout_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lblTimeout_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOff_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOff_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOff_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOff_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOn_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_rbtProtectOn_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_txtPasswordRetype_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectInitialSetting_txtPasswordRetype_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_cmbTimeOut_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_cmbTimeOut_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblConfirmPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblConfirmPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblPasswordDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblPasswordDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblTimeout_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lblTimeout_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_txtPasswordRetype_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FProtectOn_txtPasswordRetype_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblDesciption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblDesciption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblMessage() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_PasswordLock_FUnLock_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_GroupBox2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_GroupBox2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_grpMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_grpMode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_grpTrack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_grpTrack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_RadioButton3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_RadioButton3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_RadioButton4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_RadioButton4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoAccount_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoAccount_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoAccount_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoAccount_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoPassword_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoPassword_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoTRACK_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoTRACK_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoTRACK_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoTRACK_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSER_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSER_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSER_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSER_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateAddOption_rdoUSERTRACK_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMax() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMax", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMin() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblMin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AssignedAuthUser_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_AuthType_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ListOn_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_PublicUser_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_ActiveDirectoryDomain_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_lblValidateDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableBox_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblValidateDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Option_Template_FAuthTemplateEdit_AuthMode_ServerSetting_FunctionLimit_EnableCopy_lblValidateDescription", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
