' Adapts the OverTime setting of a CWeeklyTimer to the list-item framework. It keeps the timer
' being edited plus a copy of the original, shows the setting as ON or OFF, and supplies an
' OverTimePanel for editing it. Init must run first, because every other member reads the two
' stored timers. Panel edits come back through OnItemDataChanged, which stores the new OverTime,
' compares it with the original and reports the display text and a modified flag to the parent.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel

    Public Class OverTimeListItem
        Inherits AbstractListItemDefine

        Private m_OldValueObject As v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer
        Private m_NewValueObject As v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer
        Private m_Enabled As Boolean = True

        Private panel As OverTimePanel

        Public MaxLength As Integer = 0

        Public Overrides Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)
            m_NewValueObject = DirectCast(_NewValue, v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer)
            ' Copied so that panel edits, which change the new timer in place, leave this baseline
            ' for the modified check untouched.
            m_OldValueObject = DirectCast(_OldValue, v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer).Copy()
        End Sub

        ''' <summary>
        ''' DataValueからDisplayValueに変換(ListBox、Excel等で使用)
        ''' </summary>
        ''' <param name="_DataValue">対象のDataValue</param>
        ''' <returns>変換後の値</returns>
        Public Overrides Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String
            Dim m_DataValue As v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer = DirectCast(_DataValue, v2.DataObject.Device.AdminSetting.Permanent.CWeeklyTimer)

            'コードをValueに変更
            If Convert.ToBoolean(m_DataValue.OverTime.Enable) Then
                Return "ON"
            Else
                Return "OFF"
            End If
        End Function


        Public Overrides Function GetDisplayValueString() As String
            Return ConvertDataValueToDisplayValue(m_NewValueObject)
        End Function

        Public Overrides Function GetNewDataValueString() As String
            Return GetDataValueString(Me.m_NewValueObject, Me.ItemPath)
        End Function

        Public Overrides Function GetOldDataValueString() As String
            Return GetDataValueString(Me.m_OldValueObject, Me.ItemPath)
        End Function

        Public Overrides Function SetDataValue(ByVal value As Object) As Boolean
            m_NewValueObject.OverTime = DirectCast(value, v2.DataObject.Device.AdminSetting.Permanent.Parameter.COverTime)
            Return True
        End Function

        Public Overrides Function GetSettingPanel() As System.Windows.Forms.Control
            ' Each call builds a new panel and adds a new handler, both bound to the live OverTime
            ' of the new timer.
            panel = New OverTimePanel
            CFormUtility.SetChildPanelControlResource(panel, Me.FormFullName & "." & Me.ItemPath)
            panel.SetValue(m_NewValueObject.OverTime, Me)
            AddHandler panel.OnDataChanged, AddressOf Me.OnItemDataChanged
            Return panel
        End Function

        Private Sub OnItemDataChanged(ByVal newValueObject As v2.DataObject.Device.AdminSetting.Permanent.Parameter.COverTime)
            '値の取得・設定
            Me.SetDataValue(newValueObject)

            '変更チェック
            Dim Modify As Boolean = (newValueObject.Equals(m_OldValueObject.OverTime) = False)

            Dim DisplayValue As String = ConvertDataValueToDisplayValue(m_NewValueObject)

            '親(ListBox)に対し値が変わったことをイベントで通知
            Call Me.NotifyDataChange(Me.Index, DisplayValue, Modify)
        End Sub

        Public Overrides Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property
    End Class
End Namespace
