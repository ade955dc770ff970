' Stand-in for the maker's device data objects (DRADEVIO.bt.psa.v2.DataObject): a device's settings
' as the editors and the templates hold them. Plain data classes, serialized with XmlSerializer.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility

Namespace DRADEVIO.bt.psa.v2.DataObject
    ''' <summary>A device's data as the maker's plug-ins convert it; the project only passes it on.</summary>
    Public Class CDevice
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth

    ''' <summary>
    ''' A device's authentication settings. The edit grid reads and writes these by property path
    ''' (e.g. "AuthMode.ServerSetting.ServerType"), so every value is a public read/write property.
    ''' Flags are the strings "True"/"False", as the grid's combo boxes store them.
    ''' </summary>
    Public Class CAuthSetting
        ''' <summary>Where users are authenticated; decides which rows the edit grid shows.</summary>
        Public Enum EAuthMode
            None = 0
            MFP = 1
            OP = 2
            UIAuth = 3
            CardAuth = 4
        End Enum

        ''' <summary>The mode as the lists show it, derived from AuthMode.AuthType and TrackMode.TrackType.</summary>
        Public Enum EAuthModeSimple
            none = 0
            user = 1
            userTrack = 2
            trackName = 3
            trackPassword = 4
            None2 = 5
        End Enum

        Public Property AuthenticateMode As EAuthMode = EAuthMode.None
        Public Property AuthMode As New Parameter.CAuthMode
        Public Property TrackMode As New Parameter.CTrackMode
        Public Property CommonMode As New Parameter.CCommonMode
        Public Property TrackWithAuthentication As String = Boolean.FalseString
        Public Property PublicUserSetting As New Parameter.CAuthUserSetting

        ''' <summary>
        ''' "None" auth type: no track gives none, "AccountPassword" trackName, "Password"
        ''' trackPassword. "Device" or "Server": no track gives user, any track userTrack.
        ''' Anything else is None2.
        ''' </summary>
        <XmlIgnore()>
        Public ReadOnly Property SimpleAuthenticateMode As EAuthModeSimple
            Get
                Dim authType As String = If(AuthMode Is Nothing, Nothing, AuthMode.AuthType)
                Dim trackType As String = If(TrackMode Is Nothing, Nothing, TrackMode.TrackType)
                If trackType Is Nothing Then trackType = "None"
                Select Case authType
                    Case "None", Nothing
                        Select Case trackType
                            Case "None" : Return EAuthModeSimple.none
                            Case "AccountPassword" : Return EAuthModeSimple.trackName
                            Case "Password" : Return EAuthModeSimple.trackPassword
                        End Select
                    Case "Device", "Server"
                        If trackType = "None" Then Return EAuthModeSimple.user
                        Return EAuthModeSimple.userTrack
                End Select
                Return EAuthModeSimple.None2
            End Get
        End Property

        Public Function Copy() As CAuthSetting
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>One user's settings; the user templates hold only AuthUserSetting.</summary>
    Public Class CUserInfo
        Public Property AuthUserSetting As New Parameter.CAuthUserSetting

        Public Function Copy() As CUserInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>One track (department account); the track templates hold only TrackSetting.</summary>
    Public Class CTrackInfo
        Public Property TrackSetting As New Parameter.CTrackSetting

        Public Function Copy() As CTrackInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter

    ''' <summary>How users sign in: AuthType is "None", "Device" or "Server".</summary>
    Public Class CAuthMode
        Public Property AuthType As String = "None"
        Public Property ListOn As String = Boolean.FalseString
        ''' <summary>Number of users assigned, as text (the grid's track bar writes e.g. "250").</summary>
        Public Property AssignedAuthUser As String = "0"
        Public Property PublicUser As String = Boolean.FalseString
        Public Property ServerSetting As New CServerSetting
    End Class

    ''' <summary>External authentication server; ServerType is "ActiveDirectory", "Nds" or "Ntlm".</summary>
    Public Class CServerSetting
        Public Property ServerType As String = "ActiveDirectory"
        Public Property ActiveDirectoryDomain As String = ""
        Public Property NtlmDomain As String = ""
        Public Property NdsTree As String = ""
        Public Property NdsContext As String = ""
        ''' <summary>Functions allowed to users signed in through the server.</summary>
        Public Property FunctionLimit As New CFunctionLimit
    End Class

    ''' <summary>Track (department) management: TrackType is "None", "AccountPassword" or "Password".</summary>
    Public Class CTrackMode
        Public Property TrackType As String = "None"
    End Class

    ''' <summary>Settings shared by every mode: LimitAction is "Passing" or "NoPassing".</summary>
    Public Class CCommonMode
        Public Property LimitAction As String = "NoPassing"
        Public Property NoAuthPrintOn As String = Boolean.FalseString
    End Class

    ''' <summary>Permissions and counters of a user (also of the public user).</summary>
    Public Class CAuthUserSetting
        Public Property ColorPrint As New CPrintSetting
        Public Property BwPrint As New CPrintSetting
        Public Property ColorSend As New CSendSetting
        Public Property BwSend As New CSendSetting
        Public Property TotalPrint As New CCounterLimit
        Public Property FunctionLimit As New CFunctionLimit

        Public Function Copy() As CAuthUserSetting
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>Permissions and counters of a track.</summary>
    Public Class CTrackSetting
        Public Property ColorPrint As New CPrintSetting
        Public Property BwPrint As New CPrintSetting
        Public Property ColorSend As New CSendSetting
        Public Property TotalPrint As New CCounterLimit

        Public Function Copy() As CTrackSetting
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>A page counter limit: LimitOn "True"/"False", Limit the page count as text.</summary>
    Public Class CCounterLimit
        Public Property LimitOn As String = Boolean.FalseString
        Public Property Limit As String = "0"
    End Class

    ''' <summary>Print permission ("True"/"False") with its counter limit.</summary>
    Public Class CPrintSetting
        Inherits CCounterLimit
        Public Property Print As String = Boolean.TrueString

        <XmlIgnore()>
        Public ReadOnly Property IsPrint As Boolean
            Get
                Return CFlag.IsOn(Print)
            End Get
        End Property
    End Class

    ''' <summary>Send permission ("True"/"False").</summary>
    Public Class CSendSetting
        Public Property Send As String = Boolean.TrueString

        <XmlIgnore()>
        Public ReadOnly Property IsSend As Boolean
            Get
                Return CFlag.IsOn(Send)
            End Get
        End Property
    End Class

    ''' <summary>Which functions are allowed, each "True" or "False".</summary>
    Public Class CFunctionLimit
        Public Property EnableCopy As String = Boolean.TrueString
        Public Property EnableScan As String = Boolean.TrueString
        Public Property EnableFaxSend As String = Boolean.TrueString
        Public Property EnableBox As String = Boolean.TrueString
        Public Property EnablePrint As String = Boolean.TrueString
        Public Property EnablePrintSend As String = Boolean.TrueString
        Public Property EnableOther As String = Boolean.TrueString
    End Class

    ''' <summary>Reads the text flags: "True" or "On" in any case is on, anything else off.</summary>
    Public NotInheritable Class CFlag
        Private Sub New()
        End Sub

        Public Shared Function IsOn(ByVal value As String) As Boolean
            If value Is Nothing Then Return False
            Dim v As String = value.Trim()
            Return String.Equals(v, Boolean.TrueString, StringComparison.OrdinalIgnoreCase) OrElse
                   String.Equals(v, "On", StringComparison.OrdinalIgnoreCase)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent

    ''' <summary>
    ''' A device's weekly timer: one entry per weekday (Week "Mon" to "Sun"), a lunch break, an
    ''' overtime password and the jobs taken while off. A new instance has an empty day list;
    ''' CreateDefault fills the seven days.
    ''' </summary>
    Public Class CWeeklyTimer
        Friend Shared ReadOnly WeekNames As String() = {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}

        Public Property WeeklyTimerSettingList As New List(Of Parameter.CWeeklyTimerSetting)
        Public Property LunchTime As New Parameter.CLunchTime
        Public Property OverTime As New Parameter.COverTime
        Public Property Permission As New Parameter.CPermission

        ''' <summary>A timer with the seven days, each switched off at 00:00.</summary>
        Friend Shared Function CreateDefault() As CWeeklyTimer
            Dim timer As New CWeeklyTimer
            For Each week As String In WeekNames
                Dim day As New Parameter.CWeeklyTimerSetting
                day.Week = week
                timer.WeeklyTimerSettingList.Add(day)
            Next
            Return timer
        End Function

        Public Function Copy() As CWeeklyTimer
            Return CXmlUtility.Clone(Me)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Permanent.Parameter

    ''' <summary>A time of day; Hour and Minute are numbers as text ("7", "30").</summary>
    Public Class CTime
        Public Property Hour As String = "0"
        Public Property Minute As String = "0"

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As CTime = TryCast(obj, CTime)
            If other Is Nothing Then Return False
            Return String.Equals(Hour, other.Hour) AndAlso String.Equals(Minute, other.Minute)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return (If(Hour, "") & ":" & If(Minute, "")).GetHashCode()
        End Function
    End Class

    ''' <summary>One weekday: the device switches on at OnTime and off at OffTime when Enable is "True".</summary>
    Public Class CWeeklyTimerSetting
        Public Property Week As String = "Mon"
        Public Property Enable As String = Boolean.FalseString
        Public Property OnTime As New CTime
        Public Property OffTime As New CTime

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As CWeeklyTimerSetting = TryCast(obj, CWeeklyTimerSetting)
            If other Is Nothing Then Return False
            Return String.Equals(Week, other.Week) AndAlso String.Equals(Enable, other.Enable) AndAlso
                   Object.Equals(OnTime, other.OnTime) AndAlso Object.Equals(OffTime, other.OffTime)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return (If(Week, "") & If(Enable, "")).GetHashCode()
        End Function
    End Class

    ''' <summary>The lunch break: the device sleeps from OffTime to OnTime when Enable is "True".</summary>
    Public Class CLunchTime
        Public Property Enable As String = Boolean.FalseString
        Public Property OnTime As New CTime
        Public Property OffTime As New CTime

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As CLunchTime = TryCast(obj, CLunchTime)
            If other Is Nothing Then Return False
            Return String.Equals(Enable, other.Enable) AndAlso
                   Object.Equals(OnTime, other.OnTime) AndAlso Object.Equals(OffTime, other.OffTime)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return If(Enable, "").GetHashCode()
        End Function
    End Class

    ''' <summary>Jobs the device still takes while the timer has it off, each "True" or "False".</summary>
    Public Class CPermission
        Public Property PcPrint As String = Boolean.TrueString
        Public Property FaxPrint As String = Boolean.TrueString
    End Class

    ''' <summary>Use outside the timer's hours, allowed with Password when Enable is "True".</summary>
    Public Class COverTime
        Public Property Enable As String = Boolean.FalseString
        Public Property Password As String = ""

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other As COverTime = TryCast(obj, COverTime)
            If other Is Nothing Then Return False
            Return String.Equals(Enable, other.Enable) AndAlso String.Equals(Password, other.Password)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return (If(Enable, "") & If(Password, "")).GetHashCode()
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network

    ''' <summary>IP filtering: the ranges admitted and the ranges rejected (IPv4 or IPv6 text).</summary>
    Public Class CIPFiltering
        Public Property Admission As New Parameter.CFilteringRangeSetting
        Public Property Rejection As New Parameter.CFilteringRangeSetting

        Public Function Copy() As CIPFiltering
            Return CXmlUtility.Clone(Me)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.AdminSetting.Network.Parameter

    ''' <summary>A list of address ranges switched on or off together (Enable "True"/"False").</summary>
    Public Class CFilteringRangeSetting
        Public Property Enable As String = Boolean.FalseString
        Public Property AddressRangeList As New List(Of CFilteringAddressRange)

        <XmlIgnore()>
        Public Property IsEnable As Boolean
            Get
                Return Convert.ToBoolean(Enable)
            End Get
            Set(ByVal value As Boolean)
                Enable = Convert.ToString(value)
            End Set
        End Property
    End Class

    ''' <summary>One address range, numbered by Index (1-based).</summary>
    Public Class CFilteringAddressRange
        Friend Const EMPTY_IPV4_ADDRESS As String = "0.0.0.0"

        Public Property Index As Integer
        Public Property StartAddress As String = EMPTY_IPV4_ADDRESS
        Public Property EndAddress As String = EMPTY_IPV4_ADDRESS

        ''' <summary>Empties an IPv4 range (both ends 0.0.0.0).</summary>
        Public Sub ClearRange()
            StartAddress = EMPTY_IPV4_ADDRESS
            EndAddress = EMPTY_IPV4_ADDRESS
        End Sub

        Public Function Copy() As CFilteringAddressRange
            Return DirectCast(MemberwiseClone(), CFilteringAddressRange)
        End Function
    End Class
End Namespace
