' Builds an options dialog in which a tree of functions picks which one of seven docked settings
' panels is visible. The shared constructor loads the node captions from resources, the instance
' constructor prepares the template file, the panels and the tree, and Load pushes stored values
' into every panel and selects the first node. Selecting a node hides all panels and shows the one
' named by the node's Tag. OK reads values back from every panel, merges the option values into
' the box-option object and the three template lists into the authentication template, and saves
' those two objects.
Namespace Core.Options.UI
Partial Public Class OpenSettingForm

#Region "定数定義"

    ''' <summary>
    ''' Each FUNC_ value is the index into FunctionStringArray and, for the six top-level entries,
    ''' the index of its node in the tree; the numbers match enmOptFuc, so a Tag cast from one of
    ''' them selects the right panel.
    ''' </summary>
    Private Const FUNC_BOXOPTION_SETTING As Integer = 0
    Private Const FUNC_BULKFUNC_SETTING As Integer = 1
    Private Const FUNC_AUTHSETTIN_TEMPLATE As Integer = 2
    Private Const FUNC_USER_TEMPLATE As Integer = 3
    Private Const FUNC_TRACK_TEMPLATE As Integer = 4
    Private Const FUNC_ICCARDPLUGIN_SETTING As Integer = 5
    Private Const FUNC_BULKFUNC_SETTING_SUB1 As Integer = 6

    ''' <summary>
    ''' Size of FunctionStringArray, one slot for each FUNC_ constant 0 through 6.
    ''' </summary>
    Private Const FunctionMax As Integer = 7

    ''' <summary>
    ''' Resource keys passed to CResourceUtility.GetResource to obtain the captions shown on the
    ''' tree nodes.
    ''' </summary>
    Private Const RES_BOXOPTION_SETTING As String = "DRADEVIO.bt.psa.v4.Core.Option.BoxOption.FBoxOptionSetting"
    Private Const RES_BULKFUNC_SETTING As String = "DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSetting"
    Private Const RES_AUTHSETTIN_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FAuthTemplateList"
    Private Const RES_USER_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FUserTemplateList"
    Private Const RES_TRACK_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FTrackTemplateList"
    Private Const RES_BULKFUNC_SETTING_SUB1 As String = "DRADEVIO.bt.psa.v4.Core.Option.BulkFunction.FBulkFunctionSettingSub1"
    Private Const RES_ICCARDPLUGIN_SETTING As String = "DRADEVIO.bt.psa.v4.Core.Option.FCardPluginOptionSetting"

#End Region

#Region "変数定義"

    ''' <summary>
    ''' Shared by all instances and filled by the shared constructor, so every form shows the same
    ''' captions.
    ''' </summary>
    Private Shared FunctionStringArray As String() = New String(FunctionMax - 1) {}
    ''' <summary>
    ''' Template loaded in InitControl; the three template list controls each receive a Copy of it,
    ''' and Cancel saves this instance.
    ''' </summary>
    Private m_Template As bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate
#End Region

#Region "コンストラクタ関数"

    ''' <summary>
    ''' Designer setup must run first so that myInit finds treOptionFunc and the panel controls
    ''' already created.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        myInit()

    End Sub

#End Region

    ''' <summary>
    ''' Runs before the type is first used, storing each resource caption at the index named by its
    ''' FUNC_ constant.
    ''' </summary>
    Shared Sub New()
        OpenSettingForm.FunctionStringArray(FUNC_BOXOPTION_SETTING) = Library.CResourceUtility.GetResource(RES_BOXOPTION_SETTING)
        OpenSettingForm.FunctionStringArray(FUNC_BULKFUNC_SETTING) = Library.CResourceUtility.GetResource(RES_BULKFUNC_SETTING)
        OpenSettingForm.FunctionStringArray(FUNC_AUTHSETTIN_TEMPLATE) = Library.CResourceUtility.GetResource(RES_AUTHSETTIN_TEMPLATE)
        OpenSettingForm.FunctionStringArray(FUNC_USER_TEMPLATE) = Library.CResourceUtility.GetResource(RES_USER_TEMPLATE)
        OpenSettingForm.FunctionStringArray(FUNC_TRACK_TEMPLATE) = Library.CResourceUtility.GetResource(RES_TRACK_TEMPLATE)
        OpenSettingForm.FunctionStringArray(FUNC_ICCARDPLUGIN_SETTING) = Library.CResourceUtility.GetResource(RES_ICCARDPLUGIN_SETTING)
        OpenSettingForm.FunctionStringArray(FUNC_BULKFUNC_SETTING_SUB1) = Library.CResourceUtility.GetResource(RES_BULKFUNC_SETTING_SUB1)

    End Sub

#Region "イベント定義"
#Region "private method"

    ''' <summary>
    ''' InitControl loads the template and hands it to the list controls, InitFunctionTree builds
    ''' the nodes, and AllInitialize docks every panel to fill the same area, so whichever is
    ''' visible takes the whole space.
    ''' </summary>
    Private Sub myInit()

        '初期化処理
        InitControl()
        InitFunctionTree()
        AllInitialize()

    End Sub

#End Region

#End Region

    Private Sub InitFunctionTree()

        Dim f As Integer
        With treOptionFunc
            ' Clearing first keeps each node's position equal to f, which the Nodes(f) lookups
            ' below rely on.
            .Nodes.Clear()
            .HideSelection = False

            ' Loops over 0 to 5 only: FUNC_BULKFUNC_SETTING_SUB1 (6) is not a top-level node but
            ' is added afterwards as a child.
            For f = 0 To FUNC_ICCARDPLUGIN_SETTING
                .Nodes.Add(FunctionStringArray(f))

                ' Each node gets its own Font built from the tree's font and style.
                .Nodes(f).NodeFont = New System.Drawing.Font(treOptionFunc.Font, treOptionFunc.Font.Style)

                ' For example, f = 5 stores enmOptFuc.ICCARDPLUGINOPTION_SETTING, which
                ' AfterSelect maps to the IC card plugin panel.
                .Nodes(f).Tag = CType(f, enmOptFuc)
            Next

            ' This child of the FUNC_BULKFUNC_SETTING node becomes the colour-conversion sub-panel.
            .Nodes(FUNC_BULKFUNC_SETTING).Nodes.Add(FunctionStringArray(FUNC_BULKFUNC_SETTING_SUB1))
            .Nodes(FUNC_BULKFUNC_SETTING).Nodes(0).NodeFont = New System.Drawing.Font(treOptionFunc.Font, treOptionFunc.Font.Style)
            ' The child carries BULKFUNC_SETTING_SUB (6), so selecting it shows
            ' ctlBulkFunctionSettingSub1 rather than the parent's panel.
            .Nodes(FUNC_BULKFUNC_SETTING).Nodes(0).Tag = enmOptFuc.BULKFUNC_SETTING_SUB

        End With

    End Sub

    ''' <summary>
    ''' フォームを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' Path of the working template file; when absent it is created from the shipped default
        ' below.
        Dim fileName As String = CConst.TEMPLATE_DATA_FILE_NAME

        '起動する前に、Template.xmlファイルがない場合、初期のTemplate.xmlをコピーする
        If System.IO.File.Exists(fileName) = False Then
            ' Shipped default under the application's startup folder; when it is missing too,
            ' nothing is copied and CreateInstance receives the absent path.
            Dim srcFileName As String = System.Windows.Forms.Application.StartupPath & "\plugins\PSDA\runtime\Systemdata\Template\Template.xml"
            If System.IO.File.Exists(srcFileName) Then
                Dim fc As CCopyFunc
                Dim tempDir As String = System.IO.Path.GetDirectoryName(fileName)
                fc = New CCopyFunc
                ' Copies the whole directory holding the default Template.xml, not just the file,
                ' into the folder of the working file.
                fc.CopyDirectoryEx(System.IO.Path.GetDirectoryName(srcFileName), tempDir)
            End If
        End If

        'テンプレートの初期化
        Me.m_Template = bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate.CreateInstance(fileName)

        Library.CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        ' Each list control receives the result of a separate Copy call; btnOK_Click later reads
        ' each back with GetTemplate and merges them.
        Me.ctlAuthTemplateList.InitControl(Me.m_Template.Copy())
        Me.ctlUserTemplateList.InitControl(Me.m_Template.Copy())
        Me.ctlTrackTemplateList.InitControl(Me.m_Template.Copy())
    End Sub

    ''' <summary>
    ''' すべてのコントロールを非表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AllOff()
        ' Hides all seven panels so that AfterSelect can show exactly one.
        Me.ctlBoxOptionSetting.Visible = False
        Me.ctlBulkFunctionSetting.Visible = False
        Me.ctlAuthTemplateList.Visible = False
        Me.ctlUserTemplateList.Visible = False
        Me.ctlTrackTemplateList.Visible = False
        Me.ctlBulkFunctionSettingSub1.Visible = False
        Me.ctlIcCardPluginOptionSettingPanel.Visible = False
    End Sub

    ''' <summary>
    ''' すべてのコントロールを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AllInitialize()

        '初期値の設定
        Me.ctlBoxOptionSetting.Dock = DockStyle.Fill
        Me.ctlBulkFunctionSetting.Dock = DockStyle.Fill
        Me.ctlAuthTemplateList.Dock = DockStyle.Fill
        Me.ctlUserTemplateList.Dock = DockStyle.Fill
        Me.ctlTrackTemplateList.Dock = DockStyle.Fill
        Me.ctlBulkFunctionSettingSub1.Dock = DockStyle.Fill

        Me.ctlIcCardPluginOptionSettingPanel.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Reads the Tag set in InitFunctionTree; a Tag with no matching case leaves every panel
    ''' hidden.
    ''' </summary>
    Private Sub treOptionFunc_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treOptionFunc.AfterSelect

        AllOff() '全機能OFF

        ' CInt turns the enum Tag back into its number, which matches the Case values.
        Select Case CInt(treOptionFunc.SelectedNode.Tag)
            Case enmOptFuc.BOXOPTION_SETTING
                Me.ctlBoxOptionSetting.Visible = True
            Case enmOptFuc.BULKFUNC_SETTING
                Me.ctlBulkFunctionSetting.Visible = True
            Case enmOptFuc.AUTHSETTIN_TEMPLATE
                Me.ctlAuthTemplateList.Visible = True
            Case enmOptFuc.USER_TEMPLATE
                Me.ctlUserTemplateList.Visible = True
            Case enmOptFuc.TRACK_TEMPLATE
                Me.ctlTrackTemplateList.Visible = True
            Case enmOptFuc.BULKFUNC_SETTING_SUB
                Me.ctlBulkFunctionSettingSub1.Visible = True
            Case enmOptFuc.ICCARDPLUGINOPTION_SETTING
                Me.ctlIcCardPluginOptionSettingPanel.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' キャンセル時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Saves m_Template, the instance loaded in InitControl, not the copies held by the list
        ' controls; nothing from the option panels is written.
        If Me.m_Template IsNot Nothing Then
            Me.m_Template.Save()
        End If
    End Sub

    ''' <summary>
    ''' OK時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' GetData is called on each panel before its GetAppOption is read, so the option objects
        ' reflect what was entered.
        Me.ctlBoxOptionSetting.GetData()
        ' This object gathers values from all four option panels below and is the only option
        ' object saved.
        Dim boxOptionAppOption As bt.psa.v2.Plugin.InterfaceDefine.AppOption.CAppOption = ctlBoxOptionSetting.GetAppOption

        Me.ctlBulkFunctionSetting.GetData()
        Dim bulkFunctionAppOption As bt.psa.v2.Plugin.InterfaceDefine.AppOption.CAppOption = ctlBulkFunctionSetting.GetAppOption
        Me.ctlBulkFunctionSettingSub1.GetData()
        Dim bulkFunctionSubAppOption As bt.psa.v2.Plugin.InterfaceDefine.AppOption.CAppOption

        ' Only the PluginName from the IC card plugin panel is kept, written into the box-option
        ' object.
        Dim iccardplugin As bt.psa.v2.Plugin.InterfaceDefine.AppOption.CAppOption = Me.ctlIcCardPluginOptionSettingPanel.GetAppOption()
        boxOptionAppOption.PluginName = iccardplugin.PluginName

        bulkFunctionSubAppOption = ctlBulkFunctionSettingSub1.GetAppOption

        '一括実行機能オプション書き込み
        boxOptionAppOption.BulkFunctionLogNearFullGoNext = bulkFunctionAppOption.BulkFunctionLogNearFullGoNext
        boxOptionAppOption.BulkFunctionCardType = bulkFunctionAppOption.BulkFunctionCardType
        boxOptionAppOption.BulkFunctionBioType = bulkFunctionAppOption.BulkFunctionBioType

        '一括処理機能色変換オプション設定書き込み
        boxOptionAppOption.BulkFunctionConvertBluckOnlyIsTrue = bulkFunctionSubAppOption.BulkFunctionConvertBluckOnlyIsTrue
        boxOptionAppOption.BulkFunctionConvertTrueIsColor = bulkFunctionSubAppOption.BulkFunctionConvertTrueIsColor
        boxOptionAppOption.BulkFunctionConvertUserSelect = bulkFunctionSubAppOption.BulkFunctionConvertUserSelect

        '保存
        boxOptionAppOption.Save()

        ' The authentication template is the base; the user and track lists and auto-apply flags
        ' from the other two controls are copied onto it before the single Save.
        Dim auth As bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate = Me.ctlAuthTemplateList.GetTemplate()
        Dim user As bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate = Me.ctlUserTemplateList.GetTemplate()
        Dim track As bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate = Me.ctlTrackTemplateList.GetTemplate()

        auth.UserTemplateAutoApply = user.UserTemplateAutoApply
        auth.UserTemplateList = user.UserTemplateList
        auth.UserTemplateListV50 = user.UserTemplateListV50

        auth.TrackTemplateAutoApply = track.TrackTemplateAutoApply
        auth.TrackTemplateList = track.TrackTemplateList
        auth.TrackTemplateListV50 = track.TrackTemplateListV50
        auth.Save()

    End Sub

    ''' <summary>
    ''' Setting SelectedNode raises AfterSelect, so the box option panel is shown on opening; the
    ''' SetData calls then fill each panel.
    ''' </summary>
    Private Sub OpenSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.treOptionFunc.Nodes.Count > 0 Then
            Me.treOptionFunc.SelectedNode = Me.treOptionFunc.Nodes(0)
        End If
        Me.ctlBoxOptionSetting.SetData()
        Me.ctlBulkFunctionSetting.SetData()
        Me.ctlAuthTemplateList.SetData()
        Me.ctlUserTemplateList.SetData()
        Me.ctlTrackTemplateList.SetData()
        Me.ctlBulkFunctionSettingSub1.SetData()
        Me.ctlIcCardPluginOptionSettingPanel.SetData()
    End Sub

#Region "private enumrated"

    ''' <summary>
    ''' Values equal the FUNC_ constants, which InitFunctionTree relies on when casting loop indexes
    ''' to this enum.
    ''' </summary>
    Private Enum enmOptFuc
        BOXOPTION_SETTING = 0
        BULKFUNC_SETTING
        AUTHSETTIN_TEMPLATE
        USER_TEMPLATE
        TRACK_TEMPLATE
        ICCARDPLUGINOPTION_SETTING
        BULKFUNC_SETTING_SUB
    End Enum

#End Region
End Class
End Namespace
