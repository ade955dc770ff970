' Lists the IC card authentication plug-ins known to the device controller, marks the one saved in
' the application option file, and lets the user choose another. SetData must run first: it loads
' the option object, finds the saved plug-in's position, rebuilds the list and sets the select
' button. The choice is kept in two fields, the plug-in ID and its row index, which the select
' button updates together. GetAppOption copies the chosen ID back into the option object and
' returns it.
Imports DRADEVIO.bt.Library.UserAuth.CardPluginLibrary.AuthDeviceControl
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.Library


Namespace Core.Options.Template

    Public Class FICCardPluginOptionSettingPanel

        Private m_AppOption As CAppOption
        Private m_ListViewControl As CListViewControl
        ''' <summary>
        ''' Supplies AuthPluginList, whose order defines the row indexes used throughout the panel;
        ''' it is created once per panel and reused on every SetData.
        ''' </summary>
        Private m_AuthDeviceController As CAuthDeviceController = CAuthDeviceController.CreateDefaultInstance(False)

        '選択されたカードプラグインID
        Private m_SelectedCardPlugin As String = ""

        '選択されているカードプラグインのリスト番号
        Private m_ICCardPluginSelectedIndex As Integer = 0

        ''' <summary>
        ''' Column titles are read from resources when the panel is built; the select title is also
        ''' the text written into the marked row.
        ''' </summary>
        Private COLUM_ITEM_SELECT As String = CResourceUtility.GetResource("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemSelect")

        Private COLUM_ITEM_PLUGINNAME As String = CResourceUtility.GetResource("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemPlginName")

        Private COLUM_ITEM_CARDTYPE As String = CResourceUtility.GetResource("DRADEVIO_bt_psa_v4_Core_Options_UI_OpenSettingForm_ItemCardType")


        Public Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub

        Private Sub myInit()
            ' The context menu acts like the select button and follows its enabled state.
            AddHandler mnuSelect_cmu.Click, Sub(sender As Object, e As EventArgs) btnSelect_AcsD.PerformClick()
            AddHandler ContextMenuStrip1.Opening, Sub(sender As Object, e As System.ComponentModel.CancelEventArgs) mnuSelect_cmu.Enabled = btnSelect_AcsD.Enabled
        End Sub

        ''' <summary>
        ''' Sets up the plug-in list: the selection mark, the plug-in ID and the card types it
        ''' reads. Rows stay in AuthPluginList order (no sorting), because a row's Index is the
        ''' plug-in's position in that list. Runs on every SetData, so the columns are rebuilt.
        ''' </summary>
        Private Sub InitControl()
            ' The column headers below are built from these definitions, so title, width and
            ' alignment are set in one place.
            m_ListViewControl = New CListViewControl(lstICCardPlugin)
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("Select", COLUM_ITEM_SELECT, 60, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("PluginName", COLUM_ITEM_PLUGINNAME, 160, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("CardType", COLUM_ITEM_CARDTYPE, 170, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

            With lstICCardPlugin
                .View = View.Details
                .FullRowSelect = True
                .MultiSelect = False
                .HideSelection = False
                .HeaderStyle = ColumnHeaderStyle.Nonclickable
                .Columns.Clear()
                For Each columnDefine As CListViewColumnDefine In m_ListViewControl.ListViewColumnDefineCollection
                    .Columns.Add(columnDefine.Title, columnDefine.Width, columnDefine.TextAlign)
                Next
            End With
        End Sub

        Private Sub loadData()
            'オプション情報を格納しているクラス
            m_AppOption = CAppOption.CreateInstance(CConst.APPOPTION_FILE_NAME)

            ' If no plug-in's ID equals the saved name, the index keeps its previous value (0 on
            ' first load); if several match, the last one wins. Example: IDs A, B, C and saved
            ' name B give index 1.
            m_SelectedCardPlugin = m_AppOption.PluginName
            Dim i As Integer
            For i = 0 To m_AuthDeviceController.AuthPluginList().Count - 1
                If (Me.m_AuthDeviceController.AuthPluginList()(i).ID = m_SelectedCardPlugin) Then
                    m_ICCardPluginSelectedIndex = i
                End If
            Next

        End Sub


        Public Function GetAppOption() As CAppOption
            ' Writes the chosen ID into m_AppOption before returning it, so SetData must have run
            ' first or m_AppOption is still Nothing.
            Call updateData()
            Return Me.m_AppOption

        End Function

        Public Sub SetData()
            loadData()
            updateDisplay()
            SetEnabled()

        End Sub

        Private Sub updateDisplay()
            InitControl()
            SetListViewItem()
        End Sub


        Private Sub updateData()
            Me.m_AppOption.PluginName = m_SelectedCardPlugin
        End Sub

        Private Sub SetEnabled()
            ' The button is enabled only when a row is selected and it is not the marked row; e.g.
            ' with row 1 marked, selecting row 2 enables it and selecting row 1 disables it.
            If lstICCardPlugin.SelectedItems.Count > 0 Then
                If lstICCardPlugin.SelectedItems.Item(0).Index = m_ICCardPluginSelectedIndex Then
                    btnSelect_AcsD.Enabled = False
                Else
                    btnSelect_AcsD.Enabled = True
                End If
            Else
                btnSelect_AcsD.Enabled = False
            End If
        End Sub


        Private Sub SetListViewItem()
            With lstICCardPlugin
                Dim lstViewItem As ListViewItem
                .BeginUpdate()
                .Items.Clear()
                ' Sorting is switched off so each row's Index stays equal to the plug-in's
                ' position in AuthPluginList.
                .ListViewItemSorter = Nothing
                For i As Integer = 0 To m_AuthDeviceController.AuthPluginList().Count - 1
                    ' The first cell starts empty; SetSelected fills in the mark afterwards.
                    lstViewItem = .Items.Add("")
                    lstViewItem.SubItems.Add(Me.m_AuthDeviceController.AuthPluginList()(i).ID)
                    lstViewItem.SubItems.Add(CreateSupportCardType(i))
                Next
                .EndUpdate()
            End With
            SetSelected()
            ' The first row is highlighted, not necessarily the marked one; this raises
            ' SelectedIndexChanged, which updates the button.
            If lstICCardPlugin.Items.Count > 0 Then lstICCardPlugin.Items.Item(0).Selected = True

        End Sub

        Private Sub SetSelected()
            For i As Integer = 0 To lstICCardPlugin.Items.Count - 1
                If lstICCardPlugin.Items(i).Index = m_ICCardPluginSelectedIndex Then
                    lstICCardPlugin.Items(i).SubItems(0).Text = COLUM_ITEM_SELECT
                Else
                    lstICCardPlugin.Items(i).SubItems(0).Text = ""
                End If
            Next
        End Sub
        ''' <summary>
        ''' Joins the display names of the plug-in's supported card types with commas and no spaces,
        ''' e.g. two types give "T1,T2"; a plug-in with none gives an empty string.
        ''' </summary>
        Private Function CreateSupportCardType(ByVal index As Integer) As String
            Dim work As String = ""
            For i As Integer = 0 To Me.m_AuthDeviceController.AuthPluginList()(index).SupportCardList.Count - 1
                If work.Length > 0 Then
                    work = work & "," & Me.m_AuthDeviceController.AuthPluginList()(index).SupportCardList.Item(i).CardTypeInfo.DisplayCardName
                Else
                    work = Me.m_AuthDeviceController.AuthPluginList()(index).SupportCardList.Item(i).CardTypeInfo.DisplayCardName
                End If
            Next
            Return work
        End Function
        Private Sub btnSelect_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect_AcsD.Click
            ' The ID comes from the second cell, which holds AuthPluginList(i).ID; a selected row
            ' is needed here, which the button's enabled state ensures.
            m_SelectedCardPlugin = lstICCardPlugin.SelectedItems.Item(0).SubItems(1).Text
            m_ICCardPluginSelectedIndex = lstICCardPlugin.SelectedItems.Item(0).Index
            ' The mark moves to the new row, and the button then goes disabled because the
            ' selected row now equals the marked one.
            SetSelected()
            SetEnabled()
        End Sub

        Private Sub lstICCardPlugin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstICCardPlugin.SelectedIndexChanged
            SetEnabled()
        End Sub


    End Class

End Namespace
