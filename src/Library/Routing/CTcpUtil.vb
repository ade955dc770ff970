' Reads the network adapter configuration from WMI and picks the adapter with the lowest Index
' among those that are IP-enabled and have a non-empty MAC address. Each qualifying adapter is
' reduced to a CNicInfo holding its first gateway and first subnet mask, and stored in a
' SortedList keyed by Index. The chosen adapter's gateway and mask go into the public fields, and
' its MAC address is returned. With no qualifying adapter, or on any exception, the fields are
' left unchanged and an empty string is returned.
Imports System
Imports System.Timers
Imports System.IO.Ports
Imports System.Management

Namespace Library.Routing

    Public Class CTcpUtil

        ''' <summary>
        ''' Written only by a GetLocalGatewayAndSubnet call that returns a non-empty MAC; otherwise
        ''' it keeps its previous value, which is Nothing at first.
        ''' </summary>
        Public DefaultGateway As String
        Public SubnectMask As String

        ''' <summary>
        ''' PC 自身のインターフェイス情報を取得する。
        ''' ゲートウェイ アドレス、サブネット マスクは変数 DefaultGatway、SubnectMask へ格納
        ''' </summary>
        ''' <returns>MACアドレス</returns>
        ''' <remarks></remarks>
        Public Function GetLocalGatewayAndSubnet() As String
            '' 実行中にそれらが一時停止またはスリープした場合に、エラーにならないよう例外処理を追加
            Dim _nicInfoSortList As New SortedList

            Try
                Dim _object As ManagementObjectSearcher
                Dim _manageObj As ManagementObject
                Dim _moCollection As ManagementObjectCollection

                Dim _index As Integer
                Dim _macAddress As String
                Dim _defaultGateway As String
                Dim _enabled As Boolean
                Dim _nicInfo As CNicInfo

                ''-------------------------------------------------------------------------------
                ''- WMI経由でNICの一覧を取得 **************************************************
                ''-------------------------------------------------------------------------------
                _object = New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE MACAddress is not null")
                ' Both Using blocks dispose the searcher and the result collection, even when an
                ' exception leaves the loop early.
                Using _object
                _moCollection = _object.Get()
                Using _moCollection

                'Collectionのすべての要素を走査*****************************
                For Each _manageObj In _moCollection

                    Dim _defaultGateways() As String
                    Dim _ipSubnets() As String
                    ' These default to empty, so an adapter without a gateway or subnet is still
                    ' recorded.
                    Dim _defaultGatewayOneOnly As String = ""
                    Dim _ipSubnetOneOnly As String = ""

                    '-----------------------------------------------------------------------------
                    '- インスタンスからデバイス情報を取得 ****************************************
                    '-----------------------------------------------------------------------------
                    _index = Convert.ToInt32(_manageObj("Index"))
                    _macAddress = Convert.ToString(_manageObj("MacAddress"))
                    _enabled = Convert.ToBoolean(_manageObj("IPEnabled"))

                    If _enabled = True Then

                        _defaultGateways = _
                            CType(_manageObj("DefaultIPGateway"), String())

                        If _defaultGateways Is Nothing = False AndAlso _defaultGateways.Length > 0 Then
                            _defaultGatewayOneOnly = _defaultGateways(0)
                        End If

                        _ipSubnets = _
                            CType(_manageObj("IPSubnet"), String())

                        If _ipSubnets Is Nothing = False AndAlso _ipSubnets.Length > 0 Then
                            _ipSubnetOneOnly = _ipSubnets(0)
                        End If

                        If _macAddress IsNot Nothing AndAlso _macAddress.Equals("") = False Then

                            _nicInfo = New CNicInfo(_index, _macAddress, _defaultGatewayOneOnly, _ipSubnetOneOnly)
                            ' SortedList.Add throws on a duplicate Index, and that exception ends
                            ' the whole method through the outer Catch with an empty result.
                            _nicInfoSortList.Add(_index, _nicInfo)    '' IPEnabled = True ならNICListに加える

                        End If

                    Else

                        Continue For '' 非対象NIC。

                    End If

                Next
                End Using
                End Using
                '---*****************************************************************************

                If _nicInfoSortList.Count > 0 Then

                    ' GetByIndex(0) is the entry with the smallest key, so adapters with Index 7
                    ' and 3 yield the one with Index 3.
                    Dim _ni As CNicInfo = CType(_nicInfoSortList.GetByIndex(0), CNicInfo)
                    DefaultGateway = _ni.DefaultGateway
                    SubnectMask = _ni.SubnetMask
                    _ni = Nothing

                    Return CType(_nicInfoSortList.GetByIndex(0), CNicInfo).MacAddress

                Else

                    Return ""

                End If

            Catch ex As System.Exception
            Finally
            End Try

            Return ""

        End Function

    End Class

End Namespace
