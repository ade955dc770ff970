' Stand-in for the maker's external application interface (DRADEVIO.bt.psa.v3.ExternalAppInterface): the
' interface a launcher DLL in the ExtLaunch folder implements to start a companion utility for a device.
Namespace DRADEVIO.bt.psa.v3.ExternalAppInterface.InterfaceDefine

    ''' <summary>Starts one companion application for a device.</summary>
    Public Interface IExternalAppLauncher
        ''' <summary>The application's name, e.g. "HDD Backup Utility"; callers match it exactly.</summary>
        ReadOnly Property ApplicationName As String

        ''' <summary>True when the application is installed on this computer.</summary>
        Function Installed() As Boolean

        ''' <summary>True when the application can work with a device of this sysObjectID and OpenAPI versions.</summary>
        Function CanLaunch(ByVal sysObjectId As String, ByVal openApiVersionList As String) As Boolean

        ''' <summary>Starts the application for the device.</summary>
        Sub Execute(ByVal hostAddress As String, ByVal registerName As String, ByVal macAddress As String,
                    ByVal savePassword As Boolean, ByVal password As String)
    End Interface
End Namespace
