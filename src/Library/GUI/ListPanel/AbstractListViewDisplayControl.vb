Imports System.Xml.Serialization

Namespace Library.GUI.ListPanel

    ''' <summary>
    ''' Root of the XML layout. Each entry under ListItemDefineList becomes the row class named by
    ''' its element, so &lt;ComboBoxItem&gt; is read as a ComboBoxListItem.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="ListViewDisplayControl")> _
    Public MustInherit Class AbstractListViewDisplayControl

        ''' <summary>
        ''' A new row class must be listed here. XmlSerializer cannot read or write subclasses in
        ''' this array that are not listed.
        ''' </summary>
        <XmlArrayAttribute(ElementName:="ListItemDefineList"), _
        XmlArrayItemAttribute(ElementName:="TextBoxItem", Type:=GetType(TextBoxListItem)), _
        XmlArrayItemAttribute(ElementName:="ComboBoxItem", Type:=GetType(ComboBoxListItem)), _
        XmlArrayItemAttribute(ElementName:="TrackBarItem", Type:=GetType(TrackBarListItem)), _
        XmlArrayItemAttribute(ElementName:="LunchTimeItem", Type:=GetType(LunchTimeListItem)), _
        XmlArrayItemAttribute(ElementName:="OverTimeItem", Type:=GetType(OverTimeListItem)), _
        XmlArrayItemAttribute(ElementName:="WeeklyTimerItem", Type:=GetType(WeeklyTimerListItem))> _
        Public ListItemDefineCollection As ListItemDefineCollection

        Private m_FormFullName As String
        Public Property FormFullName() As String
            Get
                Return m_FormFullName
            End Get
            Set(ByVal value As String)
                ' ListItemDefineCollection must be set before this runs. The name is pushed into
                ' every current row so their resource keys use it. Rows added later keep their own
                ' FormFullName.
                m_FormFullName = value
                Dim i As Integer
                For i = 0 To Me.ListItemDefineCollection.Count - 1
                    ListItemDefineCollection(i).FormFullName = m_FormFullName
                Next
            End Set
        End Property

        ''' <summary>
        ''' Init ListView object and bind data source
        ''' </summary>
        ''' <param name="_ListView"></param>
        ''' <remarks></remarks>
        Public MustOverride Sub Init(ByVal _ListView As ListView, ByVal _NewValue As Object, ByVal _OldValue As Object)

        ''' <summary>
        ''' Set or get current listview data value
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()> Public MustOverride Property NewValueObject() As Object

        ''' <summary>
        ''' Set or get old data value
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <XmlIgnore()> Public MustOverride Property OldValueObject() As Object

        ''' <summary>
        ''' Init ListView control
        ''' </summary>
        ''' <remarks></remarks>
        Public MustOverride Sub InitListView()

        ''' <summary>
        ''' Reflesh ListView control
        ''' </summary>
        ''' <remarks></remarks>
        Public MustOverride Sub RefleshListView()

        ''' <summary>
        ''' Get ListItem setting panel
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride Function GetSettingPanel() As Control

        ''' <summary>
        ''' Event raised on data changing
        ''' </summary>
        ''' <param name="index">listItem index</param>
        ''' <param name="newDisplayValue">new display value</param>
        ''' <param name="updated">true:data changed</param>
        ''' <remarks></remarks>
        Public MustOverride Sub OnDataChanged(ByVal index As Integer, ByVal newDisplayValue As String, ByVal updated As Boolean)

        ''' <summary>
        ''' Enable state property
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride Property Enabled() As Boolean
    End Class


End Namespace
