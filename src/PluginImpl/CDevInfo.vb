' Holds one device's SNMP connection details: address, port, credentials, context name and SysOID.
Namespace PluginImpl
    Public Class CDevInfo
        Public SysOID As String
        Public IPAddress As String
        Public Port As Integer
        Public SnmpUserName As String
        Public SnmpCommunityName As String
        Public SnmpContextName As String
    End Class
End Namespace
