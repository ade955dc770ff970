' Shows the registered devices in a sortable list whose columns the user can configure, and turns
' the user's choice into OnDeviceSelected events or launches of four external utilities for the
' selected device. On load it builds the column layout from the saved GUI settings, reads the
' device collection from its file, fills the rows, and wires the utility buttons and menus. Each
' row's Tag holds its position in the device collection, so getSelectedDevice keeps working after
' sorting. Button and menu enablement is recomputed from the selection, the launchers' checks and
' the device's own capabilities, and the popup menus copy that state when they open. Column widths
' and layout are written back to the settings file on closing.
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v2.Library.AppSetting
Imports DRADEVIO.bt.psa.v3
Imports DRADEVIO.bt.psa.v3.ExternalAppInterface
Imports DRADEVIO.bt.psa.v3.ExternalAppInterface.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core.Library.ExternalIF2
Imports DRADEVIO.bt.psa.v3.Config
Imports DRADEVIO.bt.psa.v2.Jig.TGA

Namespace Core.MfpList
''' <summary>
''' The form holding the device list; other code subscribes to OnDeviceSelected and may call
''' ReloadDeviceManagementInfoList or set OperationEnable.
''' </summary>
Public Class MainDeviceList

#Region "コンストラクタ／デストラクタ"
    'コンストラクタ
    Public Sub New()
        ' The column options button is wired here, in the constructor, so its handler is attached
        ' once per form instance.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化 ここに InitializeComponent の後続の初期化を追加します。
        AddHandler btnListviewOption_AcsD.Click, AddressOf btnListviewOption_AcsD_Click

    End Sub

#End Region


#Region "フィールド"
    'ソートキーとして指定した列インデックス
    Private m_SortColumn As Integer = -1

#End Region

#Region "イベント"
    ''' <summary>
    ''' Tells an OnDeviceSelected subscriber which operation the user asked for on the device passed
    ''' with it.
    ''' </summary>
    Public Enum EFunctionKind
        LoadInfo
        ChangePassword
        ChangeDateTime
        ClearNetwork
        EX_HDDBK
        EX_FONTUTIL
    End Enum

    ''' <summary>
    ''' Each raise in this file first returns early when no row is selected, so the device argument
    ''' comes from a live selection.
    ''' </summary>
    Public Event OnDeviceSelected(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByVal _FunctionKind As EFunctionKind)

#End Region

#Region "プライベート変数"
    '装置情報のリスト
    Private m_DeviceManagementInfoCollection As CDeviceManagementInfoCollection


    '列定義コレクション
    Private m_ListViewControl As CListViewControl

    ''' <summary>
    ''' Row state image indexes. SetViewItem picks one per device, checking local file management
    ''' first, then no access, and otherwise normal.
    ''' </summary>
    Private Const IMG_INDEX_MFP_NORMAL As Integer = 0
    Private Const IMG_INDEX_MFP_NOACCESS As Integer = 1
    Private Const IMG_INDEX_MFP_FILE As Integer = 2

#End Region


#Region "パブリックメソッド"
#End Region

#Region "オーバーライド"
#End Region

#Region "プロテクトメソッド"

#End Region

#Region "プライベートメソッド"

    'フォームロード
    Private Sub MainDeviceList_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        'フォームスタイル及びコントロールスタイル設定
        CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        'コンボボックス、袖Labelにコロンを追加する
        CFormUtility.AddColonMark(lblDeviceList_Acs)

        'ランチャー一覧取得
        m_appList = CExternalLauncherLoader.LauncherList

        ' Order matters here. The column layout must exist before rows are added, the device
        ' collection must be loaded before updateListView reads it, and m_appList must be set
        ' before initExternalAppInterface and updateButtonEnableDisable go over it.
        initListView()

        '装置情報の読み込み
        loadDeviceManagementInfoList()

        'View更新
        updateListView()

        '先頭の項目を選択状態にする。
        If lstDevice.Items.Count > 0 Then
            ' Selecting the first row before the button update means a non-empty list opens with
            ' its buttons already set for that device.
            lstDevice.Items.Item(0).Selected = True
        End If

        ' The select button, a double click, Enter and the load menu items all reach selectDevice
        ' through this button's click.
        AddHandler btnSelectDevice_Acs.Click, AddressOf selectDevice

        'ListView内でキー入力が行われた場合にキーに応じた制御を行えるようにする
        AddHandler lstDevice.KeyUp, AddressOf lstDevice_KeyUp

        'ListView内でマウスボタンがリリースされた場合に制御を行えるようにする
        AddHandler lstDevice.MouseUp, AddressOf lstDevice_MouseUp

        'OpenAPIアプリケーションIF初期化
        initExternalAppInterface()

        'ボタンのEnable・Disableを制御する
        updateButtonEnableDisable()

    End Sub

    ''' <summary>
    ''' Public refresh. It rereads the device file, rebuilds the rows keeping the selected position,
    ''' and then recomputes the buttons, because the buttons read the rebuilt selection.
    ''' </summary>
    Public Sub ReloadDeviceManagementInfoList()
        loadDeviceManagementInfoList()
        updateListView()
        updateButtonEnableDisable()
    End Sub

    '装置情報の読み込み
    Private Sub loadDeviceManagementInfoList()
        ' Replaces the whole collection. Row Tags index into it, so the rows must be rebuilt with
        ' updateListView after each call before any selection is resolved.
        m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)
    End Sub

    ''' <summary>
    ''' Makes lstDevice a detail list with the column layout kept in AppGuiSetting.xml, sorted by a
    ''' clicked column header.
    ''' </summary>
    Private Sub initListView()
        '列定義の読み込み
        initAppGuiSetting()
        ' initAppGuiSetting has just created or replaced m_ListViewControl, so the list view is
        ' attached to that instance, and sorting goes through it.
        m_ListViewControl.ListView = lstDevice

        lstDevice.View = View.Details
        lstDevice.MultiSelect = False
        lstDevice.FullRowSelect = True
        lstDevice.HideSelection = False
        ' Clickable headers are needed for ColumnClick to fire, and that event drives the sort.
        lstDevice.HeaderStyle = ColumnHeaderStyle.Clickable

        setColumnHeader()

        ' Each header click stores the column and sorts through m_ListViewControl.
        AddHandler lstDevice.ColumnClick, AddressOf listView_ColumnClick
    End Sub

    ''' <summary>
    ''' One column per displayed definition, in layout order, as SetViewItem fills the rows.
    ''' </summary>
    Private Sub setColumnHeader()
        ' Clearing first makes this safe to call again after the layout dialog changes the
        ' columns.
        lstDevice.Columns.Clear()
        For Each oColumnDefine As CListViewColumnDefine In m_ListViewControl.ListViewColumnDefineCollection.GetDisplayColumnDefineCollection()
            lstDevice.Columns.Add(oColumnDefine.Title, oColumnDefine.Width, oColumnDefine.TextAlign)
        Next
    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate bracket the rebuild, so the control repaints once.
    ''' </summary>
    Private Sub updateListView()
        lstDevice.BeginUpdate()
        ' The selection is remembered by display position, not by device. After a reload the same
        ' row number is reselected, whichever device now sits there.
        Dim currentSelected As Integer = -1

        If lstDevice.SelectedIndices.Count > 0 Then
            currentSelected = lstDevice.SelectedIndices(0)
        End If

        '表示変更を行うため、一度すべての項目をクリアする。
        lstDevice.Items.Clear()


        'リストビュー表示
        Dim counter As Integer
        ' Rows are added in collection order, and each row's Tag records its collection index.
        For counter = 0 To m_DeviceManagementInfoCollection.Count - 1
            SetViewItem(counter, m_DeviceManagementInfoCollection.Item(counter))
        Next

        'ソートキーが指定されていれば、ソートする。

        If Me.m_SortColumn <> -1 AndAlso Me.m_SortColumn < Me.lstDevice.Columns.Count Then

            ' Runs only when a header was clicked since load or since the last layout change, and
            ' that column still exists. The stored sort is then applied to the freshly added rows.
            Me.m_ListViewControl.SortColumn(Me.m_SortColumn)
            Me.m_ListViewControl.SortColumn(Me.m_SortColumn)
        End If

        ' Example: row 5 was selected and the rebuilt list has 3 rows, so the last row, index 2,
        ' is selected. An empty list selects nothing.
        If (currentSelected > -1) Then
            If (currentSelected < lstDevice.Items.Count) Then
                lstDevice.Items.Item(currentSelected).Selected = True
            ElseIf lstDevice.Items.Count > 0 Then
                lstDevice.Items.Item(lstDevice.Items.Count - 1).Selected = True
            End If
        End If

        lstDevice.EndUpdate()
    End Sub

    '一覧表示
    Private Sub SetViewItem(ByVal index As Integer, ByVal _DeviceManagementInfo As CDeviceManagementInfo)

        ' The displayed definitions decide both the number of cells and their order, matching the
        ' headers built by setColumnHeader.
        Dim oColumnDefineCollection As CListViewColumnDefineCollection = m_ListViewControl.ListViewColumnDefineCollection.GetDisplayColumnDefineCollection()
        ' The first displayed column becomes the item text, which requires at least one displayed
        ' column.
        Dim _ListViewItem As ListViewItem = lstDevice.Items.Add(getDisplayData(_DeviceManagementInfo, oColumnDefineCollection(0)))
        ' Storing the collection index lets getSelectedDevice find the device after the rows have
        ' been sorted.
        _ListViewItem.Tag = index

        If _DeviceManagementInfo.IsLocalFileManagement Then
            _ListViewItem.StateImageIndex = IMG_INDEX_MFP_FILE
        ElseIf _DeviceManagementInfo.IsNoAccess() Then
            _ListViewItem.StateImageIndex = IMG_INDEX_MFP_NOACCESS
        Else
            _ListViewItem.StateImageIndex = IMG_INDEX_MFP_NORMAL
        End If
        Dim icolumnIndex As Integer

        ' The remaining displayed columns become subitems, starting at definition 1 because
        ' definition 0 is the item text.
        For icolumnIndex = 1 To oColumnDefineCollection.Count - 1
            _ListViewItem.SubItems.Add(getDisplayData(_DeviceManagementInfo, oColumnDefineCollection(icolumnIndex)))
        Next

    End Sub

    '一覧表示の値を返す
    Private Function getDisplayData(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                                    ByVal oListViewColumnDefine As CListViewColumnDefine) As String

        ' Maps a column definition to its cell text by column name. Names not listed here, such as
        ' TypeOfNetwork, yield an empty cell.
        Dim columnName As String = oListViewColumnDefine.ColumnName
        Select Case columnName
            Case "GroupName"
                Return _DeviceManagementInfo.GroupName

            Case "RegisterName"
                Return _DeviceManagementInfo.RegisterName

            Case "SysName"
                Return _DeviceManagementInfo.SysName

            Case "HostAddress"
                Return _DeviceManagementInfo.HostAddress

            Case "SslCommunicateOn"
                ' The SSL column and the three access permission columns are turned into labels
                ' through CConst rather than shown raw.
                Return CConst.GetSslOnOffLabel(_DeviceManagementInfo.OpenApiInfo.SSLOn)

            Case "ModelName"
                Return _DeviceManagementInfo.ModelName

            Case "AccessPermission.AdminFunction"
                Return CConst.GetFunctionStateLabel(_DeviceManagementInfo.GetFunctionStatus(CEnumDefine.EFunction.ADMIN))

            Case "AccessPermission.AuthenticationFunction"
                Return CConst.GetFunctionStateLabel(_DeviceManagementInfo.GetFunctionStatus(CEnumDefine.EFunction.AUTHENTICATION))

            Case "AccessPermission.AddressFunction"
                Return CConst.GetFunctionStateLabel(_DeviceManagementInfo.GetFunctionStatus(CEnumDefine.EFunction.ADDRESS))

        End Select

        Return ""

    End Function

    'カラムクリック時ソートする。
    Private Sub listView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)

        ' The clicked index is kept so that updateListView can apply the same sort after the rows
        ' are rebuilt.
        Me.m_SortColumn = e.Column
        Me.m_ListViewControl.SortColumn(Me.m_SortColumn)

    End Sub

    ''' <summary>
    ''' Opens the column setting dialog on the current layout. On OK the new layout is saved to
    ''' AppGuiSetting.xml and the list is rebuilt with it.
    ''' </summary>
    Private Sub btnListviewOption_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New Core.CommonForm.ListColumnSetting
        Try
            '現在の列幅を列定義に反映してから渡す
            updateListViewControlData()
            ' The dialog gets m_ListViewControl after the current widths have been copied into it.
            ' On OK the control it returns replaces the field.
            f.ListViewControl = m_ListViewControl
            Call CFormUtility.SetChildFormPosition(Me, f)

            ' Any result other than OK leaves the layout, headers and rows untouched.
            If f.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                Return
            End If

            m_ListViewControl = f.ListViewControl

            ' The columns change, so the old sort column no longer applies.
            m_SortColumn = -1
            ' Headers are rebuilt before rows so that SetViewItem and the headers agree on the new
            ' column set.
            setColumnHeader()
            updateListView()
            updateButtonEnableDisable()
        Finally
            ' The dialog is disposed on every path, including the early return.
            f.Dispose()
        End Try
    End Sub

    '装置を選択する。
    Private Sub selectDevice(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Without a selection nothing is raised.
        If lstDevice.SelectedIndices.Count = 0 Then Return
        RaiseEvent OnDeviceSelected(getSelectedDevice(), EFunctionKind.LoadInfo)

    End Sub

    '選択されている装置を取得
    Private Function getSelectedDevice() As CDeviceManagementInfo
        ' Returns Nothing when no row is selected; callers that read members of the result depend
        ' on a selection existing.
        If lstDevice.SelectedIndices.Count = 0 Then Return Nothing

        ' MultiSelect is off, so at most one item is selected. Its Tag is the collection index set
        ' in SetViewItem, which stays valid under any sort order.
        Dim index As Integer = CType(lstDevice.SelectedItems(0).Tag, Integer)
        Return m_DeviceManagementInfoCollection(index)

    End Function

    Private Sub lstDevice_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Keyboard moves can change the selection, so the buttons are recomputed after each key
        ' release.
        updateButtonEnableDisable()
    End Sub

    Private Sub lstDevice_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles lstDevice.DoubleClick

        ' A double click acts like the select button, so that button's enabled state gates it.
        Me.btnSelectDevice_Acs.PerformClick()
    End Sub

    Private Sub lstDevice_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Mouse releases can select or deselect rows, so the buttons are recomputed here too.
        updateButtonEnableDisable()
    End Sub


    ''' <summary>
    ''' ボタンのEnable/Disableを更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updateButtonEnableDisable()
        ' With no selection, every device action, tool button and tool menu item is disabled. The
        ' rest of the method is skipped because it needs a device.
        If lstDevice.SelectedIndices.Count = 0 Then
            mnuExternalTool_cmu.Enabled = False
            mnuDeviceLoad_cmu.Enabled = False
            mnuDeviceDateTimeChange_cmu.Enabled = False

            btnSelectDevice_Acs.Enabled = False
            btnAppBackup.Enabled = False
            btnAppCopy.Enabled = False
            btnAppFont.Enabled = False
            btnAppLog.Enabled = False

            mnuHDD.Enabled = False
            mnuCPU.Enabled = False
            mnuFONT.Enabled = False
            mnuLOG.Enabled = False

            Return
        End If

        btnSelectDevice_Acs.Enabled = True
        mnuExternalTool_cmu.Enabled = True

        Dim bBackup As Boolean
        Dim bFontUtil As Boolean
        Dim bAdditionalUtil As Boolean
        Dim bLogMan As Boolean

        '選択されているデバイスの取得
        Dim _DeviceManagementInfo As CDeviceManagementInfo = getSelectedDevice()

        ' Each tool starts enabled and below is only ever switched off: first by the installed
        ' flags, then by each launcher's own checks, then by local file management.
        bBackup = True
        bFontUtil = True
        bAdditionalUtil = True
        bLogMan = True

        'ランチャーがインストールされていない場合はタグ操作を制限
        If Not m_ExternalAppInstalled(0) Then
            ' Slots 0 to 3 of m_ExternalAppInstalled correspond to the backup, font, copy
            ' protection and log utilities, as set by initExternalAppInterface.
            bBackup = False
        End If

        If Not m_ExternalAppInstalled(1) Then
            bFontUtil = False
        End If

        If Not m_ExternalAppInstalled(2) Then
            bAdditionalUtil = False
        End If

        If Not m_ExternalAppInstalled(3) Then
            bLogMan = False
        End If

        ' A launcher that is not installed, or whose CanLaunch rejects this device's SysObjectId
        ' and OpenAPI version list, disables the tool with the same application name. Launchers
        ' with other names have no effect here.
        For Each oApp As IExternalAppLauncher In m_appList
            If Not oApp.Installed() _
                OrElse Not oApp.CanLaunch(_DeviceManagementInfo.SysObjectId, _DeviceManagementInfo.OpenApiInfo.OpenApiVersionList) Then
                Select Case oApp.ApplicationName
                    Case "HDD Backup Utility"
                        bBackup = False
                    Case "Font Management Utility"
                        bFontUtil = False
                    Case "Copy Protection Utility"
                        bAdditionalUtil = False
                    Case "Log Management Utility"
                        bLogMan = False
                End Select
            End If
        Next

        'ローカルファイル管理の場合、外部ツールは選択不可
        If _DeviceManagementInfo.IsLocalFileManagement Then
            ' Example: a device under local file management has all four tools disabled, even when
            ' every launcher accepts it.
            bBackup = False
            bFontUtil = False
            bAdditionalUtil = False
            bLogMan = False
        End If

        'サブメニューの状態を制御する
        btnAppBackup.Enabled = bBackup
        ' The copy protection button follows bAdditionalUtil.
        btnAppCopy.Enabled = bAdditionalUtil
        btnAppFont.Enabled = bFontUtil
        btnAppLog.Enabled = bLogMan

        'メニューバーの状態を制御する
        mnuDeviceDateTimeChange_cmu.Enabled = _DeviceManagementInfo.CanOperate(CEnumDefine.EFunction.TIMESETTING)
        ' Date-time change and load follow the device's own checks. The select button then mirrors
        ' load, so a device that cannot be loaded cannot be selected either.
        mnuDeviceLoad_cmu.Enabled = _DeviceManagementInfo.CanLoad()

        'おまかせ登録000229
        btnSelectDevice_Acs.Enabled = mnuDeviceLoad_cmu.Enabled

    End Sub

    ''' <summary>
    ''' Select from the context menu goes through the select button's click, as a double click does.
    ''' </summary>
    Private Sub ctmSelectDevice_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSelectDevice_cmu.Click
        btnSelectDevice_Acs.PerformClick()
    End Sub

    ''' <summary>
    ''' The context menu copies the current button states each time it opens, so
    ''' updateButtonEnableDisable remains the one place that decides them.
    ''' </summary>
    Private Sub ctmLoad_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmLoad.Popup
        ctmSelectDevice_cmu.Enabled = btnSelectDevice_Acs.Enabled
        ctmBackupUtility_cmu.Enabled = btnAppBackup.Enabled
        ctmFontDownload_cmu.Enabled = btnAppFont.Enabled
        ctmCPU_cmu.Enabled = btnAppCopy.Enabled
        ctmLMU_cmu.Enabled = btnAppLog.Enabled
    End Sub

    ''' <summary>
    ''' On closing, the layout is written to the GUI settings file with widths read back from the
    ''' control first; closing is not cancelled here.
    ''' </summary>
    Private Sub MainDeviceList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim oAppGuiSetting As CAppGuiSetting = CAppGuiSetting.CreateInstance(CConst.GUI_FORM_SETTING_PATH)
        updateListViewControlData()
        oAppGuiSetting.DeviceListListSetting = Me.m_ListViewControl.Copy()
        oAppGuiSetting.Save()
    End Sub

    ''' <summary>
    ''' Copies widths from the control back into the definitions. Hidden definitions keep their
    ''' stored width, and the nth displayed definition takes column n's width. Example: definitions
    ''' A (shown), B (hidden) and C (shown) take widths from columns 0 and 1. This relies on the
    ''' headers having been built from the same definitions by setColumnHeader.
    ''' </summary>
    Private Sub updateListViewControlData()

        Dim columnIndex As Integer = -1
        Dim i As Integer
        For i = 0 To m_ListViewControl.ListViewColumnDefineCollection.Count - 1
            If m_ListViewControl.ListViewColumnDefineCollection.Item(i).Display Then
                columnIndex += 1
                m_ListViewControl.ListViewColumnDefineCollection.Item(i).Width = lstDevice.Columns(columnIndex).Width
            End If
        Next
    End Sub

    Private Sub lstDevice_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstDevice.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key handled stops the list view's own Enter processing; Enter then acts
            ' like the select button.
            e.Handled = True
            Me.btnSelectDevice_Acs.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the whole operation panel at once, so the host can block user actions.
    ''' </summary>
    Public Property OperationEnable() As Boolean
        Get
            Return pnlOperation.Enabled
        End Get
        Set(ByVal Value As Boolean)
            pnlOperation.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' The load menu item goes through the select button and so raises LoadInfo.
    ''' </summary>
    Private Sub mnuDeviceLoad_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeviceLoad_cmu.Click
        btnSelectDevice_Acs.PerformClick()
    End Sub

    ''' <summary>
    ''' Works like selectDevice but asks for a password change; it is not attached with Handles
    ''' here.
    ''' </summary>
    Private Sub mnuDeviceChangePassword_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If lstDevice.SelectedIndices.Count = 0 Then Return
        RaiseEvent OnDeviceSelected(getSelectedDevice(), EFunctionKind.ChangePassword)
    End Sub

    Private Sub mnuDeviceDateTimeChange_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeviceDateTimeChange_cmu.Click
        If lstDevice.SelectedIndices.Count = 0 Then Return
        RaiseEvent OnDeviceSelected(getSelectedDevice(), EFunctionKind.ChangeDateTime)
    End Sub

    ''' <summary>
    ''' Asks the subscriber to clear network settings for the selected device, after the same
    ''' selection check.
    ''' </summary>
    Private Sub mnuDeviceNetworkClear_cmu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If lstDevice.SelectedIndices.Count = 0 Then Return
        RaiseEvent OnDeviceSelected(getSelectedDevice(), EFunctionKind.ClearNetwork)
    End Sub

    Private Sub btnRunExternalApplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The sender's Tag is the app index, 1 to 4, stored by initExternalAppInterface.
        Dim appIndex As Integer = System.Convert.ToInt32(CType(sender, Button).Tag)
        Dim _DeviceManagementInfo As CDeviceManagementInfo = getSelectedDevice()
        LaunchExternalApplication(appIndex, _DeviceManagementInfo)
    End Sub

    ''' <summary>
    ''' OpenAPIアプリケーションを起動する
    ''' </summary>
    ''' <param name="_appIndex"></param>
    ''' <param name="_deviceManagementInfo"></param>
    ''' <remarks></remarks>
    Private Sub LaunchExternalApplication(ByVal _appIndex As Integer, ByVal _deviceManagementInfo As CDeviceManagementInfo)
        '起動するアプリケーション名
        Dim appName As String = ""
        ' Indexes 1 to 4 map to the four utility names. The launcher is then found by name, not by
        ' its position in m_appList.
        Select Case _appIndex
            Case 1
                appName = "HDD Backup Utility"
            Case 2
                appName = "Font Management Utility"
            Case 3
                appName = "Copy Protection Utility"
            Case 4
                appName = "Log Management Utility"
        End Select

        Dim [function] As IExternalAppLauncher = Nothing
        For Each oApp As IExternalAppLauncher In m_appList
            ' The first launcher with a matching name is used; when none matches, nothing is
            ' launched.
            If oApp.ApplicationName.Equals(appName) Then
                [function] = oApp
                Exit For
            End If
        Next

        If [function] IsNot Nothing Then
            ' The launcher receives the device's address, registered name, MAC address and stored
            ' admin credentials.
            [function].Execute(_deviceManagementInfo.HostAddress, _
                             _deviceManagementInfo.RegisterName, _
                             _deviceManagementInfo.MacAddress, _
                             _deviceManagementInfo.AdminInfo.SavePassword, _
                             _deviceManagementInfo.AdminInfo.Password)
        End If
    End Sub

    ''' <summary>
    ''' 外部アプリケーション連携IFの初期化を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initExternalAppInterface()
        Dim bBackup As Boolean
        Dim bFontUtil As Boolean
        Dim bAdditionalUtil As Boolean
        Dim bLogMan As Boolean

        ' All four flags start True, so every menu item below gets its Click handler, and the
        ' buttons and menus are later narrowed by updateButtonEnableDisable and the popups.
        bBackup = True
        bFontUtil = True
        bAdditionalUtil = True
        bLogMan = True

        For Each oApp As IExternalAppLauncher In m_appList
            oApp.Installed()
        Next

        '外部アプリケーションIF初期化
        initExternalAppInterface(1, "HDD Backup Utility", bBackup)
        initExternalAppInterface(2, "Font Management Utility", bFontUtil)
        initExternalAppInterface(3, "Copy Protection Utility", bAdditionalUtil)
        initExternalAppInterface(4, "Log Management Utility", bLogMan)

    End Sub

    ''' <summary>
    ''' 外部アプリケーションIF初期化(1アプリケーション単位)
    ''' </summary>
    ''' <param name="appIndex">アプリケーションインデックス</param>
    ''' <param name="appName">アプリケーション名</param>
    ''' <param name="enableDisable">ローカルファイル状態の場合の使用可能フラグ</param>
    ''' <remarks></remarks>
    Private Sub initExternalAppInterface(ByVal appIndex As Integer, ByVal appName As String, ByVal enableDisable As Boolean)

        ' Slot appIndex - 1 of m_ExternalAppInstalled is set next, so app index 1 marks slot 0;
        ' updateButtonEnableDisable reads these slots.
        Dim appButton As Button = Nothing
        Dim mainMenuItem As MenuItem = Nothing
        Dim contextMenuItem As MenuItem = Nothing

        '起動できることにします
        m_ExternalAppInstalled(appIndex - 1) = True

        ' Picks the button and the two menu items for the named utility; appName must be one of
        ' these four names.
        Select Case appName
            Case "HDD Backup Utility"
                appButton = btnAppBackup
                contextMenuItem = mnuHDD
                mainMenuItem = ctmBackupUtility_cmu
            Case "Font Management Utility"
                appButton = btnAppFont
                contextMenuItem = mnuFONT
                mainMenuItem = ctmFontDownload_cmu
            Case "Copy Protection Utility"
                appButton = btnAppCopy
                contextMenuItem = mnuCPU
                mainMenuItem = ctmCPU_cmu
            Case "Log Management Utility"
                appButton = btnAppLog
                contextMenuItem = mnuLOG
                mainMenuItem = ctmLMU_cmu
        End Select

        'ボタン名
        appButton.Text = $"{appButton.Text}(&{appIndex.ToString()})"

        'ボタンを有効にする
        appButton.Enabled = True

        'Tagに、メニュークリック時に起動するアプリケーションインデックスを入れる
        appButton.Tag = appIndex

        'ボタンイベント定義
        RemoveHandler appButton.Click, AddressOf Me.btnRunExternalApplication_Click
        ' The button text has just gained an access key; for example, index 2 appends (&2), so
        ' Alt+2 clicks it. Removing the handler before adding keeps a single handler if this runs
        ' again.
        AddHandler appButton.Click, AddressOf Me.btnRunExternalApplication_Click

        'EXEメニュー名
        contextMenuItem.Text = appButton.Text

        'EXEメニュー使用可否
        contextMenuItem.Enabled = enableDisable
        ' The menu item copies the button's text, and its handler is attached only when
        ' enableDisable is True.
        If enableDisable = True Then
            RemoveHandler contextMenuItem.Click, AddressOf Me.mnuExternalAppLauncher_cmu_Click
            AddHandler contextMenuItem.Click, AddressOf Me.mnuExternalAppLauncher_cmu_Click
        End If

        'Mainウィンドウに対して
        '外部アプリケーション連携IFのメニュー名設定を行う
        mainMenuItem.Text = appButton.Text

        '外部アプリケーション連携IFのメニューの使用可否設定を行う
        mainMenuItem.Enabled = enableDisable
        ' The main menu item gets the other click handler, which turns its menu position into an
        ' app index differently.
        If enableDisable = True Then
            RemoveHandler mainMenuItem.Click, AddressOf Me.cmuExternalAppLauncher_cmu_Click
            AddHandler mainMenuItem.Click, AddressOf Me.cmuExternalAppLauncher_cmu_Click
        End If
    End Sub

    ''' <summary>
    ''' Mainウィンドウの外部アプリケーション起動メニュー選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mnuExternalAppLauncher_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The item's position in its parent menu becomes an app index by adding one, so position 0
        ' launches index 1, the HDD backup utility. This relies on the items being ordered like
        ' the app indexes.
        Dim senderMenu As MenuItem = CType(sender, MenuItem)

        'when execute menu of AppKind_Backup for example(indexed 0),
        'index of this sender will be 0. so you need PLUS 1 for meaning it's backup.
        Dim appIndex As Integer = senderMenu.Index + 1

        Dim _DeviceManagementInfo As CDeviceManagementInfo = getSelectedDevice()
        LaunchExternalApplication(appIndex, _DeviceManagementInfo)
    End Sub

    Private Sub cmuExternalAppLauncher_cmu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Here the position is used as it is, so the item at position 1 launches index 1.
        ' Positions outside 1 to 4 select none of the four names.
        Dim senderMenu As MenuItem = CType(sender, MenuItem)

        'when execute menu of ApplicationKind_Backup for example(indexed 0),
        'index of this sender will be 0. so you don't need PLUS 1 for meaning it's backup.
        Dim appIndex As Integer = senderMenu.Index

        Dim _DeviceManagementInfo As CDeviceManagementInfo = getSelectedDevice()
        LaunchExternalApplication(appIndex, _DeviceManagementInfo)
    End Sub

    ''' <summary>
    ''' Like the context menu popup, the tool submenu copies the button states each time it opens.
    ''' </summary>
    Private Sub mnuExternalTool_cmu_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExternalTool_cmu.Popup
        mnuHDD.Enabled = btnAppBackup.Enabled
        mnuFONT.Enabled = btnAppFont.Enabled
        mnuCPU.Enabled = btnAppCopy.Enabled
        mnuLOG.Enabled = btnAppLog.Enabled
    End Sub


    Public Sub initAppGuiSetting()
        ' Ten titles are read from resources, and indexes 0 to 8 are used below.
        Dim listTitleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.MfpList.MainDeviceList.lstDevice", 10)

        ' Starts from an empty control, which is replaced by a copy of the saved layout when one
        ' exists.
        m_ListViewControl = New CListViewControl
        Dim oAppGuiSetting As CAppGuiSetting = CAppGuiSetting.CreateInstance(CConst.GUI_FORM_SETTING_PATH)
        If oAppGuiSetting IsNot Nothing AndAlso
            oAppGuiSetting.DeviceListListSetting IsNot Nothing Then
            m_ListViewControl = oAppGuiSetting.DeviceListListSetting.Copy()
        End If

        ' A missing or empty saved column set triggers the built-in default layout.
        If m_ListViewControl Is Nothing OrElse _
            m_ListViewControl.ListViewColumnDefineCollection Is Nothing OrElse _
            m_ListViewControl.ListViewColumnDefineCollection.Count = 0 Then

            ' Only a missing control or collection is replaced; an empty collection is filled in
            ' place.
            If m_ListViewControl Is Nothing OrElse m_ListViewControl.ListViewColumnDefineCollection Is Nothing Then
                m_ListViewControl = New CListViewControl
            End If
            '列の追加
            'デバイス一覧GroupName
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("GroupName", listTitleList(0), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))
            'デバイス一覧RegisterName
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("RegisterName", listTitleList(1), 120, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))
            'デバイス一覧TypeOfNetwork
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("TypeOfNetwork", listTitleList(2), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))
            'デバイス一覧SysName
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("SysName", listTitleList(2), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))
            'デバイス一覧HostAddress
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("HostAddress", listTitleList(3), 120, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))
            'デバイス一覧SSL通信（SslCommunicateOn）カラムを追加する
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("SslCommunicateOn", listTitleList(4), 40, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))

            'デバイス一覧ModelName
            m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("ModelName", listTitleList(5), 180, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))

            '管理者機能列定義
            m_ListViewControl.ListViewColumnDefineCollection.Add( _
                New CListViewColumnDefine("AccessPermission.AdminFunction", listTitleList(6), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))

            '認証機能列定義
            m_ListViewControl.ListViewColumnDefineCollection.Add( _
                New CListViewColumnDefine("AccessPermission.AuthenticationFunction", listTitleList(7), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))

            'アドレス機能列定義
            m_ListViewControl.ListViewColumnDefineCollection.Add( _
                New CListViewColumnDefine("AccessPermission.AddressFunction", listTitleList(8), 90, _
                                    HorizontalAlignment.Left, CListViewControl.EComparerMode.ToString))

            ' The full ten-column default, TypeOfNetwork included, is saved before that column is
            ' removed from the in-memory copy. A saved layout loses it below, so every session shows nine
            ' columns.
            If oAppGuiSetting IsNot Nothing Then
                oAppGuiSetting.DeviceListListSetting = m_ListViewControl.Copy()
                oAppGuiSetting.Save()
            End If
            oAppGuiSetting = Nothing

            'デバイス一覧連続情報（TypeOfNetwork）カラムを削除する（000834対応）
            m_ListViewControl.ListViewColumnDefineCollection.RemoveAt(2)

        Else
            ' With a saved layout, TypeOfNetwork is removed by name and every other title is
            ' refreshed from resources. Saved titles therefore never override the current resource
            ' text, while saved widths and display flags are kept.
            m_ListViewControl.ListViewColumnDefineCollection.Remove(m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("TypeOfNetwork"))
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("GroupName").Title = listTitleList(0)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("RegisterName").Title = listTitleList(1)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("SysName").Title = listTitleList(2)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("HostAddress").Title = listTitleList(3)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("SslCommunicateOn").Title = listTitleList(4)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("ModelName").Title = listTitleList(5)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AdminFunction").Title = listTitleList(6)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AuthenticationFunction").Title = listTitleList(7)
            m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AddressFunction").Title = listTitleList(8)
        End If

    End Sub
#End Region


    ''' <summary>
    ''' OpenAPIアプリケーションインターフェース
    ''' </summary>
    ''' <remarks></remarks>
    Private m_appList As IExternalAppLauncher()

    ''' <summary>
    ''' OpenAPIアプリケーションがインストールされていれば真
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ExternalAppInstalled As Boolean() = {False, False, False, False}

End Class
End Namespace
