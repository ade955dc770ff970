' Stand-in for the maker's template store (DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template): the
' authentication, user, track, weekly timer and IP filtering templates, kept in one XML file.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network
Imports DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent
Imports UserAuth20 = DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
Imports UserAuth50 = DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template

    ''' <summary>
    ''' All templates, loaded from and saved to one XML file (CXmlUtility). CreateInstance remembers
    ''' the path, and Save writes back to it.
    ''' </summary>
    <XmlRoot(ElementName:="Template")>
    Public Class CTemplate
        ''' <summary>The file this instance was read from and is saved to.</summary>
        Private m_FilePath As String

        Public Property UserTemplateAutoApply As Boolean
        Public Property TrackTemplateAutoApply As Boolean
        Public Property AuthSettingTemplateList As New CAuthSettingTemplateCollection
        Public Property UserTemplateList As New CUserSettingTemplateCollection
        Public Property UserTemplateListV50 As New CUserSettingTemplateCollectionV50
        Public Property TrackTemplateList As New CTrackSettingTemplateCollection
        Public Property TrackTemplateListV50 As New CTrackSettingTemplateCollectionV50
        Public Property WeeklyTimerTemplateList As New CWeeklyTimerTemplateCollection
        Public Property IPFilteringTemplateList As New CIPFilteringTemplateCollection
        Public Property IPv6FilteringTemplateList As New CIPv6FilteringTemplateCollection


        ''' <summary>Reads the file at path; a missing file gives empty lists (written by the first Save).</summary>
        Public Shared Function CreateInstance(ByVal path As String) As CTemplate
            Dim result As CTemplate
            If IO.File.Exists(path) Then
                result = DirectCast(CXmlUtility.LoadFromFile(path, New CTemplate), CTemplate)
            Else
                result = New CTemplate
            End If
            result.m_FilePath = path
            result.FillMissingLists()
            Return result
        End Function

        Public Function Save() As Boolean
            Return CXmlUtility.Save(m_FilePath, Me)
        End Function

        ''' <summary>A deep copy that saves to the same file.</summary>
        Public Function Copy() As CTemplate
            Dim result As CTemplate = CXmlUtility.Clone(Me)
            result.m_FilePath = m_FilePath
            result.FillMissingLists()
            Return result
        End Function

        ''' <summary>
        ''' A new authentication template for the given auth type ("None", "Device", "Server") and
        ''' track type ("None", "AccountPassword", "Password"). It starts from the settings of the
        ''' system template of the same mode when there is one, otherwise from plain defaults.
        ''' </summary>
        Public Function GetNewAuthSettingTemplate(ByVal authType As String, ByVal trackType As String) As CAuthSettingTemplate
            Dim result As New CAuthSettingTemplate
            For Each item As CAuthSettingTemplate In AuthSettingTemplateList
                If item.IsSystemTemplate AndAlso item.Template IsNot Nothing AndAlso
                   String.Equals(item.Template.AuthMode.AuthType, authType) AndAlso
                   String.Equals(item.Template.TrackMode.TrackType, trackType) Then
                    result.Template = item.Template.Copy()
                    Return result
                End If
            Next
            result.Template.AuthMode.AuthType = authType
            result.Template.TrackMode.TrackType = trackType
            If String.Equals(authType, "None") Then
                If String.Equals(trackType, "None") Then
                    result.Template.AuthenticateMode = UserAuth20.CAuthSetting.EAuthMode.None
                Else
                    result.Template.AuthenticateMode = UserAuth20.CAuthSetting.EAuthMode.MFP
                End If
            Else
                result.Template.AuthenticateMode = UserAuth20.CAuthSetting.EAuthMode.UIAuth
            End If
            Return result
        End Function

        Private Sub FillMissingLists()
            If AuthSettingTemplateList Is Nothing Then AuthSettingTemplateList = New CAuthSettingTemplateCollection
            If UserTemplateList Is Nothing Then UserTemplateList = New CUserSettingTemplateCollection
            If TrackTemplateList Is Nothing Then TrackTemplateList = New CTrackSettingTemplateCollection
            If WeeklyTimerTemplateList Is Nothing Then WeeklyTimerTemplateList = New CWeeklyTimerTemplateCollection
            If IPFilteringTemplateList Is Nothing Then IPFilteringTemplateList = New CIPFilteringTemplateCollection
            If IPv6FilteringTemplateList Is Nothing Then IPv6FilteringTemplateList = New CIPv6FilteringTemplateCollection
        End Sub
    End Class

    ''' <summary>What every template has: a name, its flags and a number.</summary>
    Public MustInherit Class CTemplateItemBase
        Public Property TemplateName As String = ""
        ''' <summary>Shipped with the program; the lists do not let the user edit or delete it.</summary>
        Public Property IsSystemTemplate As Boolean
        ''' <summary>The list's default (see the collections' DefaultIndex).</summary>
        Public Property IsDefault As Boolean
        Public Property Index As Integer
    End Class

    ''' <summary>
    ''' A template list. The default entry is the one whose IsDefault is set, so it is saved with
    ''' the entries; DefaultIndex is -1 when none is.
    ''' </summary>
    Public Class CTemplateCollectionBase(Of T As CTemplateItemBase)
        Inherits List(Of T)

        <XmlIgnore()>
        Public Property DefaultIndex As Integer
            Get
                For i As Integer = 0 To Count - 1
                    If Me(i).IsDefault Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                For i As Integer = 0 To Count - 1
                    Me(i).IsDefault = (i = value)
                Next
            End Set
        End Property
    End Class

    ''' <summary>An authentication mode template.</summary>
    Public Class CAuthSettingTemplate
        Inherits CTemplateItemBase
        Public Property Template As New UserAuth20.CAuthSetting

        Public Function Copy() As CAuthSettingTemplate
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CAuthSettingTemplateCollection
        Inherits CTemplateCollectionBase(Of CAuthSettingTemplate)
    End Class

    ''' <summary>A user template (older form); its V50 twin sits at the same index of UserTemplateListV50.</summary>
    Public Class CUserSettingTemplate
        Inherits CTemplateItemBase
        Public Property Template As New UserAuth20.CUserInfo

        Public Function Copy() As CUserSettingTemplate
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CUserSettingTemplateCollection
        Inherits CTemplateCollectionBase(Of CUserSettingTemplate)
    End Class

    ''' <summary>A user template in the V50 form.</summary>
    Public Class CUserSettingTemplateV50
        Inherits CTemplateItemBase
        Public Property Template As New UserAuth50.CUserInfo

        Public Function Copy() As CUserSettingTemplateV50
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CUserSettingTemplateCollectionV50
        Inherits CTemplateCollectionBase(Of CUserSettingTemplateV50)
    End Class

    ''' <summary>A track template (older form); its V50 twin sits at the same index of TrackTemplateListV50.</summary>
    Public Class CTrackSettingTemplate
        Inherits CTemplateItemBase
        Public Property Template As New UserAuth20.CTrackInfo

        Public Function Copy() As CTrackSettingTemplate
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CTrackSettingTemplateCollection
        Inherits CTemplateCollectionBase(Of CTrackSettingTemplate)
    End Class

    ''' <summary>A track template in the V50 form.</summary>
    Public Class CTrackSettingTemplateV50
        Inherits CTemplateItemBase
        Public Property Template As New UserAuth50.CTrackInfo

        Public Function Copy() As CTrackSettingTemplateV50
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CTrackSettingTemplateCollectionV50
        Inherits CTemplateCollectionBase(Of CTrackSettingTemplateV50)
    End Class

    ''' <summary>A weekly timer template.</summary>
    Public Class CWeeklyTimerTemplate
        Inherits CTemplateItemBase
        Public Property Template As New CWeeklyTimer

        ''' <summary>A new template holding the seven weekdays, all switched off.</summary>
        Public Shared Function CreateInstance() As CWeeklyTimerTemplate
            Dim result As New CWeeklyTimerTemplate
            result.Template = CWeeklyTimer.CreateDefault()
            Return result
        End Function

        Public Function Copy() As CWeeklyTimerTemplate
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CWeeklyTimerTemplateCollection
        Inherits CTemplateCollectionBase(Of CWeeklyTimerTemplate)
    End Class

    ''' <summary>An IPv4 filtering template.</summary>
    Public Class CIPFilteringTemplate
        Inherits CTemplateItemBase
        Public Property Template As New CIPFiltering

        ''' <summary>Gives admission and rejection count empty ranges each, numbered from 1.</summary>
        Public Sub Init(ByVal count As Integer)
            FillRanges(Template, count, DataObject.Device.AdminSetting.Network.Parameter.CFilteringAddressRange.EMPTY_IPV4_ADDRESS)
        End Sub

        Public Function Copy() As CIPFilteringTemplate
            Return CXmlUtility.Clone(Me)
        End Function

        Friend Shared Sub FillRanges(ByVal filtering As CIPFiltering, ByVal count As Integer, ByVal emptyAddress As String)
            For Each setting In New DataObject.Device.AdminSetting.Network.Parameter.CFilteringRangeSetting() {filtering.Admission, filtering.Rejection}
                setting.AddressRangeList.Clear()
                For i As Integer = 1 To count
                    Dim range As New DataObject.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
                    range.Index = i
                    range.StartAddress = emptyAddress
                    range.EndAddress = emptyAddress
                    setting.AddressRangeList.Add(range)
                Next
            Next
        End Sub
    End Class

    Public Class CIPFilteringTemplateCollection
        Inherits CTemplateCollectionBase(Of CIPFilteringTemplate)

        Public Function Copy() As CIPFilteringTemplateCollection
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>An IPv6 filtering template; an empty range is "::".</summary>
    Public Class CIPv6FilteringTemplate
        Inherits CTemplateItemBase
        Private Const EMPTY_IPV6_ADDRESS As String = "::"

        Public Property Template As New CIPFiltering

        ''' <summary>Gives admission and rejection count empty ranges each, numbered from 1.</summary>
        Public Sub Init(ByVal count As Integer)
            CIPFilteringTemplate.FillRanges(Template, count, EMPTY_IPV6_ADDRESS)
        End Sub

        Public Function Copy() As CIPv6FilteringTemplate
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CIPv6FilteringTemplateCollection
        Inherits CTemplateCollectionBase(Of CIPv6FilteringTemplate)

        Public Function Copy() As CIPv6FilteringTemplateCollection
            Return CXmlUtility.Clone(Me)
        End Function
    End Class
End Namespace
