Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85159() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85159", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85160() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85161() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85161", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85162() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85162", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85163() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85163", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85164() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85164", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85165() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85165", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85166() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85166", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85167() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85167", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85168() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85168", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85169() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85169", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85170() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85171() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85171", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85172() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85172", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85173() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85173", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85174() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85174", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85175() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85175", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85176() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85176", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85177() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85177", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85178() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85178", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85179() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85179", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85180() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85181() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85181", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85182() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85183() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85183", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85184() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85184", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85185() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85185", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85186() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85186", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85187() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85187", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85188() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85188", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85189() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85189", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85190() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85191() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85191", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85192() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85192", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85193() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85193", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85194() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85194", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85195() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85195", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85196() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85196", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85197() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85197", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85198() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85198", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85199() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85199", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85200() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85200", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85201() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85201", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85202() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85202", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85251() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85251", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85252() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85252", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85256() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85256", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85257() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85257", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85260() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85260", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85261() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85261", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85263() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85263", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85264() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85264", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85265() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85265", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85268() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85268", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85269() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85269", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85282() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85282", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85283() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85283", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85284() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85284", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85285() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85285", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85286() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85286", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85287() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85287", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85288() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85288", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85289() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85289", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85300() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85300", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85301() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85301", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85302() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85302", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_85303() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_85303", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnClose_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnClose_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnClose_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnClose_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnShowLogFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnShowLogFile_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnShowLogFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_btnShowLogFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_CompleteWizardPanel_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnBack() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnBack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnNext_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_btnNext_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lblDeviceList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lblDeviceList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lblTopDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lblTopDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col8() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectDestinationDevicePanel_lstDevice_Col8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_btnNext_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_ConnectSourceDevicePanel_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnBack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnBack_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnNext_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_btnNext_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAddress_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAddress_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAddress_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAuth_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAuth_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAuth_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_BulkCopy_GUI_FunctionSelectPanel_chkAuth_Acs_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
