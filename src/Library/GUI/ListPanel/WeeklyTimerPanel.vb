' A user control that edits one weekly timer setting, its enable flag plus on and off times as
' hour and minute, and reports each edit. The owner calls SetValue before the control loads,
' because the Load handler reads the setting through updateDisplay. Every change handler writes
' the control's value back into the same shared setting object as a string and raises
' OnDataChanged with that object, so the listener receives the edited instance itself rather than
' a separate result.
Imports DRADEVIO.bt.psa.v2.DataObject
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
Public Class WeeklyTimerPanel

    Dim m_WeeklyTimerSetting As Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting
    Dim m_ListItemDefine As WeeklyTimerListItem

    ' Event Handler
    Public Event OnDataChanged(ByVal _WeeklyTimerSetting As Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting)

    ''' <summary>
    ''' Fills the controls from the setting once the control loads; the setting must already be
    ''' assigned through SetValue, or updateDisplay fails on the unset field.
    ''' </summary>
    Private Sub WeeklyTimerPanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CFormUtility.AddColonMark(Me.Controls, lblToolTip)

        updateDisplay()

    End Sub

    ''' <summary>
    ''' Only stores the references and does not refresh the controls, so a setting passed here shows
    ''' on screen only if this runs before Load.
    ''' </summary>
    Public Sub SetValue(targetObject As Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting, _ListItemDefine As WeeklyTimerListItem)
        m_ListItemDefine = _ListItemDefine
        Me.m_WeeklyTimerSetting = targetObject
    End Sub

    Public Sub ItemLabelText(text As String)
        Me.lblItem_Acs.Text = text
    End Sub

    Public Sub ToolTipsText(text As String)
        Me.lblToolTip.Text = text
    End Sub

    '----------------------------------------------------------------
    ' updateDisplay
    '----------------------------------------------------------------
    ' Display All items belong to Weekly Timer Plugin information
    '
    ' Parameters
    '
    '----------------------------------------------------------------
    Private Sub updateDisplay()

        ' Enable is parsed as a Boolean, so it must read True or False in any letter case; each
        ' stored hour and minute must lie within its numeric control's Minimum and Maximum, or
        ' assigning Value throws. Assigning a different value here fires the matching change
        ' handler below, which writes it back and raises OnDataChanged during load.
        chkEnable_Acs.Checked = Convert.ToBoolean(m_WeeklyTimerSetting.Enable)
        nudOntimeHH.Value = Convert.ToDecimal(m_WeeklyTimerSetting.OnTime.Hour)
        nudOntimeMM.Value = Convert.ToDecimal(m_WeeklyTimerSetting.OnTime.Minute)
        nudOfftimeHH.Value = Convert.ToDecimal(m_WeeklyTimerSetting.OffTime.Hour)
        nudOfftimeMM.Value = Convert.ToDecimal(m_WeeklyTimerSetting.OffTime.Minute)
        ' Set directly because CheckedChanged fires only when Checked actually changes, so a
        ' setting that matches the checkbox's starting state would otherwise leave the panel's
        ' enabled state untouched.
        pnlTimerSetting.Enabled = chkEnable_Acs.Checked

    End Sub

    Private Sub chkEnable_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable_Acs.CheckedChanged

        ' Convert.ToString of a Boolean stores the text True or False, which updateDisplay can
        ' parse back.
        m_WeeklyTimerSetting.Enable = Convert.ToString(chkEnable_Acs.Checked)
        pnlTimerSetting.Enabled = chkEnable_Acs.Checked
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOfftimeHH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOfftimeHH.ValueChanged
        m_WeeklyTimerSetting.OffTime.Hour = Convert.ToString(nudOfftimeHH.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOfftimeMM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOfftimeMM.ValueChanged
        m_WeeklyTimerSetting.OffTime.Minute = Convert.ToString(nudOfftimeMM.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOntimeHH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOntimeHH.ValueChanged
        m_WeeklyTimerSetting.OnTime.Hour = Convert.ToString(nudOntimeHH.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOntimeMM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOntimeMM.ValueChanged
        m_WeeklyTimerSetting.OnTime.Minute = Convert.ToString(nudOntimeMM.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    ''' <summary>
    ''' Key release repeats the ValueChanged write, so key presses in the box also push its current
    ''' Value into the setting and notify the listener.
    ''' </summary>
    Private Sub nudOntimeHH_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOntimeHH.KeyUp
        m_WeeklyTimerSetting.OnTime.Hour = Convert.ToString(nudOntimeHH.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOntimeMM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOntimeMM.KeyUp
        m_WeeklyTimerSetting.OnTime.Minute = Convert.ToString(nudOntimeMM.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOfftimeHH_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOfftimeHH.KeyUp
        m_WeeklyTimerSetting.OffTime.Hour = Convert.ToString(nudOfftimeHH.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub

    Private Sub nudOfftimeMM_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nudOfftimeMM.KeyUp
        m_WeeklyTimerSetting.OffTime.Minute = Convert.ToString(nudOfftimeMM.Value)
        RaiseEvent OnDataChanged(m_WeeklyTimerSetting)
    End Sub
End Class
End Namespace
