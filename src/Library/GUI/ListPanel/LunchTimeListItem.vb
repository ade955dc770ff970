' Edits the lunch time of a CWeeklyTimer. Init stores the timer being edited and a Copy of the old
' one, and GetSettingPanel opens a LunchTimePanel on the current CLunchTime. Each change from the
' panel replaces the timer's LunchTime, is compared with the old one, and is reported through the
' base OnDataChanged event with formatted display text. Display text comes from the LunchTime
' property directly, while the data value strings go through ItemPath.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent.Parameter
Namespace Library.GUI.ListPanel
    Public Class LunchTimeListItem
        Inherits AbstractListItemDefine

        Private m_OldValueObject As CWeeklyTimer
        Private m_NewValueObject As CWeeklyTimer

        Private m_Enabled As Boolean = True
        Private panel As LunchTimePanel


        ''' <summary>
        ''' Initialize ListItem. Set current data value and old data value
        ''' </summary>
        ''' <param name="_NewValue">current data value(CWeeklyTimer object)</param>
        ''' <param name="_OldValue">old data value(CWeeklyTimer object)</param>
        ''' <remarks></remarks>
        Public Overrides Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)
            m_NewValueObject = CType(_NewValue, CWeeklyTimer)
            ' Stores what Copy returns rather than the passed reference; the change check in
            ' OnItemDataChanged compares against this object's LunchTime.
            m_OldValueObject = CType(_OldValue, CWeeklyTimer).Copy
        End Sub

        ''' <summary>
        ''' Convert data value to display value
        ''' </summary>
        ''' <param name="_DataValue">data value(CLunchTime object)</param>
        ''' <returns>display value</returns>
        ''' <remarks></remarks>
        Public Overrides Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String
            Dim d As CLunchTime = CType(_DataValue, CLunchTime)
            ' An enabled lunch time shows the off time, then the on time, each part padded to two
            ' digits. For example, off 12:00 and on 13:05 give "12:00-13:05", and 9:5 shows as
            ' "09:05". A disabled one shows a resource message instead.
            If Convert.ToBoolean(d.Enable) Then
                Dim names() As Object = {Convert.ToInt32(d.OffTime.Hour), Convert.ToInt32(d.OffTime.Minute), Convert.ToInt32(d.OnTime.Hour), Convert.ToInt32(d.OnTime.Minute)}

                Return String.Format("{0:D2}:{1:D2}-{2:D2}:{3:D2}", names)

            Else
                Return CResourceUtility.GetResourceMessage("LunchTimeDisable")
            End If
        End Function

        Public Overrides Function GetDisplayValueString() As String
            ' Ignores ItemPath and reads LunchTime directly, unlike the data value getters below.
            Return ConvertDataValueToDisplayValue(Me.m_NewValueObject.LunchTime)
        End Function

        Public Overrides Function GetNewDataValueString() As String
            Return AbstractListItemDefine.GetDataValueString(m_NewValueObject, Me.ItemPath)
        End Function

        Public Overrides Function GetOldDataValueString() As String
            Return AbstractListItemDefine.GetDataValueString(m_OldValueObject, Me.ItemPath)
        End Function

        Public Overrides Function SetDataValue(ByVal value As Object) As Boolean
            ' Replaces the whole CLunchTime object and returns True without checking whether
            ' anything changed.
            m_NewValueObject.LunchTime = CType(value, CLunchTime)
            Return True
        End Function

        ''' <summary>
        ''' Get LunchTime Control Panel
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function GetSettingPanel() As System.Windows.Forms.Control
            panel = New LunchTimePanel()
            CFormUtility.SetChildPanelControlResource(panel, FormFullName + "." + Me.ItemPath)
            panel.SetValue(m_NewValueObject.LunchTime, Me)
            AddHandler panel.OnDataChanged, AddressOf OnItemDataChanged
            Return panel
        End Function

        Private Sub OnItemDataChanged(ByVal newValueObject As CLunchTime)
            SetDataValue(newValueObject)
            ' Uses CLunchTime.Equals against the old timer's LunchTime to set the updated flag,
            ' while the display text is built from the new value.
            Dim valueChanged As Boolean = Not newValueObject.Equals(m_OldValueObject.LunchTime)
            Dim newdisplayValue As String = ConvertDataValueToDisplayValue(newValueObject)
            MyBase.NotifyDataChange(Me.Index, newdisplayValue, valueChanged)
        End Sub

        Public Overrides Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal Value As Boolean)
                m_Enabled = Value
            End Set
        End Property

    End Class

End Namespace
