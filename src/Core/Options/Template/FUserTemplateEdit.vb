' Dialog that edits one user-setting template in two forms at once. The older setting is shown as
' a checked list plus three print-limit checkbox and textbox pairs. The V50 setting shows its
' fourteen function permissions as combo cells in a grid. The caller assigns UserTemplate, and
' optionally UserTemplateV50, before showing the form; on Load the controls are filled, and the
' V50 object is derived from the older one when none was given. On OK the input is validated, then
' updateData writes the older object and updateDataV50 converts that result to V50 and overlays
' the grid, so these two must run in that order.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Options.Template
    ''' <summary>
    ''' After the dialog returns OK, the caller reads the edited results back through UserTemplate
    ''' and UserTemplateV50.
    ''' </summary>
    Public Class FUserTemplateEdit
        Inherits System.Windows.Forms.Form
#Region " コントロールの宣言 "
        ''' <summary>
        ''' Older template being edited. It must be assigned through UserTemplate before the form
        ''' loads, because updateDisplay and updateDisplayV50 read it without a Nothing check.
        ''' </summary>
        Private m_UserTemplate As CUserSettingTemplate
        ''' <summary>
        ''' Backing field for EnableLimitChangeHandler. It is only a record of the last setting; the
        ''' actual switching is done by adding and removing the three CheckedChanged handlers.
        ''' </summary>
        Private m_EnableLimitChangeHandler As Boolean          ' カウント設定制御領域
        ''' <summary>
        ''' V50 template. It may stay Nothing until Load, in which case updateDisplayV50 builds it
        ''' from m_UserTemplate; updateDataV50 relies on that having happened.
        ''' </summary>
        Private m_UserTemplateV50 As CUserSettingTemplateV50


#End Region

        Public Sub New()
            MyBase.New()
            InitializeComponent()
            ' Runs after InitializeComponent because it wires events on, and fills, the
            ' designer-created controls.
            myInit()
        End Sub

#Region " コントロールのイベントハンドラ "
        Private Sub myInit()


            '------------------------------------------------------------------
            'フォームの初期化
            '------------------------------------------------------------------
            '共通フォームスタイル設定
            CFormUtility.SetCommonFormStyle(Me, ToolTip1)
            CFormUtility.AddNECESSARY_MARK(lblTemplateName_Acs)
            CFormUtility.AddColonMark(Me.Controls, lblLimitCol, lblNecessary)

            ' All three limit boxes share one EnabledChanged handler. Whenever a box becomes
            ' enabled it puts 1 into an empty or zero value, so a freshly enabled limit passes
            ' isCounterError.
            AddHandler Me.txtTotalPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
            AddHandler Me.txtColorPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
            AddHandler Me.txtBwPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
            ' These are the single subscriptions that EnableLimitChangeHandler later removes and
            ' re-adds. The property depends on each handler being attached exactly once here, so
            ' do not also wire these events through Handles clauses.
            AddHandler Me.chkLimitTotalCounter_Acs.CheckedChanged, AddressOf chkLimitTotalCounter_CheckedChanged
            AddHandler Me.chkLimitBw_Acs.CheckedChanged, AddressOf chkLimitBw_CheckedChanged
            AddHandler Me.chkLimitColor_Acs.CheckedChanged, AddressOf chkLimitColor_CheckedChanged

            '機能の項目を作成
            clbFunctionPermission.Items.Clear()
            ' The order of these nine items fixes the indexes 0 to 8 that updateDisplay and
            ' updateData use; for example, index 8 is the colour-send flag. Reordering here means
            ' changing both methods.
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableColorPrint"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableMonoPrint"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableCopy"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableScan"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableFaxSend"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableBox"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnablePrint"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnablePrintSend"))
            clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FUserTemplateEdit.EnableColorSend"))

            ' Called from the constructor so that htTitle and the fourteen grid rows exist before
            ' Load runs updateDisplayV50, which looks up htTitle and writes into rows 0 to 13.
            initFunctionView() 'V50
        End Sub

        ''' <summary>
        ''' Both accessors pass through Copy, so the form keeps whatever Copy returns rather than
        ''' the caller's reference, and the caller gets the edits only by reading the property back.
        ''' </summary>
        Public Property UserTemplate() As CUserSettingTemplate
            Get
                Return Me.m_UserTemplate.Copy
            End Get
            Set(ByVal Value As CUserSettingTemplate)
                Me.m_UserTemplate = Value.Copy
            End Set
        End Property

        ''' <summary>
        ''' コントロールの表示に値を設定
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateDisplay()
            ' Runs on Load. It pushes the older template into the name box, the nine checked-list
            ' items, and the three limit checkbox and textbox pairs.
            Me.txtTemplateName.Text = Me.m_UserTemplate.TemplateName
            With Me.m_UserTemplate.Template.AuthUserSetting
                Me.clbFunctionPermission.SetItemChecked(0, .ColorPrint.Print)
                Me.clbFunctionPermission.SetItemChecked(1, .BwPrint.Print)
                Me.clbFunctionPermission.SetItemChecked(2, .FunctionLimit.EnableCopy)
                Me.clbFunctionPermission.SetItemChecked(3, .FunctionLimit.EnableScan)
                Me.clbFunctionPermission.SetItemChecked(4, .FunctionLimit.EnableFaxSend)
                Me.clbFunctionPermission.SetItemChecked(5, .FunctionLimit.EnableBox)
                Me.clbFunctionPermission.SetItemChecked(6, .FunctionLimit.EnablePrint)
                Me.clbFunctionPermission.SetItemChecked(7, .FunctionLimit.EnablePrintSend)
                Me.clbFunctionPermission.SetItemChecked(8, .ColorSend.Send)
                Me.chkLimitOther_Acs.Checked = .FunctionLimit.EnableOther
                ' These assignments fire the CheckedChanged handlers wired in myInit, which
                ' enforce exclusivity. For example, if both TotalPrint.LimitOn and
                ' ColorPrint.LimitOn are stored as on, setting the colour box afterwards runs
                ' chkLimitColor_CheckedChanged, which clears the total box again.
                Me.chkLimitTotalCounter_Acs.Checked = .TotalPrint.LimitOn
                Me.chkLimitColor_Acs.Checked = .ColorPrint.LimitOn
                Me.chkLimitBw_Acs.Checked = .BwPrint.LimitOn
                ' The texts are written after the checkboxes, so the stored limits overwrite any 1
                ' that txtLimit_EnabledChanged inserted when a handler enabled a box.
                Me.txtTotalPrintLimit.Text = .TotalPrint.Limit
                Me.txtColorPrintLimit.Text = .ColorPrint.Limit
                Me.txtBwPrintLimit.Text = .BwPrint.Limit
            End With
            ' A checkbox that already held the assigned value raises no CheckedChanged event, so
            ' this call makes sure the Enabled state of every limit box matches its checkbox.
            Me.updateLimitEnable()
        End Sub

        ''' <summary>
        ''' The String flag is converted to Boolean by the If test. "True" returns the limit text
        ''' and "False" returns the fixed word Disable.
        ''' </summary>
        Private Function getLimitLabel(ByVal _limitOn As String, ByVal _limit As String) As String
            If (_limitOn) Then
                Return _limit
            Else
                Return "Disable"
            End If
        End Function


        ''' <summary>
        ''' コントロールの内容をオブジェクトへ反映
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateData()
            ' Builds a fresh CUserInfo instead of editing the stored setting. Every field set
            ' below comes from the controls; any field not set keeps whatever a new CUserInfo
            ' starts with.
            Dim u As New DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.CUserInfo
            With u.AuthUserSetting
                ' Booleans are stored as their ToString text, "True" or "False", which is the same
                ' form updateDisplay reads back into Checked.
                .ColorPrint.Print = Me.clbFunctionPermission.GetItemChecked(0).ToString
                .BwPrint.Print = Me.clbFunctionPermission.GetItemChecked(1).ToString
                .FunctionLimit.EnableCopy = Me.clbFunctionPermission.GetItemChecked(2).ToString
                .FunctionLimit.EnableScan = Me.clbFunctionPermission.GetItemChecked(3).ToString
                .FunctionLimit.EnableFaxSend = Me.clbFunctionPermission.GetItemChecked(4).ToString
                .FunctionLimit.EnableBox = Me.clbFunctionPermission.GetItemChecked(5).ToString
                .FunctionLimit.EnablePrint = Me.clbFunctionPermission.GetItemChecked(6).ToString
                .FunctionLimit.EnablePrintSend = Me.clbFunctionPermission.GetItemChecked(7).ToString
                .ColorSend.Send = Me.clbFunctionPermission.GetItemChecked(8).ToString
                .FunctionLimit.EnableOther = Me.chkLimitOther_Acs.Checked.ToString
                .TotalPrint.LimitOn = Me.chkLimitTotalCounter_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitTotalCounter_Acs.Checked Then
                    ' A limit is copied only while its checkbox is on. When the checkbox is off,
                    ' the new object's default stays in place and the text in the box is
                    ' discarded.
                    .TotalPrint.Limit = Me.txtTotalPrintLimit.Text
                End If
                .ColorPrint.LimitOn = Me.chkLimitColor_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitColor_Acs.Checked Then
                    .ColorPrint.Limit = Me.txtColorPrintLimit.Text
                End If
                .BwPrint.LimitOn = Me.chkLimitBw_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitBw_Acs.Checked Then
                    .BwPrint.Limit = Me.txtBwPrintLimit.Text
                End If
            End With
            ' Replaces the template's whole AuthUserSetting with the rebuilt one. updateDataV50
            ' runs next and converts this new value, so it must be written before that call.
            Me.m_UserTemplate.Template.AuthUserSetting = u.AuthUserSetting.Copy

            Me.m_UserTemplate.TemplateName = Me.txtTemplateName.Text
        End Sub


        ''' <summary>
        ''' Keeps the total limit exclusive of the colour and black-and-white limits. Colour and
        ''' black-and-white may both be on together; turning total on clears them both.
        ''' </summary>
        Private Sub chkLimitTotalCounter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Detaches the three handlers so that clearing the other checkboxes below does not
            ' re-enter chkLimitColor_CheckedChanged or chkLimitBw_CheckedChanged, which would in
            ' turn clear total.
            Me.EnableLimitChangeHandler = False
            If Me.chkLimitTotalCounter_Acs.Checked Then
                '色ないしは白黒ビットが立っていた場合はクリアする、
                '上限カウンタでは白黒とカラーの排他が成立しないため、
                '連動してクリアする
                Me.chkLimitColor_Acs.Checked = False
                Me.chkLimitBw_Acs.Checked = False
            End If
            ' Handlers are reattached before updateLimitEnable. Example: colour and
            ' black-and-white are on and the user checks total; both are cleared, and only
            ' txtTotalPrintLimit stays enabled.
            Me.EnableLimitChangeHandler = True
            Me.updateLimitEnable()
        End Sub

        ''' <summary>
        ''' Setting False removes one subscription from each of the three limit checkboxes, and
        ''' setting True adds one back. Each handler therefore sets False before True so the count
        ''' stays at one; two Falses in a row would leave the events unwired once True is set.
        ''' </summary>
        Private Property EnableLimitChangeHandler() As Boolean
            Get
                Return Me.m_EnableLimitChangeHandler
            End Get
            Set(ByVal _value As Boolean)
                Me.m_EnableLimitChangeHandler = _value
                ' RemoveHandler takes away a single subscription per call, so this switch only
                ' works while each event has exactly one attached.
                If Not Me.m_EnableLimitChangeHandler Then
                    '解除
                    RemoveHandler Me.chkLimitTotalCounter_Acs.CheckedChanged, AddressOf Me.chkLimitTotalCounter_CheckedChanged
                    RemoveHandler Me.chkLimitBw_Acs.CheckedChanged, AddressOf Me.chkLimitBw_CheckedChanged
                    RemoveHandler Me.chkLimitColor_Acs.CheckedChanged, AddressOf Me.chkLimitColor_CheckedChanged
                Else
                    AddHandler Me.chkLimitTotalCounter_Acs.CheckedChanged, AddressOf Me.chkLimitTotalCounter_CheckedChanged
                    AddHandler Me.chkLimitBw_Acs.CheckedChanged, AddressOf Me.chkLimitBw_CheckedChanged
                    AddHandler Me.chkLimitColor_Acs.CheckedChanged, AddressOf Me.chkLimitColor_CheckedChanged
                End If
            End Set
        End Property
        ''' <summary>
        ''' Shared rule for the colour and black-and-white checkboxes: if either one is now on,
        ''' total is cleared. Unchecking one while the other stays on still clears total, which is
        ''' then already off.
        ''' </summary>
        Private Sub chkLimitColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.EnableLimitChangeHandler = False
            ' Tests both boxes, not only the sender, so the rule is the same no matter which one
            ' changed.
            If Me.chkLimitColor_Acs.Checked OrElse Me.chkLimitBw_Acs.Checked Then
                '自身のチェックがON一つを選んだときに、上限値の排他が発生し
                '他のチェックが外れることとなる、
                Me.chkLimitTotalCounter_Acs.Checked = False
            End If
            Me.EnableLimitChangeHandler = True
            Me.updateLimitEnable()
        End Sub
        ''' <summary>
        ''' Same logic as chkLimitColor_CheckedChanged, wired to the black-and-white checkbox.
        ''' </summary>
        Private Sub chkLimitBw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.EnableLimitChangeHandler = False
            If Me.chkLimitColor_Acs.Checked OrElse Me.chkLimitBw_Acs.Checked Then
                '自身のチェックがON一つを選んだときに、上限値の排他が発生し
                '他のチェックが外れることとなる、
                Me.chkLimitTotalCounter_Acs.Checked = False
            End If
            Me.EnableLimitChangeHandler = True
            Me.updateLimitEnable()
        End Sub
        ''' <summary>
        ''' 上限値の入力項目のEnableを設定するロジック
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateLimitEnable()
            ' Each limit box is editable only while its checkbox is on. Enabling a box raises
            ' txtLimit_EnabledChanged, and isCounterError skips boxes that are disabled.
            Me.txtTotalPrintLimit.Enabled = Me.chkLimitTotalCounter_Acs.Checked
            Me.txtColorPrintLimit.Enabled = Me.chkLimitColor_Acs.Checked
            Me.txtBwPrintLimit.Enabled = Me.chkLimitBw_Acs.Checked
        End Sub
        ''' <summary>
        ''' Only the transition to enabled is handled. Disabling a box leaves its text as it is, and
        ''' updateData ignores that text while the checkbox is off.
        ''' </summary>
        Private Sub txtLimit_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
            '値が0の場合は1を設定する
            Dim txt As TextBox = CType(sender, System.Windows.Forms.TextBox)
            If txt.Enabled Then
                Dim value As String = Trim(txt.Text)
                ' Trim is applied before the comparison, so " 0 " also becomes 1. A value such as
                ' "00" is left unchanged here and is later rejected by isCounterError because it
                ' parses below 1.
                If "".Equals(value) OrElse "0".Equals(value) Then
                    txt.Text = "1"
                End If
            End If
        End Sub
        ''' <summary>
        ''' OKボタンのクリックイベントハンドラ
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
            'エラーならば終了
            If Me.isError Then
                ' Setting None keeps the modal dialog open, with focus on the field that isError
                ' flagged, so the user can correct it.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If
            '値を書き戻し
            Me.updateData()
            ' Must follow updateData. It converts the older AuthUserSetting that updateData has
            ' just rebuilt, then overlays the grid's function limits and the three print limits.
            Me.updateDataV50()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End Sub

        ''' <summary>
        ''' 子画面のエラーをチェック
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function isError() As Boolean

            ' The checks run in a fixed order and stop at the first failure, so only one message
            ' box appears. The exact empty-string test means a name made only of spaces is
            ' accepted.
            If Me.txtTemplateName.Text.Equals("") Then
                Me.txtTemplateName.Focus()
                CMessageBox.ShowError("Common.ErrorRequired")
                Return True
            End If
            ' Each limit is validated only while its box is enabled, which means only while its
            ' checkbox is on.
            If Me.isCounterError(Me.txtTotalPrintLimit) Then
                Return True
            End If
            If Me.isCounterError(Me.txtColorPrintLimit) Then
                Return True
            End If
            If Me.isCounterError(Me.txtBwPrintLimit) Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Returns True, after focusing the box and showing the input error, for any enabled value
        ''' that is not a whole number from 1 to 99999999.
        ''' </summary>
        Private Function isCounterError(ByVal cont As TextBox) As Boolean
            ' A disabled box counts as valid whatever it contains, because updateData does not
            ' copy it.
            If Not cont.Enabled Then
                Return False
            End If
            Dim str As String = cont.Text
            ' IsNumeric accepts some texts that Long.TryParse rejects, such as "1.5". Those fall
            ' through to the TryParse check below and get the same error message.
            If Not IsNumeric(str) Then
                cont.Focus()
                CMessageBox.ShowError("Common.ErrorInput")
                Return True
            End If
            Dim lngValue As Long
            ' Example: "100" passes; "0" fails the lower bound; "123456789" has nine digits and
            ' fails the 99999999 upper bound.
            If Not Long.TryParse(str, lngValue) OrElse _
                lngValue > 99999999 OrElse _
                lngValue < 1 Then
                cont.Focus()
                CMessageBox.ShowError("Common.ErrorInput")
                Return True
            End If
            Return False
        End Function


#End Region

#Region " イベント制御 "

        ''' <summary>
        ''' フォームのロードイベント
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub FUserTemplateEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' updateDisplay runs first because it also sets the limit checkboxes and boxes;
            ' updateDisplayV50 fills the grid and, if needed, derives m_UserTemplateV50 from
            ' m_UserTemplate.
            Me.updateDisplay()
            Me.updateDisplayV50()
        End Sub

#End Region


        ''' <summary>
        ''' Like UserTemplate, both accessors pass through Copy. Leaving it unassigned before Load
        ''' is allowed, since updateDisplayV50 then creates it.
        ''' </summary>
        Public Property UserTemplateV50() As CUserSettingTemplateV50
            Get
                Return Me.m_UserTemplateV50.Copy
            End Get
            Set(ByVal Value As CUserSettingTemplateV50)
                Me.m_UserTemplateV50 = Value.Copy
            End Set
        End Property

        ''' <summary>
        ''' コントロールの表示に値を設定
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateDisplayV50()

            Dim cAuthUserSettngV50 As v4.DataObjectV50.Device.UserAuth.Parameter.CAuthUserSetting
            Dim appOption As CAppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

            ' With no V50 template supplied, one is built from the older template: its identity
            ' fields are copied and its auth setting is converted, using the application options
            ' read just above.
            If IsNothing(m_UserTemplateV50) Then
                'V20からV50へ単純にコンバート
                m_UserTemplateV50 = New CUserSettingTemplateV50

                ' Index, IsDefault, IsSystemTemplate and TemplateName are carried across, so the
                ' derived template identifies the same entry as the older one.
                m_UserTemplateV50.Index = m_UserTemplate.Index
                m_UserTemplateV50.IsDefault = m_UserTemplate.IsDefault
                m_UserTemplateV50.IsSystemTemplate = m_UserTemplate.IsSystemTemplate
                m_UserTemplateV50.TemplateName = m_UserTemplate.TemplateName

                cAuthUserSettngV50 = New v4.DataObjectV50.Device.UserAuth.Parameter.CAuthUserSetting

                ' Writes into m_UserTemplateV50.Template.AuthUserSetting of the object created
                ' just above, so the With block below reads the converted values.
                v4.DataConvertV50.UnityToUnity.V20toV50.UserAuth.CUser.ConvertAuthUserSetting(m_UserTemplate.Template.AuthUserSetting, _
                                                      m_UserTemplateV50.Template.AuthUserSetting, appOption)
            End If
            With Me.m_UserTemplateV50.Template.AuthUserSetting

                With .FunctionLimit
                    ' Row indexes 0 to 13 follow the order of sTitle in initFunctionView. Each
                    ' row's combo kind comes from htTitle, and ConvertValueForO2GUI turns the
                    ' stored text into that combo's Value, for example "BlackOnly" becomes 1.
                    Me.dgvFunctionLimit.Rows(0).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_Copy), .EnableCopy2)                    '1
                    Me.dgvFunctionLimit.Rows(1).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_Scan), .EnableScan2)                     '2
                    Me.dgvFunctionLimit.Rows(2).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_FaxSend), .EnableFaxSend2)               '3
                    Me.dgvFunctionLimit.Rows(3).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_Box), .EnableBox)                        '4
                    Me.dgvFunctionLimit.Rows(4).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_Print), .EnablePrint2)                   '5
                    Me.dgvFunctionLimit.Rows(5).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_PrintSend), .EnablePrintSend2)           '6
                    Me.dgvFunctionLimit.Rows(6).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_ScanToUSBSend), .EnableScanToUsb)        '7
                    Me.dgvFunctionLimit.Rows(7).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_EnableAuthDevice), .EnableAuthDevice)    '8
                    Me.dgvFunctionLimit.Rows(8).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_EnableUsbRead), .EnableUsbRead)          '9
                    Me.dgvFunctionLimit.Rows(9).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_MobilePrint), .EnableMobilePrint)         '10
                    Me.dgvFunctionLimit.Rows(10).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_EnableWebBrowser), .EnableWebBrowser)     '11
                    Me.dgvFunctionLimit.Rows(11).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_EnableFileUpload), .EnableFileUpload)    '12
                    Me.dgvFunctionLimit.Rows(12).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_EnableFileDownload), .EnableFileDownload)    '13
                    ' Row 13 uses the three-choice address input combo, so "FaxOnly" gives 1 and
                    ' an unknown text gives 2.
                    Me.dgvFunctionLimit.Rows(13).Cells(1).Value = Me.ConvertValueForO2GUI(htTitle(ITEM_ScanAddressManualInput), .EnableAddressManualInput)    '14

                    ' Uses the same mapping as the grid row, so any value shown as off counts. Upload and
                    ' download rows are locked and grayed while the web browser is off, matching
                    ' dataGridViewComboBox_SelectedIndexChanged.
                    If (Me.ConvertValueForO2GUI(htTitle(ITEM_EnableWebBrowser), .EnableWebBrowser) = 1) Then
                        dgvFunctionLimit.Rows(11).ReadOnly = True
                        dgvFunctionLimit.Rows(11).DefaultCellStyle.ForeColor = Color.Gray
                        dgvFunctionLimit.Rows(11).DefaultCellStyle.SelectionForeColor = Color.Gray
                        dgvFunctionLimit.Rows(11).Cells(0).Style.SelectionForeColor = Color.Gray

                        dgvFunctionLimit.Rows(12).ReadOnly = True
                        dgvFunctionLimit.Rows(12).DefaultCellStyle.ForeColor = Color.Gray
                        dgvFunctionLimit.Rows(12).DefaultCellStyle.SelectionForeColor = Color.Gray
                        dgvFunctionLimit.Rows(12).Cells(0).Style.SelectionForeColor = Color.Gray

                    End If
                End With


            End With

        End Sub

        ''' <summary>
        ''' コントロールの内容をV50オブジェクトへ反映
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateDataV50()

            ' Builds the V50 setting from scratch. The function limits start as converted from the
            ' older setting, then the grid and checkbox values are written over them below.
            Dim cUserInfoV50 As New v4.DataObjectV50.Device.UserAuth.CUserInfo
            Dim appOption As CAppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

            ' m_UserTemplate here already holds the values updateData just wrote, which is why
            ' btnOK_Click calls updateData first.
            v4.DataConvertV50.UnityToUnity.V20toV50.UserAuth.CUser.ConvertAuthUserSetting(m_UserTemplate.Template.AuthUserSetting, _
                                                    cUserInfoV50.AuthUserSetting, appOption)


            ' Identity fields are copied again because the V50 template may have been supplied by
            ' the caller rather than derived at Load.
            m_UserTemplateV50.Index = m_UserTemplate.Index
            m_UserTemplateV50.IsDefault = m_UserTemplate.IsDefault
            m_UserTemplateV50.IsSystemTemplate = m_UserTemplate.IsSystemTemplate
            m_UserTemplateV50.TemplateName = m_UserTemplate.TemplateName

            With cUserInfoV50.AuthUserSetting

                With .FunctionLimit
                    ' Each cell Value is turned back into text by ConvertValueForGUI2O using the
                    ' same htTitle kind used when the grid was filled. Example: row 0 with Value 1
                    ' under the colour-and-black kind gives "BlackOnly".
                    .EnableCopy2 = Me.ConvertValueForGUI2O(htTitle(ITEM_Copy), Me.dgvFunctionLimit.Rows(0).Cells(1).Value)                    '1
                    .EnableScan2 = Me.ConvertValueForGUI2O(htTitle(ITEM_Scan), Me.dgvFunctionLimit.Rows(1).Cells(1).Value)                     '2
                    .EnableFaxSend2 = Me.ConvertValueForGUI2O(htTitle(ITEM_FaxSend), Me.dgvFunctionLimit.Rows(2).Cells(1).Value)               '3
                    .EnableBox = Me.ConvertValueForGUI2O(htTitle(ITEM_Box), Me.dgvFunctionLimit.Rows(3).Cells(1).Value)                        '4
                    .EnablePrint2 = Me.ConvertValueForGUI2O(htTitle(ITEM_Print), Me.dgvFunctionLimit.Rows(4).Cells(1).Value)                   '5
                    .EnablePrintSend2 = Me.ConvertValueForGUI2O(htTitle(ITEM_PrintSend), Me.dgvFunctionLimit.Rows(5).Cells(1).Value)           '6
                    .EnableScanToUsb = Me.ConvertValueForGUI2O(htTitle(ITEM_ScanToUSBSend), Me.dgvFunctionLimit.Rows(6).Cells(1).Value)        '7
                    .EnableAuthDevice = Me.ConvertValueForGUI2O(htTitle(ITEM_EnableAuthDevice), Me.dgvFunctionLimit.Rows(7).Cells(1).Value)    '8
                    .EnableUsbRead = Me.ConvertValueForGUI2O(htTitle(ITEM_EnableUsbRead), Me.dgvFunctionLimit.Rows(8).Cells(1).Value)          '9
                    .EnableMobilePrint = Me.ConvertValueForGUI2O(htTitle(ITEM_MobilePrint), Me.dgvFunctionLimit.Rows(9).Cells(1).Value)         '10
                    ' Row 10 is the web-browser combo. Upload and download in rows 11 and 12 are
                    ' still saved from their cells even while those rows are read-only.
                    .EnableWebBrowser = Me.ConvertValueForGUI2O(htTitle(ITEM_EnableWebBrowser), Me.dgvFunctionLimit.Rows(10).Cells(1).Value)     '11
                    .EnableFileUpload = Me.ConvertValueForGUI2O(htTitle(ITEM_EnableFileUpload), Me.dgvFunctionLimit.Rows(11).Cells(1).Value)    '12
                    .EnableFileDownload = Me.ConvertValueForGUI2O(htTitle(ITEM_EnableFileDownload), Me.dgvFunctionLimit.Rows(12).Cells(1).Value)   '13
                    .EnableAddressManualInput = Me.ConvertValueForGUI2O(htTitle(ITEM_ScanAddressManualInput), Me.dgvFunctionLimit.Rows(13).Cells(1).Value)    '14
                End With

                ' Same checkbox-gated limit copy as updateData. A limit whose checkbox is off
                ' keeps the value the conversion above produced.
                .TotalPrint.LimitOn = Me.chkLimitTotalCounter_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitTotalCounter_Acs.Checked Then
                    .TotalPrint.Limit = Me.txtTotalPrintLimit.Text
                End If
                .ColorPrint.LimitOn = Me.chkLimitColor_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitColor_Acs.Checked Then
                    .ColorPrint.Limit = Me.txtColorPrintLimit.Text
                End If
                .BwPrint.LimitOn = Me.chkLimitBw_Acs.Checked.ToString
                '直テキストボックスにカウントチェック
                If Me.chkLimitBw_Acs.Checked Then
                    .BwPrint.Limit = Me.txtBwPrintLimit.Text
                End If
            End With

            ' Replaces the whole V50 auth setting. The name is taken from the text box again so
            ' that both templates end up with the same name.
            Me.m_UserTemplateV50.Template.AuthUserSetting = cUserInfoV50.AuthUserSetting.Copy
            Me.m_UserTemplateV50.TemplateName = Me.txtTemplateName.Text
        End Sub


#Region " 機能制限のデータグリッドの関数 "
        ''' <summary>
        ''' Selects which list of choices a combo cell offers. COMBO_NONE has no case in
        ''' SetAlternateChoicesUsingItems or in either conversion function.
        ''' </summary>
        Private Enum e_ComboStatus
            COMBO_NONE = 1
            COMBO_EnableDisable = 2
            COMBO_ColorAndBlack = 3
            COMBO_EspecialAddressManualInput = 4
            COMBO_Boolean = 5
        End Enum
        ''' <summary>
        ''' Returns a two-column table bound to a combo cell: Display holds the resource text and
        ''' Value holds the Int32 index. The Value numbers must match what ConvertValueForO2GUI
        ''' returns and what ConvertValueForGUI2O accepts; for COMBO_NONE the result is Nothing.
        ''' </summary>
        Private Function SetAlternateChoicesUsingItems(ByVal oNu As e_ComboStatus) As DataTable

            Dim dt As DataTable = Nothing

            Select Case oNu
                Case e_ComboStatus.COMBO_ColorAndBlack
                    dt = New DataTable("EnableColorBlack")
                    dt.Columns.Add("Display", GetType(System.String))
                    dt.Columns.Add("Value", GetType(System.Int32))
                    ' Value 0 allows colour and black, 1 allows black only, and 2 is no
                    ' permission; this matches "All", "BlackOnly" and "Off" in the conversions.
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("EnableColorBlack"), 0)
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("EnableBlackOnly"), 1)
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("NonPermission"), 2)
                Case e_ComboStatus.COMBO_EnableDisable
                    dt = New DataTable("Permission")
                    dt.Columns.Add("Display", GetType(System.String))
                    dt.Columns.Add("Value", GetType(System.Int32))
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("Permission"), 0)
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("NonPermission"), 1)
                Case e_ComboStatus.COMBO_EspecialAddressManualInput
                    dt = New DataTable("AddressManualInput")
                    dt.Columns.Add("Display", GetType(System.String))
                    dt.Columns.Add("Value", GetType(System.Int32))
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("Permission"), 0)
                    ' The middle choice, Value 1, pairs with the stored text "FaxOnly".
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("FaxOnly"), 1)
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("NonPermission"), 2)
                Case e_ComboStatus.COMBO_Boolean
                    dt = New DataTable("Boolean")
                    dt.Columns.Add("Display", GetType(System.String))
                    dt.Columns.Add("Value", GetType(System.Int32))
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("Permission"), 0)
                    dt.Rows.Add(CResourceUtility.GetResourceMessage("NonPermission"), 1)
            End Select

            Return dt
        End Function
        ''' <summary>
        ''' 格納された文字列を判定し、ComboBoxに適切な値を返す
        ''' </summary>
        ''' <param name="sVal">Combo内容</param>
        ''' <param name="oNu">対象Combo列挙オブジェクト</param>
        ''' <returns>Comboの値(int)</returns>
        ''' <remarks></remarks>
        Private Function ConvertValueForO2GUI(ByVal oNu As e_ComboStatus, ByVal sVal As String) As Integer
            ' The text is compared in upper case, so "on" and "ON" both match. Any unrecognised
            ' text maps to the last, non-permission choice. If sVal is Nothing, ToUpper throws,
            ' the exception is caught, and the function falls through to return 0, the first
            ' choice; COMBO_NONE also returns 0.
            Try
                Select Case oNu
                    Case e_ComboStatus.COMBO_ColorAndBlack
                        '  True                            " カラーモノクロ印刷機能を許可します"
                        If sVal.ToUpper.Equals("All".ToUpper) Then
                            Return 0
                            '  BlackOnly                  " モノクロ印刷機能のみを許可します"
                        ElseIf sVal.ToUpper.Equals("BlackOnly".ToUpper) Then
                            Return 1
                            '  Off                             " 全ての機能を許可しません"
                        ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                            Return 2
                        Else
                            ' For example, an empty string under the colour-and-black kind shows
                            ' as 2, the no-permission choice, the same as "Off".
                            Return 2
                        End If
                    Case e_ComboStatus.COMBO_EnableDisable
                        '  True                            " 実行許可"
                        If sVal.ToUpper.Equals("On".ToUpper) Then
                            Return 0
                            '  False                           " 実行禁止"
                        ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                            Return 1
                        Else
                            Return 1
                        End If
                    Case e_ComboStatus.COMBO_EspecialAddressManualInput
                        '  True                            " 実行許可"
                        If sVal.ToUpper.Equals("On".ToUpper) Then
                            Return 0
                            '  False                           " 実行禁止"
                        ElseIf sVal.ToUpper.Equals("FaxOnly".ToUpper) Then
                            Return 1
                        ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                            Return 2
                        Else
                            Return 2
                        End If
                    Case e_ComboStatus.COMBO_Boolean
                        '  True                            " 実行許可"
                        If sVal.ToUpper.Equals(Boolean.TrueString.ToUpper) Then
                            Return 0
                            '  False                           " 実行禁止"
                        ElseIf sVal.ToUpper.Equals(Boolean.FalseString.ToUpper) Then
                            Return 1
                        Else
                            ' Compared against Boolean.TrueString and Boolean.FalseString in upper
                            ' case, so "true" gives 0 and anything else gives 1.
                            Return 1
                        End If
                End Select
            Catch ex As Exception

            End Try
            'e_ComboStatus.COMBO_ColorAndBlack
            '"All"             colcpr=A03

            'e_ComboStatus.COMBO_EnableDisable
            '"ON"             autentek=A04

            'e_ComboStatus.COMBO_EspecialAddressManualInput
            '"On"             szADMNL=A07
            Return 0
        End Function
        ''' <summary>
        ''' Comboに格納された値を、XMLへの出力用文字列に変換する
        ''' </summary>
        ''' <param name="nVal">Comboの値</param>
        ''' <param name="oNu">対象Combo列挙オブジェクト</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ConvertValueForGUI2O(ByVal oNu As e_ComboStatus, ByVal nVal As Integer) As String

            ' Returned when no case matches, for example a Value of 3, or 2 under a two-choice
            ' kind, or COMBO_NONE. In those cases the stored field becomes an empty string.
            Dim sVal As String = String.Empty
            Try


                ' This is the inverse of ConvertValueForO2GUI for the values 0 to 2. The text
                ' written can differ from what was read in case only: "on" read in is written back
                ' as "On".
                Select Case oNu
                    Case e_ComboStatus.COMBO_ColorAndBlack
                        '"All"             colcpr=A03
                        '"Black"           colcpr=A02
                        '"none"            colcpr=A01
                        Select Case nVal
                            Case 0
                                Return "All"
                            Case 1
                                Return "BlackOnly"
                            Case 2
                                Return "Off"
                        End Select
                    Case e_ComboStatus.COMBO_EnableDisable
                        '"ON"             autentek=A04
                        '"OFF"            autentek=A03
                        Select Case nVal
                            Case 0
                                Return "On"
                            Case 1
                                Return "Off"
                        End Select
                    Case e_ComboStatus.COMBO_EspecialAddressManualInput
                        '"On"             szADMNL=A07
                        '"FaxOnly"        szADMNL=A06
                        '"Off"            szADMNL=A05
                        Select Case nVal
                            Case 0
                                Return "On"
                            Case 1
                                Return "FaxOnly"
                            Case 2
                                Return "Off"
                        End Select
                    Case e_ComboStatus.COMBO_Boolean
                        '  True                            " 実行許可"
                        Select Case nVal
                            Case 0
                                Return Boolean.TrueString
                            Case 1
                                Return Boolean.FalseString
                        End Select
                End Select
            Catch ex As Exception

            End Try
            ' Reached only when no inner case returned or an exception was caught.
            Return sVal
        End Function

#End Region

#Region " 機能制限のデータグリッド関連 "
        ''' <summary>
        ''' Each constant serves two roles: it is the resource key for a row's title text and the
        ''' key into htTitle for that row's combo kind. Declaration order does not matter; the
        ''' sTitle array sets the row order.
        ''' </summary>
        Private Const ITEM_Copy As String = "FUserTemplateEdit_EnableCopy"
        Private Const ITEM_Scan As String = "FUserTemplateEdit_EnableScan"
        Private Const ITEM_FaxSend As String = "FUserTemplateEdit_EnableFaxSend"
        Private Const ITEM_Box As String = "FUserTemplateEdit_EnableBox"
        Private Const ITEM_Print As String = "FUserTemplateEdit_EnablePrint"
        Private Const ITEM_PrintSend As String = "FUserTemplateEdit_EnablePrintSend"
        Private Const ITEM_ScanToUSBSend As String = "FUserTemplateEdit_EnableScanToUSBSend"
        Private Const ITEM_EnableAuthDevice As String = "FUserTemplateEdit_EnableAuthDevice"
        Private Const ITEM_EnableUsbRead As String = "FUserTemplateEdit_EnableUsbRead"
        Private Const ITEM_MobilePrint As String = "FUserTemplateEdit_EnableMobilePrint"
        Private Const ITEM_EnableWebBrowser As String = "FUserTemplateEdit_EnableWebBrowser"
        Private Const ITEM_ScanAddressManualInput As String = "FUserTemplateEdit_ScanAddressManualInput"
        Private Const ITEM_EnableFileUpload As String = "FUserTemplateEdit_EnableFileUpload"
        Private Const ITEM_EnableFileDownload As String = "FUserTemplateEdit_EnableFileDownload"

        ''' <summary>
        ''' Maps each ITEM_ key to its e_ComboStatus kind. It stays Nothing until initFunctionView
        ''' runs, and every conversion call indexes it.
        ''' </summary>
        Private htTitle As Hashtable = Nothing
        Private Sub initFunctionView()

            ' Fill stretches the two columns across the grid's width, and rows size to their
            ' displayed content.
            Me.dgvFunctionLimit.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Me.dgvFunctionLimit.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            ' Creates the two columns: function name and setting. Each row supplies its own cell
            ' types, a text cell and a combo cell.
            Me.dgvFunctionLimit.ColumnCount = 2           'columns amount
            Me.dgvFunctionLimit.Columns(0).HeaderText = CResourceUtility.GetResourceMessage("HeaderText_Function")
            Me.dgvFunctionLimit.Columns(1).HeaderText = CResourceUtility.GetResourceMessage("HeaderText_Setting")


            '---- コンボボックスの設定
            Dim ColBox As DataGridViewComboBoxCell
            '---- テキストボックスの設定
            Dim TextBox As DataGridViewTextBoxCell
            Dim Row As DataGridViewRow
            '---- 先頭と末尾の設定 
            Dim sTitle() As String = New String() {ITEM_Copy, _
                    ITEM_Scan, _
                    ITEM_FaxSend, _
                    ITEM_Box, _
                    ITEM_Print, _
                    ITEM_PrintSend, _
                    ITEM_ScanToUSBSend, _
                    ITEM_EnableAuthDevice, _
                    ITEM_EnableUsbRead, _
                    ITEM_MobilePrint, _
                    ITEM_EnableWebBrowser, _
                    ITEM_EnableFileUpload, _
                    ITEM_EnableFileDownload, _
                    ITEM_ScanAddressManualInput _
                    }

            ' Kinds by row: Copy, Scan, FaxSend, Print and PrintSend use colour-and-black; Box
            ' uses the Boolean choices; rows 6 to 12 use on and off; address input uses the
            ' three-choice kind. Hashtable.Add throws on a duplicate key, so each ITEM_ key may
            ' appear once.
            htTitle = New Hashtable
            htTitle.Add(sTitle(0), e_ComboStatus.COMBO_ColorAndBlack)                                                   '1
            htTitle.Add(sTitle(1), e_ComboStatus.COMBO_ColorAndBlack)                                                   '2
            htTitle.Add(sTitle(2), e_ComboStatus.COMBO_ColorAndBlack)                                                   '3
            htTitle.Add(sTitle(3), e_ComboStatus.COMBO_Boolean)                                                         '4
            htTitle.Add(sTitle(4), e_ComboStatus.COMBO_ColorAndBlack)                                                   '5
            htTitle.Add(sTitle(5), e_ComboStatus.COMBO_ColorAndBlack)                                                   '6
            htTitle.Add(sTitle(6), e_ComboStatus.COMBO_EnableDisable)                                                   '7
            htTitle.Add(sTitle(7), e_ComboStatus.COMBO_EnableDisable)                                                   '8
            htTitle.Add(sTitle(8), e_ComboStatus.COMBO_EnableDisable)                                                   '9
            htTitle.Add(sTitle(9), e_ComboStatus.COMBO_EnableDisable)                                           '10
            htTitle.Add(sTitle(10), e_ComboStatus.COMBO_EnableDisable)                                          '11
            htTitle.Add(sTitle(11), e_ComboStatus.COMBO_EnableDisable)                                          '12
            htTitle.Add(sTitle(12), e_ComboStatus.COMBO_EnableDisable)                                          '13
            htTitle.Add(sTitle(13), e_ComboStatus.COMBO_EspecialAddressManualInput)                             '14


            ' Adds one row per sTitle entry, so a row index equals its position in sTitle; for
            ' example, index 10 is the web browser. The hard-coded indexes elsewhere depend on
            ' this order.
            For ii As Integer = 0 To sTitle.Length - 1
                Row = New DataGridViewRow()

                TextBox = New DataGridViewTextBoxCell()
                TextBox.Style.SelectionForeColor = SystemColors.ControlText
                TextBox.Style.SelectionBackColor = SystemColors.ButtonFace
                TextBox.Style.BackColor = SystemColors.ButtonFace

                'パラメータ名の設定
                TextBox.Value = CResourceUtility.GetResourceMessage(sTitle(ii))

                ColBox = New DataGridViewComboBoxCell()
                ColBox.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox

                ' The Hashtable returns Object, which is converted implicitly to the enum here.
                Dim eColType As e_ComboStatus = htTitle(sTitle(ii))
                ColBox.DataSource = SetAlternateChoicesUsingItems(eColType)
                ColBox.ValueMember = "Value"
                ColBox.DisplayMember = "Display"

                ' Each combo starts on Value 0, the first choice. updateDisplayV50 replaces this
                ' on Load.
                ColBox.Value = 0

                Row.Cells.Add(TextBox)
                Row.Cells.Add(ColBox)

                ' Rows are added in the constructor, before Load, so updateDisplayV50 can address
                ' Rows(0) to Rows(13).
                Me.dgvFunctionLimit.Rows.Add(Row)

            Next

        End Sub

        ''' <summary>
        ''' Reacts to a change in the web-browser combo by locking and graying, or unlocking, the
        ''' upload and download rows 11 and 12.
        ''' </summary>
        Private Sub dataGridViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

            ' Marking the cell dirty and ending the edit commits the chosen item to the cell's
            ' Value, so the read of Rows(10).Cells(1).Value below sees the new selection.
            dgvFunctionLimit.NotifyCurrentCellDirty(True)

            ' End editing. This forces validation.
            dgvFunctionLimit.EndEdit()

            Dim comboBox As DataGridViewComboBoxEditingControl = sender

            ' Only row 10, the web browser, controls other rows. Changes in any other combo are
            ' committed but change nothing else.
            If (dgvFunctionLimit.CurrentCell.RowIndex = 10) Then    'if Web Browser combo's changed
                Dim webBrowserOn As String = ConvertValueForGUI2O(htTitle(ITEM_EnableWebBrowser), dgvFunctionLimit.Rows(10).Cells(1).Value)

                ' Only "On", which is Value 0 under the on-and-off kind, unlocks the two rows.
                ' Value 1, or an unmapped value that gives an empty string, locks them.
                If (webBrowserOn.Equals("On")) Then
                    dgvFunctionLimit.Rows(11).ReadOnly = False
                    dgvFunctionLimit.Rows(11).DefaultCellStyle.ForeColor = Color.Black
                    dgvFunctionLimit.Rows(11).DefaultCellStyle.SelectionForeColor = Color.Black
                    dgvFunctionLimit.Rows(11).Cells(0).Style.SelectionForeColor = Color.Black

                    dgvFunctionLimit.Rows(12).ReadOnly = False
                    dgvFunctionLimit.Rows(12).DefaultCellStyle.ForeColor = Color.Black
                    dgvFunctionLimit.Rows(12).DefaultCellStyle.SelectionForeColor = Color.Black
                    dgvFunctionLimit.Rows(12).Cells(0).Style.SelectionForeColor = Color.Black
                Else
                    dgvFunctionLimit.Rows(11).ReadOnly = True
                    dgvFunctionLimit.Rows(11).DefaultCellStyle.ForeColor = Color.Gray
                    dgvFunctionLimit.Rows(11).DefaultCellStyle.SelectionForeColor = Color.Gray
                    dgvFunctionLimit.Rows(11).Cells(0).Style.SelectionForeColor = Color.Gray

                    dgvFunctionLimit.Rows(12).ReadOnly = True
                    dgvFunctionLimit.Rows(12).DefaultCellStyle.ForeColor = Color.Gray
                    dgvFunctionLimit.Rows(12).DefaultCellStyle.SelectionForeColor = Color.Gray
                    dgvFunctionLimit.Rows(12).Cells(0).Style.SelectionForeColor = Color.Gray
                End If
            End If

        End Sub


        ''' <summary>
        ''' Holds the combo editing control that was last wired to
        ''' dataGridViewComboBox_SelectedIndexChanged.
        ''' </summary>
        Dim dataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing
        ''' <summary>
        ''' The grid hands out a reused editing control each time a cell starts editing. The handler
        ''' is therefore removed before it is added again, which keeps it attached only once no
        ''' matter how many edits happen.
        ''' </summary>
        Private Sub dgvFunctionLimit_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgvFunctionLimit.EditingControlShowing

            If (TypeOf e.Control Is DataGridViewComboBoxEditingControl) Then

                ' Set up the ComboBox column.
                Dim cBox As DataGridView = sender

                ' The SelectedIndexChanged handler is wired only when the current cell's column
                ' Name is "colInst"; editing a combo in any other column gets no handler.
                If (cBox.CurrentCell.OwningColumn.Name = "colInst") Then

                    dataGridViewComboBox = DirectCast(e.Control, DataGridViewComboBoxEditingControl)
                    ' RemoveHandler does nothing if the handler is not attached, so this is
                    ' harmless the first time an edit starts.
                    RemoveHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

                    AddHandler dataGridViewComboBox.SelectedIndexChanged, AddressOf dataGridViewComboBox_SelectedIndexChanged

                End If

            End If

        End Sub
#End Region

    End Class
End Namespace
