' Dialog that edits the name of one registration group, working on its own copy of the group it is
' given.
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.RegistGroup
Public Class FEditGroup
    Inherits System.Windows.Forms.Form

    Private m_RegistGroup As CRegistGroup

    Public Sub New()
        InitializeComponent()
    End Sub

    '--------------------------------------------------------------------------------------------
    '画面データ更新処理
    Private Sub updateDisplay()
        txtRegistGroupName.Text = m_RegistGroup.GroupName
    End Sub
    '画面内容から内部データ更新処理
    Private Sub updateData()
        m_RegistGroup.GroupName = txtRegistGroupName.Text
    End Sub
    ''' <summary>
    ''' Must be set before the form loads, since the load handler reads the group; read it after an
    ''' OK result to get the edited copy.
    ''' </summary>
    Public Property RegistGroup() As CRegistGroup
        Get
            Return m_RegistGroup.Copy()
        End Get
        Set(ByVal Value As CRegistGroup)
            m_RegistGroup = Value.Copy()
        End Set
    End Property
    Private Sub FRegistGroupSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set Form style
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        CFormUtility.AddColonMark(Controls, Nothing)

        updateDisplay()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If (txtRegistGroupName.Text.Equals("")) Then
            CMessageBox.ShowError("Common.ErrorRequired")
            txtRegistGroupName.Focus()
            ' DialogResult None keeps the dialog open after the OK click so a name can be entered;
            ' a name of only spaces is not rejected.
            Me.DialogResult = DialogResult.None
            Return
        End If

        updateData()

        Me.DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
