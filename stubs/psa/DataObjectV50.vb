' Stand-in for the maker's V50 data objects (DRADEVIO.bt.psa.v4.DataObjectV50): users and tracks as
' the newer devices hold them, with three-way function limits. Plain data classes for XmlSerializer; their
' XML type names end in V50 so that they do not clash with the v2 classes of the same names.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility

Namespace DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth

    ''' <summary>One user's settings in the V50 form.</summary>
    <XmlType(TypeName:="CUserInfoV50")>
    Public Class CUserInfo
        Public Property AuthUserSetting As New Parameter.CAuthUserSetting

        Public Function Copy() As CUserInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>One track's settings in the V50 form.</summary>
    <XmlType(TypeName:="CTrackInfoV50")>
    Public Class CTrackInfo
        Public Property TrackSetting As New Parameter.CTrackSetting

        Public Function Copy() As CTrackInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v4.DataObjectV50.Device.UserAuth.Parameter

    ''' <summary>Permissions and counters of a user.</summary>
    <XmlType(TypeName:="CAuthUserSettingV50")>
    Public Class CAuthUserSetting
        Public Property ColorPrint As New CPrintCounter
        Public Property BwPrint As New CPrintCounter
        Public Property ColorSend As New CSendSetting
        Public Property TotalPrint As New CCounterLimit
        Public Property FunctionLimit As New CFunctionLimit

        Public Function Copy() As CAuthUserSetting
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>Permissions and counters of a track.</summary>
    <XmlType(TypeName:="CTrackSettingV50")>
    Public Class CTrackSetting
        Public Property ColorPrint As New CPrintCounter
        Public Property BwPrint As New CPrintCounter
        Public Property ColorSend As New CSendSetting
        Public Property TotalPrint As New CCounterLimit
        Public Property FunctionLimit As New CFunctionLimit

        Public Function Copy() As CTrackSetting
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>A page counter limit: LimitOn "True"/"False", Limit the page count as text.</summary>
    <XmlType(TypeName:="CCounterLimitV50")>
    Public Class CCounterLimit
        Public Property LimitOn As String = Boolean.FalseString
        Public Property Limit As String = "0"
    End Class

    ''' <summary>Print permission ("True"/"False") with its counter limit.</summary>
    <XmlType(TypeName:="CPrintCounterV50")>
    Public Class CPrintCounter
        Inherits CCounterLimit
        Public Property Print As String = Boolean.TrueString
    End Class

    ''' <summary>Send permission ("True"/"False").</summary>
    <XmlType(TypeName:="CSendSettingV50")>
    Public Class CSendSetting
        Public Property Send As String = Boolean.TrueString
    End Class

    ''' <summary>
    ''' Which functions are allowed. The "...2" functions take "All" (colour and black), "BlackOnly"
    ''' or "Off"; EnableBox takes "True"/"False"; EnableAddressManualInput "On", "FaxOnly" or "Off";
    ''' the others "On"/"Off". The IsEnable... properties read those flags.
    ''' </summary>
    <XmlType(TypeName:="CFunctionLimitV50")>
    Public Class CFunctionLimit
        Public Property EnableCopy2 As String = "All"
        Public Property EnableScan2 As String = "All"
        Public Property EnableFaxSend2 As String = "All"
        Public Property EnablePrint2 As String = "All"
        Public Property EnablePrintSend2 As String = "All"
        Public Property EnableBox As String = Boolean.TrueString
        Public Property EnableScanToUsb As String = "On"
        Public Property EnableAuthDevice As String = "On"
        Public Property EnableUsbRead As String = "On"
        Public Property EnableMobilePrint As String = "On"
        Public Property EnableWebBrowser As String = "On"
        Public Property EnableFileUpload As String = "On"
        Public Property EnableFileDownload As String = "On"
        Public Property EnableAddressManualInput As String = "On"

        <XmlIgnore()> Public ReadOnly Property IsEnableBox As Boolean
            Get
                Return IsOn(EnableBox)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableScanToUsb As Boolean
            Get
                Return IsOn(EnableScanToUsb)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableAuthDevice As Boolean
            Get
                Return IsOn(EnableAuthDevice)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableUsbRead As Boolean
            Get
                Return IsOn(EnableUsbRead)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableMobilePrint As Boolean
            Get
                Return IsOn(EnableMobilePrint)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableWebBrowser As Boolean
            Get
                Return IsOn(EnableWebBrowser)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableFileUpload As Boolean
            Get
                Return IsOn(EnableFileUpload)
            End Get
        End Property
        <XmlIgnore()> Public ReadOnly Property IsEnableFileDownload As Boolean
            Get
                Return IsOn(EnableFileDownload)
            End Get
        End Property

        Private Shared Function IsOn(ByVal value As String) As Boolean
            Return DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter.CFlag.IsOn(value)
        End Function
    End Class
End Namespace
