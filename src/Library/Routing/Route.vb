' Holds network routing data as plain records: CNicInfo keeps one adapter's index, MAC address,
' gateway and subnet mask, and CRoute keeps one route entry with every field as a string. CRoute
' starts with all fields empty and offers a field-by-field Copy and Equals; CRouteCollection is a
' typed list of CRoute over CollectionBase whose Copy and Equals build on them. Both route types
' carry an XmlType attribute, so XML serialization places them in the Network namespace and relies
' on their public parameterless constructors.
Namespace Library.Routing
Public Class CNicInfo
    Public Index As Integer
    Public MacAddress As String
    Public DefaultGateway As String
    Public SubnetMask As String

    ''' <summary>
    ''' Parameter names match the fields, so Me is needed to assign the fields rather than the
    ''' parameters.
    ''' </summary>
    Public Sub New(ByVal index As Integer, ByVal MacAddress As String, ByVal DefaultGateway As String, ByVal SubnetMask As String)
        Me.Index = index
        Me.MacAddress = MacAddress
        Me.DefaultGateway = DefaultGateway
        Me.SubnetMask = SubnetMask
    End Sub

End Class

<System.Xml.Serialization.XmlType(Namespace:="Network")> _
Public Class CRoute

#Region "Constructor"
    ''' <summary>
    ''' Every field starts as an empty string rather than Nothing, so Copy and Equals work on a
    ''' freshly built route or one whose XML lacked some elements; XML serialization also needs this
    ''' parameterless constructor.
    ''' </summary>
    Public Sub New()

        myCaption = ""
        myDescription = ""
        myDestination = ""
        myInformation = ""
        myInstallDate = ""
        myInterfaceIndex = ""
        myMask = ""
        myMetric1 = ""
        myMetric2 = ""
        myMetric3 = ""
        myMetric4 = ""
        myMetric5 = ""
        myName = ""
        myNextHop = ""
        myProtocol = ""
        myStatus = ""
        myTypeInfo = ""

    End Sub
#End Region

#Region "Member Variables"
    Private myCaption As String             ' - Caption
    Private myDescription As String                ' - Description
    Private myDestination As String         ' - Destination
    Private myInformation As String           ' - Information
    Private myInstallDate As String              ' - InstallDate
    Private myInterfaceIndex As String         ' - InterfaceIndex
    Private myMask As String            ' - Mask
    Private myMetric1 As String       ' - Metric1
    Private myMetric2 As String        ' - Metric2
    Private myMetric3 As String             ' - Metric3
    Private myMetric4 As String            ' - Metric4
    Private myMetric5 As String    ' - Metric5
    Private myName As String             ' - Name
    Private myNextHop As String
    Private myProtocol As String
    Private myStatus As String
    Private myTypeInfo As String

#End Region

#Region "Property"
    ''' <summary>
    ''' The properties are plain pass-throughs with no checks; assigning Nothing is accepted, and
    ''' then Equals throws when that route is the one being compared from.
    ''' </summary>
    Public Property Caption() As String
        Get
            Return myCaption
        End Get
        Set(ByVal value As String)
            myCaption = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return myDescription
        End Get
        Set(ByVal value As String)
            myDescription = value
        End Set
    End Property

    Public Property Destination() As String
        Get
            Return myDestination
        End Get
        Set(ByVal value As String)
            myDestination = value
        End Set
    End Property

    Public Property Information() As String
        Get
            Return myInformation
        End Get
        Set(ByVal value As String)
            myInformation = value
        End Set
    End Property

    Public Property InstallDate() As String
        Get
            Return myInstallDate
        End Get
        Set(ByVal value As String)
            myInstallDate = value
        End Set
    End Property

    Public Property InterfaceIndex() As String
        Get
            Return myInterfaceIndex
        End Get
        Set(ByVal value As String)
            myInterfaceIndex = value
        End Set
    End Property

    Public Property Mask() As String
        Get
            Return myMask
        End Get
        Set(ByVal value As String)
            myMask = value
        End Set
    End Property

    Public Property Metric1() As String
        Get
            Return myMetric1
        End Get
        Set(ByVal value As String)
            myMetric1 = value
        End Set
    End Property

    Public Property Metric2() As String
        Get
            Return myMetric2
        End Get
        Set(ByVal value As String)
            myMetric2 = value
        End Set
    End Property

    Public Property Metric3() As String
        Get
            Return myMetric3
        End Get
        Set(ByVal value As String)
            myMetric3 = value
        End Set
    End Property

    Public Property Metric4() As String
        Get
            Return myMetric4
        End Get
        Set(ByVal value As String)
            myMetric4 = value
        End Set
    End Property

    Public Property Metric5() As String
        Get
            Return myMetric5
        End Get
        Set(ByVal value As String)
            myMetric5 = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return myName
        End Get
        Set(ByVal value As String)
            myName = value
        End Set
    End Property

    Public Property NextHop() As String
        Get
            Return myNextHop
        End Get
        Set(ByVal value As String)
            myNextHop = value
        End Set
    End Property

    Public Property Protocol() As String
        Get
            Return myProtocol
        End Get
        Set(ByVal value As String)
            myProtocol = value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return myStatus
        End Get
        Set(ByVal value As String)
            myStatus = value
        End Set
    End Property

    Public Property TypeInfo() As String
        Get
            Return myTypeInfo
        End Get
        Set(ByVal value As String)
            myTypeInfo = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Builds a new route and copies all seventeen properties; since strings are immutable, later
    ''' edits to either route do not affect the other.
    ''' </summary>
    Public Function Copy() As CRoute
        Dim copy_CRoute As New CRoute
        With copy_CRoute
            .Caption = Caption
            .Description = Description
            .Destination = Destination
            .Information = Information
            .InstallDate = InstallDate
            .InterfaceIndex = InterfaceIndex
            .Mask = Mask
            .Metric1 = Metric1
            .Metric2 = Metric2
            .Metric3 = Metric3
            .Metric4 = Metric4
            .Metric5 = Metric5
            .Name = Name
            .NextHop = NextHop
            .Protocol = Protocol
            .Status = Status
            .TypeInfo = TypeInfo
        End With
        Return copy_CRoute
    End Function
    ''' <summary>
    ''' Compares all seventeen properties with ordinal, case-sensitive string equality and returns
    ''' False at the first difference, so "ab" and "AB" differ. It is an overload taking CRoute, not
    ''' an override of Object.Equals, so list lookups such as IndexOf, Contains and Remove in
    ''' CRouteCollection still match by reference. Passing Nothing throws a NullReferenceException
    ''' on the first property read.
    ''' </summary>
    Public Function Equals(ByVal objInfo As CRoute) As Boolean
        With objInfo
            If Not Me.Caption.Equals(.Caption) Then Return False
            If Not Me.Description.Equals(.Description) Then Return False
            If Not Me.Destination.Equals(.Destination) Then Return False
            If Not Me.Information.Equals(.Information) Then Return False

            If Not Me.InstallDate.Equals(.InstallDate) Then Return False
            If Not Me.InterfaceIndex.Equals(.InterfaceIndex) Then Return False
            If Not Me.Mask.Equals(.Mask) Then Return False
            If Not Me.Metric1.Equals(.Metric1) Then Return False
            If Not Me.Metric2.Equals(.Metric2) Then Return False
            If Not Me.Metric3.Equals(.Metric3) Then Return False
            If Not Me.Metric4.Equals(.Metric4) Then Return False
            If Not Me.Metric5.Equals(.Metric5) Then Return False
            If Not Me.Name.Equals(.Name) Then Return False
            If Not Me.NextHop.Equals(.NextHop) Then Return False
            If Not Me.Protocol.Equals(.Protocol) Then Return False
            If Not Me.Status.Equals(.Status) Then Return False
            If Not Me.TypeInfo.Equals(.TypeInfo) Then Return False
        End With
        Return True
    End Function

End Class

<System.Xml.Serialization.XmlType(Namespace:="Network")> _
Public Class CRouteCollection
    Inherits System.Collections.CollectionBase

#Region "Property"

    ''' <summary>
    ''' Casts the stored object back to CRoute; an index outside 0 to Count - 1 throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Default Public Property Item(ByVal index As Integer) As CRoute
        Get
            Return DirectCast(Me.List(index), CRoute)
        End Get
        Set(ByVal Value As CRoute)
            Me.List(index) = Value
        End Set
    End Property

#End Region

#Region "Method"
    ''' <summary>
    ''' Returns the position at which the route was appended, which equals the previous Count.
    ''' </summary>
    Public Function Add(ByVal value As CRoute) As Integer
        Return Me.List.Add(value)
    End Function 'Add

    ''' <summary>
    ''' Finds a route by reference, so an equal but separate CRoute gives -1.
    ''' </summary>
    Public Function IndexOf(ByVal value As CRoute) As Integer
        Return Me.List.IndexOf(value)
    End Function 'IndexOf

    Public Sub Insert(ByVal index As Integer, ByVal value As CRoute)
        Me.List.Insert(index, value)
    End Sub 'Insert

    Public Sub Remove(ByVal value As CRoute)
        Me.List.Remove(value)
    End Sub 'Remove

    Public Function Contains(ByVal value As CRoute) As Boolean
        Return Me.List.Contains(value)
    End Function 'Contains

    ''' <summary>
    ''' Builds a new list holding the same CRoute objects in the same order; the routes themselves
    ''' are not copied, so editing a route through either collection shows in both, while adding or
    ''' removing entries affects only one.
    ''' </summary>
    Public Function Copy() As CRouteCollection
        Dim copy_CRouteCollection As New CRouteCollection

        For i As Integer = 0 To Count - 1
            copy_CRouteCollection.Add(Me.Item(i))
        Next

        ' 作成したCRouteCollectionオブジェクトを返す
        Return copy_CRouteCollection
    End Function

    ''' <summary>
    ''' Order matters: each position is compared with CRoute.Equals, so [A, B] against [B, A] is
    ''' False unless A and B match in every field. Two empty collections are equal, and a differing
    ''' Count returns False before any element is read.
    ''' </summary>
    Public Function Equals(ByVal objInfo As CRouteCollection) As Boolean
        '要素数が異なれば、情報が異なる
        If objInfo Is Nothing Then Return False
        If objInfo.Count <> Me.Count Then Return False

        '各要素を比較
        For i As Integer = 0 To Me.Count - 1
            If Not objInfo.Item(i).Equals(Me.Item(i)) Then Return False
        Next
        Return True
    End Function
#End Region


End Class
End Namespace
