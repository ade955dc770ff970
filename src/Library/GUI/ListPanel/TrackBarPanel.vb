' Lets the user pick an integer from a range taken from a TrackBarListItem, and reports each
' scroll as a string through OnDataChanged. SetValue must be called before the control loads,
' because the Load handler reads the range and the current value from the stored item. It sets the
' slider bounds first, then moves the slider to the stored value, held inside those bounds.
Option Strict Off
Option Explicit On

Imports DRADEVIO.bt.psa.v4.Core.Library
Namespace Library.GUI.ListPanel
Public Class TrackBarPanel
    Private m_TargetObject As Object
    Private m_ListItemDefine As TrackBarListItem

    Public Delegate Sub OnDataChangedEventHandler(ByVal newValueObject As Object)
    Public Event OnDataChanged As OnDataChangedEventHandler

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Dim value As Object

        value = Me.TrackBar1.Value
        If Not value.GetType().IsClass Then
            RaiseEvent OnDataChanged(System.Convert.ToString(value))
        End If
    End Sub

    Private Sub ComboBoxView_Load(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bounds must be set before updateDisplay runs, because updateDisplay holds the stored
        ' value inside Minimum and Maximum.
        initDisplay()
        '名称の後ろにコロンを追加する
        CFormUtility.AddColonMark(Me.Controls, Me.lblToolTip)
        'ListItem情報を元にGUIを更新する
        updateDisplay()
    End Sub

    Private Sub initDisplay()
        Me.TrackBar1.Minimum = m_ListItemDefine.MinValue
        Me.TrackBar1.Maximum = m_ListItemDefine.MaxValue
        Me.lblMin.Text = System.Convert.ToString(m_ListItemDefine.MinValue)
        Me.lblMax.Text = System.Convert.ToString(m_ListItemDefine.MaxValue)
    End Sub

    ''' <summary>
    ''' Positions the slider from the item's new data string. Nothing or an empty string selects the
    ''' minimum. Any other value is held inside the range: with range 0 to 10, "15" places the
    ''' slider at 10 and "-3" places it at 0. A non-numeric string makes Convert.ToInt32 throw.
    ''' </summary>
    Private Sub updateDisplay()
        Dim value As String
        value = m_ListItemDefine.GetNewDataValueString()
        If value Is Nothing OrElse value.Equals("") Then
            Me.TrackBar1.Value = Me.TrackBar1.Minimum
        Else
            Dim tempValue As Integer = System.Convert.ToInt32(m_ListItemDefine.GetNewDataValueString)
            If tempValue > Me.TrackBar1.Maximum Then
                Me.TrackBar1.Value = Me.TrackBar1.Maximum
            ElseIf tempValue < Me.TrackBar1.Minimum Then
                Me.TrackBar1.Value = Me.TrackBar1.Minimum
            Else
                Me.TrackBar1.Value = tempValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the item that supplies the range and the value; this must happen before the Load
    ''' handler runs.
    ''' </summary>
    Public Sub SetValue(ByVal targetObject As Object, ByVal _ListItemDefine As TrackBarListItem)
        m_ListItemDefine = _ListItemDefine
        m_TargetObject = targetObject
    End Sub

    Public Sub ItemLabelText(ByVal text As String)
        Me.lblItem_Acs.Text = text
    End Sub

    Public Sub ToolTipsText(ByVal text As String)
        Me.lblToolTip.Text = text
    End Sub
End Class
End Namespace
