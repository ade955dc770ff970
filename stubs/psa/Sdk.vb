' Stand-in for the device SDKs the plug-in talks to devices with (nsoftware.IPWorks SNMP/ping components,
' DRADEVIO.PSA.OpenAPI, DRADEVIO.OpenAPISDK.BaseLayer.Discovery, DRADEVIO.bt.psa.v3.Library.Sdk2Snmp).
' Nothing here opens a socket: every request to a device takes the SDK's "no answer" path (an exception,
' Nothing or an error code), so the plug-in's own failure handling runs.
Imports System.ComponentModel
Imports System.Security.Cryptography.X509Certificates

Namespace nsoftware.IPWorks

    Public Enum SnmpmgrSNMPVersions
        snmpverV1
        snmpverV2c
    End Enum

    Public Enum SnmpmgrObjTypes
        otNull
    End Enum

    ''' <summary>What a failed request throws.</summary>
    Public Class IPWorksException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class SnmpmgrResponseEventArgs
        Inherits EventArgs
        Public Property ErrorStatus As Integer
    End Class

    Public Delegate Sub SnmpmgrResponseEventHandler(ByVal sender As Object, ByVal e As SnmpmgrResponseEventArgs)

    ''' <summary>Base of the stand-in components: a designer component with the About text.</summary>
    Public Class IPWorksComponent
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property About As String = String.Empty
    End Class

    ''' <summary>SNMP manager. The objects of a request are numbered from 1 to ObjCount.</summary>
    Public Class Snmpmgr
        Inherits IPWorksComponent

        Private m_ObjCount As Integer
        Private ReadOnly m_ObjId As New Dictionary(Of Integer, String)
        Private ReadOnly m_ObjType As New Dictionary(Of Integer, SnmpmgrObjTypes)
        Private ReadOnly m_ObjValue As New Dictionary(Of Integer, Byte())

        Public Event OnResponse As SnmpmgrResponseEventHandler

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property SNMPVersion As SnmpmgrSNMPVersions = SnmpmgrSNMPVersions.snmpverV2c
        Public Property RemoteHost As String = String.Empty
        Public Property Community As String = "public"
        ''' <summary>Seconds to wait for an answer.</summary>
        Public Property Timeout As Integer = 60
        Public Property LocalEngineId As String = String.Empty
        Public Property LocalEngineIdB As Byte() = New Byte(-1) {}
        Public Property RemoteEngineId As String = String.Empty
        Public Property RemoteEngineIdB As Byte() = New Byte(-1) {}

        ''' <summary>Setting the count clears the objects.</summary>
        Public Property ObjCount As Integer
            Get
                Return m_ObjCount
            End Get
            Set(ByVal value As Integer)
                m_ObjCount = value
                m_ObjId.Clear()
                m_ObjType.Clear()
                m_ObjValue.Clear()
            End Set
        End Property

        Public Property ObjId(ByVal index As Integer) As String
            Get
                Return If(m_ObjId.ContainsKey(index), m_ObjId(index), String.Empty)
            End Get
            Set(ByVal value As String)
                m_ObjId(index) = value
            End Set
        End Property

        Public Property ObjType(ByVal index As Integer) As SnmpmgrObjTypes
            Get
                Return If(m_ObjType.ContainsKey(index), m_ObjType(index), SnmpmgrObjTypes.otNull)
            End Get
            Set(ByVal value As SnmpmgrObjTypes)
                m_ObjType(index) = value
            End Set
        End Property

        Public Property ObjValueB(ByVal index As Integer) As Byte()
            Get
                Return If(m_ObjValue.ContainsKey(index), m_ObjValue(index), New Byte(-1) {})
            End Get
            Set(ByVal value As Byte())
                m_ObjValue(index) = value
            End Set
        End Property

        Public Property ObjValue(ByVal index As Integer) As String
            Get
                Return Text.Encoding.ASCII.GetString(ObjValueB(index))
            End Get
            Set(ByVal value As String)
                ObjValueB(index) = Text.Encoding.ASCII.GetBytes(If(value, String.Empty))
            End Set
        End Property

        ''' <summary>Nothing is sent, so no response comes: the request times out (OnResponse is not raised).</summary>
        Public Sub SendGetRequest()
            Throw New IPWorksException(String.Format("Timeout: no response from {0} (stand-in SDK, nothing sent).", RemoteHost))
        End Sub

        ''' <summary>Stops a pending request; there never is one.</summary>
        Public Sub Interrupt()
        End Sub
    End Class

    Public Class Ping
        Inherits IPWorksComponent
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class Ipinfo
        Inherits IPWorksComponent
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.PSA.OpenAPI.OpenAPICommon
    Public Class CErrorDetails
        ''' <summary>Why the last OpenAPI call failed.</summary>
        Public Enum OpenAPIErrorDetails
            NoError
            ''' <summary>The device did not answer.</summary>
            CommunicationError
            PasswordMismatch
        End Enum
    End Class
End Namespace

Namespace DRADEVIO.PSA.OpenAPI.service
    Public Class CAppReqGetDeviceInfo
        Public Property RequestItem As String = String.Empty
    End Class

    Public Class CAppResGetDeviceInfo
        Public Property ProductID As String = String.Empty
    End Class

    Public Class CAppReqGetDeviceInfoDetail
        Public Property RequestItem As String = String.Empty
    End Class

    Public Class CEthernet
        Public Property MacAddress As String = String.Empty
    End Class

    Public Class CPhysical
        Public Property Ethernet As New CEthernet
    End Class

    Public Class CInterfaceInformation
        Public Property Physical As New CPhysical
    End Class

    Public Class CAppResGetDeviceInfoDetail
        Public Property InterfaceInformation As New CInterfaceInformation
    End Class
End Namespace

Namespace DRADEVIO.PSA.OpenAPI
    ''' <summary>OpenAPI client for one device. Every call ends without an answer from the device.</summary>
    Public Class OpenAPIController
        Public Enum ComSelect
            NSoftware
        End Enum

        ''' <summary>Takes the device's address, port, proxy, user, password and SSL use; nothing is sent, so none is kept.</summary>
        Public Sub New(ByVal hostAddress As String, ByVal port As Integer, ByVal proxyHost As String, ByVal proxyPort As Integer, ByVal proxyOption As Integer,
                       ByVal userName As String, ByVal password As String, ByVal useSsl As Boolean)
        End Sub

        ''' <summary>Milliseconds.</summary>
        Public Property TimeOut As Integer
        Public Property RetryCount As Integer
        Public Property CommunicationLibrary As ComSelect
        Public Property UseProxy As Boolean
        Public Property LastOpenApiError As OpenAPICommon.CErrorDetails.OpenAPIErrorDetails = OpenAPICommon.CErrorDetails.OpenAPIErrorDetails.NoError

        ''' <summary>The device's server certificate; Nothing as the device does not answer.</summary>
        Public Function GetCertificate() As X509Certificate
            LastOpenApiError = OpenAPICommon.CErrorDetails.OpenAPIErrorDetails.CommunicationError
            Return Nothing
        End Function

        ''' <summary>Trusts a certificate for later calls; as none reaches a device, none is kept.</summary>
        Public Sub AddCertificate(ByVal certificate As X509Certificate)
        End Sub

        Public Function GetDeviceInfo(ByVal request As service.CAppReqGetDeviceInfo) As service.CAppResGetDeviceInfo
            LastOpenApiError = OpenAPICommon.CErrorDetails.OpenAPIErrorDetails.CommunicationError
            Return Nothing
        End Function

        Public Function GetDeviceInfoDetail(ByVal request As service.CAppReqGetDeviceInfoDetail) As service.CAppResGetDeviceInfoDetail
            LastOpenApiError = OpenAPICommon.CErrorDetails.OpenAPIErrorDetails.CommunicationError
            Return Nothing
        End Function
    End Class
End Namespace

Namespace DRADEVIO.OpenAPISDK.BaseLayer.Discovery
    ''' <summary>SNMP reads used to identify a device. A read that gets no answer returns Nothing.</summary>
    Public Class Snmp
        Public Property Port As Integer = 161
        Public Property RetryCount As Integer
        ''' <summary>Time to wait for an answer.</summary>
        Public Property SessionTime As Integer

        ''' <summary>Reads one OID with SNMPv3 user and context name.</summary>
        Public Function PingCheckOids(ByVal hostAddress As String, ByVal userName As String, ByVal contextName As String, ByVal oid As String) As String
            Return Nothing
        End Function

        ''' <summary>Reads one OID with an SNMPv1/v2c community.</summary>
        Public Function PingCheckOids(ByVal hostAddress As String, ByVal community As String, ByVal oid As String) As String
            Return Nothing
        End Function
    End Class

    Public Class DeviceDescription
        ''' <summary>The device description document at url; Nothing when the device does not answer.</summary>
        Public Shared Function GetDeviceCapabilityByHttp(ByVal url As String, ByVal timeOut As Integer, ByVal userAgent As String) As Xml.XmlDocument
            Return Nothing
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v3.Library.Sdk2Snmp
    ''' <summary>What an SNMP read reported about a device.</summary>
    Public Class CSNMPDevice
        Public Property HostAddress As String = String.Empty
        Public Property SysOID As String
        Public Property MacAddress As String
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v3.Library.Sdk2Snmp.Setting
    Public Class CGetDeviceMibValue
        ''' <summary>Reads sysObjectID and MAC address of a device (SNMPv3 when useV3); Nothing when it does not answer.</summary>
        Public Function GetSnmpDevice(ByVal hostAddress As String, ByVal useV3 As Boolean) As CSNMPDevice
            Return Nothing
        End Function
    End Class
End Namespace
