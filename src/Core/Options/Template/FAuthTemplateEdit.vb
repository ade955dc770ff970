' Dialog for editing an authentication setting template held in AuthSettingTemplate, which must be
' set before the form loads because initialization reads it. On load it hands the list control the
' template's settings, fills the name and mode fields, selects the first row and shows that row's
' settings panel. OK validates the name, then writes the name and the list control's edited value
' back into the held template. Cancel writes nothing back.
Namespace Core.Options.Template
Public Class FAuthTemplateEdit

    Dim m_ListViewDisplayControl As AuthSettingTemplateListControl
    Dim m_AuthSettingTemplate As v2.Plugin.InterfaceDefine.Template.CAuthSettingTemplate
    Property AuthSettingTemplate() As v2.Plugin.InterfaceDefine.Template.CAuthSettingTemplate
        Get
            Return m_AuthSettingTemplate
        End Get
        Set(ByVal Value As v2.Plugin.InterfaceDefine.Template.CAuthSettingTemplate)
            m_AuthSettingTemplate = Value
        End Set
    End Property


    Private Sub FAuthTemplateEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myInit()
    End Sub

    Private Sub myInit()
        Library.CFormUtility.SetCommonFormStyle(Me, ToolTip1)
        Library.CFormUtility.AddNECESSARY_MARK(lblTemplateName_Acs)
        Library.CFormUtility.AddColonMark(Me.Controls, Nothing)


        m_ListViewDisplayControl = AuthSettingTemplateListControl.CreateInstance(Name)
        ' The held template's Template is not replaced while editing. It changes only in
        ' updateData, after OK passes validation.
        m_ListViewDisplayControl.Init(lstSetting, m_AuthSettingTemplate.Template.Copy(), m_AuthSettingTemplate.Template.Copy())
        m_ListViewDisplayControl.InitListView()

        updateDisplay()

        If lstSetting.Items.Count > 0 Then
            lstSetting.Items(0).Selected = True
        End If

        changePanel()
    End Sub

    Private Sub updateDisplay()
        txbTemplateName.Text = m_AuthSettingTemplate.TemplateName
        txtAuthMode.Text = Library.CMessage.GetAuthModeDisplayExpression(m_AuthSettingTemplate.Template)
        ' A system template's name is locked: the field becomes read-only, takes the control
        ' background colour and is skipped in tab order.
        If m_AuthSettingTemplate.IsSystemTemplate Then
            txbTemplateName.ReadOnly = True
            txbTemplateName.BackColor = System.Drawing.SystemColors.Control
            txbTemplateName.TabStop = False
        Else
            txbTemplateName.ReadOnly = False
            txbTemplateName.BackColor = System.Drawing.SystemColors.Window
            txbTemplateName.TabStop = True
        End If

        m_ListViewDisplayControl.RefleshListView()
    End Sub

    Private Sub updateData()
        m_AuthSettingTemplate.TemplateName = txbTemplateName.Text
        ' A NewValueObject of any type other than CAuthSetting throws InvalidCastException here.
        m_AuthSettingTemplate.Template = CType(m_ListViewDisplayControl.NewValueObject, v2.DataObject.Device.UserAuth.CAuthSetting)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not checkValidate() Then
            ' Resetting DialogResult to None keeps the dialog open so the user can correct the
            ' name.
            DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        updateData()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' バリデートチェック(データの設定チェック)
    ''' </summary>
    Private Function checkValidate() As Boolean
        ' Only an exactly empty name is rejected. A name made only of spaces passes.
        If txbTemplateName.Text.Equals("") Then
            'エラーメッセージを表示します
            Library.CMessageBox.ShowError("Common.ErrorRequired")
            'エラーになった項目にフォーカスを設定します
            Call txbTemplateName.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub lstSetting_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSetting.SelectedIndexChanged
        changePanel()
    End Sub

    Private Sub changePanel()
        ' With no row selected, the panel already shown stays in place.
        If lstSetting.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        Dim ctrlPanel As Control = m_ListViewDisplayControl.GetSettingPanel()
        If ctrlPanel Is Nothing Then Exit Sub
        ctrlPanel.Dock = DockStyle.Fill
        ' Clearing first keeps exactly one settings panel filling pnlTop.
        pnlTop.Controls.Clear()
        pnlTop.Controls.Add(ctrlPanel)
        ctrlPanel.Visible = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel skips updateData, so the held template keeps the values it had when the form
        ' loaded.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
