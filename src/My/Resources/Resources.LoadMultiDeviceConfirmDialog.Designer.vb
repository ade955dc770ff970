Option Strict On
Option Explicit On


Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAdmin_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAdmin_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAuthentication_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAuthentication_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAuthentication_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_chkAuthentication_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_grpLoadSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_grpLoadSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Label4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_Label4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lblLoadFunction() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lblLoadFunction", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lblLoadOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lblLoadOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_OK_Button() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_OK_Button", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_OK_Button_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_OK_Button_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAddressLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAdminLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_UI_LoadMultiDeviceConfirmDialog_rdoAuthenticationLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
