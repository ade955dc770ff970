' Edits one tracking-settings template in a dialog and keeps two parallel working copies: a V2
' template and a V5.0 template. The V2 template is edited through a function-permission checklist
' and three print-limit check boxes with their text boxes. The V5.0 template adds function limits,
' shown as a two-column grid of combo boxes. The constructor builds the checklist and the grid,
' the caller sets TrackTemplate (and optionally TrackTemplateV50) before the form loads, and Load
' fills the controls. OK validates the input, writes the controls into the V2 template, then
' converts that result into the V5.0 template and lays the grid and limit values over it.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports UserAuth20 = DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
Imports UserAuth50 = DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth
Imports CConvertTrack = DRADEVIO.bt.psa.v4.DataConvertV50.UnityToUnity.V20toV50.UserAuth.CTrack

Namespace Core.Options.Template
Public Class FTrackTemplateEdit

    ''' <summary>
    ''' Working V2 template, read by updateDisplay and rewritten by updateData; it must be set
    ''' through TrackTemplate before Load, since updateDisplay reads it with no Nothing check.
    ''' </summary>
    Private m_TrackTemplate As CTrackSettingTemplate

    ''' <summary>
    ''' Backing value for EnableLimitChangeHandler; what matters is the setter's side effect of
    ''' detaching or attaching the three check-box handlers.
    ''' </summary>
    Private m_EnableLimitChangeHandler As Boolean

    ' GUIとO2の　アクセス権限値のブレから、デルタを吸収
    Private Enum e_ComboStatus As Integer
        ''' <summary>
        ''' Each kind selects one choice table in SetAlternateChoicesUsingItems and one string
        ''' mapping in each converter; COMBO_NONE has no table, so SetAlternateChoicesUsingItems
        ''' returns Nothing for it.
        ''' </summary>
        COMBO_NONE = 1
        COMBO_EnableDisable = 2
        COMBO_ColorAndBlack = 3
        COMBO_EspecialAddressManualInput = 4
        COMBO_Boolean = 5                   '2010.07.23 add
    End Enum

    ' GUIタイトルと値から、比較すべき内容をマッピングするテーブル
    Private htTitle As Hashtable = Nothing


#Region "Proc"
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        myInit()
    End Sub


    Private Sub myInit()

        CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        CFormUtility.AddNECESSARY_MARK(Me.lblTemplateName_Acs)
        CFormUtility.AddColonMark(Me.Controls, lblLimitColLabel, lblNecessary)

        'イベントハンドラーに追加
        AddHandler txtTotalPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
        ' EnabledChanged on the limit boxes fires when updateLimitEnable toggles them, and
        ' txtLimit_EnabledChanged then fills in a default limit.
        AddHandler txtColorPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
        AddHandler txtBwPrintLimit.EnabledChanged, AddressOf txtLimit_EnabledChanged
        ' The three check-box handlers are attached once here; EnableLimitChangeHandler later
        ' detaches and reattaches them around changes the code makes itself.
        AddHandler chkLimitTotalCounter_Acs.CheckedChanged, AddressOf chkLimitTotalCounter_CheckedChanged
        AddHandler chkLimitBw_Acs.CheckedChanged, AddressOf chkLimitBw_CheckedChanged
        AddHandler chkLimitColor_Acs.CheckedChanged, AddressOf chkLimitColor_CheckedChanged

        ' The add order fixes the item indices used by updateDisplay and updateData: 0 colour
        ' print, 1 mono print, 2 colour send.
        Call clbFunctionPermission.BeginUpdate()

        '中身を変更
        clbFunctionPermission.Items.Clear()

        clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FTrackTemplateEdit.EnableColorPrint"))
        clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FTrackTemplateEdit.EnableMonoPrint"))
        clbFunctionPermission.Items.Add(CResourceUtility.GetResourceMessage("FTrackTemplateEdit.EnableColorSend"))

        clbFunctionPermission.EndUpdate()

        ' The grid rows and htTitle are built here, before Load, because updateDisplayV50 and
        ' updateDataV50 index rows 0 to 4 and look kinds up in htTitle.
        Call initFunctionView()

    End Sub
#End Region

#Region "Data"
    Public Property TrackTemplate() As CTrackSettingTemplate
        Get
            ' Both accessors go through Copy; set this before showing the form, because Load reads
            ' the field directly.
            Return m_TrackTemplate.Copy()
        End Get
        Set(ByVal Value As CTrackSettingTemplate)
            m_TrackTemplate = Value.Copy()
        End Set
    End Property
#End Region

#Region "Control Event"
    Private Sub updateDisplay()
        With Me
            .txtTemplateName.Text = Me.m_TrackTemplate.TemplateName
            With Me.m_TrackTemplate.Template.TrackSetting
                ' updateData stores these flags as Boolean.ToString text, and CType turns that
                ' text back into a Boolean, so "True" checks the item.
                Me.clbFunctionPermission.SetItemChecked(0, CType(.ColorPrint.Print, Boolean))
                Me.clbFunctionPermission.SetItemChecked(1, CType(.BwPrint.Print, Boolean))
                Me.clbFunctionPermission.SetItemChecked(2, CType(.ColorSend.Send, Boolean))
                Me.chkLimitTotalCounter_Acs.Checked = CType(.TotalPrint.LimitOn, Boolean)
                Me.chkLimitColor_Acs.Checked = CType(.ColorPrint.LimitOn, Boolean)
                Me.chkLimitBw_Acs.Checked = CType(.BwPrint.LimitOn, Boolean)
                Me.txtTotalPrintLimit.Text = .TotalPrint.Limit
                Me.txtColorPrintLimit.Text = .ColorPrint.Limit
                Me.txtBwPrintLimit.Text = .BwPrint.Limit
            End With
            ' Brings each text box's Enabled state in line with the final check states. A box that
            ' becomes enabled while holding empty or "0" text gets "1" from
            ' txtLimit_EnabledChanged.
            Me.updateLimitEnable()
        End With
    End Sub

    Private Sub updateData()
        ' A new CTrackInfo is filled and only its TrackSetting is copied into the template. Fields
        ' not set here therefore take the new object's defaults, not the template's previous
        ' values.
        Dim track As New UserAuth20.CTrackInfo()
        With Me
            With .clbFunctionPermission
                track.TrackSetting.ColorPrint.Print = .GetItemChecked(0).ToString
                track.TrackSetting.BwPrint.Print = .GetItemChecked(1).ToString
                track.TrackSetting.ColorSend.Send = .GetItemChecked(2).ToString
            End With
            With .chkLimitTotalCounter_Acs
                track.TrackSetting.TotalPrint.LimitOn = .Checked.ToString
                ' Limit text is taken only while its box is checked; an unchecked limit keeps the
                ' new object's default rather than the typed text.
                If .Checked Then
                    track.TrackSetting.TotalPrint.Limit = Me.txtTotalPrintLimit.Text
                End If
            End With
            With .chkLimitColor_Acs
                track.TrackSetting.ColorPrint.LimitOn = .Checked.ToString
                If .Checked Then
                    track.TrackSetting.ColorPrint.Limit = Me.txtColorPrintLimit.Text
                End If
            End With
            With .chkLimitBw_Acs
                track.TrackSetting.BwPrint.LimitOn = .Checked.ToString
                If .Checked Then
                    track.TrackSetting.BwPrint.Limit = Me.txtBwPrintLimit.Text
                End If
            End With

            ' This must run before updateDataV50, which converts this TrackSetting into the V5.0
            ' form.
            Me.m_TrackTemplate.Template.TrackSetting = track.TrackSetting.Copy
            Me.m_TrackTemplate.TemplateName = .txtTemplateName.Text
        End With
    End Sub

    ''' <summary>
    ''' The total limit excludes the per-colour limits, so checking total clears colour and mono,
    ''' while unchecking it changes nothing else. The handlers are detached meanwhile so these
    ''' assignments do not re-enter the sibling handlers.
    ''' </summary>
    Private Sub chkLimitTotalCounter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.EnableLimitChangeHandler = False
        With Me
            If .chkLimitTotalCounter_Acs.Checked Then
                .chkLimitColor_Acs.Checked = False
                .chkLimitBw_Acs.Checked = False
            End If
        End With
        Me.EnableLimitChangeHandler = True

        Me.updateLimitEnable()
    End Sub

    Private Sub chkLimitColor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.EnableLimitChangeHandler = False
        With Me
            ' This runs on both check and uncheck, and either per-colour box being on forces total
            ' off. For example, unchecking colour while mono stays on still leaves total off.
            If .chkLimitColor_Acs.Checked OrElse .chkLimitBw_Acs.Checked Then .chkLimitTotalCounter_Acs.Checked = False
        End With
        Me.EnableLimitChangeHandler = True

        Me.updateLimitEnable()
    End Sub

    Private Sub chkLimitBw_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.EnableLimitChangeHandler = False
        With Me
            If .chkLimitColor_Acs.Checked OrElse .chkLimitBw_Acs.Checked Then .chkLimitTotalCounter_Acs.Checked = False
        End With
        Me.EnableLimitChangeHandler = True

        Me.updateLimitEnable()
    End Sub

    ''' <summary>
    ''' A text box is editable only while its limit box is checked, and isCounterError skips
    ''' disabled boxes.
    ''' </summary>
    Private Sub updateLimitEnable()
        Me.txtTotalPrintLimit.Enabled = Me.chkLimitTotalCounter_Acs.Checked
        Me.txtColorPrintLimit.Enabled = Me.chkLimitColor_Acs.Checked
        Me.txtBwPrintLimit.Enabled = Me.chkLimitBw_Acs.Checked
    End Sub

    '入力するテキストボックスの値(Enabled/Disabled)が変わったから呼ばれる
    Private Sub txtLimit_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the three limit text boxes are wired to this handler in myInit, so the cast always
        ' succeeds.
        Dim tb As TextBox = CType(sender, TextBox)

        If tb.Enabled Then
            Dim t As String = Trim(tb.Text)
            ' A box holding " 0 " trims to "0" and becomes "1" when enabled, which passes
            ' isCounterError's range of 1 to 99999999. Disabled boxes are left as they are.
            If "".Equals(t) OrElse "0".Equals(t) Then
                'Enabled = True となって、値がない時は初期値1に
                'Enabled = Falseの場合、チェック不要に
                tb.Text = "1"
            End If
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On failure DialogResult is set to None, so the dialog stays open with focus on the field
        ' at fault.
        If Me.isError Then
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        ' Order matters here. updateDataV50 reads the V2 TrackSetting that updateData has just
        ' written, and it also needs m_TrackTemplateV50, which Load creates through
        ' updateDisplayV50 if it was not supplied.
        Call updateData()
        Call updateDataV50()

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Function isError() As Boolean
        With Me
            ' Only an exactly empty name fails here, because the text is not trimmed first.
            If .txtTemplateName.Text.Equals("") Then
                .txtTemplateName.Focus()
                CMessageBox.ShowError("Common.ErrorRequired")
                Return True
            End If

            ' 入力フィールドのエラーチェック
            If Me.isCounterError(.txtTotalPrintLimit) Then
                Return True
            End If
            If Me.isCounterError(.txtColorPrintLimit) Then
                Return True
            End If
            If Me.isCounterError(.txtBwPrintLimit) Then
                Return True
            End If
        End With

        Return False
    End Function

    Private Function isCounterError(ByVal cont As TextBox) As Boolean
        ' A disabled box is not validated, because updateData and updateDataV50 do not save its
        ' text.
        If cont.Enabled = False Then Return False

        Dim t As String = cont.Text
        Dim n As Long

        ' Whole numbers from 1 to 99999999 pass. "0", "100000000", "1.5" and "abc" all fail, while
        ' Long.TryParse's default style accepts surrounding spaces and a sign, so " +5 " passes.
        If Not Long.TryParse(t, n) OrElse n > 99999999 OrElse n < 1 Then
            cont.Focus()
            CMessageBox.ShowError("Common.ErrorInput")
            Return True
        End If

        Return False
    End Function


    ''' <summary>
    ''' False removes the three CheckedChanged handlers and True adds them back. The handlers pair
    ''' False with True, so each handler stays attached exactly once.
    ''' </summary>
    Private Property EnableLimitChangeHandler() As Boolean
        Get
            Return Me.m_EnableLimitChangeHandler
        End Get
        Set(ByVal Value As Boolean)
            Me.m_EnableLimitChangeHandler = Value
            If Me.m_EnableLimitChangeHandler = False Then
                RemoveHandler chkLimitTotalCounter_Acs.CheckedChanged, AddressOf chkLimitTotalCounter_CheckedChanged
                RemoveHandler chkLimitBw_Acs.CheckedChanged, AddressOf chkLimitBw_CheckedChanged
                RemoveHandler chkLimitColor_Acs.CheckedChanged, AddressOf chkLimitColor_CheckedChanged
            Else
                AddHandler chkLimitTotalCounter_Acs.CheckedChanged, AddressOf chkLimitTotalCounter_CheckedChanged
                AddHandler chkLimitBw_Acs.CheckedChanged, AddressOf chkLimitBw_CheckedChanged
                AddHandler chkLimitColor_Acs.CheckedChanged, AddressOf chkLimitColor_CheckedChanged
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' updateDisplay fills the V2 controls, then updateDisplayV50 fills the grid from the V5.0
    ''' template, building that template from the V2 one if none was supplied.
    ''' </summary>
    Private Sub FTrackTemplateEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call updateDisplay()

        'V50のデータオブジェクトをベースに更新しなおす
        Call Me.updateDisplayV50()

    End Sub

    '2009.03.27
#Region "DataV50"
    ''' <summary>
    ''' テンプレート情報
    ''' </summary>
    Public Property TrackTemplateV50() As CTrackSettingTemplateV50
        Get
            ' Both accessors go through Copy, like TrackTemplate.
            Return Me.m_TrackTemplateV50.Copy
        End Get
        Set(ByVal Value As CTrackSettingTemplateV50)
            Me.m_TrackTemplateV50 = Value.Copy
        End Set
    End Property

    ''' <summary>
    ''' V5.0 working template. It stays Nothing until it is set through TrackTemplateV50 or created
    ''' by updateDisplayV50 at Load.
    ''' </summary>
    Private m_TrackTemplateV50 As CTrackSettingTemplateV50

#End Region

#Region "Proc"

    Private Sub updateDisplayV50()
        '' 変換したデータで移し変える
        If Me.m_TrackTemplateV50 Is Nothing Then
            '変換データがない場合を作る
            Me.m_TrackTemplateV50 = New CTrackSettingTemplateV50

            ' The header fields of a newly created V5.0 template are taken from the V2 template.
            Me.m_TrackTemplateV50.Index = Me.m_TrackTemplate.Index
            Me.m_TrackTemplateV50.IsDefault = Me.m_TrackTemplate.IsDefault
            Me.m_TrackTemplateV50.IsSystemTemplate = Me.m_TrackTemplate.IsSystemTemplate
            Me.m_TrackTemplateV50.TemplateName = Me.m_TrackTemplate.TemplateName

            Dim track20 As UserAuth20.Parameter.CTrackSetting
            Dim trackinfo As UserAuth50.CTrackInfo
            Dim track50 As UserAuth50.Parameter.CTrackSetting

            track50 = New UserAuth50.Parameter.CTrackSetting
            track20 = Me.m_TrackTemplate.Template.TrackSetting

            trackinfo = Me.m_TrackTemplateV50.Template
            track50 = trackinfo.TrackSetting
            ' ConvertTrackSetting fills track50, which is the new template's own TrackSetting
            ' object, from the V2 setting; the result is then assigned back.
            CConvertTrack.ConvertTrackSetting(track20, track50)
            trackinfo.TrackSetting = track50

        End If


        ' 変換したデータで移し変える
        Dim tracks As UserAuth50.Parameter.CTrackSetting
        tracks = Me.m_TrackTemplateV50.Template.TrackSetting
        Dim flimit As UserAuth50.Parameter.CFunctionLimit

        flimit = tracks.FunctionLimit

        ' Row indices follow arrTarget's order in initFunctionView: 0 copy, 1 scan, 2 fax send, 3
        ' print, 4 print send. htTitle supplies each row's combo kind, which picks the
        ' string-to-integer mapping.
        Me.dgvFunctionLimit.Rows(0).Cells(1).Value = ConvertValueForO2GUI(CType(Me.htTitle(ITEM_Copy), e_ComboStatus), flimit.EnableCopy2)
        Me.dgvFunctionLimit.Rows(1).Cells(1).Value = ConvertValueForO2GUI(CType(Me.htTitle(ITEM_Scan), e_ComboStatus), flimit.EnableScan2)
        Me.dgvFunctionLimit.Rows(2).Cells(1).Value = ConvertValueForO2GUI(CType(Me.htTitle(ITEM_FaxSend), e_ComboStatus), flimit.EnableFaxSend2)
        Me.dgvFunctionLimit.Rows(3).Cells(1).Value = ConvertValueForO2GUI(CType(Me.htTitle(ITEM_Print), e_ComboStatus), flimit.EnablePrint2)
        Me.dgvFunctionLimit.Rows(4).Cells(1).Value = ConvertValueForO2GUI(CType(Me.htTitle(ITEM_PrintSend), e_ComboStatus), flimit.EnablePrintSend2)

        flimit = Nothing
    End Sub

    Private Sub updateDataV50()

        ' Starts from the V2 settings converted to V5.0, then overwrites the function limits from
        ' the grid and the three print limits from the check boxes, so these controls take
        ' precedence over any converted values.
        Dim track As New UserAuth50.CTrackInfo

        Dim track20 As UserAuth20.Parameter.CTrackSetting
        Dim track50 As UserAuth50.Parameter.CTrackSetting

        track20 = Me.m_TrackTemplate.Template.TrackSetting


        track50 = track.TrackSetting
        CConvertTrack.ConvertTrackSetting(track20, track50)
        track.TrackSetting = track50


        ' The header fields are copied again so the V5.0 template matches the V2 one that
        ' updateData just saved.
        Me.m_TrackTemplateV50.Index = Me.m_TrackTemplate.Index
        Me.m_TrackTemplateV50.IsDefault = Me.m_TrackTemplate.IsDefault
        Me.m_TrackTemplateV50.IsSystemTemplate = Me.m_TrackTemplate.IsSystemTemplate
        Me.m_TrackTemplateV50.TemplateName = Me.m_TrackTemplate.TemplateName

        ' GUIの情報を格納する

        Dim flimit As UserAuth50.Parameter.CFunctionLimit
        flimit = track.TrackSetting.FunctionLimit

        ' Each cell Value is the integer from the combo's Value column; an integer outside the
        ' kind's cases converts to an empty string.
        flimit.EnableCopy2 = ConvertValueForGUI2O(CType(Me.htTitle(ITEM_Copy), e_ComboStatus), Me.dgvFunctionLimit.Rows(0).Cells(1).Value)
        flimit.EnableScan2 = ConvertValueForGUI2O(CType(Me.htTitle(ITEM_Scan), e_ComboStatus), Me.dgvFunctionLimit.Rows(1).Cells(1).Value)
        flimit.EnableFaxSend2 = ConvertValueForGUI2O(CType(Me.htTitle(ITEM_FaxSend), e_ComboStatus), Me.dgvFunctionLimit.Rows(2).Cells(1).Value)
        flimit.EnablePrint2 = ConvertValueForGUI2O(CType(Me.htTitle(ITEM_Print), e_ComboStatus), Me.dgvFunctionLimit.Rows(3).Cells(1).Value)
        flimit.EnablePrintSend2 = ConvertValueForGUI2O(CType(Me.htTitle(ITEM_PrintSend), e_ComboStatus), Me.dgvFunctionLimit.Rows(4).Cells(1).Value)

        flimit = Nothing

        With Me
            With .chkLimitTotalCounter_Acs
                track.TrackSetting.TotalPrint.LimitOn = .Checked.ToString
                If .Checked Then
                    track.TrackSetting.TotalPrint.Limit = Me.txtTotalPrintLimit.Text
                End If
            End With
            With .chkLimitColor_Acs
                track.TrackSetting.ColorPrint.LimitOn = .Checked.ToString
                If .Checked Then
                    track.TrackSetting.ColorPrint.Limit = Me.txtColorPrintLimit.Text
                End If
            End With
            With .chkLimitBw_Acs
                track.TrackSetting.BwPrint.LimitOn = .Checked.ToString
                If .Checked Then
                    track.TrackSetting.BwPrint.Limit = Me.txtBwPrintLimit.Text
                End If
            End With

            ' The finished setting is copied into the V5.0 template, and the name is taken
            ' straight from the text box.
            Me.m_TrackTemplateV50.Template.TrackSetting = track.TrackSetting.Copy()
            Me.m_TrackTemplateV50.TemplateName = .txtTemplateName.Text
        End With

    End Sub

    ' GUI　<-> O2の値を吸収/変換するためのDataTable
    Private Function SetAlternateChoicesUsingItems(ByVal oNu As e_ComboStatus) As DataTable

        ' Each table has a Display text column and an integer Value column, and the integers are
        ' the ones both converters use. For example, ColorAndBlack uses 0, 1 and 2.
        Dim dt As DataTable = Nothing

        ' A kind without a case here, such as COMBO_NONE, leaves dt as Nothing.
        Select Case oNu
            Case e_ComboStatus.COMBO_ColorAndBlack
                dt = New DataTable("EnableColorBlack")
                dt.Columns.Add("Display", GetType(System.String))
                dt.Columns.Add("Value", GetType(Integer))
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("EnableColorBlack"), 0})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("EnableBlackOnly"), 1})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("NonPermission"), 2})
            Case e_ComboStatus.COMBO_EnableDisable
                dt = New DataTable("Permission")
                dt.Columns.Add("Display", GetType(System.String))
                dt.Columns.Add("Value", GetType(Integer))
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("Permission"), 0})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("NonPermission"), 1})
            Case e_ComboStatus.COMBO_EspecialAddressManualInput
                dt = New DataTable("AddressManualInput")
                dt.Columns.Add("Display", GetType(System.String))
                dt.Columns.Add("Value", GetType(Integer))
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("Permission"), 0})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("FaxOnly"), 1})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("NonPermission"), 2})
            Case e_ComboStatus.COMBO_Boolean
                dt = New DataTable("Boolean")
                dt.Columns.Add("Display", GetType(System.String))
                dt.Columns.Add("Value", GetType(Integer))
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("Permission"), 0})
                dt.Rows.Add(New Object() {CResourceUtility.GetResourceMessage("NonPermission"), 1})
        End Select

        Return dt

    End Function

    '文字列ではなく数値で返す
    Private Function ConvertValueForO2GUI(ByVal oNu As e_ComboStatus, ByVal sVal As String) As Integer
        ' Both sides are upper-cased, so matching ignores case: "blackonly" gives 1. An
        ' unrecognised string gives the kind's last choice, for example "xyz" under ColorAndBlack
        ' gives 2.
        Try
            Select Case oNu

                Case e_ComboStatus.COMBO_ColorAndBlack
                    ' Allow/BlackOnly/Off
                    '下記判定の大文字・小文字を無視する. O2値と対応している・検索する
                    If sVal.ToUpper.Equals("All".ToUpper) Then
                        Return 0
                    ElseIf sVal.ToUpper.Equals("BlackOnly".ToUpper) Then
                        Return 1
                    ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                        Return 2
                    Else
                        Return 2
                    End If
                Case e_ComboStatus.COMBO_EnableDisable
                    ' Permission/NonPermission
                    If sVal.ToUpper.Equals("On".ToUpper) Then
                        Return 0
                    ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                        Return 1
                    Else
                        Return 1
                    End If

                Case e_ComboStatus.COMBO_EspecialAddressManualInput
                    ' On/FAxOnly/Off
                    If sVal.ToUpper.Equals("On".ToUpper) Then
                        Return 0
                    ElseIf sVal.ToUpper.Equals("FaxOnly".ToUpper) Then
                        Return 1
                    ElseIf sVal.ToUpper.Equals("Off".ToUpper) Then
                        Return 2
                    Else
                        Return 2
                    End If
                Case e_ComboStatus.COMBO_Boolean
                    If sVal.ToUpper.Equals(Boolean.TrueString.ToUpper) Then
                        Return 0
                    ElseIf sVal.ToUpper.Equals(Boolean.FalseString.ToUpper) Then
                        Return 1
                    Else
                        Return 1
                    End If

            End Select

        Catch oEx As Exception
        End Try
        ' This is reached when the kind matches no case or an exception is caught. One such case
        ' is sVal being Nothing, where ToUpper throws; both paths give 0, the first choice.
        Return 0
    End Function

    ''' <summary>
    ''' Datagridの選択項目をO2に反映する際の値調整をする
    ''' </summary>
    ''' <param name="oNu">e_Combostatus　入力フィールドを選択する</param>
    ''' <param name="nVal">Datagridでの選択値</param>
    ''' <returns>O2に反映している・すべき値</returns>
    Private Function ConvertValueForGUI2O(ByVal oNu As e_ComboStatus, ByVal nVal As Integer) As String
        ' This value is returned for unmatched kinds and for integers outside a kind's cases.
        Dim sRetval As String = String.Empty
        Try
            Select Case oNu

                Case e_ComboStatus.COMBO_ColorAndBlack
                    ' Allow/BlackOnly/Off

                    Select Case nVal
                        ' This is the inverse of ConvertValueForO2GUI for recognised strings; for
                        ' example, ColorAndBlack 1 gives "BlackOnly".
                        Case 0
                            Return "All"
                        Case 1
                            Return "BlackOnly"
                        Case 2
                            Return "Off"
                        Case Else
                            ' Nothing else
                    End Select
                Case e_ComboStatus.COMBO_EnableDisable
                    ' Permission/NonPermission
                    Select Case nVal
                        Case 0
                            Return "On"
                        Case 1
                            Return "Off"
                        Case Else
                            ' Nothing else
                    End Select

                Case e_ComboStatus.COMBO_EspecialAddressManualInput
                    ' On/FAxOnly/Off
                    Select Case nVal
                        Case 0
                            Return "On"
                        Case 1
                            Return "FaxOnly"
                        Case 2
                            Return "Off"
                        Case Else
                            ' Nothing else
                    End Select
                Case e_ComboStatus.COMBO_Boolean
                    Select Case nVal
                        Case 0
                            ' Boolean.TrueString and Boolean.FalseString give the same text that
                            ' ConvertValueForO2GUI compares against.
                            Return Boolean.TrueString
                        Case 1
                            Return Boolean.FalseString
                        Case Else
                            ' Nothing else
                    End Select
            End Select
        Catch oEx As Exception

        End Try

        Return sRetval

    End Function

    ''' <summary>
    ''' 機能制限（Function Limit)の個別GUI値を設定する
    ''' </summary>
    Private Const ITEM_Copy As String = "FUserTemplateEdit_EnableCopy"
    ''' <summary>
    ''' Each constant serves both as the resource key for its row's first-column text and as that
    ''' row's key in htTitle.
    ''' </summary>
    Private Const ITEM_Scan As String = "FUserTemplateEdit_EnableScan"
    Private Const ITEM_FaxSend As String = "FUserTemplateEdit_EnableFaxSend"
    Private Const ITEM_Print As String = "FUserTemplateEdit_EnablePrint"
    Private Const ITEM_PrintSend As String = "FUserTemplateEdit_EnablePrintSend"
    Private Sub initFunctionView()
        Dim oTarget As DataGridView = Me.dgvFunctionLimit

        oTarget.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        oTarget.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

        oTarget.ColumnCount = 2
        oTarget.Columns(0).HeaderText = CResourceUtility.GetResourceMessage("HeaderText_Function")
        oTarget.Columns(1).HeaderText = CResourceUtility.GetResourceMessage("HeaderText_Setting")
        Dim oCboCell As DataGridViewComboBoxCell
        Dim oTxtCell As DataGridViewTextBoxCell
        ' This order fixes the row indices used by updateDisplayV50 and updateDataV50.
        Dim arrTarget() As String = {ITEM_Copy, ITEM_Scan, ITEM_FaxSend, ITEM_Print, ITEM_PrintSend}
        Dim enComboStatus As e_ComboStatus
        ' GUIタイトルと値から、比較すべき内容をマッピングするテーブルを作る
        Me.htTitle = New Hashtable
        ' Every row gets COMBO_ColorAndBlack, so all five combos offer the same three choices,
        ' stored as 0, 1 and 2.
        Me.htTitle.Add(arrTarget(0), e_ComboStatus.COMBO_ColorAndBlack)
        Me.htTitle.Add(arrTarget(1), e_ComboStatus.COMBO_ColorAndBlack)
        Me.htTitle.Add(arrTarget(2), e_ComboStatus.COMBO_ColorAndBlack)
        Me.htTitle.Add(arrTarget(3), e_ComboStatus.COMBO_ColorAndBlack)
        Me.htTitle.Add(arrTarget(4), e_ComboStatus.COMBO_ColorAndBlack)

        For i As Integer = 0 To arrTarget.Length - 1
            Dim orow As New DataGridViewRow

            oTxtCell = New DataGridViewTextBoxCell
            ' The label cell keeps ButtonFace colours even when selected, so selecting it does not
            ' change its look.
            oTxtCell.Style.SelectionForeColor = SystemColors.ControlText
            oTxtCell.Style.SelectionBackColor = SystemColors.ButtonFace
            oTxtCell.Style.BackColor = SystemColors.ButtonFace
            oTxtCell.Value = CResourceUtility.GetResourceMessage(arrTarget(i))

            oCboCell = New DataGridViewComboBoxCell()
            oCboCell.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
            enComboStatus = CType(Me.htTitle(arrTarget(i)), e_ComboStatus)
            oCboCell.DataSource = Me.SetAlternateChoicesUsingItems(enComboStatus)
            oCboCell.ValueMember = "Value"
            oCboCell.DisplayMember = "Display"
            ' A new row starts at 0, its first choice, until updateDisplayV50 sets the stored
            ' value at Load.
            oCboCell.Value = 0

            orow.Cells.Add(oTxtCell)
            orow.Cells.Add(oCboCell)

            oTarget.Rows.Add(orow)
        Next

    End Sub

#End Region
End Class
End Namespace
