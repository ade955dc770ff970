' Holds the application's shared settings: fixed identifiers for plugins, actions, extensions,
' access limits and device-list properties, localized labels, and folder paths rooted in the
' startup folder or the per-user local application data folder. The path fields start as "{0}"
' templates. The shared constructor runs on first use of CConst and formats each of them, creates
' the local data and log folders, and seeds the Systemdata folder from the copy bundled under the
' plugin runtime folder. CopyDirectory performs that copy file by file and recurses into
' subfolders, while CCopyFunc runs the same copy on a BackgroundWorker. Small lookup functions
' turn status values and flags into localized labels.
Imports System.IO
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core
    ''' <summary>
    ''' Every member is Shared, Const or a nested enum, so callers use the class without creating an
    ''' instance.
    ''' </summary>
    Public Class CConst

#Region "Define"
        ''' <summary>
        ''' Members take the underlying values 0, 1 and 2 in declaration order.
        ''' </summary>
        Public Enum ErrorLvInfo
            I
            W
            E
        End Enum
        Public Const APP_NAME As String = "psa2"
        Public Const HELP_FILENAME As String = "AdminToolHelp.chm"
        ''' <summary>
        ''' Set by the shared constructor to the folder the executable started from; the plugin,
        ''' help and bundled-data paths are built on it.
        ''' </summary>
        Public Shared APP_PATH As String
        ''' <summary>
        ''' Each field below that contains "{0}" is a template until the shared constructor replaces
        ''' it with a full path; because that constructor finishes before any shared member is read,
        ''' callers only ever see the formatted value.
        ''' </summary>
        Public Shared DEVICE_DATA_FOLDER As String = "{0}\Systemdata\Data\"
        Public Shared APP_DATA_FOLDER As String = "{0}\DRADEVIO\PSDA\Data"
        Public Shared HELP_FOLDER As String = "{0}\Help"
        Public Shared LOG_FOLDER As String = "{0}\Log"
        Public Shared PLUGIN_PATH As String = "{0}\plugins\PSDA\runtime\plugins"
        Public Shared PLUGINS_PATH As String = "{0}\plugins\PSDA\runtime"
        ''' <summary>
        ''' Both are wildcard search patterns; "*Launcher.dll" matches a subset of what "*.dll"
        ''' matches, such as "XLauncher.dll".
        ''' </summary>
        Public Shared PLUGIN_DLL_NAME As String = "*.dll"
        Public Shared EXTLAUNCH_DLL_NAME As String = "*Launcher.dll"
        Public Shared GUI_DATA_PATH As String = "{0}\Systemdata\GuiData\"
        ''' <summary>
        ''' There is no separator before the file name because GUI_DATA_PATH, which fills the
        ''' placeholder, already ends with one.
        ''' </summary>
        Public Shared GUI_FORM_SETTING_PATH As String = "{0}AppGuiSetting.xml"
        Public Shared TEMPLATE_DATA_FILE_NAME As String = "{0}\Systemdata\Template\Template.xml"
        Public Shared APPOPTION_FILE_NAME As String = "{0}\Systemdata\AppOption.xml"
        Public Shared DEVICE_LIST_PATH As String = "{0}\Systemdata\Data\DeviceList.bin"
        Public Shared SYSTEM_FOLDER_NM As String = "{0}\Systemdata"
        Public Shared DATA_FOLDER_NM As String = "{0}\DRADEVIO"
        Public Shared PSDA_FOLDER_NM As String = "{0}\PSDA"
        Public Shared IP_FILTER_INI_COUNT As Integer = 5

        Public Const GROUP_MAX_COUNT As Integer = 100
        Public Const TEMPLATE_MAX_COUNT As Integer = 100
        Public Shared REGEXP_IP_ADDRESS As String = "^(\d|[01]?\d\d|2[0-4]\d|25[0-5])\." & _
                                                    "(\d|[01]?\d\d|2[0-4]\d|25[0-5])\." & _
                                                    "(\d|[01]?\d\d|2[0-4]\d|25[0-5])\." & _
                                                    "(\d|[01]?\d\d|2[0-4]\d|25[0-5])$"
        ''' <summary>
        ''' Stays empty until the shared constructor sets it to Application.ProductName.
        ''' </summary>
        Public Shared TITLE_MESSAGEBOX As String = ""
        '''' 入力チェックで使用する文字列
        Private Shared LABEL_ENABLE As String = CResourceUtility.GetResourceMessage("Const.LABEL_ENABLE")        '// Enabled
        Private Shared LABEL_NOTSUPPORT As String = CResourceUtility.GetResourceMessage("Const.LABEL_NOTSUPPORT")       ''// disabled
        Private Shared LABEL_NOTPERMISSION As String = CResourceUtility.GetResourceMessage("Const.LABEL_NOTPERMISSION")     ''// disabled
        Private Shared LABEL_SSL_ON As String = CResourceUtility.GetResourceMessage("Const.LABEL_SSL_ON")           ''//SSL ON
        Private Shared LABEL_SSL_OFF As String = CResourceUtility.GetResourceMessage("Const.LABEL_SSL_OFF")          '//SSL OFF
        Private Shared LABEL_SHOWLIST_ON As String = CResourceUtility.GetResourceMessage("Const.LABEL_SHOWLIST_ON")               '//Show
        Private Shared LABEL_SHOWLIST_OFF As String = CResourceUtility.GetResourceMessage("Const.LABEL_SHOWLIST_OFF")              '//Hide
        Public Shared LABEL_SELECT_ON As String = CResourceUtility.GetResourceMessage("Const.LABEL_SELECT_ON")             '//Enable
        Public Shared LABEL_SELECT_OFF As String = CResourceUtility.GetResourceMessage("Const.LABEL_SELECT_OFF")            '//Disable
        Public Shared LABEL_SELECT_REGISTERD As String = CResourceUtility.GetResourceMessage("Const.LABEL_SELECT_REGISTERD")        '//Manually Input IP Address
        Public Shared LABEL_SELECT_AUTOIP As String = CResourceUtility.GetResourceMessage("Const.LABEL_SELECT_AUTOIP")           '//Auto generated from device
        Public Shared LABEL_PERMISSION_YES As String = CResourceUtility.GetResourceMessage("Const.LABEL_PERMISSION_YES")          '// permit
        Public Shared LABEL_PERMISSION_NO As String = CResourceUtility.GetResourceMessage("Const.LABEL_PERMISSION_NO")           '// do not permit
        Public Shared LABEL_UPDATE As String = CResourceUtility.GetResourceMessage("Const.LABEL_UPDATE")                '//Overwrite Address
        Public Shared LABEL_DEFAULT As String = CResourceUtility.GetResourceMessage("Const.LABEL_DEFAULT")               '//User Defined
        Public Shared LABEL_DEFAULT_NAME As String = CResourceUtility.GetResourceMessage("Const.LABEL_DEFAULT_NAME")             '//Default Name
        Public Shared LABEL_AUTHMODE_NONE As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_NONE")            '//None
        Public Shared LABEL_AUTHMODE_TRACKPASSWORDONLY As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_TRACKPASSWORDONLY")      '//Track Password Only
        Public Shared LABEL_AUTHMODE_TRACKACCOUNT As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_TRACKACCOUNT")        '//Track Account(s)
        Public Shared LABEL_AUTHMODE_USERONLY As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_USERONLY")           '//User Only
        Public Shared LABEL_AUTHMODE_USERANDTRACK As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_USERANDTRACK")         '//User And Track
        Public Shared LABEL_AUTHMODE_ERROR As String = CResourceUtility.GetResourceMessage("Const.LABEL_AUTHMODE_ERROR")             '//Undefined
        Public Shared LABEL_WEEKLYTIMER_NOTLIMIT As String = CResourceUtility.GetResourceMessage("Const.LABEL_WEEKLYTIMER_NOTLIMIT")       ' Not Limit
#End Region

#Region "Enum"

#End Region

#Region "Plugin Information"
        ''' <summary>
        ''' Because these are Const, their values are compiled into any assembly that references
        ''' them, and changing one requires rebuilding those callers.
        ''' </summary>
        Public Const DEF_PLUGIN_ID As String = "pluginid"
        Public Const DEF_ACTION_ID As String = "actionid"
        Public Const DEF_EXTENSION_ID As String = "extensionid"
#End Region

#Region "Extension info"
        Public Const EXTENSIONID_TARGETDEVICEHOOK_AUTHandADDRESS = "istargetdevicehookextension_AuthandAddress"
        Public Const EXTENSIONID_TARGETDEVICEHOOK_ADMIN = "istargetdevicehookextension_Admin"
        Public Const EXTENSIONID_DEVICELIST_IMPORTS = "devicelistimportExtension"
#End Region

#Region "Action Define"
        Public Const ACTIONID_ADMIN As String = "Admin"
        Public Const ACTIONID_ADDRESS_USER As String = "AddressAndUser"
        Public Const ACTIONID_LOCALFILE_SETIN As String = "localfilesetting"
        Public Const ACTIONID_BULK_MENT_ADDRESS As String = "bulkmaintenanceaddress"
        Public Const ACTIONID_BULK_MENT_USER As String = "bulkmaintenanceuser"
        Public Const ACTIONID_BULK_MENT_TRACK As String = "bulkmaintenancetrack"
        Public Const ACTIONID_BULK_COPY As String = "bulkcopy"
        Public Const ACTIONID_OPTION_AUTH_ADDRESS As String = "optionsetting1"
        Public Const ACTIONID_OPTION_ADMIN As String = "optionsetting2"
        'For Option About
        Public Const ACTIONID_OPTION_ABOUT As String = "about"
        Public Const ACTIONID_DATETIME_SETTIN As String = "multidatetimesetting"
        Public Const ACTIONID_CONFIG_SETTIN As String = "bulkconfigsetting"
        Public Const ACTIONID_BULKROOTCERTIFICATE_SETTIN As String = "bulkrootcertificatesetting"
#End Region

#Region "Access Limit info"
        Public Const ACCESS_LIMIT_ID_USER As String = "PsdaCore.User"
        Public Const ACCESS_LIMIT_ID_ADDRESS As String = "PsdaCore.Address"
        Public Const ACCESS_LIMIT_ID_ADMIN As String = "PsdaCore.Admin"
#End Region

#Region "DeviceListプロパティ定数"
        ''' <summary>
        ''' These strings name device-list properties; as Const values they are copied into callers
        ''' at compile time.
        ''' </summary>
        Public Const DEF_KEY As String = "Key"
        Public Const DEF_MACADDRESS As String = "MacAddress"
        Public Const DEF_GROUPNAME As String = "GroupName"
        Public Const DEF_REGISTRATIONNAME As String = "RegistrationName"
        Public Const DEF_MODELNAME As String = "ModelName"
        Public Const DEF_HOSTADDRESS As String = "HostAddress"
        Public Const DEF_DNSHOSTNAME As String = "DnsHostName"
        Public Const DEF_SMBHOSTNAME As String = "SmbHostName"

        Public Const DEF_IPV4 As String = "IPv4"
        Public Const DEF_IPV6GLOBAL As String = "IPv6Global"
        Public Const DEF_IPV6LOCAL As String = "IPv6Local"

        Public Const DEF_SYSOBJECTID As String = "sysObjectID"
        Public Const DEF_IOPTION As String = "Ioption"
        Public Const DEF_SYSNAME As String = "sysName"
        Public Const DEF_SYSLOCATION As String = "sysLocation"
        Public Const DEF_FIRMWAREVERSION As String = "FirmwareVersion"

        Public Const DEF_ADMINISTRATORPASSWORD As String = "AdministratorPassword"
        Public Const DEF_ISADMINPASSWORDSAVED As String = "IsAdminPasswordSaved"

        Public Const DEF_CLASS_OPENAPI As String = "OpenAPI"
        Public Const DEF_SSLON As String = "SslOn"
        Public Const DEF_OPENAPIPORT As String = "OpenApiPort"
        Public Const DEF_OPENAPISSLPORT As String = "OpenApiSslPort"
        Public Const DEF_OPENAPILOGINNAME As String = "OpenApiLoginName"
        Public Const DEF_OPENAPIPASSWORD As String = "OpenApiPassword"
        Public Const DEF_ISOPENAPIPASSWORDSAVED As String = "IsOpenApiPasswordSaved"
        Public Const DEF_OPENAPIURI As String = "OpenApiUri"
        Public Const DEF_OPENAPISSLURI As String = "OpenApiSslUri"
        Public Const DEF_OPENAPIVERSIONLIST As String = "OpenApiVersionList"

        Public Const DEF_CLASS_SNMP As String = "SNMP"
        Public Const DEF_SNMPREADCOMMUNITYNAME As String = "SnmpReadCommunityName"
        Public Const DEF_ISSEARCHEDSNMPV3 As String = "IsSearchedSnmpV3"
        Public Const DEF_SNMPUDPPORT As String = "SnmpUdpPort"
        Public Const DEF_SNMPV3DISCOVERYUSERNAME As String = "SnmpV3DiscoveryUserName"
        Public Const DEF_SNMPV3CONTEXTNAME As String = "SnmpV3ContextName"
        Public Const DEF_SNMPV3UDPPORT As String = "SnmpV3UdpPort"

        Public Const DEF_ISLOCALFILEMANAGEMENT As String = "IsLocalFileManagement"

        Public Const DEF_ISACCESSLIMITENABLE As String = "IsAccessLimitEnable"
        Public Const DEF_ACCESSLIMITPASSWORD As String = "AccessLimitPassword"
        Public Const DEF_ACCESSLIMITTARGETLIST As String = "AccessLimitTargetList"

        Public Const DEF_TCPSOCKETPORT As String = "TcpSocketPort"
        Public Const DEF_TCPSOCKETSSLPORT As String = "TcpSocketSslPort"
        Public Const DEF_ISTCPSOCKETSSL As String = "IsTcpSocketSsl"

        Public Const DEF_REGISTRATIONDATETIME As String = "RegistrationDateTime"
        Public Const DEF_VISIBLE As String = "Visible"
        Public Const DEF_START_DATE_TIME As String = "StartDatetime"
        Public Const DEF_END_DATE_TIME As String = "EndDatetime"
        Public Const DEF_STATUS As String = "Status"
        Public Const DEF_DESCRIPTION1 As String = "Description1"
        Public Const DEF_DESCRIPTION2 As String = "Description2"

#End Region

#Region "Shared Method"
        ''' <summary>
        ''' 機能状態を取得する
        ''' </summary>
        Public Shared Function GetFunctionStateLabel(_functionStatus As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunctionState) As String
            ' Any state other than the three listed, including values added to the enum later,
            ' falls through to the empty string.
            Select Case _functionStatus
                Case DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunctionState.Enabled
                    Return LABEL_ENABLE
                Case DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunctionState.NotPermission
                    Return LABEL_NOTPERMISSION
                Case DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunctionState.NotSupport
                    Return LABEL_NOTSUPPORT
            End Select
            ' Callers must handle "" as the result for an unrecognized state.
            Return ""
        End Function

        ''' <summary>
        ''' Ssl ON/OFF を取得する
        ''' </summary>
        Public Shared Function GetSslOnOffLabel(bolOnOff As Boolean) As String
            If bolOnOff Then
                Return LABEL_SSL_ON
            Else
                Return LABEL_SSL_OFF
            End If

        End Function

        ''' <summary>
        ''' デバイスIPリストON/OFF を取得する
        ''' </summary>
        Public Shared Function GetShowListOnOffLabel(bolOnOff As Boolean) As String

            If bolOnOff Then
                Return LABEL_SHOWLIST_ON
            Else
                Return LABEL_SHOWLIST_OFF
            End If

        End Function
        ''' <summary>
        ''' 許可／禁止を取得する
        ''' </summary>
        ''' <param name="permission">TRUE 許可／FALSE 禁止</param>
        Public Shared Function GetPermissionLabel(permission As Boolean) As String
            ' Any False value yields the "do not permit" label; no third state exists.
            If permission Then
                Return LABEL_PERMISSION_YES
            End If
            Return LABEL_PERMISSION_NO

        End Function


#End Region

        ''' <summary>
        ''' Runs once, on first use of CConst. Every path field below is a "{0}" template
        ''' overwritten in place with its formatted value, so each one must be formatted exactly
        ''' once. Fields that build on another field must be formatted after that field. With
        ''' LocalApplicationData = L, the data folder is L\DRADEVIO\PSDA, app data is
        ''' L\DRADEVIO\PSDA\Data, and the log folder is L\DRADEVIO\PSDA\Data\Log.
        ''' </summary>
        Shared Sub New()
            ' This constructor body runs after all shared field initializers, including the
            ' resource lookups above, so every template still holds "{0}" at this point.
            APP_PATH = Application.StartupPath
            ' If a directory call in this constructor throws, the runtime wraps the error in a
            ' TypeInitializationException, and CConst cannot be used for the rest of the process.
            Dim systemDataFolder As String = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
            Dim folder As String = ""
            Dim dataFolder As String = ""
            ' L\DRADEVIO is created first, and then L\DRADEVIO\PSDA inside it.
            folder = String.Format(DATA_FOLDER_NM, systemDataFolder)
            If Not System.IO.Directory.Exists(folder) Then
                System.IO.Directory.CreateDirectory(folder)
            End If

            folder = String.Format(PSDA_FOLDER_NM, folder)
            If Not System.IO.Directory.Exists(folder) Then
                System.IO.Directory.CreateDirectory(folder)
            End If
            ' L\DRADEVIO\PSDA becomes the base for Systemdata and every data file path below.
            dataFolder = folder

            ' This resolves to the same path as dataFolder\Data because the template repeats the
            ' DRADEVIO\PSDA part.
            folder = String.Format(APP_DATA_FOLDER, systemDataFolder)
            If Not System.IO.Directory.Exists(folder) Then
                System.IO.Directory.CreateDirectory(folder)
            End If
            ' The field still holds its template here, so formatting it again yields the same path
            ' that was created just above.
            APP_DATA_FOLDER = String.Format(APP_DATA_FOLDER, systemDataFolder)
            ' With the executable in S, this gives S\plugins\PSDA\runtime, and PLUGIN_PATH gives
            ' S\plugins\PSDA\runtime\plugins.
            PLUGINS_PATH = String.Format(PLUGINS_PATH, APP_PATH)
            PLUGIN_PATH = String.Format(PLUGIN_PATH, APP_PATH)

            ' HELP_FOLDER must be formatted after PLUGINS_PATH, which it uses, and so resolves to
            ' S\plugins\PSDA\runtime\Help.
            HELP_FOLDER = String.Format(HELP_FOLDER, PLUGINS_PATH)
            LOG_FOLDER = String.Format(LOG_FOLDER, APP_DATA_FOLDER)
            If System.IO.Directory.Exists(LOG_FOLDER) = False Then
                System.IO.Directory.CreateDirectory(LOG_FOLDER)
            End If

            ' This line must stay before the next one: it reads the SYSTEM_FOLDER_NM template to
            ' build the bundled source S\plugins\PSDA\runtime\Systemdata, and after the field is
            ' overwritten, String.Format would return it unchanged.
            Dim dataSourceSYSTEM_FOLDER_NM As String = String.Format(SYSTEM_FOLDER_NM, PLUGINS_PATH)
            SYSTEM_FOLDER_NM = String.Format(SYSTEM_FOLDER_NM, dataFolder)
            ' Bundled system data is copied only when the Systemdata folder does not exist yet;
            ' chkFolder fills in files missing later.
            If System.IO.Directory.Exists(SYSTEM_FOLDER_NM) = False Then
                ' Because the folder is created here first, CopyDirectory finds the destination
                ' already present and does not copy the source folder's attributes onto it,
                ' although its subfolders still receive theirs.
                System.IO.Directory.CreateDirectory(SYSTEM_FOLDER_NM)
                ' The copy runs on this thread, so files under Systemdata are present once this
                ' constructor returns.
                If System.IO.Directory.Exists(dataSourceSYSTEM_FOLDER_NM) Then
                    CopyDirectory(dataSourceSYSTEM_FOLDER_NM, SYSTEM_FOLDER_NM)
                End If
            End If

            ' Starting from L\DRADEVIO\PSDA, this gives L\DRADEVIO\PSDA\Systemdata\Data\ with a
            ' trailing separator, and DEVICE_LIST_PATH below resolves to the DeviceList.bin file
            ' in that folder.
            DEVICE_DATA_FOLDER = String.Format(DEVICE_DATA_FOLDER, dataFolder)
            GUI_DATA_PATH = String.Format(GUI_DATA_PATH, dataFolder)
            ' This must follow GUI_DATA_PATH and yields
            ' L\DRADEVIO\PSDA\Systemdata\GuiData\AppGuiSetting.xml.
            GUI_FORM_SETTING_PATH = String.Format(GUI_FORM_SETTING_PATH, GUI_DATA_PATH)
            TEMPLATE_DATA_FILE_NAME = String.Format(TEMPLATE_DATA_FILE_NAME, dataFolder)
            APPOPTION_FILE_NAME = String.Format(APPOPTION_FILE_NAME, dataFolder)
            DEVICE_LIST_PATH = String.Format(DEVICE_LIST_PATH, dataFolder)
            ' Runs last, so TITLE_MESSAGEBOX stays empty only while the class is still
            ' initializing.
            TITLE_MESSAGEBOX = Application.ProductName

        End Sub
        ''' <summary>
        ''' Copies the files of sourceDirName into destDirName and, unless isRecursive is False,
        ''' repeats this for every subfolder. A destination file newer than its source is kept. Each
        ''' copied file has ReadOnly cleared, so later saves to it can succeed.
        ''' </summary>
        Public Shared Sub CopyDirectory(ByVal sourceDirName As String, ByVal destDirName As String, _
                                        Optional ByVal isRecursive As Boolean = True)


            ' フォルダ作成
            If Not System.IO.Directory.Exists(destDirName) Then
                ' フォルダ作成時の属性をソースからコピー
                System.IO.Directory.CreateDirectory(destDirName)
                ' The new folder takes the source folder's attributes with ReadOnly removed.
                System.IO.File.SetAttributes(destDirName, System.IO.File.GetAttributes(sourceDirName) And Not IO.FileAttributes.ReadOnly)
            End If

            ' A trailing separator is ensured so that file and folder names can be appended by
            ' concatenation: "C:\X" becomes "C:\X\", and "C:\S\a.xml" is copied to "C:\X\a.xml".
            If destDirName(destDirName.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                destDirName = destDirName & System.IO.Path.DirectorySeparatorChar
            End If

            ' ファイル
            Dim files As String() = System.IO.Directory.GetFiles(sourceDirName)
            Dim copyDestFilename As String = ""
            Dim attr As System.IO.FileAttributes = System.IO.FileAttributes.Normal

            ' Each file is inside its own Try, so a file that cannot be read or written is skipped
            ' and the loop goes on with the rest; the caller is not told.
            For Each owner As String In files
                Try
                    copyDestFilename = destDirName & System.IO.Path.GetFileName(owner)

                    ' ファイルが存在する場合はよく更新日付を調べ
                    ' 新しい場合はコピーしないようにする
                    If System.IO.File.Exists(copyDestFilename) Then
                        Dim ownerUpDt As DateTime = System.IO.File.GetLastWriteTime(owner)
                        Dim copDestUpDt As DateTime = System.IO.File.GetLastWriteTime(copyDestFilename)
                        ' The comparison is strict: with the source at 10:00, a destination
                        ' written at 10:05 is kept, but one written at 10:00 or earlier is
                        ' overwritten.
                        If copDestUpDt > ownerUpDt Then
                            Continue For
                        End If
                    End If

                    ' The overwrite flag is needed because the destination may exist when it is
                    ' not newer than the source.
                    System.IO.File.Copy(owner, copyDestFilename, True)

                    ' 読み取り専用のとき解除する
                    attr = System.IO.File.GetAttributes(copyDestFilename)
                    ' Only the ReadOnly bit is cleared; Hidden, System and any other bits copied
                    ' from the source remain.
                    attr = attr And Not IO.FileAttributes.ReadOnly
                    System.IO.File.SetAttributes(copyDestFilename, attr)
                Catch ex As Exception

                End Try

            Next

            ' ディレクトリ
            If isRecursive Then

                ' The recursive call omits isRecursive, so it takes the default True; recursion is
                ' reached only when isRecursive is already True.
                Dim childDirectories As String() = System.IO.Directory.GetDirectories(sourceDirName)
                For Each childDirectry As String In childDirectories
                    ' Each subfolder keeps its name under the destination, so S\Template is copied
                    ' to X\Template.
                    CopyDirectory(childDirectry, destDirName & System.IO.Path.GetFileName(childDirectry))
                Next

            End If

        End Sub

    End Class

    ''' <summary>
    ''' Runs CopyDirectory off the calling thread.
    ''' </summary>
    Friend Class CCopyFunc
        Public Sub CopyDirectoryEx(ByVal sourceDirName As String, ByVal destDirName As String)
            ' No completion or progress handler is attached, so the caller gets no notice of when
            ' the copy ends.
            Dim cpyDir As New System.ComponentModel.BackgroundWorker()
            AddHandler cpyDir.DoWork, AddressOf GetBG_DoWork
            ' The order matters: GetBG_DoWork reads the source at index 0 and the destination at
            ' index 1.
            Dim arguments As New ArrayList()
            arguments.Add(sourceDirName)
            arguments.Add(destDirName)
            ' Returns at once; the destination may be incomplete while the worker is still
            ' copying.
            cpyDir.RunWorkerAsync(arguments)
        End Sub

        Private Sub GetBG_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
            Dim arguments As ArrayList = DirectCast(e.Argument, ArrayList)
            ' Always copies recursively, because the optional isRecursive is left at its default
            ' of True.
            DRADEVIO.bt.psa.v4.Core.CConst.CopyDirectory(CType(arguments(0), String), CType(arguments(1), String))
        End Sub

    End Class
End Namespace
