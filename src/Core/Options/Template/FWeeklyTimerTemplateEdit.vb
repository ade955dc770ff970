' Edits a weekly timer template through a form that shows the template's name and its settings,
' using a WeeklyTimerTemplateListControl to fill a list view and supply a setting panel for the
' selected row. The caller must set WeeklyTimerTemplate before the form loads, because myInit
' reads it right away. On load the list control is initialised, the list is filled, the first row
' is selected and its panel is docked into pnlTop. Choosing another row swaps that panel. The
' template object is only changed when OK passes the name check.
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template

Namespace Core.Options.Template
Public Class FWeeklyTimerTemplateEdit

	Private m_ListViewDisplayControl As WeeklyTimerTemplateListControl
	Private m_WeeklyTimerTemplate As CWeeklyTimerTemplate


	Public Property WeeklyTimerTemplate() As CWeeklyTimerTemplate
		Get
			Return m_WeeklyTimerTemplate
		End Get
		Set(ByVal value As CWeeklyTimerTemplate)
			m_WeeklyTimerTemplate = value
		End Set
	End Property

#Region "Load"
	'****************************************************************
	' ファンクション：Private Sub FAuthTemplateEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load()
	' 機能：フォームのLoadイベントハンドル関数。
	' 引数：sender 	: イベントのソース
	' e 	: イベント引数
	' 戻り値：なし
	' 機能説明：データを初期化する。
	' 備考：
	'****************************************************************
	Private Sub FAuthTemplateEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'データの設定
		myInit()
	End Sub

	'****************************************************************
	' ファンクション：Private Sub myInit()
	' 機能：フォームの初期化を行う
	' 引数：なし
	' 戻り値：なし
	' 機能説明：
	' 備考：
	'****************************************************************
	Private Sub myInit()
		' フォーム共通設定の更新
		Library.CFormUtility.SetCommonFormStyle(Me, ToolTip1)
		Library.CFormUtility.AddNECESSARY_MARK(lblTemplateName_Acs)
		Library.CFormUtility.AddColonMark(Me.Controls, Nothing)

		m_ListViewDisplayControl = WeeklyTimerTemplateListControl.CreateInstance(Me.Name)
		' Each argument is the result of its own Template.Copy call. The template's Template
		' property is only replaced later, in updateData.
		m_ListViewDisplayControl.Init(Me.lstSetting, m_WeeklyTimerTemplate.Template.Copy, m_WeeklyTimerTemplate.Template.Copy)

		m_ListViewDisplayControl.InitListView()

		updateDisplay()
		'先頭を選択状態にする
		If lstSetting.Items.Count() > 0 Then
			lstSetting.Items(0).Selected = True
		End If
		changePanel()
	End Sub

	'****************************************************************
	' ファンクション：Private Sub updateDisplay()
	' 機能：設定値の表示を更新する
	' 引数：なし
	' 戻り値：なし
	' 機能説明：
	' 備考：
	'****************************************************************
	Private Sub updateDisplay()
		txbTemplateName.Text = m_WeeklyTimerTemplate.TemplateName
		' System templates keep their name read-only. Enabled is never set back to True here.
		If m_WeeklyTimerTemplate.IsSystemTemplate Then
			txbTemplateName.Enabled = False
		End If
		m_ListViewDisplayControl.RefleshListView()
	End Sub

#End Region

#Region "処理"

	'****************************************************************
	' ファンクション：Private Sub updateData()
	' 機能：入力情報をデータへ反映する
	' 引数：なし
	' 戻り値：なし
	' 機能説明：
	' 備考：
	'****************************************************************
	Private Sub updateData()
		m_WeeklyTimerTemplate.TemplateName = txbTemplateName.Text
		' The template's settings are replaced wholesale by the list control's NewValueObject
		' rather than merged.
		m_WeeklyTimerTemplate.Template = m_ListViewDisplayControl.NewValueObject
	End Sub


#End Region

#Region "Windowイベント"

	'****************************************************************
	' ファンクション：Private Sub btnOK_Click()
	' 機能：OK押下時の処理
	' 引数：：sender 	: イベントのソース
	' e 	: イベント引数
	' 戻り値：なし
	' 機能説明：入力情報をデータへ反映する
	' 備考：
	'****************************************************************
	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
		' テンプレート名が空の場合、エラー表示
		If txbTemplateName.Text.Equals("") Then
			Library.CMessageBox.ShowError("Common.ErrorRequired")
			txbTemplateName.Focus()
			' Setting DialogResult to None keeps the dialog open so the user can correct the name.
			Me.DialogResult = DialogResult.None
			Return
		End If
		updateData()
		Me.DialogResult = DialogResult.OK
	End Sub

	Private Sub lstSetting_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSetting.SelectedIndexChanged
		changePanel()
	End Sub

	Private Sub changePanel()
		' A change of selection also fires when rows are deselected. In that case the current
		' panel is left as it is.
		If lstSetting.SelectedIndices.Count = 0 Then
			Return
		End If

		Dim settingPanel As Control = m_ListViewDisplayControl.GetSettingPanel()
		If settingPanel Is Nothing Then
			Return
		End If

		settingPanel.Dock = DockStyle.Fill
		' pnlTop holds one setting panel at a time, so the old one is removed before the new one
		' is added.
		pnlTop.Controls.Clear()
		pnlTop.Controls.Add(settingPanel)
		settingPanel.Visible = True
	End Sub


#End Region

End Class
End Namespace
