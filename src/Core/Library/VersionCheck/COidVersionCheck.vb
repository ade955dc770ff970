Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.Detail

Namespace Core.Library.VersionCheck
''' <summary>
''' VersionUP
''' OID取得処理
''' </summary>
''' <remarks></remarks>
Public Class COidVersionCheck
    Implements IComExecutable

    ''' <summary>
    ''' Filled by Snmpmgr_OnGetResponse during the first SendGetRequest. It is reset to "" before
    ''' the request and on any exception, so "" always means the sysOID was not obtained.
    ''' </summary>
    Private m_MibSysOID As String
    ''' <summary>
    ''' Filled by Snmpmgr_OnGetResponse with the dot-separated hex built by MacByteToString. It
    ''' stays "" when there was no reply or the reply was not exactly 6 bytes.
    ''' </summary>
    Private m_MibMacAddress As String

    ''' <summary>
    ''' The standard MIB-II sysObjectID.0 instance. The response handler compares ObjId(1) to this
    ''' literal text to decide which field receives the value.
    ''' </summary>
    Private Const SYS_OID As String = "1.3.6.1.2.1.1.2.0"
    ''' <summary>
    ''' The ifPhysAddress entry for interface index 1 in the standard interfaces table. It is
    ''' matched in the handler the same way as SYS_OID.
    ''' </summary>
    Private Const MAC_OID As String = "1.3.6.1.2.1.2.2.1.6.1"
    ''' <summary>
    ''' Used when SnmpInfo.CommunityName is Nothing or empty. After a successful MIB read it is also
    ''' written back into SnmpInfo.
    ''' </summary>
    Private Const DEFAULT_COMMUNITY As String = "public"

    ''' <summary>変更先デバイス情報</summary>
    Private m_Device As v2.DataObject.CDevice
    ''' <summary>デバイス情報</summary>
    Private m_DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo
    '実行結果
    Private m_ExecuteResult As Boolean

    ''' <summary>親フォーム</summary>
    Private m_Parent As Form

    ''' <summary>
    ''' OID取得処理実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Execute() Implements IComExecutable.Execute
        Dim outSysOid As String = ""
        Dim outMac As String = ""
        Dim outOapPasswordMismatch As Boolean = False

        ' Cleared first, so an early Return, a cancelled dialog or a swallowed exception all leave
        ' ExecuteResult False unless one lookup succeeded.
        m_ExecuteResult = False
        Try
            RaiseEvent NextProgress(50)

            ' This inner Catch swallows any SNMP failure, so control falls through to the OpenAPI
            ' attempts instead of ending Execute.
            Try
                ' Lookups run in order: SNMP v1, then OpenAPI on the plain port, then OpenAPI over
                ' SSL. The first success copies the MAC and sysOID into m_DeviceManagementInfo and
                ' returns, and Finally still raises progress 100 and TaskEnd.
                If GetSysOidByMib(m_DeviceManagementInfo, outSysOid, outMac) Then
                    m_DeviceManagementInfo.MacAddress = outMac
                    m_DeviceManagementInfo.SysObjectId = outSysOid
                    m_ExecuteResult = True
                    Return
                End If
            Catch ex As Exception
            End Try

            ' GetSysOidV1 also resets this flag itself. The flag is only True when the OpenAPI
            ' reported PasswordMismatch.
            outOapPasswordMismatch = False
            ' _Ssl False selects OpenApiInfo.Port rather than SslPort.
            If GetSysOidV1(m_DeviceManagementInfo, False, outOapPasswordMismatch, outSysOid, outMac) Then
                m_DeviceManagementInfo.MacAddress = outMac
                m_DeviceManagementInfo.SysObjectId = outSysOid
                m_ExecuteResult = True
                Return
            End If

            ' On a password mismatch, progress is paused and the parent is disabled while the user
            ' edits the settings. A retry runs only once, with the edited values.
            If outOapPasswordMismatch Then
                progressSuspend()
                Dim formInfo As FCommunicationSetting = New FCommunicationSetting()
                ' The dialog works on a copy, so cancelling leaves the current
                ' m_DeviceManagementInfo untouched.
                formInfo.DeviceManagementInfoData = m_DeviceManagementInfo.Copy()
                If formInfo.ShowDialog(m_Parent) = DialogResult.OK Then
                    ' The field now points to the dialog's object, not the one the caller
                    ' assigned. Callers must read DeviceManagementInfo after Execute to see the
                    ' new credentials and results.
                    m_DeviceManagementInfo = formInfo.DeviceManagementInfoData
                    formInfo.Dispose()
                    progressResume()
                    If GetSysOidV1(m_DeviceManagementInfo, False, outOapPasswordMismatch, outSysOid, outMac) Then
                        m_DeviceManagementInfo.MacAddress = outMac
                        m_DeviceManagementInfo.SysObjectId = outSysOid
                        m_ExecuteResult = True
                        Return
                    End If
                Else
                    formInfo.Dispose()
                    progressResume()
                    ' Cancel ends Execute with ExecuteResult False, and no SSL attempt is made.
                    Return
                End If
            End If

            ' Reached when the plain-port attempt failed without a mismatch, or when the retry
            ' with edited credentials also failed. The retry may have replaced
            ' m_DeviceManagementInfo, so that object is the one used here.
            If GetSysOidV1(m_DeviceManagementInfo, True, outOapPasswordMismatch, outSysOid, outMac) Then
                m_DeviceManagementInfo.MacAddress = outMac
                m_DeviceManagementInfo.SysObjectId = outSysOid
                m_ExecuteResult = True
                Return
            End If

            ' Same pause, dialog and single-retry pattern as the plain-port branch, but with SSL
            ' kept on for the retry.
            If outOapPasswordMismatch Then
                progressSuspend()
                Dim formInfo As FCommunicationSetting = New FCommunicationSetting()
                formInfo.DeviceManagementInfoData = m_DeviceManagementInfo.Copy()
                If formInfo.ShowDialog(m_Parent) = DialogResult.OK Then
                    m_DeviceManagementInfo = formInfo.DeviceManagementInfoData
                    formInfo.Dispose()
                    progressResume()
                    If GetSysOidV1(m_DeviceManagementInfo, True, outOapPasswordMismatch, outSysOid, outMac) Then
                        m_DeviceManagementInfo.MacAddress = outMac
                        m_DeviceManagementInfo.SysObjectId = outSysOid
                        m_ExecuteResult = True
                        Return
                    End If
                Else
                    formInfo.Dispose()
                    progressResume()
                    Return
                End If
            End If
            RaiseEvent NextProgress(100)

            If GetSysOidV2(m_DeviceManagementInfo, outOapPasswordMismatch, outSysOid, outMac) Then
                m_DeviceManagementInfo.MacAddress = outMac
                m_DeviceManagementInfo.SysObjectId = outSysOid
                m_ExecuteResult = True
                Return
            End If

            If outOapPasswordMismatch Then
                progressSuspend()
                Dim formInfo As FCommunicationSetting = New FCommunicationSetting()
                formInfo.DeviceManagementInfoData = m_DeviceManagementInfo.Copy()
                If formInfo.ShowDialog(m_Parent) = DialogResult.OK Then
                    m_DeviceManagementInfo = formInfo.DeviceManagementInfoData
                    formInfo.Dispose()
                    progressResume()
                    If GetSysOidV2(m_DeviceManagementInfo, outOapPasswordMismatch, outSysOid, outMac) Then
                        m_DeviceManagementInfo.MacAddress = outMac
                        m_DeviceManagementInfo.SysObjectId = outSysOid
                        m_ExecuteResult = True
                        Return
                    End If
                Else
                    formInfo.Dispose()
                    progressResume()
                    Return
                End If
            End If
        Catch ex As Exception
        Finally
            ' Finally runs after every Return and after exceptions swallowed by the empty outer
            ' Catch. Listeners therefore always get a final progress of 100 followed by TaskEnd,
            ' and must check ExecuteResult for the outcome.
            RaiseEvent NextProgress(100)
            RaiseEvent TaskEnd()
        End Try
    End Sub

    ''' <summary>
    ''' MIBによるsyaOID取得
    ''' </summary>
    ''' <param name="_DeviceManagementInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSysOidByMib(ByVal _DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                   ByRef outSysOID As String, ByRef outMac As String) As Boolean
        Dim snmpmgr1 As nsoftware.IPWorks.Snmpmgr = Nothing
        Try
            snmpmgr1 = New nsoftware.IPWorks.Snmpmgr()

            'IPv6対応にて追加。
            snmpmgr1.SNMPVersion = nsoftware.IPWorks.SnmpmgrSNMPVersions.snmpverV1
            ' IPv6 support relies on passing HostAddress through unchanged. The protocol is fixed
            ' to SNMP v1 on the line above.
            snmpmgr1.RemoteHost = _DeviceManagementInfo.HostAddress

            ' Starts from the default and replaces it only when a non-empty community name is
            ' configured.
            snmpmgr1.Community = DEFAULT_COMMUNITY
            If (_DeviceManagementInfo.SnmpInfo.CommunityName IsNot Nothing AndAlso _
                Not "".Equals(_DeviceManagementInfo.SnmpInfo.CommunityName)) Then
                snmpmgr1.Community = _DeviceManagementInfo.SnmpInfo.CommunityName
            End If

            ' The handler writes the replies into the m_Mib fields. The checks after the Try read
            ' those fields once both requests have returned.
            AddHandler snmpmgr1.OnResponse, AddressOf Snmpmgr_OnGetResponse

            snmpmgr1.Timeout = 3
            'SysOID取得.
            snmpmgr1.ObjCount = 0
            ' Setting ObjCount to 0 and then 1 leaves exactly one object in the request list. This
            ' means the handler's ObjId(1) check identifies which request answered.
            snmpmgr1.ObjCount = 1
            snmpmgr1.ObjId(1) = SYS_OID
            ' A GET request carries a NULL value in its varbind; the agent fills in the real value
            ' in the response.
            snmpmgr1.ObjType(1) = nsoftware.IPWorks.SnmpmgrObjTypes.otNull

            ' Cleared before sending, so a timeout with no response leaves "" and makes the final
            ' check fail.
            m_MibSysOID = ""
            snmpmgr1.SendGetRequest()

            snmpmgr1.Timeout = 3
            'MACAddress取得.
            snmpmgr1.ObjCount = 0
            ' The same manager is reused for the MAC request, with the object list rebuilt the
            ' same way as for the sysOID.
            snmpmgr1.ObjCount = 1
            snmpmgr1.ObjId(1) = MAC_OID
            snmpmgr1.ObjType(1) = nsoftware.IPWorks.SnmpmgrObjTypes.otNull

            m_MibMacAddress = ""
            snmpmgr1.SendGetRequest()

        Catch ex As Exception
            ' An exception from either request discards both values, including a sysOID already
            ' received.
            m_MibSysOID = ""
            m_MibMacAddress = ""
        Finally
            ' The handler is detached and the manager disposed whether or not the requests
            ' succeeded.
            RemoveHandler snmpmgr1.OnResponse, AddressOf Snmpmgr_OnGetResponse
            snmpmgr1.Dispose()
            snmpmgr1 = Nothing
        End Try
        ' Both values must be non-empty. For example, if the sysOID arrives but the MAC reply is 4
        ' bytes, MacByteToString returns "", this returns False, and Execute moves on to OpenAPI.
        If Not ("".Equals(m_MibSysOID)) AndAlso Not ("".Equals(m_MibMacAddress)) Then
            outSysOID = m_MibSysOID
            outMac = m_MibMacAddress
            ' Records the default community in the device info, because that is the community the
            ' device answered with.
            If _DeviceManagementInfo.SnmpInfo.CommunityName Is Nothing OrElse _
                "".Equals(_DeviceManagementInfo.SnmpInfo.CommunityName) Then
                _DeviceManagementInfo.SnmpInfo.CommunityName = DEFAULT_COMMUNITY
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' 応答格納
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Snmpmgr_OnGetResponse(ByVal sender As System.Object, ByVal e As nsoftware.IPWorks.SnmpmgrResponseEventArgs)
        Dim snmp As nsoftware.IPWorks.Snmpmgr = DirectCast(sender, nsoftware.IPWorks.Snmpmgr)
        ' A non-zero SNMP error status interrupts the manager. The object values below are still
        ' read from the response.
        If e.ErrorStatus <> 0 Then
            snmp.Interrupt()
        End If

        If snmp.ObjCount > 0 Then
            ' Routes the value by the first object's ID, because each request carries exactly one
            ' object.
            If snmp.ObjId(1) = SYS_OID Then
                m_MibSysOID = snmp.ObjValue(1)
            ElseIf snmp.ObjId(1) = MAC_OID Then
                ' Read as raw bytes, because the physical address is binary rather than text.
                Dim macByte() As Byte = snmp.ObjValueB(1)
                m_MibMacAddress = MacByteToString(macByte)
            End If
        End If
    End Sub

    Private Function MacByteToString(ByVal target() As Byte) As String
        ' Only a 6-byte address is converted. Anything else, including Nothing, yields "", which
        ' GetSysOidByMib treats as failure.
        If target Is Nothing OrElse target.Length <> 6 Then
            Return ""
        End If

        Dim mac(5) As String
        For i As Integer = 0 To target.Length - 1
            ' Each byte becomes two uppercase hex digits. For example, bytes 0,128,146,1,2,3
            ' become "00.80.92.01.02.03", the same dotted form GetSysOidV1 produces.
            mac(i) = target(i).ToString("X2")
        Next

        Return String.Join(".", mac)
    End Function

    ''' <summary>
    ''' OpenAPI1.0からSysOID取得
    ''' </summary>
    ''' <param name="_DeviceManagementInfo">対象デバイス情報</param>
    ''' <param name="_Ssl">SSL通信可否</param>
    ''' <returns>True:SysOIDを取得に成功 / False:SysOIDを取得に失敗(デバイスに接続できない場合など)</returns>
    ''' <remarks></remarks>
    Private Function GetSysOidV1(ByVal _DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                 ByVal _Ssl As Boolean, _
                                 ByRef outOapPasswordMismatch As Boolean, ByRef outSysOid As String, ByRef outMac As String) As Boolean
        ' The outputs are cleared up front, so every False return starts from empty values and a
        ' False mismatch flag.
        outSysOid = ""
        outMac = ""
        outOapPasswordMismatch = False
        '通信ポート決定  
        Dim port As Integer = _DeviceManagementInfo.OpenApiInfo.Port

        ' SSL mode switches to OpenApiInfo.SslPort; otherwise the plain Port is used.
        If _Ssl Then
            port = _DeviceManagementInfo.OpenApiInfo.SslPort
        End If

        '対象機器と通信できるか？　OpenApiを利用
        Dim openApi As DRADEVIO.PSA.OpenAPI.OpenAPIController = _
            New DRADEVIO.PSA.OpenAPI.OpenAPIController(_DeviceManagementInfo.HostAddress, port, _
                                               Nothing, 0, 0, _
                                               _DeviceManagementInfo.OpenApiInfo.OpenApiUserName, _
                                               _DeviceManagementInfo.OpenApiInfo.OpenApiPassword, _
                                               _Ssl)
        '代入
        openApi.TimeOut = 30000
        openApi.RetryCount = 3
        openApi.CommunicationLibrary = DRADEVIO.PSA.OpenAPI.OpenAPIController.ComSelect.NSoftware
        openApi.UseProxy = False

        If _Ssl Then
            ' With SSL, the device certificate is fetched and then added to the controller before
            ' any request is made.
            Dim certificate As Security.Cryptography.X509Certificates.X509Certificate = openApi.GetCertificate()

            If certificate Is Nothing Then
                ' This returns False with the mismatch flag still False, so Execute shows no
                ' dialog for a missing certificate.
                Return False  'Certificate を取得されなかった場合、失敗として返し。
            End If

            openApi.AddCertificate(certificate)
        End If
        '機器情報を取得する
        Dim appReqGetDeviceInfo As DRADEVIO.PSA.OpenAPI.service.CAppReqGetDeviceInfo = New DRADEVIO.PSA.OpenAPI.service.CAppReqGetDeviceInfo()    'SysOID取得用
        Dim appResGetDeviceInfo As DRADEVIO.PSA.OpenAPI.service.CAppResGetDeviceInfo = New DRADEVIO.PSA.OpenAPI.service.CAppResGetDeviceInfo()
        ' The device's ProductID is what this path returns as the sysOID.
        appReqGetDeviceInfo.RequestItem = "ProductID"
        appResGetDeviceInfo = openApi.GetDeviceInfo(appReqGetDeviceInfo)
        ' A Nothing response is a failure. Only the PasswordMismatch error code sets the flag that
        ' makes Execute offer the settings dialog.
        If appResGetDeviceInfo Is Nothing Then
            'パスワードが間違っている場合
            If openApi.LastOpenApiError = DRADEVIO.PSA.OpenAPI.OpenAPICommon.CErrorDetails.OpenAPIErrorDetails.PasswordMismatch Then
                outOapPasswordMismatch = True
            End If
            Return False
        Else
            ' Set before the detail request. If that request fails, False is returned, and Execute
            ' ignores the outputs on False.
            outSysOid = appResGetDeviceInfo.ProductID
            'Macアドレス取得時
            Dim appReqGetDeviceInfoDetail As DRADEVIO.PSA.OpenAPI.service.CAppReqGetDeviceInfoDetail = New DRADEVIO.PSA.OpenAPI.service.CAppReqGetDeviceInfoDetail()
            Dim appResGetDeviceInfoDetail As DRADEVIO.PSA.OpenAPI.service.CAppResGetDeviceInfoDetail = New DRADEVIO.PSA.OpenAPI.service.CAppResGetDeviceInfoDetail()
            ' Requests the physical-interface section, from which the Ethernet MAC address is
            ' taken.
            appReqGetDeviceInfoDetail.RequestItem = "//Interface/Physical"
            appResGetDeviceInfoDetail = openApi.GetDeviceInfoDetail(appReqGetDeviceInfoDetail)
            If appResGetDeviceInfoDetail IsNot Nothing Then
                Dim mac As String = appResGetDeviceInfoDetail.InterfaceInformation.Physical.Ethernet.MacAddress
                ' Colons become dots, so "00:80:92:01:02:03" becomes "00.80.92.01.02.03", matching
                ' the MIB path's format.
                outMac = mac.Replace(":", ".")
            Else
                Return False
            End If
            Return True
        End If
    End Function

    ''' <summary>
    ''' OpenAPI2.0からSysOID取得
    ''' </summary>
    ''' <param name="_DeviceManagementInfo">対象デバイス情報</param>
    ''' <returns>True:SysOIDを取得に成功 / False:SysOIDを取得に失敗(デバイスに接続できない場合など)</returns>
    ''' <remarks></remarks>
    Private Function GetSysOidV2(ByVal _DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                 ByRef outOapPasswordMismatch As Boolean, ByRef outSysOID As String, ByRef outMAC As String) As Boolean
        Dim boolRet As Boolean
        outOapPasswordMismatch = False
        boolRet = False


        Return boolRet
    End Function

    ''' <summary>処理対象デバイス</summary>
    Public Property Device() As v2.DataObject.CDevice Implements IComExecutable.Device
        Get
            Return m_Device
        End Get
        Set(ByVal value As v2.DataObject.CDevice)
            m_Device = value
        End Set
    End Property


    ''' <summary>
    ''' Execute may replace the held object after the settings dialog is accepted. Read this
    ''' property after Execute, not a reference kept from before.
    ''' </summary>
    Public Property DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo Implements IComExecutable.DeviceManagementInfo
        Get
            Return m_DeviceManagementInfo
        End Get
        Set(ByVal value As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo)
            m_DeviceManagementInfo = value
        End Set
    End Property

    ''' <summary>
    ''' True only when one lookup stored both a MAC address and a sysOID.
    ''' </summary>
    Public ReadOnly Property ExecuteResult() As Boolean Implements IComExecutable.ExecuteResult
        Get
            Return m_ExecuteResult
        End Get
    End Property


    ''' <summary>
    ''' ログファイル名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LogFileName As String Implements IComExecutable.LogFileName
        Get
            ' Always empty.
            Return ""
        End Get
    End Property

    ''' <summary>処理一件完了後に通知するデリゲート</summary>
    Public Event NextProgress( _
    ByVal progressValue As Double) Implements IComExecutable.NextProgress

    ''' <summary>
    ''' progressSuspend and progressResume dereference m_Parent. The dialog shown on a password
    ''' mismatch is also owned by this form.
    ''' </summary>
    Public Property Parent() As System.Windows.Forms.Form Implements IComExecutable.Parent
        Get
            Return m_Parent
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            m_Parent = value
        End Set
    End Property

    ''' <summary>処理の一時停止通知デリゲート</summary>
    Public Event PauseProgress( _
            ByVal value As Boolean) Implements IComExecutable.PauseProgress

    ''' <summary>終了通知デリゲート</summary>
    Public Event TaskEnd() Implements IComExecutable.TaskEnd

    ''' <summary>実行処理を停止する</summary>
    Private Sub progressSuspend()

        ' Suspending raises PauseProgress with False; resuming raises it with True.
        RaiseEvent PauseProgress(False)

        ' Disables the parent while the modal settings dialog is shown, so it cannot be used until
        ' the dialog closes.
        m_Parent.Enabled = False
    End Sub

    ''' <summary>実行処理を再開する。</summary>
    Private Sub progressResume()

        ' The parent is re-enabled before listeners are told that progress resumes.
        m_Parent.Enabled = True

        RaiseEvent PauseProgress(True)

    End Sub

End Class
End Namespace
