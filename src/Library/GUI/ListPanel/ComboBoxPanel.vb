' Shows one combo box for a ComboBoxListItem and reports the user's choice back through
' OnDataChanged. SetValue must be called before the panel loads. Load uses that list item to bind
' the choices and then to select the item's current value.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Library.GUI.ListPanel
    Public Class ComboBoxPanel


        Private m_TargetObject As Object
        Private m_ListItemDefine As ComboBoxListItem
        Public Event OnDataChanged(ByVal newValueObject As Object)

        Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
            Dim newValue As Object = cmbItem.SelectedValue

            ' Only String selections are forwarded. Any other SelectedValue, including Nothing,
            ' raises no event.
            If TypeOf newValue Is String Then
                RaiseEvent OnDataChanged(newValue)
            End If
        End Sub

        Private Sub ComboBoxView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            initDisplay()
            CFormUtility.AddColonMark(Me.Controls, New Control() {Me.lblToolTip})
            ' This runs after the data source is bound, so the current value can be matched to one
            ' of the bound entries.
            updateDisplay()
        End Sub

        Private Sub initDisplay()
            CParameterDefine.SetListDataSource(cmbItem, m_ListItemDefine.DataSourceParameterName)
        End Sub

        Private Sub updateDisplay()
            ' Assigning SelectedValue can raise SelectedIndexChanged, which passes the same value
            ' back out through OnDataChanged.
            cmbItem.SelectedValue = m_ListItemDefine.GetNewDataValueString()
        End Sub

        Public Sub SetValue(ByVal targetObject As Object, ByVal _ListItemDefine As ComboBoxListItem)
            Me.m_ListItemDefine = _ListItemDefine
            m_TargetObject = targetObject
        End Sub

        Public Sub ItemLabelText(ByVal text As String)
            lblItem_Acs.Text = text
        End Sub

        Public Sub ToolTipsText(ByVal text As String)
            lblToolTip.Text = text
        End Sub

        Public Sub ValidateText(ByVal text As String)
            ' Nothing or empty text leaves the label hidden and the combo width unchanged.
            If Not text Is Nothing AndAlso Not text.Equals("") Then
                lblValidateDescription.Text = String.Format("({0})", text)
                lblValidateDescription.Visible = True
                cmbItem.Width = 228
            End If
        End Sub
    End Class
End Namespace
