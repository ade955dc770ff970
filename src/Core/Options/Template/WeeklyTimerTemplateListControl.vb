' Builds, from an XML definition file, a list of item definitions shown in a three-column ListView
' and hands out each item's setting panel. CreateInstance loads the definitions and names the edit
' form. Callers then use Init to bind the list view and the new and old value objects,
' InitListView to add the columns, and RefleshListView to fill the rows. GetSettingPanel turns the
' selected row into its definition and subscribes OnDataChanged, which writes the update mark and
' new value back into that row.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.Library.GUI.ListPanel

Namespace Core.Options.Template
''' <summary>
''' The element name must match the root of the definition file read by CreateInstance.
''' </summary>
<XmlRoot(ElementName:="WeeklyTimerTemplateListControl")>
Public Class WeeklyTimerTemplateListControl
    Inherits AbstractListViewDisplayControl
    ''' <summary>
    ''' リストビュー
    ''' </summary>
    Private m_ListView As ListView
    ''' <summary>
    ''' 旧設定
    ''' </summary>
    Private m_OldValueObject As Object
    ''' <summary>
    ''' 新設定
    ''' </summary>
    Private m_NewValueObject As Object
    ''' <summary>
    ''' 選択位置
    ''' </summary>
    Private m_CurrentRowIndex As Integer
    ''' <summary>
    ''' 選択リスト表示位置
    ''' </summary>
    Private m_CurrentLIstItemIndex As Integer

    ''' <summary>
    ''' 選択中項目定義
    ''' </summary>
    Private m_CurrentListItemDefine As AbstractListItemDefine
    Public Sub New()

    End Sub

    ''' <summary>
    ''' リストビュー　インスタンス生成
    ''' </summary>
    ''' <param name="dataName"></param>
    ''' <returns></returns>
    Public Shared Function CreateInstance(ByVal dataName As String) As WeeklyTimerTemplateListControl
        Dim oInstance = New WeeklyTimerTemplateListControl
        '定義ファイル
        Dim defFilePath = CConst.GUI_DATA_PATH & dataName & ".xml"
        ' The object returned by LoadFromFile replaces the blank instance created above.
        oInstance = DRADEVIO.bt.psa.v2.Library.FileUtility.CXmlUtility.LoadFromFile(defFilePath, oInstance)
        ' Set after loading, so this value replaces whatever the file held.
        oInstance.FormFullName = "DRADEVIO.bt.psa.v4.Core.Options.Template.FWeeklyTimerTemplateEdit"
        Return oInstance
    End Function

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <param name="_ListView">リストビュー</param>
    ''' <param name="_NewValue">新設定</param>
    ''' <param name="_OldValue">旧設定</param>
    Public Overrides Sub Init(_ListView As ListView, _NewValue As Object, _OldValue As Object)
        m_NewValueObject = _NewValue
        m_OldValueObject = _OldValue
        m_ListView = _ListView

        '全項目に設定
        For index As Integer = 0 To ListItemDefineCollection.Count - 1
            'データ設定
            ListItemDefineCollection(index).Init(m_NewValueObject, m_OldValueObject)
        Next

    End Sub

    ''' <summary>
    ''' データ設定
    ''' </summary>
    <XmlIgnore()>
    Public Overrides Property NewValueObject As Object
        Get
            Return m_NewValueObject
        End Get
        Set(value As Object)
            m_NewValueObject = value
        End Set
    End Property


    ''' <summary>
    ''' 保存されている項目
    ''' </summary>
    <XmlIgnore()>
    Public Overrides Property OldValueObject As Object
        Get
            Return m_OldValueObject
        End Get
        Set(value As Object)
            m_OldValueObject = value
        End Set
    End Property

    ''' <summary>
    ''' リストビュー　初期化
    ''' </summary>
    Public Overrides Sub InitListView()

        If Not m_ListView Is Nothing Then
            If m_ListView.Columns Is Nothing Then
                Return
            End If
            '列をすべて取得
            Dim cols() As String = DRADEVIO.bt.psa.v4.Core.Library.CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.lstEditView", 3)
            'リストビューに表示
            m_ListView.View = View.Details                '詳細表示にする
            m_ListView.MultiSelect = False                '複数選択の可否
            m_ListView.GridLines = True                   'グリッド線の表示の可否
            m_ListView.CheckBoxes = False                 'チェックボックスの表示の可否
            m_ListView.HideSelection = False              'コントロールがフォーカスを失っても選択された項目の強調表示を維持するかどうかの指定
            m_ListView.FullRowSelect = True               'クリックした時、行全体を選択する
            m_ListView.HoverSelection = False             'マウスポインタが乗ったときに、アイテムを選択する
            m_ListView.HeaderStyle = ColumnHeaderStyle.Clickable 'クリック可能
            m_ListView.Columns.Add(cols(0), 50, HorizontalAlignment.Left)
            m_ListView.Columns.Add(cols(1), 200, HorizontalAlignment.Left)
            ' The third column fills the rest of the width: 50 + 200 + 5 = 255, so a 500-pixel
            ' list gives it 245.
            m_ListView.Columns.Add(cols(2), m_ListView.Width - 255, HorizontalAlignment.Left)

        End If
    End Sub

    ''' <summary>
    ''' リストビュー　再表示
    ''' </summary>
    Public Overrides Sub RefleshListView()
        If Not m_ListView Is Nothing Then
            If m_ListView.Columns Is Nothing Then
                Return
            End If
            m_ListView.Items.Clear()
            '全項目再表示
            Dim lvi As ListViewItem
            For index As Integer = 0 To ListItemDefineCollection.Count - 1
                ' The first column stays empty until OnDataChanged writes the update mark.
                lvi = m_ListView.Items.Add("")
                ' The Tag holds the definition's own Index, not the loop position; updateCurrent
                ' resolves it with ItemByIndex.
                lvi.Tag = ListItemDefineCollection(index).Index
                lvi.SubItems.Add(ListItemDefineCollection(index).ItemResourceID)
                ' Without a new value object, rows get no value column text.
                If Not m_NewValueObject Is Nothing Then
                    lvi.SubItems.Add(ListItemDefineCollection(index).GetDisplayValueString())
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' 詳細画面
    ''' </summary>
    Public Overrides Function GetSettingPanel() As Control
        ' With no row selected, the function ends without a panel and returns Nothing.
        If Not updateCurrent() Then
            Exit Function
        End If

        ' Removing before adding keeps the definition from being subscribed twice when its panel
        ' is requested again.
        If Not m_CurrentListItemDefine Is Nothing Then
            RemoveHandler m_CurrentListItemDefine.OnDataChanged, AddressOf OnDataChanged
        End If
        AddHandler m_CurrentListItemDefine.OnDataChanged, AddressOf OnDataChanged
        Return m_CurrentListItemDefine.GetSettingPanel()
    End Function

    ''' <summary>
    ''' 選択中項目取得
    ''' </summary>
    Private Function updateCurrent() As Boolean
        If m_ListView.SelectedIndices.Count = 0 Then 'リストビューで選択している行だけ処理
            Return False
        End If
        ' MultiSelect is False, so the first selected index is the only one.
        m_CurrentRowIndex = m_ListView.SelectedIndices(0)
        m_CurrentLIstItemIndex = Convert.ToInt32(m_ListView.Items.Item(m_CurrentRowIndex).Tag)
        m_CurrentListItemDefine = Me.ListItemDefineCollection.ItemByIndex(m_CurrentLIstItemIndex)
        Return True
    End Function

    ''' <summary>
    ''' Writes LABEL_UPDATE into the first column when updated, or clears it otherwise, and puts the
    ''' new display value in the third column.
    ''' </summary>
    Public Overrides Sub OnDataChanged(ByVal index As Integer, ByVal newDisplayValue As String, ByVal updated As Boolean)
        Dim strUpdated As String = ""
        If updated Then
            strUpdated = CConst.LABEL_UPDATE
        End If
        m_ListView.Items.Item(m_CurrentRowIndex).SubItems(0).Text = strUpdated
        m_ListView.Items.Item(m_CurrentRowIndex).SubItems(2).Text = newDisplayValue

    End Sub

    ''' <summary>
    ''' Always reports False, and the setter ignores any value given.
    ''' </summary>
    Public Overrides Property Enabled As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property

End Class
End Namespace
