' Stand-in for the maker's device-record classes (DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement):
' one record per managed device, its access permissions and load choices, and the record list
' that is kept in DeviceList.bin through CXmlUtility (XML serialization).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

    Public Class CAdminInfo
        Public Property Password As String = String.Empty
        Public Property SavePassword As Boolean
    End Class

    Public Class COpenApiInfo
        Public Property SSLOn As Boolean
        Public Property Port As Integer
        Public Property SslPort As Integer
        Public Property OpenApiUserName As String = String.Empty
        Public Property OpenApiPassword As String = String.Empty
        Public Property SaveOpenApiUserPassword As Boolean
        Public Property KMNetHttpdOpenAPiUri As String = String.Empty
        Public Property KMNetHttpdOpenAPiSslUri As String = String.Empty
        Public Property OpenApiVersionList As String = String.Empty

        Public Function Copy() As COpenApiInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    Public Class CSnmpInfo
        Public Property CommunityName As String = String.Empty
        Public Property SearchedV3 As Boolean
        Public Property UserName As String = String.Empty
        Public Property Port As Integer
    End Class

    Public Class CSuperRestoreInfo
        Public Property Enable As Boolean
        Public Property FileName As String = String.Empty
    End Class

    ''' <summary>Whether one device function may be used on a device with access limits.</summary>
    Public Class CAccessPermission
        Public Sub New()
        End Sub
        Public Sub New(ByVal func As EFunction, ByVal permission As Boolean)
            FunctionKind = func
            HavePermission = permission
        End Sub
        Public Property FunctionKind As EFunction
        Public Property HavePermission As Boolean
    End Class

    Public Class CAccessPermissionCollection
        Inherits List(Of CAccessPermission)

        ''' <summary>The entry of a function; a function with no entry is permitted.</summary>
        Public Function ItemByFunction(ByVal func As EFunction) As CAccessPermission
            For Each permission In Me
                If permission.FunctionKind = func Then Return permission
            Next
            Return New CAccessPermission(func, True)
        End Function
    End Class

    ''' <summary>What the editor loads for one function: whether, and from the device or from a file.</summary>
    Public Class CLoadConfig
        Public Sub New()
        End Sub
        Public Sub New(ByVal func As EFunction)
            FunctionKind = func
        End Sub
        Public Property FunctionKind As EFunction
        Public Property DoLoad As Boolean
        Public Property LoadOption As ELoadOption
        Public Property CanOperate As Boolean = True
        Public Property NoAccess As Boolean
        Public Property LastAccessDate As DateTime

        Public Function IsNoAccess() As Boolean
            Return NoAccess
        End Function
    End Class

    Public Class CLoadConfigCollection
        Inherits List(Of CLoadConfig)

        Public Function ItemByFunction(ByVal func As EFunction) As CLoadConfig
            For Each config In Me
                If config.FunctionKind = func Then Return config
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>The plug-in's record of one managed device.</summary>
    Public Class CDeviceManagementInfo
        Public Property DeviceKey As String = String.Empty
        Public Property KeyIndex As Integer
        Public Property MacAddress As String = String.Empty
        Public Property HostAddress As String = String.Empty
        Public Property GroupName As String = String.Empty
        Public Property RegisterName As String = String.Empty
        Public Property ModelName As String = String.Empty
        Public Property SysObjectId As String = String.Empty
        Public Property iOption As String = String.Empty
        Public Property SysName As String = String.Empty
        Public Property SysLocation As String = String.Empty
        Public Property FWVersion As String = String.Empty
        Public Property MarketArea As String = String.Empty
        Public Property LocalFileName As String = String.Empty
        Public Property ShowOnList As Boolean = True
        Public Property IsLocalFileManagement As Boolean
        Public Property AccessLimitOn As Boolean
        Public Property EditPassword As String = String.Empty
        Public Property IsSelected1 As Boolean
        Public Property IsSelected2 As Boolean
        Public Property AdminInfo As New CAdminInfo
        Public Property OpenApiInfo As New COpenApiInfo
        Public Property SnmpInfo As New CSnmpInfo
        Public Property SuperRestoreInfo As New CSuperRestoreInfo
        Public Property AccessPermissionList As New CAccessPermissionCollection
        Public Property LoadConfigList As New CLoadConfigCollection

        Public Shared Function CreateInstance() As CDeviceManagementInfo
            Return New CDeviceManagementInfo
        End Function

        ''' <summary>Gives the record the name of a data file that the folder does not hold yet.</summary>
        Public Sub SetLocalFileName(ByVal folder As String)
            LocalFileName = IO.Path.GetFileName(CCommonConst.GetDeviceLocalFileFullPath(folder))
        End Sub

        ''' <summary>Resets the permissions: every function permitted when allow is True, none otherwise.</summary>
        Public Sub InitAccessControl(ByVal allow As Boolean)
            AccessPermissionList.Clear()
            For Each func As EFunction In [Enum].GetValues(GetType(EFunction))
                If AccessPermissionList.Exists(Function(p) p.FunctionKind = func) Then Continue For
                AccessPermissionList.Add(New CAccessPermission(func, allow))
            Next
        End Sub

        ''' <summary>One load entry for each device function, in the order of their values (the bulk
        ''' actions look up BookConfig, BulkMaintenance, DateSetting, ...), each marked with what the
        ''' device plug-in can operate.</summary>
        Public Sub InitLoadConfig(ByVal plugin As AbstractDevicePlugin, ByVal sysOid As String)
            LoadConfigList.Clear()
            For Each func In [Enum].GetValues(GetType(EFunction)).Cast(Of EFunction)().Distinct()
                Dim config As New CLoadConfig(func)
                config.CanOperate = plugin Is Nothing OrElse plugin.CanOperateFunction(func, sysOid)
                config.NoAccess = AccessLimitOn AndAlso Not AccessPermissionList.ItemByFunction(func).HavePermission
                LoadConfigList.Add(config)
            Next
        End Sub

        Public Function CanOperate(ByVal func As EFunction) As Boolean
            Dim config = LoadConfigList.ItemByFunction(func)
            If config IsNot Nothing AndAlso Not config.CanOperate Then Return False
            Return Not AccessLimitOn OrElse AccessPermissionList.ItemByFunction(func).HavePermission
        End Function

        Public Function GetFunctionStatus(ByVal func As EFunction) As EFunctionState
            Dim config = LoadConfigList.ItemByFunction(func)
            If config IsNot Nothing AndAlso Not config.CanOperate Then Return EFunctionState.NotSupport
            If AccessLimitOn AndAlso Not AccessPermissionList.ItemByFunction(func).HavePermission Then Return EFunctionState.NotPermission
            Return EFunctionState.Enabled
        End Function

        Public Function IsLoadFunction(ByVal func As EFunction) As Boolean
            Dim config = LoadConfigList.ItemByFunction(func)
            Return config IsNot Nothing AndAlso config.DoLoad
        End Function

        ''' <summary>True when access limits are on and no function is permitted.</summary>
        Public Function IsNoAccess() As Boolean
            Return AccessLimitOn AndAlso Not AccessPermissionList.Exists(Function(p) p.HavePermission)
        End Function

        ''' <summary>True when at least one function can be loaded from the device.</summary>
        Public Function CanLoad() As Boolean
            Return LoadConfigList.Exists(Function(c) c.CanOperate AndAlso Not c.IsNoAccess())
        End Function

        Public Function Copy() As CDeviceManagementInfo
            Return CXmlUtility.Clone(Me)
        End Function
    End Class

    ''' <summary>The records of all managed devices, kept in one file.</summary>
    <XmlRoot("DeviceList")>
    Public Class CDeviceManagementInfoCollection
        Inherits List(Of CDeviceManagementInfo)

        Private m_FilePath As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal path As String)
            m_FilePath = path
        End Sub

        ''' <summary>Reads the list from the file; a missing or unreadable file gives an empty list.</summary>
        Public Shared Function CreateInstance(ByVal path As String, Optional ByVal create As Boolean = True) As CDeviceManagementInfoCollection
            Dim list As CDeviceManagementInfoCollection = Nothing
            If IO.File.Exists(path) Then
                Try
                    list = CType(CXmlUtility.LoadFromFile(path, New CDeviceManagementInfoCollection), CDeviceManagementInfoCollection)
                Catch ex As InvalidOperationException
                End Try
            End If
            If list Is Nothing Then list = New CDeviceManagementInfoCollection
            list.m_FilePath = path
            Return list
        End Function

        Public Function Save() As Boolean
            Return CXmlUtility.Save(m_FilePath, Me)
        End Function

        ''' <summary>Adds the record and returns its position. A record without a key index (0) gets the
        ''' next free one when 0 is taken. Reading the file goes through here too, so stored key
        ''' indexes are kept.</summary>
        Public Shadows Function Add(ByVal info As CDeviceManagementInfo) As Integer
            If info.KeyIndex = 0 AndAlso Exists(Function(i) i.KeyIndex = 0) Then info.KeyIndex = Me.Max(Function(i) i.KeyIndex) + 1
            MyBase.Add(info)
            Return Count - 1
        End Function

        ''' <summary>Replaces the record with the same key index.</summary>
        Public Sub Update(ByVal info As CDeviceManagementInfo)
            Dim index = FindIndex(Function(i) i.KeyIndex = info.KeyIndex)
            If index >= 0 Then Me(index) = info
        End Sub

        Public Function ItemByKeyIndex(ByVal keyIndex As Integer) As CDeviceManagementInfo
            Return Find(Function(i) i.KeyIndex = keyIndex)
        End Function

        ''' <summary>Removes the first record with the key index of the given one.</summary>
        Public Sub RemoveByKeyIndex(ByVal info As CDeviceManagementInfo)
            If info IsNot Nothing Then Remove(ItemByKeyIndex(info.KeyIndex))
        End Sub

        Public Sub ClearSelect1()
            For Each info In Me
                info.IsSelected1 = False
            Next
        End Sub

        Public Sub ClearSelect2()
            For Each info In Me
                info.IsSelected2 = False
            Next
        End Sub

        ''' <summary>Gives a record without a MAC address a placeholder that no record of the list has.</summary>
        Public Sub UpdateDummyMacAddress(ByVal info As CDeviceManagementInfo)
            If Not String.IsNullOrEmpty(info.MacAddress) Then Return
            Dim number As Integer = 0
            Do
                number += 1
                info.MacAddress = String.Format("00:00:00:00:{0:X2}:{1:X2}", (number >> 8) And &HFF, number And &HFF)
            Loop While Exists(Function(i) i IsNot info AndAlso i.MacAddress = info.MacAddress)
        End Sub

        ''' <summary>Equal when both hold the same records with the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim other = TryCast(obj, CDeviceManagementInfoCollection)
            Return other IsNot Nothing AndAlso CXmlUtility.ToXml(other) = CXmlUtility.ToXml(Me)
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return Count
        End Function

        Public Function Copy() As CDeviceManagementInfoCollection
            Dim result = CXmlUtility.Clone(Me)
            result.m_FilePath = m_FilePath
            Return result
        End Function
    End Class
End Namespace
