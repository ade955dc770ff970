Imports DRADEVIO.bt.psa.v4.Core.Library
Imports System.Reflection

Namespace Library.GUI.ListPanel
    ''' <summary>
    ''' Base for one settings row. It reads and writes a value on a data object through the dotted
    ''' property path in ItemPath, and reports edits through OnDataChanged.
    ''' </summary>
    Public MustInherit Class AbstractListItemDefine

        Public Enum EDisplayType
            TextBox = 0
            ComboBox = 1
            TrackBar = 2
            CheckBox = 3
            CheckBoxAndTextBox = 4
            SlideBar = 5
        End Enum

        ''' <summary>
        ''' Handler of the data changed event
        ''' </summary>
        ''' <param name="index">listItem index</param>
        ''' <param name="newDisplayValue">New display value.</param>
        ''' <param name="updated">Indicate whether the new value and the old value are different.</param>
        Public Delegate Sub DataChangedEvent(ByVal index As Integer, _
                            ByVal newDisplayValue As String, _
                            ByVal updated As Boolean)

        ''' <summary>
        ''' Row number used by ListItemDefineCollection.ItemByIndex. It is matched by value, not by
        ''' position in the list.
        ''' </summary>
        Public Index As Integer
        Public GroupName As String
        Public ItemType As EDisplayType
        Public ValidateResourceID As String = "dummy"
        Public GroupResourceID As String
        Public ToolTipsResourceID As String

        ''' <summary>
        ''' ItemPath property name
        ''' </summary>
        Public ItemPath As String
        Public FormFullName As String

        Protected Sub New()
        End Sub

        Public Overridable ReadOnly Property ItemResourceID() As String
            Get
                ' The label key is FormFullName, ItemPath and "ListLabel" joined by dots. For
                ' example, "Form1" and "Timer.Hour" give "Form1.Timer.Hour.ListLabel".
                Return CResourceUtility.GetResource(FormFullName + "." + ItemPath + ".ListLabel")
            End Get
        End Property

        ''' <summary>
        ''' Event raised on data changing
        ''' </summary>
        Public Event OnDataChanged As DataChangedEvent

        ''' <summary>
        ''' Notify the data is changed.
        ''' </summary>
        ''' <param name="index"></param>
        ''' <param name="newDisplayValue"></param>
        ''' <param name="updated"></param>
        ''' <remarks></remarks>
        Protected Sub NotifyDataChange(ByVal index As Integer, _
                            ByVal newDisplayValue As String, _
                            ByVal updated As Boolean)
            ' Handlers run on the calling thread and finish before this returns.
            RaiseEvent OnDataChanged(index, newDisplayValue, updated)
        End Sub

        ''' <summary>
        ''' Initialize ListItem. Set current data value and old data value
        ''' </summary>
        ''' <param name="_NewValue">current data value</param>
        ''' <param name="_OldValue">old data value</param>
        ''' <remarks></remarks>
        Public MustOverride Sub Init(ByVal _NewValue As Object, ByVal _OldValue As Object)

        ''' <summary>
        ''' Convert data value to display value
        ''' </summary>
        ''' <param name="_DataValue">data value</param>
        ''' <returns>display value</returns>
        ''' <remarks></remarks>
        Public MustOverride Function ConvertDataValueToDisplayValue(ByVal _DataValue As Object) As String

        ''' <summary>
        ''' Get current display value
        ''' </summary>
        ''' <returns>display value</returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetDisplayValueString() As String

        ''' <summary>
        ''' Get current data value
        ''' </summary>
        ''' <returns>data value</returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetNewDataValueString() As String

        ''' <summary>
        ''' Get old data value
        ''' </summary>
        ''' <returns>data value</returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetOldDataValueString() As String

        ''' <summary>
        ''' Set the value to the current data
        ''' </summary>
        ''' <param name="value">data value</param>
        ''' <returns>true:data changed</returns>
        ''' <remarks></remarks>
        Public MustOverride Function SetDataValue(ByVal value As Object) As Boolean


        ''' <summary>
        ''' Get the setting panel.
        ''' </summary>
        ''' <returns>setting panel control</returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetSettingPanel() As Control

        ''' <summary>
        ''' Get or set Enable state
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride Property Enabled() As Boolean

        ''' <summary>
        ''' Walks ItemPath one property at a time and returns the last value as text. A null or
        ''' empty path returns the target itself as text. A segment that names no public property
        ''' gives "". For example, "LunchTime.Enable" reads target.LunchTime, then recurses with
        ''' "Enable" on that object.
        ''' </summary>
        Protected Shared Function GetDataValueString(ByVal target As Object, ByVal _ItemPath As String) As String
            If _ItemPath Is Nothing OrElse _ItemPath.Equals("") Then
                Return System.Convert.ToString(target)
            End If
            Dim d As String = ""
            Dim items As String() = _ItemPath.Split(New [Char]() {"."c})
            If items.Length < 0 Then
                Return ""
            End If
            Dim tmpName As String = items(0)
            ' When a path is given, the target must not be Nothing, and neither may any object in
            ' the middle of the path. Property names must match exactly, including case.
            Dim TType As Type = target.GetType()
            Dim info As System.Reflection.PropertyInfo = TType.GetProperty(tmpName)
            If info Is Nothing Then
                Return ""
            End If
            Dim temp As Object = info.GetValue(target, Nothing)
            If items.Length > 1 Then
                ' Drops the first segment and its dot, so "A.B.C" becomes "B.C".
                Dim tmpPath As String = _ItemPath.Substring(tmpName.Length + 1)
                d = AbstractListItemDefine.GetDataValueString(temp, tmpPath)
            Else
                d = System.Convert.ToString(temp)
            End If
            Return d
        End Function

        ''' <summary>
        ''' Set current data to current data value
        ''' </summary>
        ''' <param name="target">current data (target object)</param>
        ''' <param name="value">new data value</param>
        ''' <returns>true:data changed</returns>
        ''' <remarks></remarks>
        Protected Shared Function SetDataValueSub(ByVal target As Object, ByVal value As Object, ByVal _ItemPath As String) As Boolean
            ' The path must not be Nothing. An empty path writes nothing and returns False.
            ' Objects in the middle of the path are read and changed in place. If one of them is a
            ' value type, the write goes to a boxed copy and does not reach the target.
            If _ItemPath.Equals("") Then
                Return False
            End If
            Dim d As String = ""
            Dim items As String() = _ItemPath.Split(New [Char]() {"."c})
            If items.Length < 0 Then
                Return False
            End If
            Dim tmpName As String = items(0)
            Dim TType As Type = target.GetType()
            Dim info As System.Reflection.PropertyInfo = TType.GetProperty(tmpName)
            If info Is Nothing Then
                Return False
            End If

            If items.Length > 1 Then
                Dim temp As Object = info.GetValue(target, Nothing)
                Dim tmpPath As String = _ItemPath.Substring(tmpName.Length + 1)
                Return AbstractListItemDefine.SetDataValueSub(temp, value, tmpPath)
            Else
                ' The value must already be of the property's type, because no conversion is done
                ' here. True is returned even when the new value equals the old one.
                info.SetValue(target, value, Nothing)
                Return True
            End If
        End Function
    End Class
End Namespace
