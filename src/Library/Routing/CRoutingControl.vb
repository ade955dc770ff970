Imports System.Management


Namespace Library.Routing
    Public Class CRoutingControl
        ''==========================================================================================================================''
        ''==========================================================================================================================''
        '' Declarations
        ''==========================================================================================================================''
        ''==========================================================================================================================''
        Private Const ROUTE_ADD As String = "route add {0} MASK {1} {2} metric {3} if {4}"
        Private Const ROUTE_DELTE As String = "route delete {0}"

        Private Const AUTOIP_DEST As String = "169.254.0.0"
        Private Const AUTOIP_MASK As String = "255.255.0.0"
        ''' <summary>
        ''' Kept as text because every argument of the route add template is substituted as a
        ''' string.
        ''' </summary>
        Private Const AUTOIP_METR As String = "1"


        ''==========================================================================================================================''
        ''==========================================================================================================================''
        '' Construct
        ''==========================================================================================================================''
        ''==========================================================================================================================''
        Public Sub New()

        End Sub


        ''==========================================================================================================================''
        ''==========================================================================================================================''
        '' Public Methods
        ''==========================================================================================================================''
        ''==========================================================================================================================''
        Public Shared Sub DeleteAutoIpRouting()
            doRouteDelete(AUTOIP_DEST)
        End Sub

        ''==========================================================================================================================''
        ''==========================================================================================================================''
        '' Privates
        ''==========================================================================================================================''
        ''==========================================================================================================================''
        Private Shared Function getDefaultInterfaceNumber(_RouteCollection As CRouteCollection) As String

            ' An empty string is the not-found result of both lookup helpers, and makeAddCommand
            ' turns any empty argument into an empty command.
            If _RouteCollection Is Nothing = True Then Return ""

            For i = 0 To _RouteCollection.Count - 1
                If _RouteCollection(i).Destination.Equals("0.0.0.0") = True Then
                    Return _RouteCollection(i).InterfaceIndex
                End If
            Next

            Return ""

        End Function

        Private Shared Function getGatewaryAddress(_RouteCollection As CRouteCollection) As String

            If _RouteCollection Is Nothing = True Then Return ""

            For i = 0 To _RouteCollection.Count - 1
                If _RouteCollection(i).Destination.Equals("255.255.255.255") = True Then
                    Return _RouteCollection(i).NextHop
                End If
            Next

            Return ""

        End Function

        Private Shared Sub doRouteAdd(_Destination As String, _Mask As String, _Gateway As String, _Metric As String, _InterfaceIndex As String)
            Dim _Command As String = makeAddCommand(_Destination, _Mask, _Gateway, _Metric, _InterfaceIndex)
            executeCommand(_Command)
        End Sub

        Private Shared Sub doRouteDelete(_Destination As String)
            Dim _Command As String = makeDeleteCommand(_Destination)
            executeCommand(_Command)
        End Sub

        Private Shared Function makeAddCommand(_Destination As String, _Mask As String, _Gateway As String, _Metric As String, _InterfaceIndex As String) As String
            Dim _Arguments() As String = {_Destination, _Mask, _Gateway, _Metric, _InterfaceIndex}

            For i = 0 To _Arguments.Length - 1
                ' One empty argument aborts the whole command, so a missing gateway or interface
                ' index yields "" instead of a malformed route line; a Nothing element throws here
                ' instead of returning.
                If _Arguments(i).Equals("") = True Then Return ""
            Next

            ' The String() array binds to the ParamArray Object() overload, so its five elements
            ' fill {0} to {4} in order.
            Return String.Format(ROUTE_ADD, _Arguments)

        End Function

        Private Shared Function makeDeleteCommand(_Destination As String) As String
            If _Destination.Equals("") = True Then Return ""
            Return String.Format(ROUTE_DELTE, _Destination)
        End Function

        Private Shared Sub executeCommand(_command As String)
            ' Wait=True with a 5000 ms timeout blocks the caller. If the process is still running
            ' after that, Shell returns its process ID and the command keeps running on its own;
            ' the return value is discarded either way.
            Call Shell(_command, AppWinStyle.Hide, True, 5000)
        End Sub

        ''==========================================================================================================================''
        ''==========================================================================================================================''
        '' Privates (Network)
        ''==========================================================================================================================''
        ''==========================================================================================================================''
#Disable Warning IDE0051 ' 参照されていない private メンバーを削除します
        ''' <summary>
        ''' Each route row becomes one CRoute whose fields are all text. Convert.ToString turns a
        ''' Nothing WMI property into an empty string, which matches the empty not-found convention
        ''' of the lookup helpers.
        ''' </summary>
        Private Shared Function getRoutingTable_Old() As CRouteCollection
#Enable Warning IDE0051 ' 参照されていない private メンバーを削除します
            Dim _RouteCollection As New CRouteCollection

            Try
                Dim _ObjectSearcher As New ManagementObjectSearcher("Select * From Win32_IP4RouteTable")
                Dim _ObjectCollection As ManagementObjectCollection = _ObjectSearcher.Get()

                For Each mo As ManagementObject In _ObjectCollection

                    Dim _NewRoute As New CRoute()

                    _NewRoute.Caption = Convert.ToString(mo("Caption"))
                    _NewRoute.Description = Convert.ToString(mo("Description"))
                    _NewRoute.Destination = Convert.ToString(mo("Destination"))
                    _NewRoute.Information = Convert.ToString(mo("Information"))
                    _NewRoute.InstallDate = Convert.ToString(mo("InstallDate"))
                    _NewRoute.InterfaceIndex = Convert.ToString(mo("InterfaceIndex"))
                    _NewRoute.Mask = Convert.ToString(mo("Mask"))
                    _NewRoute.Metric1 = Convert.ToString(mo("Metric1"))
                    _NewRoute.Metric2 = Convert.ToString(mo("Metric2"))
                    _NewRoute.Metric3 = Convert.ToString(mo("Metric3"))
                    _NewRoute.Metric4 = Convert.ToString(mo("Metric4"))
                    _NewRoute.Metric5 = Convert.ToString(mo("Metric5"))
                    _NewRoute.Name = Convert.ToString(mo("Name"))
                    _NewRoute.NextHop = Convert.ToString(mo("NextHop"))
                    _NewRoute.Protocol = Convert.ToString(mo("Protocol"))
                    _NewRoute.Status = Convert.ToString(mo("Status"))
                    _NewRoute.TypeInfo = Convert.ToString(mo("Type"))

                    _RouteCollection.Add(_NewRoute)

                Next

                Return _RouteCollection

            Catch ex As System.Exception

                ' Any exception during the query or loop returns the routes read so far, possibly
                ' none, instead of propagating.
                Return _RouteCollection

            End Try

        End Function

    End Class
End Namespace
