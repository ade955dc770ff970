Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadLatest_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadLatest_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadLatest_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadLatest_Acs_To" & _
                        "olTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadPrevious_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadPrevious_Acs" & _
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadPrevious_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_SelectSourceDevicePanel_rdoLoadPrevious_Acs" & _
                        "_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStart_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStart_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStart_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStart_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStop_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStop_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStop_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_btnStop_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblCopyFunctionList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblCopyFunctionList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lbllblSourceDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lbllblSourceDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_WriteStartPanel_lstDevice_Col8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnCancel_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnCancel_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnCancel_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnCancel_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnOK_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnOK_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnOK_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_btnOK_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_chkSave_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_chkSave_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_chkSave_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_chkSave_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblAdminPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblAdminPasswordConf_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblAdminPasswordConf_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblDeviceAddr() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblDeviceAddr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblGroup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblIPAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblIPAddress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblModel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblModel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblSysname() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblSysname", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_txtPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_txtPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FAdminPassword_txtPasswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_FCommonProgress_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnDown_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnDown_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnDown_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnDown_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnSet_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnSet_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnSet_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnSet_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUnset_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUnset_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUnset_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUnset_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUp_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUp_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUp_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_btnUp_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_lblList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_lblList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_CommonForm_ListColumnSetting_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnC" & _
                        "ancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnC" & _
                        "ancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnDetailSetting_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnDe" & _
                        "tailSetting_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnDetailSetting_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnDe" & _
                        "tailSetting_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnNext() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnNe" & _
                        "xt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnNext_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnNe" & _
                        "xt_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnPasswordConfirm_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnPa" & _
                        "sswordConfirm_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnPasswordConfirm_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_btnPa" & _
                        "sswordConfirm_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdd" & _
                        "ress_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAddress_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdd" & _
                        "ress_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdminMode_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdm" & _
                        "inMode_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdminMode_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAdm" & _
                        "inMode_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAuthentication_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAut" & _
                        "hentication_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAuthentication_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_chkAut" & _
                        "hentication_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_cmbGroupName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_cmbGrou" & _
                        "pName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_cmbModelName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_cmbModel" & _
                        "Name_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_grpAccessPermissionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_grpAcce" & _
                        "ssPermissionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblAdminPassword_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblAdmi" & _
                        "nPassword_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblAdminPasswordConfirm_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblAdmi" & _
                        "nPasswordConfirm_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblGroupname_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblGrou" & _
                        "pname_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblHostAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblHost" & _
                        "Address_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblModelName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblMode" & _
                        "lName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblRegistName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lblRegi" & _
                        "stName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_lnkHelp" & _
                        "", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtAdminPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtAdmi" & _
                        "nPassword_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtAdminPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_DeviceManagement_AccessControl_AccessControlFileEdit_txtAdmi" & _
                        "nPasswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
