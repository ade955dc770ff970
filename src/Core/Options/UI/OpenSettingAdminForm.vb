' Hosts a settings dialog for editing three template lists: weekly timer, IPv4 filter and IPv6
' filter. A tree holds one node per list, and selecting a node hides all three list controls
' before showing the matching one. On construction, missing template data is restored from the
' plugin runtime folder, loaded into a CTemplate, and each list control receives its own Copy() of
' it. OK collects the three templates back, uses the weekly one as the base, puts the two filter
' lists onto it and saves.
Imports DRADEVIO.bt.psa.v4.Core.Options.Template
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template

Namespace Core.Options.UI
Public Class OpenSettingAdminForm

#Region "定数定義"
    '定数定義
    Private Enum enmOptFuc
        ''' <summary>
        ''' These values must equal the FUNC_ constants, because InitFunctionTree casts each loop
        ''' index straight to this enum for the node Tag that AfterSelect switches on.
        ''' </summary>
        WEEKLY_TEMPLATE = 0
        IPFILTER_TEMPLATE = 1
        IPV6FILTER_TEMPLATE = 2
    End Enum
    ''' <summary>
    ''' ReDim uses this as the upper bound, so FunctionStringArray gets four slots (0 to 3), and
    ''' only 0 to 2 are filled and read.
    ''' </summary>
    Private Const FunctionMax As Integer = 3

    Private Const FUNC_WEEKLY_TEMPLATE As Integer = 0
    Private Const FUNC_IPFILTER_TEMPLATE As Integer = 1
    Private Const FUNC_IPv6FILTER_TEMPLATE As Integer = 2

    Private Const RES_WEEKLY_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FWeeklyTimerTemplateList"
    Private Const RES_IPFILTER_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FIPFilterTemplateList"
    Private Const RES_IPv6FILTER_TEMPLATE As String = "DRADEVIO.bt.psa.v4.Core.Option.Template.FIPv6FilterTemplateList"

    Private FunctionStringArray As String()
    Private m_Template As CTemplate

#End Region
    Public Sub New()
        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call myInit()
    End Sub

#Region "private methods"

    Private Sub myInit()
        Call Core.Library.CFormUtility.SetCommonFormStyle(Me, Me.ToolTip1)

        ' ファンクション名の取得
        ReDim Me.FunctionStringArray(FunctionMax)
        ' The names must be loaded before InitFunctionTree, which adds one node per entry.
        Me.FunctionStringArray(FUNC_WEEKLY_TEMPLATE) = Core.Library.CResourceUtility.GetResource(RES_WEEKLY_TEMPLATE)
        Me.FunctionStringArray(FUNC_IPFILTER_TEMPLATE) = Core.Library.CResourceUtility.GetResource(RES_IPFILTER_TEMPLATE)
        Me.FunctionStringArray(FUNC_IPv6FILTER_TEMPLATE) = Core.Library.CResourceUtility.GetResource(RES_IPv6FILTER_TEMPLATE)

        ' 各種初期化処理はここで行う
        Call InitFunctionTree()
        Call InitControl()

        ' 表示するコントロールを決定する
        Call AllInitialize()
        ' Setting SelectedNode raises AfterSelect, so the weekly timer list is the one shown when
        ' the form opens.
        If treOptionFunc.Nodes.Count > 0 Then
            treOptionFunc.SelectedNode = treOptionFunc.Nodes(0)
        End If
    End Sub

    Private Sub InitFunctionTree()
        With treOptionFunc
            '変数初期化
            .Nodes.Clear()
            .HideSelection = False
            '変数設定
            Dim LoopFunc As Integer
            ' The loop runs to the last FUNC_ index, which gives three nodes at 0, 1 and 2, so the
            ' node index, array index and enum value all coincide.
            For LoopFunc = 0 To FUNC_IPv6FILTER_TEMPLATE
                .Nodes.Add(Me.FunctionStringArray(LoopFunc))
                .Nodes(LoopFunc).NodeFont = New System.Drawing.Font(treOptionFunc.Font, treOptionFunc.Font.Style)
                .Nodes(LoopFunc).Tag = CType(LoopFunc, enmOptFuc)
            Next
        End With
    End Sub
    ''' <summary>
    ''' コントロール初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        Dim templateDataFile As String = CConst.TEMPLATE_DATA_FILE_NAME

        ' If the data file is missing, the bundled Template folder is copied into the data file's
        ' directory. If the bundled file is also absent, nothing is copied and CreateInstance
        ' still receives the original path.
        If Not IO.File.Exists(templateDataFile) Then
            '再生成
            Dim moduleTemplateDataFile As String = Application.StartupPath & "\plugins\PSDA\runtime\Systemdata\Template\Template.xml"
            If IO.File.Exists(moduleTemplateDataFile) Then
                Dim directoryPath As String = IO.Path.GetDirectoryName(templateDataFile)
                Call New CCopyFunc().CopyDirectoryEx(IO.Path.GetDirectoryName(moduleTemplateDataFile), directoryPath)
            End If
        End If

        If Not IO.Directory.Exists(CConst.GUI_DATA_PATH) Then
            'GUIデータは生成してもしなくても起動時には問題ない
            Dim moduleGUIDataPath As String = Application.StartupPath & "\plugins\PSDA\runtime\Systemdata\GuiData"
            If IO.Directory.Exists(moduleGUIDataPath) Then
                Call New CCopyFunc().CopyDirectoryEx(moduleGUIDataPath, CConst.GUI_DATA_PATH)
            End If
        End If

        m_Template = CTemplate.CreateInstance(templateDataFile)

        ' Each control gets the result of its own Copy() call rather than m_Template itself.
        Call ctlWeeklyTimerTemplateList.InitControl(m_Template.Copy())
        Call ctlIpFilterTemplateList.InitControl(m_Template.Copy())
        Call ctlIpv6FilterTemplateList.InitControl(m_Template.Copy())
    End Sub

    Private Sub AllOff()
        Me.ctlWeeklyTimerTemplateList.Visible = False
        Me.ctlIpFilterTemplateList.Visible = False
        Me.ctlIpv6FilterTemplateList.Visible = False
    End Sub

    Private Sub AllInitialize()
        ' All three controls fill the same area, so the visibility set in AfterSelect decides
        ' which one is seen.
        Me.ctlWeeklyTimerTemplateList.Dock = DockStyle.Fill
        Me.ctlIpFilterTemplateList.Dock = DockStyle.Fill
        Me.ctlIpv6FilterTemplateList.Dock = DockStyle.Fill

    End Sub

#End Region

    Private Sub treOptionFunc_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treOptionFunc.AfterSelect
        AllOff()
        ' The Tag holds the enmOptFuc value set in InitFunctionTree. Any other value matches no
        ' case and leaves all three controls hidden after AllOff.
        Select Case CType(treOptionFunc.SelectedNode.Tag, enmOptFuc)
            Case enmOptFuc.WEEKLY_TEMPLATE
                Me.ctlWeeklyTimerTemplateList.Visible = True
            Case enmOptFuc.IPFILTER_TEMPLATE
                Me.ctlIpFilterTemplateList.Visible = True
            Case enmOptFuc.IPV6FILTER_TEMPLATE
                Me.ctlIpv6FilterTemplateList.Visible = True
        End Select
    End Sub

    Private Sub btnCancel_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_AcsD.Click
        ' This saves m_Template as it was loaded in InitControl and does not read any changes held
        ' by the list controls.
        If Me.m_Template IsNot Nothing Then
            Me.m_Template.Save()
        End If
    End Sub

    Private Sub btnOK_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_AcsD.Click
        ' Only the weekly template is saved. Its IPv4 and IPv6 lists are replaced by copies taken
        ' from the other two controls, and nothing else from those two templates is carried over.
        Dim weeklyTimerTemplate As CTemplate = Me.ctlWeeklyTimerTemplateList.GetTemplate()
        Dim ipFilteringTemplate As CTemplate = Me.ctlIpFilterTemplateList.GetTemplate()
        Dim ipv6FilteringTemplate As CTemplate = ctlIpv6FilterTemplateList.GetTemplate()

        weeklyTimerTemplate.IPFilteringTemplateList = ipFilteringTemplate.IPFilteringTemplateList.Copy()
        weeklyTimerTemplate.IPv6FilteringTemplateList = ipv6FilteringTemplate.IPv6FilteringTemplateList.Copy()

        weeklyTimerTemplate.Save()
    End Sub

    Private Sub lnkHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked

    End Sub

End Class
End Namespace
