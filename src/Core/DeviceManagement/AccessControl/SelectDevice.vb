' Lets the user pick devices from the device list file in a detail list view and returns the
' picked devices to the caller. Load reads the file into m_DeviceManagementInfoCollection, leaves
' out local file management devices and devices with access limiting on, and tags each row with
' the device's index in that collection. Each device carries two flags: IsSelected1 marks a choice
' made in this dialog, and IsSelected2, set by getLabel, marks a host address already present in
' RegisteredDeviceManagementInfoList. Select and Unselect change IsSelected1 for the highlighted
' rows, then relabel those rows and recompute which buttons and OK are enabled. OK copies the
' chosen devices into TargetDeviceManagementInfoList and sets DialogResult.OK.
Imports System.Windows.Forms

Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v2.Library

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.ControlInformation
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CredentialLibrary
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceDictionary
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.DeviceManagement.AccessControl
Partial Public Class SelectDevice

#Region "フィールド"

    ''' <summary>
    ''' Full device list read from the file at Load; a row's Tag is an index into this collection,
    ''' not a row number.
    ''' </summary>
    Private m_DeviceManagementInfoCollection As CDeviceManagementInfoCollection

    ''' <summary>
    ''' Result of the dialog, filled only by updateTargetList when OK is pressed.
    ''' </summary>
    Private m_TargetManagementInfoCollection As New CDeviceManagementInfoCollection

    '登録済み装置リスト
    Private m_RegisteredDeviceManagementInfoList As New CDeviceManagementInfoCollection

    Private m_ListViewControl As CListViewControl

    Private m_SortColumn As Int32 = -1  ' ソートする列

    ' 列の並び（updateListViewが書く値の順）
    Private Shared ReadOnly COLUMN_NAMES As String() = {"Select", "GroupName", "RegisterName", "HostAddress", "ModelName"}

#End Region

#Region "コンストラクタ"
    '初期化処理
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        AddHandler btnListviewOption_AcsD.Click, AddressOf btnListviewOption_AcsD_Click
    End Sub

#End Region

#Region "ロード"
    Private Sub MainDeviceList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        'すべてのコントロールのテキスト末尾に「:」を設定する
        CFormUtility.AddColonMark(Me.Controls, Nothing)

        'リストビューの初期化
        initListView()

        '選択状態を求める（設定ファイルからリストを読み込んで）
        loadDeviceManagementInfoList()

        '選択状態に従ってリストビューの表示を行う
        updateListView()

        'イベントハンドラーを設定
        AddHandler lstDevice.KeyUp, AddressOf lstDevice_KeyUp
        AddHandler lstDevice.MouseUp, AddressOf lstDevice_MouseUp
        AddHandler btnSelectDevice_Acs.Click, AddressOf btnSelectDevice_Acs_Click
        AddHandler btnUnselect_Acs.Click, AddressOf btnUnselect_Acs_Click


    End Sub

    ''' <summary>
    ''' The second argument is passed through to CreateInstance unchanged; this runs once per Load
    ''' and replaces any earlier collection.
    ''' </summary>
    Private Sub loadDeviceManagementInfoList()
        '装置リスト読み込み
        m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)
    End Sub

    ''' <summary>
    ''' getLabel reads this list during Load to mark registered devices, so the caller has to set it
    ''' before the form is shown for the labels and the IsSelected2 flags to reflect it.
    ''' </summary>
    Public Property RegisteredDeviceManagementInfoList() As CDeviceManagementInfoCollection
        Get
            Return m_RegisteredDeviceManagementInfoList
        End Get
        Set(ByVal Value As CDeviceManagementInfoCollection)
            ' Stores the result of Value.Copy() rather than Value itself.
            m_RegisteredDeviceManagementInfoList = Value.Copy()
        End Set
    End Property

    ''' <summary>
    ''' Empty until OK is pressed; each OK rebuilds it from the chosen devices.
    ''' </summary>
    Public ReadOnly Property TargetDeviceManagementInfoList() As CDeviceManagementInfoCollection
        Get
            Return m_TargetManagementInfoCollection
        End Get
    End Property
#End Region

#Region "内部関数"

    'リストビューの更新（選択状態にかかわらず、全てのリストアイテムの再描画を行う）
    Private Sub updateListView()
        ' リストビューの再描画終了（クリア前に呼ぶこと！！）
        lstDevice.BeginUpdate()
        ' リストビューをクリア
        lstDevice.Items.Clear()
        '再描画
        For i As Int32 = 0 To m_DeviceManagementInfoCollection.Count - 1
            Dim item As ListViewItem

            '選択一覧では、常に選択状態は解除状態とする（m_RegisteredDeviceManagementInfoListで選択状態を表示するため）
            m_DeviceManagementInfoCollection(i).IsSelected1 = False
            '一条一覧で表示する項目の除去
            '「ファイル管理機」装置または「アクセスを制限する」チェックのついている装置は選択ダイアログの一覧に出さない。
            If Not (m_DeviceManagementInfoCollection(i).IsLocalFileManagement OrElse m_DeviceManagementInfoCollection(i).AccessLimitOn) Then
                'リストビューの作成
                item = lstDevice.Items.Add(getLabel(m_DeviceManagementInfoCollection(i)))
                ' The tag keeps the collection index because hidden devices are skipped and
                ' sorting reorders rows; with devices 0 and 2 shown, the rows are tagged 0 and 2.
                item.Tag = i
                item.SubItems.Add(m_DeviceManagementInfoCollection(i).GroupName)
                item.SubItems.Add(m_DeviceManagementInfoCollection(i).RegisterName)
                item.SubItems.Add(m_DeviceManagementInfoCollection(i).HostAddress)
                item.SubItems.Add(m_DeviceManagementInfoCollection(i).ModelName)
            End If
        Next

        '再描画完了
        lstDevice.EndUpdate()

        '「選択」ボタンの表示
        updateButtonEnableDisable()

        'OKボタン
        btnOK.Enabled = False
    End Sub

    '内容の再描画（選択状態の変更・クリアに伴うグラフィカル部分の書き換え）
    Private Sub updateListStatus()

        ' Relabels only the highlighted rows, because Select and Unselect change only those
        ' devices; the loop below then enables OK when at least one device has IsSelected1.
        Dim deviceNum As Integer
        Dim count As Integer = 0

        'リストビューで選択されているアイテムの情報を取得
        For Each listItem As ListViewItem In lstDevice.SelectedItems
            'タグから、リストビューアイテムに関連づけられたデータを取得
            'リストビューで選択されている項目のインデックスリストを求める（ 選択されているものはすべて選択状態とする ）
            deviceNum = Convert.ToInt32(listItem.Tag)

            'リストビュー内部の情報を更新
            listItem.Text = getLabel(m_DeviceManagementInfoCollection(deviceNum))
        Next

        For i As Int32 = 0 To m_DeviceManagementInfoCollection.Count - 1
            ' Devices hidden from the list are never counted, because updateListView cleared
            ' IsSelected1 on every device and only highlighted visible rows can be chosen.
            If m_DeviceManagementInfoCollection(i).IsSelected1 Then
                count += 1
            End If
        Next

        ' Every device in the list is counted, so OK follows whether any device is chosen.
        If count = 0 Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Besides picking the label, the unchosen branch rewrites IsSelected2, which calcCount and
    ''' btnSelectDevice_Acs_Click later read; for a chosen device IsSelected2 keeps its earlier
    ''' value.
    ''' </summary>
    Private Function getLabel(ByVal _DeviceManagementInfo As CDeviceManagementInfo) As String
        '最初の部分文字列を確定

        If _DeviceManagementInfo.IsSelected1 Then
            '選択
            Return CConst.LABEL_SELECT_ON
        Else
            ' 選択(○)登録済(×)
            ' 新規選択(×)登録済(○)
            ' 選択(×)登録済(×)

            '登録済みかどうかを調べる
            _DeviceManagementInfo.IsSelected2 = False
            For i As Integer = 0 To m_RegisteredDeviceManagementInfoList.Count - 1
                ' Registration is matched on host address alone; if the registered list holds host
                ' X, an unchosen device with host X gets the registered label and is then blocked
                ' from Select.
                If _DeviceManagementInfo.HostAddress.Equals(m_RegisteredDeviceManagementInfoList(i).HostAddress) Then
                    '登録済み
                    _DeviceManagementInfo.IsSelected2 = True
                End If
            Next

            If _DeviceManagementInfo.IsSelected2 Then
                Return CConst.LABEL_SELECT_REGISTERD
            Else
                Return CConst.LABEL_SELECT_OFF
            End If

        End If
    End Function
#End Region 'デバイス管理情報リストの読み込み
#Region "リストビューの管理"
    ''' <summary>
    ''' Makes lstDevice a detail list with one column for each value updateListView writes, in that
    ''' order: the choice mark, group, registered name, host address and model. A clicked header
    ''' sorts the list.
    ''' </summary>
    Private Sub initListView()
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.DeviceManagement.AccessControl.SelectDevice.lstDevice", 4)

        ' The control object holds the column definitions that the column setting dialog edits and
        ' that setColumnHeader reads back.
        m_ListViewControl = New CListViewControl(lstDevice)
        ' Definitions are added in COLUMN_NAMES order with default widths of 60, 90, 120, 120 and
        ' 180; later code looks them up by name.
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("Select", titleList(0), 60, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("GroupName", titleList(1), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("RegisterName", titleList(2), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("HostAddress", titleList(3), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
        m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("ModelName", titleList(4), 180, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

        lstDevice.View = View.Details
        lstDevice.FullRowSelect = True
        lstDevice.HideSelection = False
        ' A clickable header is needed for listView_ColumnClick to fire and sort.
        lstDevice.HeaderStyle = ColumnHeaderStyle.Clickable

        setColumnHeader()

        AddHandler lstDevice.ColumnClick, AddressOf listView_ColumnClick
    End Sub

    ''' <summary>
    ''' The rows always hold the values in the order of COLUMN_NAMES, so every column is created in
    ''' that order. The layout only moves a column (DisplayIndex) or hides it (width 0).
    ''' </summary>
    Private Sub setColumnHeader()
        Dim defineCollection As CListViewColumnDefineCollection = m_ListViewControl.ListViewColumnDefineCollection

        lstDevice.Columns.Clear()
        For Each columnName As String In COLUMN_NAMES
            Dim oColumnDefine As CListViewColumnDefine = defineCollection.ItemByColumnName(columnName)
            ' A column whose definition is not displayed is still created, at width 0, so the
            ' sub-item positions written by updateListView keep their meaning.
            lstDevice.Columns.Add(oColumnDefine.Title, If(oColumnDefine.Display, oColumnDefine.Width, 0), oColumnDefine.TextAlign)
        Next
        ' Placed from the first position on, so each move leaves the positions before it alone.
        For position As Integer = 0 To defineCollection.Count - 1
            ' If the definitions start with HostAddress then Select, the first pass gives column 3
            ' display position 0 and the second gives column 0 position 1.
            lstDevice.Columns(Array.IndexOf(COLUMN_NAMES, defineCollection(position).ColumnName)).DisplayIndex = position
        Next
    End Sub

    ''' <summary>
    ''' Opens the column setting dialog on the current layout and applies the result on OK. The
    ''' layout of this dialog is not saved.
    ''' </summary>
    Private Sub btnListviewOption_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New Core.CommonForm.ListColumnSetting
        Try
            '現在の列幅を列定義に反映してから渡す
            For i As Integer = 0 To COLUMN_NAMES.Length - 1
                ' Only visible columns write their width back, so a hidden column keeps its stored
                ' width instead of 0 and can be shown again at that width.
                If lstDevice.Columns(i).Width > 0 Then
                    m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName(COLUMN_NAMES(i)).Width = lstDevice.Columns(i).Width
                End If
            Next
            f.ListViewControl = m_ListViewControl
            Call CFormUtility.SetChildFormPosition(Me, f)

            If f.ShowDialog(Me) = DialogResult.OK Then
                ' The control returned by the dialog replaces the field, so later sorts and column
                ' changes use the edited definitions.
                m_ListViewControl = f.ListViewControl
                setColumnHeader()
            End If
        Finally
            ' The dialog is disposed whether it closed with OK or not, and also if anything above
            ' throws.
            f.Dispose()
        End Try
    End Sub

    'カラムヘッダクリック（ソート）
    Private Sub listView_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        ' e.Column is the index in Columns, which matches the creation order in COLUMN_NAMES even
        ' after display positions have changed.
        m_ListViewControl.SortColumn(e.Column)
    End Sub

    Private Sub lstDevice_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)

        ' Keys can move the highlight, so button states are refreshed before Enter is handled.
        updateButtonEnableDisable()

        If (e.KeyCode = Keys.Return) Then
            ' When Select is disabled, PerformClick does not raise its Click, so Enter does
            ' nothing on rows that cannot be chosen.
            btnSelectDevice_Acs.PerformClick()
        End If
    End Sub

    Private Sub lstDevice_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' A mouse click can change which rows are highlighted, so the Select and Unselect button
        ' states are recomputed on every release.
        updateButtonEnableDisable()
    End Sub

    ''' <summary>
    ''' Example: highlighting one chosen device and one free device enables both buttons, but adding
    ''' a registered device to the highlight disables both.
    ''' </summary>
    Private Sub updateButtonEnableDisable()
        '初期状態の割り当て
        Dim selectedEnabled As Boolean = True
        Dim unSelectedEnabled As Boolean = True
        Dim deleteEnabled As Boolean = True

        If lstDevice.SelectedIndices.Count = 0 Then
            selectedEnabled = False
            unSelectedEnabled = False
        Else
            Dim selectedCount As Integer
            Dim unSelectedCount As Integer
            Dim registeredCount As Integer

            Call calcCount(selectedCount, unSelectedCount, registeredCount)

            If selectedCount = 0 Then
                '選択状態のアイテムがなかったらunSelectButtonは無効。
                unSelectedEnabled = False
            End If

            If unSelectedCount = 0 Then
                '未選択のアイテムがなかったらselectButtonは無効。
                selectedEnabled = False
            End If

            If registeredCount > 0 Then
                '登録済み、無効の項目が含まれていればselectButtonとunseleectButtonは使用不可にする。
                selectedEnabled = False
                unSelectedEnabled = False
            End If

        End If

        btnSelectDevice_Acs.Enabled = selectedEnabled
        btnUnselect_Acs.Enabled = unSelectedEnabled

    End Sub

    ''' <summary>
    ''' Each highlighted row falls into exactly one count, tested in order: chosen, then
    ''' unregistered, then registered; so a chosen device is never counted as registered even when
    ''' IsSelected2 is still set.
    ''' </summary>
    Private Sub calcCount(ByRef selectedCount As Integer, ByRef unSelectedCount As Integer, ByRef registeredCount As Integer)
        selectedCount = 0
        unSelectedCount = 0
        registeredCount = 0

        For Each listItem As ListViewItem In lstDevice.SelectedItems
            Dim deviceNum As Integer
            deviceNum = Convert.ToInt32(listItem.Tag)

            If m_DeviceManagementInfoCollection(deviceNum).IsSelected1 Then
                '選択済み
                selectedCount += 1
            ElseIf Not m_DeviceManagementInfoCollection(deviceNum).IsSelected2 Then
                '未選択
                unSelectedCount += 1
            Else
                ' 選択(○)登録済(×)
                ' 新規選択(×)登録済(○)
                ' 選択(×)登録済(×)
                '登録済み、無効
                registeredCount += 1
            End If

        Next
    End Sub

#End Region

#Region "選択DB"

    Private Sub btnSelectDevice_Acs_Click(ByVal sender As Object, ByVal e As EventArgs)
        For Each listItem As ListViewItem In lstDevice.SelectedItems
            '選択された項目をすべて選択状態にする
            Dim deviceNum As Integer
            deviceNum = Convert.ToInt32(listItem.Tag)

            ' Registered devices are skipped even when highlighted, so a Select reached while such
            ' a row is included cannot choose them.
            If Not m_DeviceManagementInfoCollection(deviceNum).IsSelected2 Then
                m_DeviceManagementInfoCollection(deviceNum).IsSelected1 = True
            End If

        Next

        '情報の更新
        updateListStatus()
        '「選択」「加える」「リストから削除」ボタンの表示
        updateButtonEnableDisable()

    End Sub

    'リストビューの選択済みの項目をすべて解除する
    Private Sub btnUnselect_Acs_Click(ByVal sender As Object, ByVal e As EventArgs)
        '選択状態にある項目をすべて解除にする
        For Each listItem As ListViewItem In lstDevice.SelectedItems
            Dim deviceNum As Integer
            deviceNum = Convert.ToInt32(listItem.Tag)
            ' Clearing is unconditional; a row that was not chosen simply stays unchosen.
            m_DeviceManagementInfoCollection(deviceNum).IsSelected1 = False
        Next
        '情報の更新
        updateListStatus()
        '「選択」「加える」「リストから削除」ボタンの表示
        updateButtonEnableDisable()

    End Sub

#End Region 'btnSelectDevice_Acs

#Region "OK"
    ''' <summary>
    ''' Clearing first keeps a repeated OK from adding the same devices twice.
    ''' </summary>
    Private Sub updateTargetList()
        'デバイス情報リストをクリア
        m_TargetManagementInfoCollection.Clear()

        '選択されているデバイスをデバイスリストに追加
        For i As Int32 = 0 To m_DeviceManagementInfoCollection.Count - 1
            If m_DeviceManagementInfoCollection(i).IsSelected1 Then
                ' The loop runs over the whole collection, so the target follows collection order,
                ' not the current sort order of the list.
                m_TargetManagementInfoCollection.Add(m_DeviceManagementInfoCollection(i).Copy())
            End If
        Next
    End Sub

    'OKボタン処理（ユーザーの選択情報を元に設定ファイルを更新する）
    Private Sub btnOK_Acs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'IsSelected2はここでは変更しない。

        'デバイスリストの更新
        updateTargetList()

        ' Setting DialogResult on a modally shown form closes it, and the caller can then read
        ' TargetDeviceManagementInfoList.
        Me.DialogResult = DialogResult.OK
    End Sub
#End Region


    Private Sub lstDevice_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDevice.DoubleClick
        ' Double-click toggles the row: Select wins when both buttons are enabled, and nothing
        ' happens when neither is.
        If btnSelectDevice_Acs.Enabled Then
            Call btnSelectDevice_Acs.PerformClick()

        ElseIf btnUnselect_Acs.Enabled Then
            Call btnUnselect_Acs.PerformClick()

        End If

    End Sub


#Region "コンテキストメニュー"

    'コンテキストメニューのクリックイベント
    Private Sub ctmSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmSelect_cmu.Click
        ' Goes through the button so the menu follows the same rules and refresh steps as a click.
        btnSelectDevice_Acs.PerformClick()
    End Sub

    '解除
    Private Sub ctmUnselect_cmu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmUnselect_cmu.Click
        btnUnselect_Acs.PerformClick()
    End Sub

#End Region

    Private Sub EditContextMenu_Popup(sender As Object, e As EventArgs) Handles EditContextMenu.Popup
        ' Mirrors the buttons so the menu offers exactly what the buttons currently allow.
        ctmSelect_cmu.Enabled = btnSelectDevice_Acs.Enabled
        ctmUnselect_cmu.Enabled = btnUnselect_Acs.Enabled
    End Sub

End Class
End Namespace
