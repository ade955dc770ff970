' Exposes localized strings as read-only properties, each of which hands one fixed key to the
' shared ResourceManager along with the shared resourceCulture. The keys fall into families by
' their middle segment (FAuthTemplateEdit, FIPFilterRangeEdit, FIPFilterTemplateEdit,
' FTrackTemplateEdit), and each family lists its entries by the control-style suffix after that
' segment. No property keeps a value of its own, so every read is a fresh lookup and follows
' whatever culture resourceCulture names at that moment. The only link between a property and its
' stored text is the key literal, which repeats the property name; the compiler checks neither.
Namespace My.Resources

Partial Friend Module Resources

    ''' <summary>
    ''' ResourceManager.GetString(name, culture) searches the resource set for the given culture,
    ''' then its parent cultures, then the neutral resources, and returns Nothing if no level holds
    ''' the key. For example, with resourceCulture set to fr-FR, it tries fr-FR, then fr, then the
    ''' neutral entry. If resourceCulture is Nothing, the lookup uses the thread's current UI
    ''' culture instead.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblItem_Acs() As String
        Get
            ' The literal must match the stored entry exactly, and ResourceManager compares keys
            ' case-sensitively unless IgnoreCase is set. Renaming the property leaves this string
            ' as it is, and editing the string leaves the property as it is. A mismatch still
            ' compiles and only shows at run time, as Nothing.
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblItem_Acs", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Each setting in this family has the same four suffixes: lblItem_Acs, lblToolTip,
    ''' lblValidateDescription and ListLabel. If a getter exists but its entry does not, the getter
    ''' returns Nothing. If a getter is missing, callers fail to compile. So adding a setting means
    ''' adding both the entries and the getters.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The ValidateDescription key sits under the same EnablePrintSend segment as its siblings, so
    ''' moving a setting means changing all four literals together.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblValidateDescription() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_lblValidateDescription", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' ListLabel is the only suffix in this set without the lbl prefix. It is part of the key and
    ''' must stay written exactly this way.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_ListLabel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnablePrintSend_ListLabel", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The EnableScan keys repeat the EnablePrintSend pattern and differ only in that segment. Each
    ''' getter still points at its own entry, so the two settings never share text.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblItem_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblItem_Acs", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The tooltip text for EnableScan is looked up separately from the one for EnablePrintSend,
    ''' even when both hold the same wording in a given culture.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblValidateDescription() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_lblValidateDescription", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_ListLabel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_PublicUserSetting_FunctionLimit_EnableScan_ListLabel", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The TrackWithAuthentication keys leave out the PublicUserSetting_FunctionLimit segments and
    ''' so sit one level higher in the key. The literal must keep exactly the segments it has, or
    ''' the lookup misses.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblItem_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblItem_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblValidateDescription() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_lblValidateDescription", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_ListLabel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_TrackWithAuthentication_ListLabel", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This family spells the control segment txbTemplateName, while the other families use
    ''' txtTemplateName. Each spelling is bound to its own entry, so neither can be changed to match
    ''' the other without also renaming the stored key.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_txbTemplateName_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_txbTemplateName_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This key has no trailing suffix, so it names a separate entry from any suffixed key that
    ''' starts the same way.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_txtAuthMode() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FAuthTemplateEdit_txtAuthMode", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This bare family key, with no control segment, is distinct from every suffixed key below it.
    ''' A missing entry here returns Nothing just as it does for the suffixed keys.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnCancel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnCancel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnCancel_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnCancel_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This family writes btnOk, while FIPFilterTemplateEdit and FTrackTemplateEdit write btnOK.
    ''' With the default case-sensitive lookup these are different keys, so each literal must keep
    ''' its own casing.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnOk() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnOk", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnOk_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_btnOk_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The StartIP and EndIP entries come in matching pairs (_Acs and Comment), plus a tooltip for
    ''' each text field. Each half of a pair is looked up on its own, so a culture can localize one
    ''' and fall back to neutral text for the other.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblEndIP_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblEndIP_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblEndIPComment() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblEndIPComment", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblStartIP_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblStartIP_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblStartIPComment() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lblStartIPComment", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Each family has its own lnkHelp key, so the help text for one dialog family can differ from
    ''' another's in the same culture.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lnkHelp() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_lnkHelp", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_txtEndIP_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_txtEndIP_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_txtStartIP_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterRangeEdit_txtStartIP_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This bare key for the FIPFilterTemplateEdit family is separate from the FIPFilterRangeEdit
    ''' keys above, even though both share the FIPFilter prefix.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The AcsD suffix is not the same as Acs. A getter ending in _AcsD reads only the entry stored
    ''' under _AcsD, and its _ToolTip partner appends to that full key.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnAdmissionEdit_AcsD_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnCancel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnCancel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnCancel_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnCancel_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The key keeps the spelling Adminssion. Because the lookup is literal, rewriting it here
    ''' without renaming the stored entry would make this getter return Nothing.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearAdminssion_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Rejection keys mirror the Admission keys control by control. Each side has its own
    ''' entries, so the two sides can be edited independently.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearRejection_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearRejection_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearRejection_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnClearRejection_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnOK() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnOK", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnOK_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnOK_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_btnRejectionEdit_AcsD_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The checkbox keys carry both _Acs and _Acs_ToolTip forms, and the tooltip key extends the
    ''' full _Acs key rather than the bare control name.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkAdmissionRangeEnable_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_chkRejectionRangeEnable_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' System.String and String are the same type in Visual Basic. The mixed spellings across these
    ''' signatures change nothing for callers.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_grpAdmissionRange() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_grpAdmissionRange", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_grpRejectionRange() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_grpRejectionRange", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lblTemplateName_Acs() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lblTemplateName_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lnkHelp() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lnkHelp", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Col0 and Col1 are separate keys for the same list, numbered from zero. Adding another needs
    ''' its own entry and its own getter with the next number.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col0() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col0", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col1() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstAdmissionRange_Col1", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Rejection list uses the same Col0 and Col1 numbering as the Admission list but reads its
    ''' own entries.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstRejectionRange_Col0() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstRejectionRange_Col0", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstRejectionRange_Col1() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_lstRejectionRange_Col1", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_txtTemplateName_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FIPFilterTemplateEdit_txtTemplateName_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This bare key for the FTrackTemplateEdit family follows the same pattern as the other
    ''' families' bare keys.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnCancel() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnCancel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnCancel_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnCancel_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnOK() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnOK", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnOK_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_btnOK_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The Bw, Color and TotalCounter checkbox keys each come as an _Acs and _Acs_ToolTip pair.
    ''' TotalCounter is spelled differently from the Total used by the label and text-field keys
    ''' later in this family, and each spelling stays tied to its own entry.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitBw_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitBw_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitBw_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitBw_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitColor_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitColor_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitColor_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitColor_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitTotalCounter_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitTotalCounter_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitTotalCounter_Acs_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_chkLimitTotalCounter_Acs_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The digits in GroupBox1 to GroupBox3 are part of the keys. Whichever control a caller sets
    ''' from GroupBox2 gets that entry's text, regardless of where the control sits on screen.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox1() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox1", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox2() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox2", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox3() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_GroupBox3", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblBw() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblBw", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The MaxLength entries come back as String, not as a number. Any caller that needs a length
    ''' must convert the text itself, and must handle Nothing when the entry is absent for every
    ''' culture level.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblBwPrintLimitMaxLength() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblBwPrintLimitMaxLength", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblColor() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblColor", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblColorPrintLimitMaxLength() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblColorPrintLimitMaxLength", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblFunctionLimit_Acs() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblFunctionLimit_Acs", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' This key and lblFunctionLimit_Acs are two distinct entries, so a caller chooses between the
    ''' two texts by which property it reads.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblFunctionLimitOverV50_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblFunctionLimitOverV50_Acs", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblLimitColLabel() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblLimitColLabel", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblNecessary() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblNecessary", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTemplateName_Acs() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTemplateName_Acs", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' lblTotal and lblTotalPrintLimitMaxLength follow the same pair pattern as the Bw and Color
    ''' labels above.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTotal() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTotal", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTotalPrintLimitMaxLength() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lblTotalPrintLimitMaxLength", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lnkHelp() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_lnkHelp", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' Each TabPage key has a matching _ToolTip key that extends it. The digit is part of the key,
    ''' so renumbering tabs means renaming both entries and both getters.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage1() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage1", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage1_ToolTip() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage1_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage2() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage2", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage2_ToolTip() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage2_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage3() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage3", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage3_ToolTip() As System.String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_TabPage3_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' The three PrintLimit tooltip keys (Bw, Color, Total) match the three label pairs in this
    ''' family. Each is read independently, so one can be localized while another falls back to
    ''' neutral text.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtBwPrintLimit_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtBwPrintLimit_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtColorPrintLimit_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtColorPrintLimit_ToolTip", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtTemplateName_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtTemplateName_ToolTip", resourceCulture)
        End Get
    End Property

    ''' <summary>
    ''' A new entry added to the resource store has no accessor until a getter with the identical
    ''' key literal is written in this module. Until then it can only be read through
    ''' ResourceManager.GetString directly.
    ''' </summary>
    Friend ReadOnly Property DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtTotalPrintLimit_ToolTip() As String
        Get
            Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Core_Options_Template_FTrackTemplateEdit_txtTotalPrintLimit_ToolTip", resourceCulture)
        End Get
    End Property
End Module
End Namespace
