' A text box panel that shows one item's edited value, taken from its TextBoxListItem, and raises
' OnDataChanged with the raw text on every change. SetValue must be called before the panel loads,
' because the Load handler reads the list item without a null check.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Public Class TextBoxPanel


    'OnDataChangedイベントを公開
    Public Event OnDataChanged(ByVal newValueObject As Object)
    Private m_TargetObject As Object
    Private m_ListItemDefine As TextBoxListItem

    Private Sub ComboBoxView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initDisplay()
        CFormUtility.AddColonMark(Me.Controls, Me.lblToolTip)
        updateDisplay()
    End Sub

    Private Sub initDisplay()

    End Sub

    Private Sub updateDisplay()

        Me.TextBox1.Text = m_ListItemDefine.GetNewDataValueString()
        ' A MaxLength of 0 leaves the box's own limit in place.
        If m_ListItemDefine.MaxLength <> 0 Then
            Me.TextBox1.MaxLength = m_ListItemDefine.MaxLength
        End If

    End Sub


    Public Sub SetValue(ByVal targetObject As Object, ByVal _ListItemDefine As TextBoxListItem)

        m_ListItemDefine = _ListItemDefine

        m_TargetObject = targetObject

    End Sub

    Public Sub ItemLabelText(ByVal text As String)
        Me.lblItem_Acs.Text = text
    End Sub

    Public Sub ToolTipsText(ByVal text As String)
        Me.lblToolTip.Text = text
    End Sub

    Public Sub ValidateText(ByVal text As String)

        ' Nothing or an empty string leaves the label and the box untouched. Otherwise the text is
        ' shown as "(text)", and the box shrinks to a width of 246 to make room.
        If text IsNot Nothing AndAlso Not text.Equals("") Then

            Me.lblValidateDescription.Text = String.Format("({0})", text)
            Me.lblValidateDescription.Visible = True

            Me.TextBox1.Width = 246

        End If


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Every change is reported, including the one caused by updateDisplay filling the box at
        ' load.
        RaiseEvent OnDataChanged(Me.TextBox1.Text)
    End Sub
End Class
End Namespace
