Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtIP_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtIP_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtRegisterName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtRegisterName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnEdit_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnImport_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnImport_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnImport_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnImport_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnNew_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnNew_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnNew_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnNew_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnRemove_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnSaveAs_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnSaveAs_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnSaveAs_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_btnSaveAs_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lblTopDiscription_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lblTopDiscription_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_lstAccessList_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuAppend_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuAppend_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuDelete_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuDelete_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuEdit_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileList_mnuEdit_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKey_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblCryptoKeyComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblCryptoKeyComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditCryptoKeyComment() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditCryptoKeyComment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditPasssword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditPasssword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblEditPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblPasssword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblPasssword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lblPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtEditPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtEditPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtEditPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtEditPasswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputCryptoKeyWithConfirm_txtPasswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FInputEditPassword_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_chkLimitCancel_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_chkLimitCancel_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_chkLimitCancel_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_chkLimitCancel_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lblLimitCancel_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lblLimitCancel_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lblPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lblPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_txtLimitCancelPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_txtLimitCancelPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_FOpenAccessControlFile_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnListviewOption_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnListviewOption_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnListviewOption_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnListviewOption_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnSelectDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnSelectDevice_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnSelectDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnSelectDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnUnselect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnUnselect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnUnselect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_btnUnselect_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_ctmSelect_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_ctmSelect_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_ctmUnselect_cmu() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_ctmUnselect_cmu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_SelectDevice_lstDevice_Col0", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
