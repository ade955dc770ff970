' Edits one property of a data object through a combo box, reaching that property by the dotted
' ItemPath with the base class reflection helpers. Init must run first. It stores the new and old
' data objects and, for the ComboBox display type, loads the value/display pairs that turn stored
' values into display text. GetSettingPanel builds a ComboBoxPanel whose selection events come
' back through OnItemDataChanged. That handler writes the value, compares it with the old object
' and raises the base OnDataChanged event with the display text.
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Library.ComboBoxLib

Namespace Library.GUI.ListPanel
    Public Class ComboBoxListItem
        Inherits AbstractListItemDefine

        ''' <summary>
        ''' Value/display pairs. This stays Nothing unless Init ran with ItemType ComboBox, and in
        ''' that case every display lookup returns an empty string.
        ''' </summary>
        Private m_ComboBoxDataSource As ArrayList
        Private m_OldValueObject As Object
        Private m_NewValueObject As Object

        Private panel As ComboBoxPanel
        ''' <summary>
        ''' Parameter name that this item and its panel both use to fetch the same list of choices.
        ''' </summary>
        Public DataSourceParameterName As String


        Private m_Enabled As Boolean = True

        Public Sub New()

        End Sub

        Public Overrides Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)
            m_NewValueObject = _NewValue
            m_OldValueObject = _OldValue
            If ItemType = EDisplayType.ComboBox Then
                m_ComboBoxDataSource = CParameterDefine.GetParameterList(DataSourceParameterName)
            End If
        End Sub

        Public Overrides Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String
            If m_ComboBoxDataSource Is Nothing Then
                Return ""
            End If
            Dim item As CComboBoxListItem
            Dim i As Integer
            For i = 0 To m_ComboBoxDataSource.Count - 1
                item = DirectCast(m_ComboBoxDataSource.Item(i), CComboBoxListItem)
                ' String.Equals(Object) matches only when _DataValue is a String with the same
                ' text. For example, a ValueMember of 1 matches "1" but not the integer 1, and a
                ' value with no match falls through to an empty string.
                If System.Convert.ToString(item.ValueMember).Equals(_DataValue) Then
                    Return System.Convert.ToString(item.DisplayMember)
                End If
            Next
            Return ""
        End Function

        Public Overrides Function GetDisplayValueString() As String
            ' Raw value read through ItemPath. Only the ComboBox type maps it to its display text;
            ' other types return it as read.
            Dim d As String = AbstractListItemDefine.GetDataValueString(m_NewValueObject, Me.ItemPath)
            If ItemType = EDisplayType.ComboBox Then
                d = ConvertDataValueToDisplayValue(d)
                Return d
            Else
                Return d
            End If
        End Function

        Public Overrides Function GetNewDataValueString() As String
            Return AbstractListItemDefine.GetDataValueString(m_NewValueObject, Me.ItemPath)
        End Function

        Public Overrides Function GetOldDataValueString() As String
            Return AbstractListItemDefine.GetDataValueString(m_OldValueObject, Me.ItemPath)
        End Function

        Public Overrides Function SetDataValue(ByVal value As Object) As Boolean
            Return AbstractListItemDefine.SetDataValueSub(m_NewValueObject, value, Me.ItemPath)
        End Function

        Public Overrides Function GetSettingPanel() As System.Windows.Forms.Control
            ' A new panel is built on every call, and the field keeps only the latest one.
            panel = New ComboBoxPanel()
            CFormUtility.SetChildPanelControlResource(panel, FormFullName + "." + Me.ItemPath)
            panel.SetValue(m_NewValueObject, Me)
            AddHandler panel.OnDataChanged, AddressOf OnItemDataChanged
            panel.Enabled = m_Enabled
            Return panel
        End Function

        Private Sub OnItemDataChanged(ByVal newValueObject As Object)
            ' The write comes first, and GetOldDataValueString then reads the separate old object,
            ' so the check compares text with text. For example, new "2" against old "1" gives
            ' updated True.
            SetDataValue(newValueObject)
            Dim valueChanged As Boolean
            Dim newvalue As String = System.Convert.ToString(newValueObject)
            Dim oldvalue As String = GetOldDataValueString()
            valueChanged = Not newvalue.Equals(oldvalue)
            Dim newdisplayValue As String = ConvertDataValueToDisplayValue(newvalue)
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
