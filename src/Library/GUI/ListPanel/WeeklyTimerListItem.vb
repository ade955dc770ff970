' Presents one weekday of a weekly timer as an editable list entry. Init finds that day's setting
' in the new timer and keeps a Copy of the old timer as the baseline. GetSettingPanel opens a
' WeeklyTimerPanel on the day's setting. Each edit from the panel is written back, compared with
' the same day in the baseline, and reported with its display text. The public Week field must be
' set before Init, because every lookup goes through the index Init finds for that day.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
Public Class WeeklyTimerListItem
    Inherits AbstractListItemDefine

    Private m_OldValueObject As CWeeklyTimer
    Private m_NewValueObject As CWeeklyTimer
    Private m_Enabled As Boolean = True
    Private panel As WeeklyTimerPanel

    ''' <summary>
    ''' Position of this day's setting in WeeklyTimerSettingList. It stays -1 until Init finds an
    ''' entry whose Week equals Week.
    ''' </summary>
    Private m_WeekIndex As Integer = -1
    Public Week As String

    Public Overrides ReadOnly Property ItemResourceID() As String
        Get
            ' The resource key includes the day number. For example, Week "Wed" gives a key ending
            ' in ItemPath followed by "2.ListLabel".
            Return CResourceUtility.GetResource(FormFullName & "." & ItemPath & WeekstringToIndex(Week).ToString & ".ListLabel")
        End Get
    End Property

    Public Overrides Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)
        m_NewValueObject = CType(_NewValue, CWeeklyTimer)
        ' The old value, taken through Copy, is the baseline that OnItemDataChanged compares edits
        ' against.
        m_OldValueObject = CType(_OldValue, CWeeklyTimer).Copy

        Dim value As Integer = 0
        ' A linear search that stops at the first entry for this day; if no entry matches, the
        ' index stays -1.
        Do Until value > m_NewValueObject.WeeklyTimerSettingList.Count - 1
            If m_NewValueObject.WeeklyTimerSettingList.Item(value).Week.Equals(Week) Then
                m_WeekIndex = value
                Exit Do
            End If
            value = value + 1
        Loop
    End Sub

    Public Overrides Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String
        Dim daysetting As CWeeklyTimerSetting

        daysetting = CType(_DataValue, CWeeklyTimerSetting)
        ' An enabled day shows its on and off times as zero-padded hours and minutes; for example,
        ' on at 8:05 and off at 17:30 gives "08:05-17:30". A disabled day shows the CConst label
        ' instead.
        If System.Convert.ToBoolean(daysetting.Enable) = True Then
            Return String.Format("{0:D2}:{1:D2}-{2:D2}:{3:D2}", New Object() {System.Convert.ToInt32(daysetting.OnTime.Hour), System.Convert.ToInt32(daysetting.OnTime.Minute), System.Convert.ToInt32(daysetting.OffTime.Hour), System.Convert.ToInt32(daysetting.OffTime.Minute)})
        Else
            Return CConst.LABEL_WEEKLYTIMER_NOTLIMIT
        End If
    End Function

    Public Overrides Function GetDisplayValueString() As String
        Return ConvertDataValueToDisplayValue(m_NewValueObject.WeeklyTimerSettingList.Item(m_WeekIndex))
    End Function


    Public Overrides Function GetNewDataValueString() As String
        Return GetDataValueString(m_NewValueObject, ItemPath)
    End Function

    Public Overrides Function GetOldDataValueString() As String
        Return GetDataValueString(m_OldValueObject, ItemPath)
    End Function

    Public Overrides Function SetDataValue(ByVal value As Object) As Boolean
        ' Replaces this day's entry in the new timer; the baseline copy is not touched.
        m_NewValueObject.WeeklyTimerSettingList.Item(m_WeekIndex) = CType(value, CWeeklyTimerSetting)
        Return True
    End Function

    ''' <summary>
    ''' Each call creates a new panel and attaches the change handler to it; the panel's resource
    ''' prefix also carries the day number.
    ''' </summary>
    Public Overrides Function GetSettingPanel() As Control
        'コントロールを生成する
        panel = New WeeklyTimerPanel

        'コントロールにリソースIDのプレフィックスをセットする
        CFormUtility.SetChildPanelControlResource(panel, FormFullName & "." & ItemPath & CStr(WeekstringToIndex(Week)))
        panel.SetValue(m_NewValueObject.WeeklyTimerSettingList.Item(m_WeekIndex), Me)

        '子画面のイベントをハンドルする
        AddHandler panel.OnDataChanged, AddressOf OnItemDataChanged

        Return panel
    End Function

    Private Sub OnItemDataChanged(ByVal newValueObject As CWeeklyTimerSetting)
        Dim newValue As String
        Dim bChanged As Boolean

        SetDataValue(newValueObject)

        ' The edited setting is compared with the same day in the old timer, so only this day
        ' decides the changed flag passed to NotifyDataChange.
        bChanged = Not newValueObject.Equals(m_OldValueObject.WeeklyTimerSettingList.Item(m_WeekIndex))
        newValue = ConvertDataValueToDisplayValue(newValueObject)
        NotifyDataChange(Index, newValue, bChanged)
    End Sub

    Public Overrides Property Enabled() As Boolean
        Get
            Return m_Enabled
        End Get
        Set(ByVal Value As Boolean)
            m_Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' Any string other than the seven day abbreviations maps to 0, the same as "Mon".
    ''' </summary>
    Private Function WeekstringToIndex(ByVal pweek As String) As Integer
        Dim rtn As Integer = 0

        Select Case pweek
            Case "Mon"
                rtn = 0
            Case "Tue"
                rtn = 1
            Case "Wed"
                rtn = 2
            Case "Thu"
                rtn = 3
            Case "Fri"
                rtn = 4
            Case "Sat"
                rtn = 5
            Case "Sun"
                rtn = 6
        End Select

        Return rtn
    End Function

End Class
End Namespace
