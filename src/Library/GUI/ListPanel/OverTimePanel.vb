' Edits an over-time setting object in place: a checkbox toggles its Enable flag and a password
' box edits its Password, and each edit raises OnDataChanged with that same object. SetValue
' supplies the object, and it must do so before the Load handler fills the controls.
Imports DRADEVIO.bt.psa.v2.DataObject.Device
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Public Class OverTimePanel


    'OnDataChangedイベントを公開
    Public Event OnDataChanged(ByVal _OverTime As AdminSetting.Permanent.Parameter.COverTime)

    Private m_OverTime As AdminSetting.Permanent.Parameter.COverTime
    Private m_ListItemDefine As OverTimeListItem

    Public Sub New()
        InitializeComponent()
        ' Load is attached by hand here instead of through Handles, so updateDisplay runs when the
        ' panel first loads.
        AddHandler Me.Load, AddressOf OverTimePanel_Load
    End Sub

    Public Sub SetValue(ByVal targetObject As AdminSetting.Permanent.Parameter.COverTime, ByVal _ListItemDefine As OverTimeListItem)
        m_ListItemDefine = _ListItemDefine
        m_OverTime = targetObject
    End Sub

    ''' <summary>
    ''' SetValue must be called before Load, because updateDisplay reads m_OverTime with no null
    ''' check.
    ''' </summary>
    Private Sub OverTimePanel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CFormUtility.AddColonMark(Me.Controls, Me.lblToolTip)
        updateDisplay()
    End Sub

    Private Sub updateDisplay()
        ' Setting Checked and Text here fires the change handlers below whenever the loaded value
        ' differs from the control's current state, so loading alone can write back to m_OverTime
        ' and raise OnDataChanged.
        Me.chkEnable_Acs.Checked = Convert.ToBoolean(m_OverTime.Enable)
        Me.txtPassword.Text = m_OverTime.Password
        Me.pnlPassword.Enabled = Me.chkEnable_Acs.Checked
    End Sub

    Private Sub chkEnable_Acs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable_Acs.CheckedChanged

        ' Enable is held as text: a checked box stores Convert.ToString(True), which is "True",
        ' and updateDisplay reads it back with Convert.ToBoolean.
        m_OverTime.Enable = Convert.ToString(Me.chkEnable_Acs.Checked)
        Me.pnlPassword.Enabled = Me.chkEnable_Acs.Checked

        'OnDataChangedイベントを発生
        RaiseEvent OnDataChanged(m_OverTime)
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged


        m_OverTime.Password = Me.txtPassword.Text

        'OnDataChangedイベントを発生
        RaiseEvent OnDataChanged(m_OverTime)
    End Sub




End Class
End Namespace
