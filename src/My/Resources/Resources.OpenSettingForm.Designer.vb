Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList3_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList3_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList4_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList4_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList5_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList5_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_chkEnable_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_chkEnable_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblItem_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_lblItem_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblOffTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_lblOffTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblOnTime_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_lblOnTime_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_lblToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_lblToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerSettingList6_ListLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FWeeklyTimerTemplateEdit_WeeklyTimerS" &
                        "ettingList6_ListLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnCancel_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnCancel_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnCancel_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnCancel_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnOK_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnOK_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnOK_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnOK_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateAdd_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateAdd_AcsD_ToolT" &
                        "ip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateEdit_AcsD_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_btnTempateRemove_Acs_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblIPTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblIPTemplateList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblWeeklyTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lblWeeklyTemplateList_Ac" &
                        "s", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingAdminForm_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthSettingDefault_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthSettingDefault_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthSettingDefault_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthSettingDefault_Acs_Too" &
                        "lTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateAdd_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateAdd_AcsD_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateEdit_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateEdit_AcsD_ToolT" &
                        "ip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateRemove_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateRemove_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateRemove_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnAuthTempateRemove_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnSelect_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnSelect_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnSelect_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_btnSelect_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkAutoBoxCreateOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkAutoBoxCreateOn_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkAutoBoxCreateOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkAutoBoxCreateOn_Acs_ToolTi" &
                        "p", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkDefaultAutoApply_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkDefaultAutoApply_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkDefaultAutoApply_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkDefaultAutoApply_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkTemplateAutoApply_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkTemplateAutoApply_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkTemplateAutoApply_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_chkTemplateAutoApply_Acs_Tool" &
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpAutoMakeBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpAutoMakeBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBioDataSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBioDataSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncBlackOnlyToYes() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncBlackOnlyToYes", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncConvUserSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncConvUserSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncYesToColor() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpBulkFuncYesToColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpCardTypeSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpCardTypeSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpLogOptionBox() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_grpLogOptionBox", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemCardType() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemCardType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemPlginName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemPlginName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_Label1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_Label1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblAuthListView_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblAuthListView_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblBioDataDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblBioDataDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblCardTypeDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblCardTypeDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblFuctionDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblFuctionDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblFuctionUserSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblFuctionUserSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblICCardPluginListView_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblICCardPluginListView_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblInfomation() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblInfomation", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblTrackTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblTrackTemplateList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblUserTemplateList_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lblUserTemplateList_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToNo_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToNo" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToNo_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToNo" &
                        "_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToYes_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToYes" &
                        "_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToYes_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_rdo_BulkFunctionBlackOnlyToYes" &
                        "_Acs_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
