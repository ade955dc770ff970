' Stand-in for the maker's list view library (DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary): a column
' layout (name, title, width, alignment, visibility, order) that is kept in AppGuiSetting.xml, bound to a
' WinForms ListView that it sorts by the clicked column.
Imports System.Xml.Serialization

Namespace DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary

    ''' <summary>
    ''' The column layout of one list view and its sorting. The layout is XML-serializable; the
    ''' bound ListView and the sort state are not saved.
    ''' </summary>
    Public Class CListViewControl

        ''' <summary>How the texts of a column are compared when it is sorted.</summary>
        Public Enum EComparerMode
            ''' <summary>Culture-aware comparison that ignores case.</summary>
            Text
            ''' <summary>Ordinal comparison of the texts as they are shown.</summary>
            [ToString]
        End Enum

        Private m_ListView As ListView
        Private m_SortColumn As Integer = -1
        Private m_SortOrder As SortOrder = SortOrder.None

        Public Sub New()
        End Sub

        Public Sub New(ByVal listView As ListView)
            m_ListView = listView
        End Sub

        ''' <summary>The list view this layout belongs to and that SortColumn sorts.</summary>
        <XmlIgnore()>
        Public Property ListView As ListView
            Get
                Return m_ListView
            End Get
            Set(ByVal value As ListView)
                m_ListView = value
            End Set
        End Property

        ''' <summary>All column definitions in display order, shown or not.</summary>
        Public Property ListViewColumnDefineCollection As New CListViewColumnDefineCollection

        ''' <summary>
        ''' Sorts the bound list view by the given column (an index into its Columns). Sorting the
        ''' same column again reverses the order; another column starts ascending. The rows are
        ''' sorted once; rows added later are not kept in order.
        ''' </summary>
        Public Sub SortColumn(ByVal column As Integer)
            If m_ListView Is Nothing OrElse column < 0 OrElse column >= m_ListView.Columns.Count Then Return

            If column = m_SortColumn AndAlso m_SortOrder = SortOrder.Ascending Then
                m_SortOrder = SortOrder.Descending
            Else
                m_SortOrder = SortOrder.Ascending
            End If
            m_SortColumn = column

            m_ListView.ListViewItemSorter = New CListViewItemComparer(column, m_SortOrder, getComparerMode(column))
            m_ListView.Sort()
            m_ListView.ListViewItemSorter = Nothing
        End Sub

        ''' <summary>
        ''' A copy of the layout, bound to the same list view, with no sort state.
        ''' </summary>
        Public Function Copy() As CListViewControl
            Dim result As New CListViewControl(m_ListView)
            result.ListViewColumnDefineCollection = If(ListViewColumnDefineCollection Is Nothing, Nothing, ListViewColumnDefineCollection.Copy())
            Return result
        End Function

        ''' <summary>The comparer mode of the n-th shown column; Text when there is no definition.</summary>
        Private Function getComparerMode(ByVal column As Integer) As EComparerMode
            If ListViewColumnDefineCollection Is Nothing Then Return EComparerMode.Text
            Dim shown = ListViewColumnDefineCollection.GetDisplayColumnDefineCollection()
            If column < shown.Count Then Return shown(column).ComparerMode
            Return EComparerMode.Text
        End Function
    End Class

    ''' <summary>Compares two list view rows by the text of one column.</summary>
    Public Class CListViewItemComparer
        Implements IComparer

        Private ReadOnly m_Column As Integer
        Private ReadOnly m_Order As SortOrder
        Private ReadOnly m_Mode As CListViewControl.EComparerMode

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder, ByVal mode As CListViewControl.EComparerMode)
            m_Column = column
            m_Order = order
            m_Mode = mode
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim textX = getText(TryCast(x, ListViewItem))
            Dim textY = getText(TryCast(y, ListViewItem))
            Dim result As Integer
            If m_Mode = CListViewControl.EComparerMode.Text Then
                result = String.Compare(textX, textY, StringComparison.CurrentCultureIgnoreCase)
            Else
                result = String.CompareOrdinal(textX, textY)
            End If
            If m_Order = SortOrder.Descending Then result = -result
            Return result
        End Function

        Private Function getText(ByVal item As ListViewItem) As String
            If item Is Nothing OrElse m_Column >= item.SubItems.Count Then Return String.Empty
            Return item.SubItems(m_Column).Text
        End Function
    End Class

    ''' <summary>One column of a list view layout.</summary>
    Public Class CListViewColumnDefine
        Public Sub New()
        End Sub

        Public Sub New(ByVal columnName As String, ByVal title As String, ByVal width As Integer,
                       ByVal textAlign As HorizontalAlignment, ByVal comparerMode As CListViewControl.EComparerMode)
            Me.ColumnName = columnName
            Me.Title = title
            Me.Width = width
            Me.TextAlign = textAlign
            Me.ComparerMode = comparerMode
        End Sub

        ''' <summary>The data the column shows; the caller picks the cell text by this name.</summary>
        Public Property ColumnName As String = String.Empty
        Public Property Title As String = String.Empty
        Public Property Width As Integer = 60
        Public Property TextAlign As HorizontalAlignment = HorizontalAlignment.Left
        Public Property ComparerMode As CListViewControl.EComparerMode = CListViewControl.EComparerMode.Text
        ''' <summary>Whether the column is shown.</summary>
        Public Property Display As Boolean = True
        ''' <summary>The position in the layout, written back when the layout is edited.</summary>
        Public Property OrderIndex As Integer

        Public Function Copy() As CListViewColumnDefine
            Return DirectCast(MemberwiseClone(), CListViewColumnDefine)
        End Function
    End Class

    ''' <summary>The column definitions of a layout, in display order.</summary>
    Public Class CListViewColumnDefineCollection
        Inherits List(Of CListViewColumnDefine)

        ''' <summary>The definition with the given column name, or Nothing.</summary>
        Public Function ItemByColumnName(ByVal columnName As String) As CListViewColumnDefine
            Return Find(Function(define) define.ColumnName = columnName)
        End Function

        ''' <summary>The shown definitions, in order; the n-th is the list view's column n.</summary>
        Public Function GetDisplayColumnDefineCollection() As CListViewColumnDefineCollection
            Dim result As New CListViewColumnDefineCollection
            result.AddRange(FindAll(Function(define) define.Display))
            Return result
        End Function

        Public Function Copy() As CListViewColumnDefineCollection
            Dim result As New CListViewColumnDefineCollection
            For Each define In Me
                result.Add(define.Copy())
            Next
            Return result
        End Function
    End Class
End Namespace
