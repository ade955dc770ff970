' Decides whether a device whose SysOID appears in a fixed table reports the supported-ID value
' 18, and if so changes the SysOID's last character from "1" to "2". ChangeSysOIDForZeus5_2nd
' copies the address, port and SNMP credentials into a CDevInfo. It then checks the SysOID against
' the table with IsZeus5_1st2nd_SysOID, and only on a match queries the device over SNMP through
' IsZeus5_2nd. Any exception or failed query leaves the SysOID as it was passed in.
Option Explicit On
Option Strict On

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.OpenAPISDK.BaseLayer.Discovery

Namespace PluginImpl
    Public Class CUtilityForZeus5

        ' 表示定数
        Private Const KMSYSGENERALSUPPORTEDID As String = "1.3.6.1.4.1.18334.1.1.1.5.2.10.0"
        Private Const SUPPORTEDID_ZEUS5_2ND As Integer = 18            ' 18: Zeus5 2nd
        Private Const SNMP_TIMEOUT As Integer = 5000000

        ' SysOID対応表(Zeus5 1st/2ndのみ)　※先頭文字のみで識別可とするため(終端記号有り)
        Private Shared mySysOidTblIsZeus5_1st2nd() As String = {"1.3.6.1.4.1.18334.1.1.1.2.1.119.2.1", _
                                                                "1.3.6.1.4.1.18334.1.1.1.2.1.120.2.1", _
                                                                "1.3.6.1.4.1.18334.1.1.1.2.1.121.2.1", _
                                                                "1.3.6.1.4.1.18334.1.2.1.2.1.119.2.1", _
                                                                "1.3.6.1.4.1.18334.1.2.1.2.1.120.2.1", _
                                                                "1.3.6.1.4.1.18334.1.2.1.2.1.121.2.1"}

        ''' <summary>
        ''' Returns sysObjectID unchanged unless it matches the table and the device answers 18;
        ''' oDeviceManagementInfo supplies the host address, port and credentials for the query.
        ''' </summary>
        Public Shared Function ChangeSysOIDForZeus5_2nd(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByVal SnmpContextName As String, ByVal sysObjectID As String) As String

            Dim sysOidTmp As String = Nothing

            Try
                sysOidTmp = sysObjectID ' 既存のSysOIDを待避する

                'nullならstring.emptyにする
                If SnmpContextName Is Nothing Then
                    ' A null context name becomes empty so that IsZeus5_2nd, which gives up on any
                    ' null field, still queries the device.
                    SnmpContextName = String.Empty
                End If


                Dim myoDeviceManagementInfo As New CDevInfo

                myoDeviceManagementInfo.SysOID = oDeviceManagementInfo.SysObjectId
                myoDeviceManagementInfo.IPAddress = oDeviceManagementInfo.HostAddress
                myoDeviceManagementInfo.Port = oDeviceManagementInfo.SnmpInfo.Port
                myoDeviceManagementInfo.SnmpCommunityName = oDeviceManagementInfo.SnmpInfo.CommunityName
                myoDeviceManagementInfo.SnmpUserName = oDeviceManagementInfo.SnmpInfo.UserName
                myoDeviceManagementInfo.SnmpContextName = SnmpContextName

                If CUtilityForZeus5.IsZeus5_1st2nd_SysOID(sysOidTmp) = True Then            ' SysOIDがZeus5 1st/2ndに対応するものか否か
                    If CUtilityForZeus5.IsZeus5_2nd(myoDeviceManagementInfo) = True Then    ' それがZeus5 2nd機であった場合
                        ' Example: "1.3.6.1.4.1.18334.1.1.1.2.1.119.2.1" becomes
                        ' "1.3.6.1.4.1.18334.1.1.1.2.1.119.2.2"; every table entry ends in "1".
                        sysOidTmp = sysOidTmp.Substring(0, sysOidTmp.Length - 1)            ' 末尾の"1"を除外して"2"を連結する
                        sysOidTmp = sysOidTmp.Insert(sysOidTmp.Length, "2")
                    End If
                End If

            Catch ex As Exception
                '今は何もしない
            End Try

            ' When anything above throws, for example on a null oDeviceManagementInfo or a null
            ' sysObjectID passed to Regex.IsMatch, the original sysObjectID is returned.
            Return sysOidTmp
        End Function

        ' 対象のSysOIDがZeus5 1st/2ndの機器であるか否か
        Public Shared Function IsZeus5_1st2nd_SysOID(ByVal SysOid As String) As Boolean

            Dim hRet As Boolean = False
            Dim i As Integer

            Try
                For i = 0 To mySysOidTblIsZeus5_1st2nd.Length - 1
                    ' The ^ and $ anchors make the whole string match, so an entry followed by
                    ' extra segments does not count; the loop stops at the first match.
                    If Text.RegularExpressions.Regex.IsMatch(SysOid, "^" & mySysOidTblIsZeus5_1st2nd(i) & "$") Then hRet = True ' SysOIDがZeus5 1st/2ndのものか否か
                    If hRet = True Then Exit For
                Next
            Catch ex As Exception
                Throw ex
            End Try
            Return hRet

        End Function

        ' Zeus5 2nd機か否か
        Private Shared Function IsZeus5_2nd(ByVal info As CDevInfo) As Boolean

            Dim hRet As Boolean = False

            Dim oSdkSnmp As New Snmp
            Dim oRetVal As Boolean = False
            Dim oSOID As String = Nothing
            Dim iSOID As Integer = 0
            Dim oSOIDSysObject As String = Nothing

            Try

                oSdkSnmp.Port = info.Port
                oSdkSnmp.RetryCount = 0
                oSdkSnmp.SessionTime = SNMP_TIMEOUT

                ' Any null field ends the check as False before the device is queried.
                If info.IPAddress Is Nothing _
                    OrElse info.SnmpUserName Is Nothing _
                    OrElse info.SnmpContextName Is Nothing _
                    OrElse info.SnmpCommunityName Is Nothing Then
                    Return False
                End If

                oSOIDSysObject = oSdkSnmp.PingCheckOids(info.IPAddress, info.SnmpUserName, info.SnmpContextName, "1.3.6.1.2.1.1.2.0")
                ' In Visual Basic, comparing a String with Nothing by = is true for both Nothing
                ' and an empty string, so a missing or empty answer to the user-name query
                ' switches the second query to the community-name form.
                If oSOIDSysObject = Nothing Then
                    oRetVal = True
                End If

                If Not (oRetVal) Then
                    oSOID = oSdkSnmp.PingCheckOids(info.IPAddress, info.SnmpUserName, info.SnmpContextName, KMSYSGENERALSUPPORTEDID)
                Else
                    oSOID = oSdkSnmp.PingCheckOids(info.IPAddress, info.SnmpCommunityName, KMSYSGENERALSUPPORTEDID)
                End If
                If oSOID <> Nothing Then
                    ' The <> Nothing test likewise skips an empty answer; a non-numeric answer
                    ' makes Convert.ToInt32 throw, and the empty Catch then returns False.
                    iSOID = Convert.ToInt32(oSOID)
                    If iSOID = SUPPORTEDID_ZEUS5_2ND Then hRet = True
                End If

            Catch ex As Exception
            End Try

            Return hRet

        End Function

    End Class
End Namespace
