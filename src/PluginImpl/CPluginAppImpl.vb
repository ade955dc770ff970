' Implements the plugin entry point that the host calls to confirm a device selection, hand out
' actions, hooks and a device import hook, and keep a persisted CDeviceManagementInfoCollection
' (stored at CConst.DEVICE_LIST_PATH) in step with the host's device beans. ConfirmSelectedDevice
' and GetAction each rebuild and save that collection through MakeDeviceManagementInfo, which
' drops entries for vanished devices and refreshes or adds one entry per bean through
' CreateDeviceManageInfoPlugin. ConfirmSelectedDevice sets the super-restore flag and target key,
' which GetAction then reads to narrow its selection. GetAction loads a device plugin per selected
' device, wires that plugin's events back into this instance, and records each open per-device
' window in m_LodingHashTbl. Any non-empty count in that table makes every bulk action be
' constructed with False. The chkFolder overloads seed the user data, GUI and template folders
' from the Systemdata tree under CConst.PLUGINS_PATH before actions run.
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface
Imports DRADEVIO.bt.psda.Core.DataContainer
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.pluginAction.PluginImpl
Imports DRADEVIO.bt.psa.v2.Library
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Transfer
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psa.v4.Core.Main
Imports DRADEVIO.bt.psa.v4.Core.Plugin
Imports DRADEVIO.bt.psa.v4.UI

Namespace PluginImpl
Public Class CPluginAppImpl
    Implements IPlugin


#Region "Members"

    ''' <summary>
    ''' Context bean received in Init; the only value read from it here is "pluginid".
    ''' </summary>
    Private m_AppContext As Bean
    Private m_PluginID As String = ""
    ''' <summary>
    ''' Device beans from the most recent ConfirmSelectedDevice or GetAction call; getDeviceBean
    ''' searches this list by "Key", so it must be assigned before any lookup.
    ''' </summary>
    Private m_DeviceList As List(Of Bean)
    ''' <summary>
    ''' Keys of the selected devices; it holds the same collection object the caller passed in, so
    ''' GetAction's Clear and Add on it change that caller-held collection too.
    ''' </summary>
    Private m_SelectedList As Specialized.StringCollection
    ''' <summary>
    ''' Maps MacAddress concatenated with HostAddress to the device bean; built by
    ''' createDeviceKeyList in GetAction and handed to the bulk actions.
    ''' </summary>
    Private m_DeviceKeyList As Hashtable
    Public m_DeviceManagementInfoCollection As CDeviceManagementInfoCollection
    Public m_DeviceManagementInfo As CDeviceManagementInfo
    Public m_DeviceHushList As Hashtable

    ''' <summary>
    ''' DeviceKey written by HaveSuperRestore; it is only meaningful while m_EnableSuperRestore is
    ''' True, because HaveSuperRestore may leave an unselected device's key here when it returns
    ''' False.
    ''' </summary>
    Private m_SuperRestoreTargetKey As String
    ''' <summary>
    ''' True only after a ConfirmSelectedDevice call for "AddressAndUser" that found a selected
    ''' device with super restore enabled; GetAction uses it to reduce the selection to that one
    ''' device.
    ''' </summary>
    Private m_EnableSuperRestore As Boolean
    Private disposedValue As Boolean = False    ' 重複する呼び出しを検出するには

    ''' <summary>
    ''' These host and SNMP fields keep their declared defaults; the read-only properties further
    ''' down return them as they are.
    ''' </summary>
    Private myDnsHostName As String = ""
    Private mySmbHostName As String = ""
    Private myIPv4 As String = "0.0.0.0"
    Private myIPv6Global As String = "::"
    Private myIPv6Local As String = "::"
    Private mySnmpUdpPort As Integer = 161
    Private mySnmpV3UdpPort As Integer = 161
    Private mySnmpV3ContextName As String = ""
    ''' <summary>
    ''' Reset to 0 in Init and GetAction and passed by value, so the methods it is passed to cannot
    ''' change it here.
    ''' </summary>
    Private myKeyIndex As Integer = 0
    ''' <summary>
    ''' Single slot shared by every device plugin wired up in GetAction, so data one plugin hands to
    ''' OnAddClipboard is what any other plugin receives from OnGetClipborad.
    ''' </summary>
    Private m_ClipData As CDragData
    ''' <summary>
    ''' Open per-device windows, keyed by device Key concatenated with actionID and valued with MAC
    ''' concatenated with host address; GetAction adds entries, OnClosePlugin removes them.
    ''' </summary>
    Private m_LodingHashTbl As Hashtable

    Public Sub New()
        ' The CreateInstance result on the next line replaces this object, so the collection kept
        ' is the one CreateInstance returns.
        m_DeviceManagementInfoCollection = New CDeviceManagementInfoCollection(CConst.DEVICE_LIST_PATH)
        m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, False)
        m_LodingHashTbl = New Hashtable
        ' Errors from the GUI setting initialisation are swallowed so that constructing the plugin
        ' does not fail on them; chkFolder runs the same two calls again when the form settings
        ' file is missing.
        Try
            Dim mainDevice As New DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList
            mainDevice.initAppGuiSetting()
            Dim MainDeviceMangement As New DRADEVIO.bt.psa.v4.Core.DeviceManagement.FDeviceManagementMain
            MainDeviceMangement.initAppGuiSettingDeviceList()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if no device plugin can be loaded for a selected device or if the user cancels
    ''' a load dialog, and True otherwise. Before any dialog it rebuilds and saves the collection,
    ''' checks every selection, decides on super restore, and writes the load flags that the dialogs
    ''' show.
    ''' </summary>
    Public Function ConfirmSelectedDevice(ByVal extensionID As String, ByVal actionID As String, ByVal DeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean), ByVal SelectedDeviceList As System.Collections.Specialized.StringCollection) As Boolean Implements IPlugin.ConfirmSelectedDevice
        Dim dc_Bean As Bean
        Dim pluginInst As AbstractDevicePlugin = Nothing
        Dim deviceInfo As CDeviceManagementInfo = Nothing
        Dim sKey As String
        Dim devsysid As String
        Dim changesysoid As String

        m_DeviceList = DeviceList
        m_SelectedList = SelectedDeviceList
        m_SuperRestoreTargetKey = ""

        '対象機器を管理するクラスを作成
        m_DeviceManagementInfoCollection = MakeDeviceManagementInfo(myKeyIndex, DeviceList)
        ' Saving right after the rebuild means the synchronised collection is on disk even if the
        ' method returns False further down.
        m_DeviceManagementInfoCollection.Save()

        '保存されているload情報を選択したデバイスにセットする


        For Each sKey In m_SelectedList
            '選択されたデバイスのを探す
            dc_Bean = getDeviceBean(sKey)
            ' MakeDeviceManagementInfo above has just created or refreshed an entry for each bean,
            ' which this lookup relies on; a Nothing result would be dereferenced on the next
            ' line.
            deviceInfo = SelectedDevicePAI(dc_Bean.GetValueAsString("MacAddress"), dc_Bean.GetValueAsString("HostAddress"), dc_Bean.GetValueAsString("Key"))
            devsysid = dc_Bean.GetValueAsString("sysObjectID")

            ' Only network-managed devices get their sysObjectID rewritten; a failure in the
            ' rewrite is ignored, so the bean's own sysObjectID is used in that case.
            If deviceInfo.IsLocalFileManagement = False Then
                Try '例外処理を追加
                    ' SNMPコンテキストの指定がある場合の対応
                    changesysoid = CUtilityForZeus5.ChangeSysOIDForZeus5_2nd(deviceInfo, dc_Bean.GetValueAsString("SnmpV3ContextName"), devsysid)
                    ' In Visual Basic a string compared with Nothing treats Nothing as an empty
                    ' string, so both a null and an empty result keep the original id.
                    If changesysoid <> Nothing Then
                        devsysid = changesysoid
                    End If
                Catch ex As Exception
                End Try
            End If

            ' A Nothing result means no plugin exists for this sysObjectID and option, and the
            ' whole confirmation fails; devices checked before this one have already been updated
            ' and saved.
            pluginInst = CPluginControl.GetPlugin(deviceInfo, devsysid, dc_Bean.GetValueAsString("Ioption"), False, False)
            If pluginInst Is Nothing Then
                ConfirmSelectedDevice = False
                Exit Function
            End If

            m_DeviceManagementInfoCollection.Update(deviceInfo)

            m_DeviceManagementInfoCollection.Save()
        Next

        ' AndAlso keeps HaveSuperRestore from running for other actions. When it returns True it
        ' has, through its ByRef arguments, replaced deviceInfo with the super-restore entry and
        ' set the target key.
        If actionID.Equals("AddressAndUser") AndAlso HaveSuperRestore(m_DeviceManagementInfoCollection, m_SelectedList, deviceInfo, m_SuperRestoreTargetKey) Then
            m_EnableSuperRestore = True
        Else
            m_EnableSuperRestore = False
        End If

        'loadする場合スーパーリストア実行するかを問う
        If m_EnableSuperRestore Then
            ' The warning is called as a statement, so any value it returns is ignored and the
            ' flow always goes on to mark the target for loading.
            CMessageBox.SuperRestorWarning(deviceInfo.RegisterName, deviceInfo.HostAddress, deviceInfo.ModelName, "SuperRestoreWaning")
            Dim index As Integer = m_SelectedList.IndexOf(m_SuperRestoreTargetKey)

            dc_Bean = getDeviceBean(m_SelectedList(index))
            ' With "AddressAndUser" the target's Address and User entries get DoLoad True and its
            ' Admin entry False; see SetLoadConfig.
            SetLoadConfig(deviceInfo, actionID)
            m_DeviceManagementInfoCollection.Update(deviceInfo)

            m_DeviceManagementInfoCollection.Save()
        ElseIf actionID.Equals("AddressAndUser") OrElse actionID.Equals("Admin") Then
            ' Exactly one selected device gets a single-device confirmation dialog; two or more
            ' use the multi-device dialog and no per-device dialog.
            If m_SelectedList.Count = 1 Then

                '１件のloadは確認ダイアログ有
                '２件以上は確認ダイアログ無し
                Dim loadConfigirm As New LoadDeviceConfirmDialog
                loadConfigirm.DeviceManagementInfo = getDeviceBean(m_SelectedList(0))

                dc_Bean = getDeviceBean(m_SelectedList(0))
                deviceInfo = SelectedDevicePAI(dc_Bean.GetValueAsString("MacAddress"), dc_Bean.GetValueAsString("HostAddress"), dc_Bean.GetValueAsString("Key"))


                ' The load flags are set before the dialog receives the info, so the dialog opens
                ' with them. On Cancel these flag changes remain in the in-memory collection entry
                ' but are not saved.
                SetLoadConfig(deviceInfo, actionID)
                loadConfigirm.DeviceManagement = deviceInfo
                loadConfigirm.FunctionName = actionID

                If loadConfigirm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    'キャンセルが押された場合は処理を中止する
                    Return False
                End If

                ' The dialog's DeviceManagement value, which may have been changed in the dialog,
                ' is what gets written back and saved.
                deviceInfo = loadConfigirm.DeviceManagement
                m_DeviceManagementInfoCollection.Update(deviceInfo)

                m_DeviceManagementInfoCollection.Save()
            Else

                '複数台でLoadMultiDeviceConfirmDialogを表示
                Dim loadConfigirm As New LoadMultiDeviceConfirmDialog
                ' Beans come back in selection order; a key with no matching bean adds a Nothing
                ' entry to the list.
                loadConfigirm.DeviceList = getDeviceBean(m_SelectedList)

                For Each sKey In m_SelectedList

                    dc_Bean = getDeviceBean(sKey)
                    deviceInfo = SelectedDevicePAI(dc_Bean.GetValueAsString("MacAddress"), dc_Bean.GetValueAsString("HostAddress"), dc_Bean.GetValueAsString("Key"))

                    ' In this branch the flags for every selected device are written and saved
                    ' before the dialog opens, so they stay saved even if the user cancels.
                    SetLoadConfig(deviceInfo, actionID)
                    m_DeviceManagementInfoCollection.Update(deviceInfo)
                Next
                m_DeviceManagementInfoCollection.Save()
                loadConfigirm.DeviceInfoCollection = m_DeviceManagementInfoCollection

                If loadConfigirm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    'キャンセルが押された場合は処理を中止する
                    Return False
                End If
                ' The dialog's collection replaces the member collection as a whole, and that is
                ' what gets saved.
                m_DeviceManagementInfoCollection = loadConfigirm.DeviceInfoCollection
                m_DeviceManagementInfoCollection.Save()
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns the actions for actionID, an empty list when it matches none, or Nothing when a
    ''' device plugin cannot be loaded for a per-device action. Bulk actions take the whole
    ''' collection; "AddressAndUser" and "Admin" produce one device window per selected device.
    ''' </summary>
    Public Function GetAction(ByVal extensionID As String, ByVal actionID As String, ByVal DeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean), ByVal SelectedDeviceList As System.Collections.Specialized.StringCollection) As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface.IAction) Implements IPlugin.GetAction
        Dim actionList As New List(Of IAction)

        Dim dc_Bean As Bean
        Dim deviceInfo As CDeviceManagementInfo


        ' Default data folders are seeded before the collection is rebuilt, because building
        ' entries loads device plugins and assigns local data files inside those folders.
        chkFolder()

        myKeyIndex = 0
        m_DeviceManagementInfoCollection = MakeDeviceManagementInfo(myKeyIndex, DeviceList)
        m_DeviceManagementInfoCollection.Save()
        ' Hashtable.Add throws on a duplicate key, so two beans with the same MAC and host address
        ' make this call, and GetAction, fail.
        m_DeviceKeyList = createDeviceKeyList(DeviceList)


        '複数台同時処理
        If actionID.Equals("bulkmaintenanceaddress") OrElse
            actionID.Equals("bulkmaintenanceuser") OrElse
            actionID.Equals("bulkmaintenancetrack") Then

            ' Copies the default Define and DisableCombination subfolders named "Bulkmaintenance"
            ' into the user data folder; see the chkFolder overload that takes a path.
            chkFolder("Bulkmaintenance")

            Dim aInst As CBulkMaintenanceAction

            ' Any per-device window still recorded in m_LodingHashTbl makes the action be
            ' constructed with False. For example, with one "AddressAndUser" window open the count
            ' is 1, so the bulk action gets False.
            If m_LodingHashTbl.Count > 0 Then
                aInst = New CBulkMaintenanceAction(False)
            Else
                aInst = New CBulkMaintenanceAction(True)
            End If

            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            aInst.DeviceKeyList = m_DeviceKeyList
            actionList.Add(aInst)

        End If

        ' Each action test is a separate If rather than ElseIf, but the action IDs are distinct
        ' strings, so at most one block adds actions for a given call.
        If actionID.Equals("localfilesetting") Then
            Dim aInst As CLocalFileSettingAction
            If m_LodingHashTbl.Count > 0 Then
                aInst = New CLocalFileSettingAction(False)
            Else
                aInst = New CLocalFileSettingAction(True)
            End If

            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            actionList.Add(aInst)
        End If

        If actionID.Equals("bulkcopy") Then
            Dim aInst As CBulkCopyAction
            If m_LodingHashTbl.Count > 0 Then
                aInst = New CBulkCopyAction(False)
            Else
                aInst = New CBulkCopyAction(True)
            End If

            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            aInst.DeviceKeyList = m_DeviceKeyList
            actionList.Add(aInst)

        End If

        If actionID.Equals("multidatetimesetting") Then
            Dim aInst As CMultiDateSetting
            If m_LodingHashTbl.Count > 0 Then
                aInst = New CMultiDateSetting(False)
            Else
                aInst = New CMultiDateSetting(True)
            End If
            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            aInst.DeviceKeyList = m_DeviceKeyList
            aInst.DeviceList = DeviceList
            actionList.Add(aInst)

        End If
        If actionID.Equals("bulkrootcertificatesetting") Then
            Dim aInst As CBulkRootCertificateSetting
            If (m_LodingHashTbl.Count > 0) Then
                aInst = New CBulkRootCertificateSetting(False)
            Else
                aInst = New CBulkRootCertificateSetting(True)
            End If
            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            aInst.DeviceKeyList = m_DeviceKeyList
            aInst.DeviceList = DeviceList
            actionList.Add(aInst)

        End If
        If actionID.Equals("bulkconfigsetting") Then
            Dim aInst As CBulkConfigFile
            If m_LodingHashTbl.Count > 0 Then
                aInst = New CBulkConfigFile(False)
            Else
                aInst = New CBulkConfigFile(True)
            End If

            aInst.DeviceManagementInfoList = m_DeviceManagementInfoCollection
            aInst.DeviceKeyList = m_DeviceKeyList
            aInst.DeviceList = DeviceList
            actionList.Add(aInst)

        End If
        ' Option and about actions are built without any device data.
        If actionID.Equals("optionsetting1") OrElse actionID.Equals("optionsetting2") OrElse actionID.Equals("about") Then

            Dim aInst As COptionSettingAction
            aInst = New COptionSettingAction()
            actionList.Add(aInst)
        End If

        If actionID.Equals("AddressAndUser") OrElse actionID.Equals("Admin") Then

            '２台以上が選択された場合
            Dim pluginInst_Admin As DRADEVIO.bt.psda.pluginAction.PluginImpl.pluginAction = Nothing
            Dim bIsSINGLE As Boolean = True
            Dim sHostAddress As String = ""
            Dim sMac As String = ""
            Dim sKey As String = ""
            Dim sIoption As String = ""
            Dim devsysid As String = ""
            Dim sSelectedKey As String
            Dim changesysoid As String
            Dim addedKeys As New List(Of String)

            ' The selection shrinks to the super-restore target only if ConfirmSelectedDevice
            ' enabled it and this call's selection still holds that key. For example, selecting A,
            ' B and C with B enabled yields a single window, for B.
            If m_EnableSuperRestore AndAlso SelectedDeviceList.Contains(m_SuperRestoreTargetKey) Then
                ' This clears the collection object kept from ConfirmSelectedDevice, which is the
                ' caller's own object, and is not the SelectedDeviceList argument of this call.
                m_SelectedList.Clear()
                m_SelectedList.Add(m_SuperRestoreTargetKey)
            Else
                m_SelectedList = SelectedDeviceList
            End If

            m_DeviceList = DeviceList

            If m_SelectedList.Count > 1 Then
                bIsSINGLE = False

            End If


            ' Each selected device goes through the same steps: look up its entry, fix its
            ' sysObjectID, load its plugin, wire events, and add its window.
            For Each sSelectedKey In m_SelectedList

                dc_Bean = getDeviceBean(sSelectedKey)
                sMac = dc_Bean.GetValueAsString("MacAddress")
                sHostAddress = dc_Bean.GetValueAsString("HostAddress")
                sKey = dc_Bean.GetValueAsString("Key")
                devsysid = dc_Bean.GetValueAsString("sysObjectID")
                sIoption = dc_Bean.GetValueAsString("Ioption")

                '選択されたデバイスのを探す
                deviceInfo = SelectedDevicePAI(sMac, sHostAddress, sKey)
                ' Adding actionID to the key lets the same device have an "AddressAndUser" window
                ' and an "Admin" window tracked separately; for example "K1" and "Admin" give
                ' "K1Admin".
                Dim strKey As String = dc_Bean.GetValueAsString("Key") & actionID

                ' When no entry exists, CreateDeviceManageInfoPlugin builds a new one through its
                ' ByRef argument; that new entry is used for this window but is not added to the
                ' collection here.
                If deviceInfo Is Nothing Then
                    '見つからないのでとりあえず作る
                    '通常発生することはないはず
                    CreateDeviceManageInfoPlugin(myKeyIndex, deviceInfo, dc_Bean, m_DeviceManagementInfoCollection)
                End If

                ' An empty MarketArea is given "Japan" before the plugin is loaded.
                If deviceInfo.MarketArea.Length < 1 Then
                    deviceInfo.MarketArea = "Japan"
                End If

                Dim PI As AbstractDevicePlugin = Nothing

                If deviceInfo.IsLocalFileManagement = False Then
                    ' SNMPコンテキストの指定がある場合の対応
                    changesysoid = CUtilityForZeus5.ChangeSysOIDForZeus5_2nd(deviceInfo, dc_Bean.GetValueAsString("SnmpV3ContextName"), devsysid)
                    If changesysoid <> Nothing Then
                        devsysid = changesysoid
                    End If
                End If

                ' On failure, only the keys this call added are removed, so windows opened by
                ' earlier calls stay recorded, and Nothing is returned rather than a partial list.
                PI = CPluginControl.GetPlugin(deviceInfo, devsysid, sIoption, True, True)
                If PI Is Nothing Then
                    For Each sAddedKey As String In addedKeys
                        m_LodingHashTbl.Remove(sAddedKey)
                    Next
                    Return Nothing
                End If

                Dim strCategory As String = ""
                Try
                    ' The category is the plugin assembly's file name up to the first dot. For
                    ' example, a CodeBase ending in "/DevA.Ext.dll" splits on '/' to
                    ' "DevA.Ext.dll" and then on '.' to "DevA".
                    strCategory = Reflection.Assembly.GetAssembly(PI.GetType()).CodeBase
                    Dim s() = strCategory.Split("/"c)
                    strCategory = s(s.GetUpperBound(0))
                    strCategory = strCategory.Split("."c)(0)

                    If strCategory IsNot Nothing AndAlso strCategory.Length > 0 Then
                        ' The plugin's category folders are seeded before its window opens; any
                        ' error in working out the category is ignored and the folders are then
                        ' not seeded.
                        chkFolder(strCategory)
                    End If
                Catch ex As Exception
                End Try

                PI.TemplateFileName = CConst.TEMPLATE_DATA_FILE_NAME
                PI.AppOptionFileName = CConst.APPOPTION_FILE_NAME
                ' These handlers send the plugin's file imports, saved device changes and
                ' clipboard data back through this instance, so every open plugin window shares
                ' the collection and the clipboard slot.
                AddHandler PI.FileImportExecuteEvent, AddressOf OnFileImportExecuteEvent
                AddHandler PI.OnChangeDeviceManagement, AddressOf OnChangeDeviceManagement
                AddHandler PI.OnAddClipboard, AddressOf OnAddClipboard
                AddHandler PI.OnGetClipborad, AddressOf OnGetClipborad

                ' OnClosePlugin removes table entries by the key it receives, so a window's entry
                ' only goes away if that key equals strKey.
                PI.DefineKeyStrings = strKey
                AddHandler PI.OnClosePlugin, AddressOf OnClosePlugin

                Select Case actionID
                    Case "AddressAndUser"
                        ' Both cases cast the plugin's device info form in the same way; other
                        ' action IDs never reach this block.
                        pluginInst_Admin = CType(PI.GetDeviceInfoForm(), DRADEVIO.bt.psda.pluginAction.PluginImpl.pluginAction)
                    Case "Admin"
                        pluginInst_Admin = CType(PI.GetDeviceInfoForm(), DRADEVIO.bt.psda.pluginAction.PluginImpl.pluginAction)
                End Select

                If pluginInst_Admin IsNot Nothing Then
                    dc_Bean = getDeviceBean(sSelectedKey)
                    ' The plugin gets what Copy returns, cast to Bean, rather than the bean held
                    ' in m_DeviceList.
                    pluginInst_Admin.SetTargetDevice(CType(dc_Bean.Copy(), Bean))
                    ' Only keys that were not already present are recorded for rollback; reopening
                    ' an already recorded key just overwrites its value.
                    If Not m_LodingHashTbl.ContainsKey(strKey) Then addedKeys.Add(strKey)
                    m_LodingHashTbl(strKey) = sMac & sHostAddress
                    actionList.Add(pluginInst_Admin)
                End If

            Next

        End If

        Return actionList


    End Function

    ''' <summary>
    ''' No delete hook is offered for any extension.
    ''' </summary>
    Public Function GetDeviceDeleteHook(ByVal extensionID As String, ByVal hookID As String) As IDeviceDeleteHook Implements IPlugin.GetDeviceDeleteHook
        Return Nothing
    End Function

    ''' <summary>
    ''' A new import hook instance is returned for every request, whatever the IDs are.
    ''' </summary>
    Public Function GetDeviceImportHook(ByVal extensionID As String, ByVal hookID As String) As IDeviceImportHook Implements IPlugin.GetDeviceImportHook

        Return New CDeviceImportHookImpl
    End Function

    Public Function GetRegistDevicePanel(ByVal categoryName As String) As IDeviceRegistPanel Implements IPlugin.GetRegistDevicePanel
        Return Nothing
    End Function


    ''' <summary>
    ''' Known extension IDs get a hook that shares the live collection; any other ID gets Nothing.
    ''' The collection is loaded here first if it is still Nothing.
    ''' </summary>
    Public Function GetTargetDeviceHook(ByVal extensionID As String, ByVal hookID As String) As IIsTargetDeviceHook Implements IPlugin.GetTargetDeviceHook
        If m_DeviceManagementInfoCollection Is Nothing Then
            m_DeviceManagementInfoCollection = New CDeviceManagementInfoCollection(CConst.DEVICE_LIST_PATH)
            m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, False)
        End If

        Dim targetHook As CIsTargetDeviceHookImpl = Nothing

        If extensionID = "istargetdevicehookextension_AuthandAddress" Then
            targetHook = New CIsTargetDeviceHookImpl()
            targetHook.DevManagerInfo = m_DeviceManagementInfoCollection
            ' The address-and-auth extension is given TargetType.UnKnown, and only the admin
            ' extension is given TargetType.Admin.
            targetHook.TargetAction = CIsTargetDeviceHookImpl.TargetType.UnKnown
        ElseIf extensionID = "istargetdevicehookextension_Admin" Then
            targetHook = New CIsTargetDeviceHookImpl()
            targetHook.DevManagerInfo = m_DeviceManagementInfoCollection
            targetHook.TargetAction = CIsTargetDeviceHookImpl.TargetType.Admin
        End If

        Return targetHook
    End Function


    ''' <summary>
    ''' Stores the context, reads the plugin ID, and reports whether the application path constant
    ''' can be read.
    ''' </summary>
    Public Function Init(ByVal AppContext As Bean) As Boolean Implements IPlugin.Init
        m_AppContext = AppContext
        m_PluginID = m_AppContext.GetValueAsString("pluginid")
        myKeyIndex = 0
        Return InitConst()
    End Function

    Private Function InitConst() As Boolean
        Dim strVal As String

        Try
            ' Reading CConst.APP_PATH is the only check made; any exception while reading it makes
            ' initialisation report False.
            strVal = CConst.APP_PATH
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

#End Region

#Region "IDisposable Support"
    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' No resources are released in either branch; the method only records that disposal has
        ' happened.
        If Not Me.disposedValue Then
            If disposing Then
                ' 明示的に呼び出されたときにマネージ リソースを解放します
            End If

            ' 共通の解放処理をここに入れます
        End If
        Me.disposedValue = True
    End Sub
    Overloads Sub Dispose() Implements IPlugin.Dispose
        ' このコードは、Disposable パターンを正しく実装できるように Visual Basic によって追加されました。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "function"
    Private Function createDeviceKeyList(ByVal deviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean)) As Hashtable
        Dim list As New Hashtable

        Dim bean As Bean

        For Each bean In deviceList
            list.Add(bean.GetValueAsString("MacAddress") & bean.GetValueAsString("HostAddress"), bean)
        Next

        Return list
    End Function

    ''' <summary>
    ''' The read-only properties below return their backing fields, which keep the values given in
    ''' their declarations.
    ''' </summary>
    Public ReadOnly Property DnsHostName() As String
        Get
            Return myDnsHostName
        End Get
    End Property

    Public ReadOnly Property SmbHostName() As String
        Get
            Return mySmbHostName
        End Get
    End Property

    Public ReadOnly Property IPv4() As String
        Get
            Return myIPv4
        End Get
    End Property

    Public ReadOnly Property IPv6Global() As String
        Get
            Return myIPv6Global
        End Get
    End Property

    Public ReadOnly Property IPv6Local() As String
        Get
            Return myIPv6Local
        End Get
    End Property

    Public ReadOnly Property SnmpUdpPort() As Integer
        Get
            Return mySnmpUdpPort
        End Get
    End Property

    Public ReadOnly Property SnmpV3UdpPort() As Integer
        Get
            Return mySnmpV3UdpPort
        End Get
    End Property

    Public ReadOnly Property SnmpV3ContextName() As String
        Get
            Return mySnmpV3ContextName
        End Get
    End Property

    ''' <summary>
    ''' Linear search by "Key", returning the first match or Nothing; m_DeviceList must already be
    ''' assigned, or the loop throws.
    ''' </summary>
    Private Function getDeviceBean(ByVal sKey As String) As Bean

        For Each sBean As Bean In m_DeviceList
            If sKey.Equals(sBean.GetValueAsString("Key")) Then
                Return sBean
            End If
        Next

        Return Nothing
    End Function
    ''' <summary>
    ''' Keeps selection order and includes Nothing for keys with no bean, so the returned count
    ''' always equals KeyList.Count.
    ''' </summary>
    Private Function getDeviceBean(ByVal KeyList As Specialized.StringCollection) As List(Of Bean)
        Dim BeanCol As New List(Of Bean)
        Dim key As String

        For Each key In KeyList
            BeanCol.Add(getDeviceBean(key))
        Next
        Return BeanCol
    End Function
    ''' <summary>
    ''' Bridge for a plugin's file import request; the result replaces the caller's ByRef value.
    ''' </summary>
    Public Sub OnFileImportExecuteEvent(ByVal objRequest As FileImportLib.Data.CRequest, ByRef objResult As FileImportLib.Data.CResult)
        objResult = SharedLibIF.CFileImportBridge.Execute(objRequest)
    End Sub
#End Region

#Region "DeviceManagementInfo"
    ''' <summary>
    ''' Reloads the list from disk, takes over the stored KeyIndex of the entry with the same MAC
    ''' address (the last such entry wins), saves the changed info, then reloads the member
    ''' collection so that later lookups see the change.
    ''' </summary>
    Private Sub OnChangeDeviceManagement(_DeviceManagementInfo As CDeviceManagementInfo)
        Dim dmInfoList As CDeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)
        Dim nIdx As Integer
        For nIdx = 0 To dmInfoList.Count - 1
            If dmInfoList.Item(nIdx).MacAddress = _DeviceManagementInfo.MacAddress Then
                If dmInfoList.Item(nIdx).KeyIndex <> _DeviceManagementInfo.KeyIndex Then
                    _DeviceManagementInfo.KeyIndex = dmInfoList.Item(nIdx).KeyIndex
                End If
            End If
        Next nIdx
        dmInfoList.Update(_DeviceManagementInfo)
        dmInfoList.Save()
        loadDeviceManagementInfoList()
    End Sub
    ''' <summary>
    ''' Replaces the in-memory collection with a freshly loaded one, so edits that were never saved
    ''' to the previous object are dropped.
    ''' </summary>
    Private Sub loadDeviceManagementInfoList()
        m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, True)

    End Sub
    Private Sub OnAddClipboard(ByVal _DragData As CDragData)
        ' Each new value overwrites the previous one; the slot holds only one item.
        m_ClipData = _DragData
    End Sub
    Private Sub OnGetClipborad(ByRef _DragData As CDragData)
        ' Hands out Nothing until some plugin has stored data.
        _DragData = m_ClipData
    End Sub


    ''' <summary>
    ''' Finds the collection entry for a device, returning the first match or Nothing. Entries with
    ''' an empty DeviceKey are matched by MAC address, and also by host address unless they are
    ''' local-file-managed; entries with a DeviceKey are matched by key only.
    ''' </summary>
    Private Function SelectedDevicePAI(ByVal strMacAddress As String, ByVal strHostAddress As String, ByVal strKey As String) As CDeviceManagementInfo
        If m_DeviceManagementInfoCollection Is Nothing Then
            Return Nothing
        End If

        Dim nIdx As Integer
        For nIdx = 0 To m_DeviceManagementInfoCollection.Count - 1
            If m_DeviceManagementInfoCollection.Item(nIdx).DeviceKey Is Nothing OrElse m_DeviceManagementInfoCollection.Item(nIdx).DeviceKey.Length = 0 Then
                '古いバージョンキーがなかった場合 MACアドレスとIPアドレスで検索を行う
                If strMacAddress = m_DeviceManagementInfoCollection.Item(nIdx).MacAddress Then
                    ' A local-file-managed entry with no key matches on MAC address alone, so a
                    ' change of host address does not hide it.
                    If m_DeviceManagementInfoCollection.Item(nIdx).IsLocalFileManagement = True _
                        OrElse strHostAddress = m_DeviceManagementInfoCollection.Item(nIdx).HostAddress Then
                        Return m_DeviceManagementInfoCollection.Item(nIdx)
                    End If
                End If
            Else
                'キーによる検索
                If strKey = m_DeviceManagementInfoCollection.Item(nIdx).DeviceKey Then
                    ' For example, an entry with DeviceKey "K7" matches only strKey "K7", whatever
                    ' its MAC and host address are.
                    Return m_DeviceManagementInfoCollection.Item(nIdx)
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Makes sure source has Address, Admin, User and GuiSetting entries and sets their load flags.
    ''' Address and User get DoLoad True only for "AddressAndUser", Admin only for "Admin"; the
    ''' DoLoad of GuiSetting is not changed. Only the first entry of each kind is updated.
    ''' </summary>
    Private Sub SetLoadConfig(ByRef source As CDeviceManagementInfo, ByVal actionID As String)
        Dim iCount As Integer

        Dim boolTmp As Boolean = False

        Dim cl_address As CLoadConfig = Nothing
        Dim cl_admin As CLoadConfig = Nothing
        Dim cl_user As CLoadConfig = Nothing

        For iCount = 0 To source.LoadConfigList.Count - 1
            If source.LoadConfigList.Item(iCount).FunctionKind = CEnumDefine.EFunction.Address Then
                boolTmp = True
                If actionID.Equals("AddressAndUser") Then
                    source.LoadConfigList.Item(iCount).DoLoad = True
                Else
                    source.LoadConfigList.Item(iCount).DoLoad = False
                End If
                Exit For
            End If
        Next
        ' A missing Address entry is created with the same flag rule but appended only at the end,
        ' after any new GuiSetting entry.
        If boolTmp = False Then
            cl_address = New CLoadConfig(CEnumDefine.EFunction.Address)
            If actionID.Equals("AddressAndUser") Then
                cl_address.DoLoad = True
            Else
                cl_address.DoLoad = False
            End If
        End If

        boolTmp = False
        For iCount = 0 To source.LoadConfigList.Count - 1
            If source.LoadConfigList.Item(iCount).FunctionKind = CEnumDefine.EFunction.Admin Then
                boolTmp = True
                If actionID.Equals("Admin") Then
                    source.LoadConfigList.Item(iCount).DoLoad = True
                Else
                    source.LoadConfigList.Item(iCount).DoLoad = False
                End If
                Exit For

            End If
        Next
        ' A missing Admin entry follows the same pattern and is appended after a new Address
        ' entry.
        If boolTmp = False Then
            cl_admin = New CLoadConfig(CEnumDefine.EFunction.Admin)
            If actionID.Equals("Admin") Then
                cl_admin.DoLoad = True
            Else
                cl_admin.DoLoad = False
            End If
        End If

        boolTmp = False
        For iCount = 0 To source.LoadConfigList.Count - 1
            If source.LoadConfigList.Item(iCount).FunctionKind = CEnumDefine.EFunction.User Then
                boolTmp = True

                If actionID.Equals("AddressAndUser") Then
                    source.LoadConfigList.Item(iCount).DoLoad = True
                Else
                    source.LoadConfigList.Item(iCount).DoLoad = False
                End If
                Exit For
            End If
        Next
        ' A missing User entry is appended last. For example, a list holding only Address, with
        ' "Admin", ends as Address(False), GuiSetting, Admin(True), User(False).
        If boolTmp = False Then
            cl_user = New CLoadConfig(CEnumDefine.EFunction.User)
            If actionID.Equals("AddressAndUser") Then
                cl_user.DoLoad = True
            Else
                cl_user.DoLoad = False
            End If
        End If

        boolTmp = False
        For iCount = 0 To source.LoadConfigList.Count - 1
            If source.LoadConfigList.Item(iCount).FunctionKind = CEnumDefine.EFunction.GuiSetting Then
                boolTmp = True

                Exit For
            End If
        Next
        If boolTmp = False Then
            ' GuiSetting is added at once, so it comes before any other entries created in this
            ' call; the list then has at least four entries, which CreateDeviceManageInfoPlugin's
            ' count check relies on to keep it.
            source.LoadConfigList.Add(New CLoadConfig(CEnumDefine.EFunction.GuiSetting))
        End If

        If cl_address IsNot Nothing Then source.LoadConfigList.Add(cl_address)
        If cl_admin IsNot Nothing Then source.LoadConfigList.Add(cl_admin)
        If cl_user IsNot Nothing Then source.LoadConfigList.Add(cl_user)
    End Sub

    ''' <summary>
    ''' Chooses the next free local data file name: it finds the highest N among the collection's
    ''' "local&lt;N&gt;.bin" names and adds one, then creates an empty file to reserve that name. It
    ''' returns an empty string if the reservation or the scan fails.
    ''' </summary>
    Private Shared Function SetLocalFileName(ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection) As String
        Dim nMaxNo As Integer
        Dim strFileName As String = String.Empty
        Dim nNo As Integer = 0
        nMaxNo = 0
        Dim strPath As String
        Dim nIdx As Integer
        Dim fs As IO.Stream

        Try
            For nIdx = 0 To _DeviceManagementInfoCollection.Count - 1
                strFileName = _DeviceManagementInfoCollection.Item(nIdx).LocalFileName
                ' Only names that start with "local" and end with ".bin" (case-sensitive) are
                ' counted; other local file names are skipped.
                If strFileName IsNot Nothing AndAlso strFileName.Length <> 0 AndAlso strFileName.StartsWith("local") AndAlso strFileName.EndsWith(".bin") Then
                    strFileName = strFileName.Substring("local".Length)
                    ' For example, "local12.bin" becomes "12"; "localx.bin" fails TryParse and is
                    ' skipped.
                    strFileName = strFileName.Substring(0, strFileName.IndexOf(".bin"))
                    ' Because nMaxNo starts at 0, numbers zero or below never count; for example,
                    ' local1.bin and local7.bin give 7, and the new name is local8.bin.
                    If strFileName IsNot Nothing AndAlso Integer.TryParse(strFileName, nNo) AndAlso nNo > nMaxNo Then
                        nMaxNo = nNo
                    End If
                End If
            Next
            nMaxNo = nMaxNo + 1
            strFileName = "local" & nMaxNo.ToString() & ".bin"
            strPath = IO.Path.Combine(CConst.DEVICE_DATA_FOLDER, strFileName)
            ' If the file already exists the name is still returned, without creating anything.
            If Not IO.File.Exists(strPath) Then
                fs = Nothing
                Try
                    ' CreateNew fails if the file appeared in the meantime, and the catch then
                    ' turns the result into an empty string.
                    fs = IO.File.Open(strPath, IO.FileMode.CreateNew)
                    fs.Close()
                Catch ex As Exception
                    strFileName = String.Empty
                Finally
                    ' The Close in Finally runs on both paths, and any exception from it is
                    ' swallowed.
                    Try
                        fs.Close()
                    Catch ex As Exception
                    End Try
                    fs = Nothing
                End Try
            End If
            Return strFileName
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fills oDeviceManagementInfo, creating it if Nothing, from one device bean: identity, SNMP
    ''' and OpenAPI settings, access limits and visibility. It then loads the device plugin to set
    ''' up load configs and a local file name. Any exception stops the copy at that point and is
    ''' swallowed, so fields after the failing step keep their old values.
    ''' </summary>
    Public Shared Sub CreateDeviceManageInfoPlugin(ByVal nKeyIndex As Integer, ByRef oDeviceManagementInfo As CDeviceManagementInfo, ByVal AppContext As Bean, ByVal _DeviceManagementInfoCollection As CDeviceManagementInfoCollection)
        Try
            If oDeviceManagementInfo Is Nothing Then
                oDeviceManagementInfo = New CDeviceManagementInfo
            End If
            ''Init Setting

            Dim strVal As String
            Dim sysContext As Bean
            Dim access_key_String As String = ""
            Dim strDnsHostName As String = ""
            Dim strSmbHostName As String = ""
            Dim strIPv4 As String = ""
            Dim strIPv6Global As String = ""
            Dim strIPv6Local As String = ""
            Dim strSnmpV3ContextName As String = ""
            Dim Ioption As String = ""
            Dim sysObjectID As String = ""

            ' The DeviceKey is always taken from the bean, so an entry that was matched by MAC
            ' address picks up the bean's current key.
            oDeviceManagementInfo.DeviceKey = AppContext.GetValueAsString("Key")
            nKeyIndex = nKeyIndex + 1
            oDeviceManagementInfo.MacAddress = AppContext.GetValueAsString("MacAddress")
            oDeviceManagementInfo.GroupName = AppContext.GetValueAsString("GroupName")
            oDeviceManagementInfo.RegisterName = AppContext.GetValueAsString("RegistrationName")
            oDeviceManagementInfo.ModelName = AppContext.GetValueAsString("ModelName")
            oDeviceManagementInfo.HostAddress = AppContext.GetValueAsString("HostAddress")
            strDnsHostName = AppContext.GetValueAsString("DnsHostName")
            strSmbHostName = AppContext.GetValueAsString("SmbHostName")
            strIPv4 = AppContext.GetValueAsString("IPv4")
            strIPv6Global = AppContext.GetValueAsString("IPv6Global")
            strIPv6Local = AppContext.GetValueAsString("IPv6Local")
            sysObjectID = AppContext.GetValueAsString("sysObjectID")
            Ioption = AppContext.GetValueAsString("Ioption")
            'sysObjectID(IOptionに連動する）が未設定の場合以下をセットする。
            If oDeviceManagementInfo.SysObjectId = "" Then
                ' The bean's sysObjectID and Ioption are copied only when none is stored yet, so a
                ' stored id, including one rewritten below on an earlier call, is not replaced by
                ' the bean's raw id.
                oDeviceManagementInfo.SysObjectId = sysObjectID
                oDeviceManagementInfo.iOption = Ioption
            End If
            oDeviceManagementInfo.SysName = AppContext.GetValueAsString("sysName")
            oDeviceManagementInfo.SysLocation = AppContext.GetValueAsString("sysLocation")
            oDeviceManagementInfo.FWVersion = AppContext.GetValueAsString("FirmwareVersion")

            oDeviceManagementInfo.AdminInfo.Password = AppContext.GetValueAsString("AdministratorPassword")
            ' CBool of a missing value gives False; a value that cannot be converted throws and
            ' ends the copy through the outer catch.
            oDeviceManagementInfo.AdminInfo.SavePassword = CBool(AppContext.GetValue("IsAdminPasswordSaved"))

            ' The "OpenAPI" and "SNMP" sub-beans must exist; if one is missing, the next access
            ' throws and the rest of the copy is skipped.
            sysContext = AppContext.GetValueAsBean("OpenAPI")

            oDeviceManagementInfo.OpenApiInfo.SSLOn = CBool(sysContext.GetValue("SslOn"))
            oDeviceManagementInfo.OpenApiInfo.Port = CInt(sysContext.GetValue("OpenApiPort"))
            oDeviceManagementInfo.OpenApiInfo.SslPort = CInt(sysContext.GetValue("OpenApiSslPort"))

            access_key_String = sysContext.GetValueAsString("OpenApiLoginName")
            ' Null OpenAPI strings are stored as empty strings so the info never holds Nothing for
            ' them; the same rule follows for the password and both URIs.
            If access_key_String Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.OpenApiUserName = ""
            Else
                oDeviceManagementInfo.OpenApiInfo.OpenApiUserName = access_key_String
            End If
            access_key_String = sysContext.GetValueAsString("OpenApiPassword")
            If access_key_String Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.OpenApiPassword = ""
            Else
                oDeviceManagementInfo.OpenApiInfo.OpenApiPassword = access_key_String
            End If

            oDeviceManagementInfo.OpenApiInfo.SaveOpenApiUserPassword = CBool(sysContext.GetValue("IsOpenApiPasswordSaved"))


            access_key_String = sysContext.GetValueAsString("OpenApiUri")
            If access_key_String Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiUri = ""
            Else
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiUri = access_key_String
            End If
            access_key_String = sysContext.GetValueAsString("OpenApiSslUri")
            If access_key_String Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiSslUri = ""
            Else
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiSslUri = access_key_String
            End If

            oDeviceManagementInfo.OpenApiInfo.OpenApiVersionList = sysContext.GetValueAsString("OpenApiVersionList")

            sysContext = AppContext.GetValueAsBean("SNMP")
            oDeviceManagementInfo.SnmpInfo.CommunityName = sysContext.GetValueAsString("SnmpReadCommunityName")
            oDeviceManagementInfo.SnmpInfo.SearchedV3 = CBool(sysContext.GetValue("IsSearchedSnmpV3"))
            oDeviceManagementInfo.SnmpInfo.UserName = sysContext.GetValueAsString("SnmpV3DiscoveryUserName")
            Dim nSnmpUdpPort As Integer
            nSnmpUdpPort = CInt(sysContext.GetValue("SnmpUdpPort"))
            strSnmpV3ContextName = sysContext.GetValueAsString("SnmpV3ContextName")
            Dim nSnmpV3UdpPort As Integer
            nSnmpV3UdpPort = CInt(sysContext.GetValue("SnmpV3UdpPort"))
            oDeviceManagementInfo.SnmpInfo.Port = nSnmpV3UdpPort
            '' CUtilityForZeus5 にて読み込みオプションを使用してsysobjectidを変更する場合があるため
            '' ここからsysobjectid設定とiOption設定の順番を入れ替える。
            oDeviceManagementInfo.IsLocalFileManagement = CBool(AppContext.GetValue("IsLocalFileManagement"))

            If oDeviceManagementInfo.IsLocalFileManagement = False Then
                Dim changesysoid As String
                ' The stored SysObjectId, not the bean's, is passed in, and it is replaced only
                ' when a non-empty id comes back.
                changesysoid = CUtilityForZeus5.ChangeSysOIDForZeus5_2nd(oDeviceManagementInfo, strSnmpV3ContextName, oDeviceManagementInfo.SysObjectId)
                If changesysoid <> Nothing Then
                    oDeviceManagementInfo.SysObjectId = changesysoid
                End If
            End If


            oDeviceManagementInfo.AccessLimitOn = CBool(AppContext.GetValue("IsAccessLimitEnable"))
            oDeviceManagementInfo.EditPassword = AppContext.GetValueAsString("AccessLimitPassword")
            strVal = AppContext.GetValueAsString("AccessLimitTargetList")
            ' Both branches clear the permission list and set up access control again with True; a
            ' non-empty list then denies the named functions, for example "PsdaCore.User;bulkcopy"
            ' turns off User and BulkCopy.
            If strVal.Length = 0 Then
                If oDeviceManagementInfo.AccessPermissionList.Count > 0 Then
                    oDeviceManagementInfo.AccessPermissionList.Clear()
                End If
                oDeviceManagementInfo.InitAccessControl(True)
            Else
                If oDeviceManagementInfo.AccessPermissionList.Count > 0 Then
                    oDeviceManagementInfo.AccessPermissionList.Clear()
                End If
                oDeviceManagementInfo.InitAccessControl(True)
                oDeviceManagementInfo.AccessPermissionList = AccessPermissionConv_DataContainer2DeviceManagement(oDeviceManagementInfo.AccessPermissionList, strVal)
            End If

            access_key_String = AppContext.GetValueAsString("TcpSocketPort")
            access_key_String = AppContext.GetValueAsString("TcpSocketPort")

            access_key_String = AppContext.GetValueAsString("IsTcpSocketSsl")
            access_key_String = AppContext.GetValueAsString("RegistrationDateTime")
            ' The host's "Visible" flag decides whether the device is shown in the list.
            oDeviceManagementInfo.ShowOnList = CBool(AppContext.GetValue("Visible"))
            ''

            ' PluginInterfaceの処理タイプ(機種固有処理 or base)を選択
            Dim PAI As AbstractPluginControl
            Dim PI As AbstractDevicePlugin = Nothing
            ' The control is chosen by SysObjectId; a Nothing control, or a Nothing plugin from
            ' it, leaves the load configs and local file name as they are.
            PAI = AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
            If PAI IsNot Nothing Then
                PAI.Set_IsCallForAction = True
                ' Device機能dll読み込み(PAI)
                PI = PAI.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)
                If PI IsNot Nothing Then
                    ' デバイス機能dllのOption判定(loadconfiglist)
                    If oDeviceManagementInfo.LoadConfigList.Count < 4 Then '初期表示でsearchをしている場合4個になるため
                        ' A list with four or more entries is kept, so load flags chosen earlier
                        ' through SetLoadConfig survive each rebuild; a shorter list is cleared
                        ' and set up again from the plugin.
                        oDeviceManagementInfo.LoadConfigList.Clear()
                        oDeviceManagementInfo.InitLoadConfig(PI, oDeviceManagementInfo.SysObjectId)
                    End If
                    ' Only an entry without a local file name gets one; if the numbered name
                    ' cannot be reserved, the info sets its own name from the data folder.
                    If oDeviceManagementInfo.LocalFileName Is Nothing OrElse oDeviceManagementInfo.LocalFileName.Equals("") Then
                        Dim strLocalFileName As String
                        strLocalFileName = SetLocalFileName(_DeviceManagementInfoCollection)
                        If strLocalFileName Is Nothing OrElse strLocalFileName.Length = 0 Then
                            oDeviceManagementInfo.SetLocalFileName(CConst.DEVICE_DATA_FOLDER)
                        Else
                            oDeviceManagementInfo.LocalFileName = strLocalFileName
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Ensures the caller gets an object back even when the copy fails before one was
            ' created.
            If oDeviceManagementInfo Is Nothing Then
                oDeviceManagementInfo = New CDeviceManagementInfo
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Brings the member collection in line with DeviceList and returns that same collection
    ''' object. It removes entries whose device is gone, refreshes each matched entry and sets its
    ''' KeyIndex to its position, and adds a new entry for each unmatched bean.
    ''' </summary>
    Public Function MakeDeviceManagementInfo(ByVal nIndex As Integer, ByVal DeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean)) As CDeviceManagementInfoCollection
        If m_DeviceManagementInfoCollection Is Nothing Then
            '新規・作成 --------------------------------------------------------------
            m_DeviceManagementInfoCollection = New CDeviceManagementInfoCollection(CConst.DEVICE_LIST_PATH)
            ' The collection is loaded from disk only when none is held yet; otherwise the current
            ' in-memory one is updated.
            m_DeviceManagementInfoCollection = CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH, False)
        End If
        If m_LodingHashTbl Is Nothing Then
            m_LodingHashTbl = New Hashtable
        End If


        Dim boolExistKey As Boolean = False

        ''Init Setting
        Dim dc_Bean As Bean
        Dim nIdx As Integer
        Dim sKey As String = ""
        Dim sMacAddress As String = ""
        Dim dm_Info As CDeviceManagementInfo
        ' The nIndex argument is overwritten here, so the value a caller passes has no effect.
        nIndex = 0

        'すでにDeviceListクラス内で削除された場合の対応　*T0475
        'm_DeviceManagementInfoListの中にDeviceListと一致するDevice関連の情報が存在している場合
        'その情報を削除する
        m_DeviceManagementInfoCollection = DeleteDeviceInfo(DeviceList, m_DeviceManagementInfoCollection)


        ' Matching repeats the rules used in DeleteDeviceInfo: local-file-managed entries by MAC
        ' address, all other entries by DeviceKey. The first matching entry is refreshed.
        For Each dc_Bean In DeviceList

            sKey = dc_Bean.GetValueAsString("Key")
            sMacAddress = dc_Bean.GetValueAsString("MacAddress")

            '取得したキーが登録済みの物と同一か判定する
            For nIdx = 0 To m_DeviceManagementInfoCollection.Count - 1
                ' The flag is reset on every inner pass, so after the loop it is True only if a
                ' match ended the loop early.
                boolExistKey = False
                If m_DeviceManagementInfoCollection.Item(nIdx).IsLocalFileManagement = True Then
                    If sMacAddress = CStr(m_DeviceManagementInfoCollection.Item(nIdx).MacAddress) Then
                        boolExistKey = True

                        nIndex = m_DeviceManagementInfoCollection.Item(nIdx).KeyIndex
                        ' KeyIndex is brought into line with the entry's position; for example, an
                        ' entry at position 2 with KeyIndex 5 is saved with KeyIndex 2.
                        If nIndex <> nIdx Then
                            nIndex = nIdx
                        End If

                        ' データ生成
                        dm_Info = m_DeviceManagementInfoCollection.Item(nIdx)

                        CreateDeviceManageInfoPlugin(nIndex, dm_Info, dc_Bean, m_DeviceManagementInfoCollection)
                        dm_Info.KeyIndex = nIndex
                        m_DeviceManagementInfoCollection.Update(dm_Info)

                        nIndex = nIndex + 1
                        Exit For
                    End If
                Else
                    If sKey = m_DeviceManagementInfoCollection.Item(nIdx).DeviceKey Then
                        boolExistKey = True

                        nIndex = m_DeviceManagementInfoCollection.Item(nIdx).KeyIndex
                        If nIndex <> nIdx Then
                            nIndex = nIdx
                        End If

                        dm_Info = m_DeviceManagementInfoCollection.Item(nIdx)    ' データ生成
                        CreateDeviceManageInfoPlugin(nIndex, dm_Info, dc_Bean, m_DeviceManagementInfoCollection)
                        dm_Info.KeyIndex = nIndex
                        m_DeviceManagementInfoCollection.Update(dm_Info)
                        nIndex = nIndex + 1
                        Exit For
                    End If
                End If
            Next

            If boolExistKey = False Then
                ' データ生成
                dm_Info = Nothing
                'Device情報の設定
                dm_Info = CDeviceManagementInfo.CreateInstance()
                ' An unmatched bean is turned into a new entry from CreateInstance and appended;
                ' Add returns its position.
                CreateDeviceManageInfoPlugin(nIndex, dm_Info, dc_Bean, m_DeviceManagementInfoCollection)

                nIndex = m_DeviceManagementInfoCollection.Add(dm_Info)
                nIndex = nIndex + 1
            End If
        Next

        Return m_DeviceManagementInfoCollection
    End Function

    ''' <summary>
    ''' Removes every entry that has no bean left: local-file-managed entries are matched by MAC
    ''' address, all others by Key. It deletes a removed entry's local data file if one exists, then
    ''' drops entries with duplicate DeviceKeys through RecieveDelete.
    ''' </summary>
    Private Function DeleteDeviceInfo(ByVal DeviceList As System.Collections.Generic.List(Of DRADEVIO.bt.psda.Core.DataContainer.BeanDefine.Bean), ByVal Deviceinfo As CDeviceManagementInfoCollection) As CDeviceManagementInfoCollection
        Dim nIdx As Integer

        Dim dc_Bean As Bean
        Dim sKey As String = ""
        Dim smac As String = ""
        Dim splitNum() As String = Nothing
        Dim deletenum As CDeviceManagementInfo = Nothing
        Dim listkey As String = ""
        Dim DeviceExist As Boolean = False

        For nIdx = 0 To Deviceinfo.Count - 1
            DeviceExist = False

            For Each dc_Bean In DeviceList
                sKey = dc_Bean.GetValueAsString("Key")
                If Deviceinfo.Item(nIdx).IsLocalFileManagement = False Then
                    If Deviceinfo.Item(nIdx).DeviceKey = sKey Then
                        DeviceExist = True
                        Exit For
                    End If
                Else
                    smac = dc_Bean.GetValueAsString("MacAddress")
                    If Deviceinfo.Item(nIdx).MacAddress = smac Then
                        DeviceExist = True
                        Exit For
                    End If
                End If
            Next
            If DeviceExist = False Then

                ' The KeyIndex values of orphaned entries are gathered as a comma-separated
                ' string, for example "0,2" when only the entry with KeyIndex 1 still has a bean.
                If listkey.Length > 0 Then
                    listkey &= ","
                End If
                listkey &= CStr(Deviceinfo.Item(nIdx).KeyIndex)
            End If
        Next

        If listkey.Length > 0 Then
            splitNum = listkey.Split(","c)
            ' Removal runs from the last gathered index to the first, so "0,2" removes KeyIndex 2
            ' and then 0.
            For nIdx = splitNum.Length - 1 To 0 Step -1
                deletenum = Deviceinfo.ItemByKeyIndex(CInt(splitNum(nIdx)))
                ' The local data file is deleted only for an entry with a non-empty LocalFileName
                ' whose file exists.
                If deletenum IsNot Nothing AndAlso deletenum.LocalFileName.Length > 0 AndAlso IO.File.Exists(CConst.DEVICE_DATA_FOLDER & deletenum.LocalFileName) Then
                    Dim fi As New IO.FileInfo(CConst.DEVICE_DATA_FOLDER & deletenum.LocalFileName)
                    fi.Delete()
                End If
                Deviceinfo.RemoveByKeyIndex(deletenum)
            Next
        End If
        RecieveDelete(Deviceinfo)
        Return Deviceinfo
    End Function
    ''' <summary>
    ''' Removes entries with duplicate DeviceKeys until every key is unique. The first duplicate
    ''' pair found has its first entry removed by KeyIndex, then the scan starts over on the smaller
    ''' collection. For example, K1, K2, K1 becomes K2, K1. Because Visual Basic string equality
    ''' treats Nothing and "" as equal, entries without a key are reduced to one.
    ''' </summary>
    Private Sub RecieveDelete(ByVal Deviceinfo As CDeviceManagementInfoCollection)
        Dim chekforDelete As CDeviceManagementInfo = Nothing
        Dim samedeviceflg As Boolean = False
        Dim nIdx As Integer
        Dim nIdx2 As Integer
        For nIdx = 0 To Deviceinfo.Count - 1
            For nIdx2 = 0 To Deviceinfo.Count - 1
                If Deviceinfo.Item(nIdx).DeviceKey = Deviceinfo.Item(nIdx2).DeviceKey AndAlso nIdx <> nIdx2 Then
                    chekforDelete = Deviceinfo.ItemByKeyIndex(Deviceinfo.Item(nIdx).KeyIndex)
                    samedeviceflg = True
                    Deviceinfo.RemoveByKeyIndex(chekforDelete)
                    ' The recursive call restarts the scan, and the flag then ends this level's
                    ' outer loop as well, because indexes there no longer match the collection.
                    RecieveDelete(Deviceinfo)
                    Exit For
                End If
            Next
            If samedeviceflg = True Then
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Exposes the live collection object rather than a copy, so changes through it affect what
    ''' this instance saves later.
    ''' </summary>
    Public ReadOnly Property DeviceManagementInfo() As CDeviceManagementInfoCollection
        Get
            Return m_DeviceManagementInfoCollection
        End Get
    End Property

    ''' <summary>
    ''' Writes one info's fields back into a host bean, the reverse of CreateDeviceManageInfoPlugin.
    ''' As a side effect, Nothing OpenAPI strings are set to empty strings in the info itself.
    ''' AppContext must already hold the "OpenAPI" and "SNMP" sub-beans; any exception stops the
    ''' writes at that point and is swallowed.
    ''' </summary>
    Public Shared Sub CreateBeanFromDeviceManagementInfo(ByRef oDeviceManagementInfo As CDeviceManagementInfo, ByRef AppContext As Bean)
        Try
            If oDeviceManagementInfo Is Nothing Then
                oDeviceManagementInfo = New CDeviceManagementInfo
            End If

            Dim strVal As String

            ''Init Setting
            AppContext.SetValue("MacAddress", oDeviceManagementInfo.MacAddress)
            AppContext.SetValue("GroupName", oDeviceManagementInfo.GroupName)
            AppContext.SetValue("RegistrationName", oDeviceManagementInfo.RegisterName)
            AppContext.SetValue("ModelName", oDeviceManagementInfo.ModelName)
            AppContext.SetValue("HostAddress", oDeviceManagementInfo.HostAddress)

            AppContext.SetValue("sysObjectID", oDeviceManagementInfo.SysObjectId)
            AppContext.SetValue("sysName", oDeviceManagementInfo.SysName)
            AppContext.SetValue("sysLocation", oDeviceManagementInfo.SysLocation)
            AppContext.SetValue("FirmwareVersion", oDeviceManagementInfo.FWVersion)

            AppContext.SetValue("AdministratorPassword", oDeviceManagementInfo.AdminInfo.Password)
            AppContext.SetValue("IsAdminPasswordSaved", oDeviceManagementInfo.AdminInfo.SavePassword)
            ''
            Dim sysContext As Bean = AppContext.GetValueAsBean("OpenAPI")
            sysContext.SetValue("SslOn", oDeviceManagementInfo.OpenApiInfo.SSLOn)
            sysContext.SetValue("OpenApiPort", oDeviceManagementInfo.OpenApiInfo.Port)
            sysContext.SetValue("OpenApiSslPort", oDeviceManagementInfo.OpenApiInfo.SslPort)

            If oDeviceManagementInfo.OpenApiInfo.OpenApiUserName Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.OpenApiUserName = ""
            End If
            sysContext.SetValue("OpenApiLoginName", oDeviceManagementInfo.OpenApiInfo.OpenApiUserName)
            If oDeviceManagementInfo.OpenApiInfo.OpenApiPassword Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.OpenApiPassword = ""
            End If
            sysContext.SetValue("OpenApiPassword", oDeviceManagementInfo.OpenApiInfo.OpenApiPassword)

            sysContext.SetValue("IsOpenApiPasswordSaved", oDeviceManagementInfo.OpenApiInfo.SaveOpenApiUserPassword)

            If oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiUri Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiUri = ""
            End If
            sysContext.SetValue("OpenApiUri", oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiUri)

            If oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiSslUri Is Nothing Then
                oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiSslUri = ""
            End If
            sysContext.SetValue("OpenApiSslUri", oDeviceManagementInfo.OpenApiInfo.KMNetHttpdOpenAPiSslUri)

            sysContext.SetValue("OpenApiVersionList", oDeviceManagementInfo.OpenApiInfo.OpenApiVersionList)


            sysContext = AppContext.GetValueAsBean("SNMP")
            sysContext.SetValue("SnmpReadCommunityName", oDeviceManagementInfo.SnmpInfo.CommunityName)
            sysContext.SetValue("IsSearchedSnmpV3", oDeviceManagementInfo.SnmpInfo.SearchedV3)

            sysContext.SetValue("SnmpV3DiscoveryUserName", oDeviceManagementInfo.SnmpInfo.UserName)

            ' SnmpInfo.Port is written to the "SnmpUdpPort" key here.
            sysContext.SetValue("SnmpUdpPort", oDeviceManagementInfo.SnmpInfo.Port)
            AppContext.SetValue("IsLocalFileManagement", oDeviceManagementInfo.IsLocalFileManagement)

            AppContext.SetValue("IsAccessLimitEnable", oDeviceManagementInfo.AccessLimitOn)
            AppContext.SetValue("AccessLimitPassword", oDeviceManagementInfo.EditPassword)
            strVal = ""
            ' The function clears the string it receives, so the value passed in has no effect;
            ' the result is the semicolon-separated list of denied functions.
            strVal = AccessPermissionConv_DeviceManagement2DataContainer(oDeviceManagementInfo.AccessPermissionList, strVal)
            AppContext.SetValue("AccessLimitTargetList", strVal)

            AppContext.SetValue("Visible", oDeviceManagementInfo.ShowOnList)
            ''
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists each denied function once, in the order first met, as semicolon-separated tokens. For
    ''' example, User denied, Admin allowed and BulkCopy denied give "PsdaCore.User;bulkcopy". A
    ''' Nothing collection gives an empty string, and functions other than these four are left out.
    ''' </summary>
    Private Shared Function AccessPermissionConv_DeviceManagement2DataContainer(ByVal oAccessPermissionCollection As CAccessPermissionCollection, ByVal strAccessList As String) As String
        Dim nIdx As Integer
        strAccessList = ""
        If oAccessPermissionCollection Is Nothing Then
            Return strAccessList
        End If

        ''権限制限の型が変わったためかなり変更・・・
        'UserとAddressはそれぞれPsdaCore.User、PsdaCore.Addressとして出力
        '片方でも禁止に必要がある場合は権限なし

        With oAccessPermissionCollection
            For nIdx = 0 To .Count - 1
                Select Case .Item(nIdx).FunctionKind
                    Case CEnumDefine.EFunction.User
                        If .Item(nIdx).HavePermission = False Then
                            ' The IndexOf test keeps a second denied entry of the same kind from
                            ' adding the token again.
                            If strAccessList.IndexOf("PsdaCore.User") = -1 Then
                                If strAccessList.Length > 0 Then strAccessList += ";"
                                strAccessList += "PsdaCore.User"
                            End If
                        End If
                    Case CEnumDefine.EFunction.Address
                        If .Item(nIdx).HavePermission = False Then
                            If strAccessList.IndexOf("PsdaCore.Address") = -1 Then
                                If strAccessList.Length > 0 Then strAccessList += ";"
                                strAccessList += "PsdaCore.Address"
                            End If
                        End If
                    Case CEnumDefine.EFunction.Admin
                        If .Item(nIdx).HavePermission = False Then
                            If strAccessList.IndexOf("PsdaCore.Admin") = -1 Then
                                If strAccessList.Length > 0 Then strAccessList += ";"
                                strAccessList += "PsdaCore.Admin"
                            End If
                        End If
                    Case CEnumDefine.EFunction.BulkCopy
                        If .Item(nIdx).HavePermission = False Then
                            If strAccessList.IndexOf("bulkcopy") = -1 Then
                                If strAccessList.Length > 0 Then strAccessList += ";"
                                strAccessList += "bulkcopy"
                            End If
                        End If
                End Select
            Next
        End With
        Return strAccessList
    End Function

    ''' <summary>
    ''' Inverse of the function above: each known token marks the matching function as denied, and
    ''' unknown tokens are ignored. ItemByFunction must find an entry for each listed function,
    ''' which the InitAccessControl call before this step is relied on to provide.
    ''' </summary>
    Private Shared Function AccessPermissionConv_DataContainer2DeviceManagement(ByVal oAccessPermissionCollection As CAccessPermissionCollection, ByVal strAccessList As String) As CAccessPermissionCollection
        Dim nIdx As Integer
        If strAccessList.Length = 0 Then
            Return oAccessPermissionCollection
        End If

        Dim proc_list() As String = Nothing

        ' For example, "PsdaCore.Address;PsdaCore.Admin" splits into two tokens and denies Address
        ' and Admin.
        proc_list = strAccessList.Split(";"c)

        With oAccessPermissionCollection
            For nIdx = 0 To proc_list.Length - 1
                If proc_list(nIdx) = "PsdaCore.User" Then
                    .ItemByFunction(CEnumDefine.EFunction.User).HavePermission = False
                ElseIf proc_list(nIdx) = "PsdaCore.Address" Then
                    .ItemByFunction(CEnumDefine.EFunction.Address).HavePermission = False
                ElseIf proc_list(nIdx) = "PsdaCore.Admin" Then
                    .ItemByFunction(CEnumDefine.EFunction.Admin).HavePermission = False
                ElseIf proc_list(nIdx) = "bulkcopy" Then
                    .ItemByFunction(CEnumDefine.EFunction.BulkCopy).HavePermission = False
                End If
            Next
        End With
        Return oAccessPermissionCollection
    End Function


#End Region

#Region "フォルダチェック"
    ''' <summary>
    ''' Seeds the user folders from the default Systemdata tree. The system folder is copied when
    ''' its file count differs, a missing template is copied, GuiData is copied or checked file by
    ''' file, missing data files are added, and Define and DisableCombination are refreshed when
    ''' subfolders are missing. GUI settings are initialised when the form settings file is absent.
    ''' </summary>
    Private Sub chkFolder()
        Dim strAppPath As String
        strAppPath = CConst.SYSTEM_FOLDER_NM
        Dim systemFolder As String
        Dim defaultSystemFiles() As String
        Dim systemFiles() As String
        If System.IO.Directory.Exists(strAppPath) Then
            systemFolder = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata")
            defaultSystemFiles = System.IO.Directory.GetFiles(systemFolder)
            systemFiles = System.IO.Directory.GetFiles(CConst.SYSTEM_FOLDER_NM)
            ' Only file counts are compared here, so a system folder with the same number of files
            ' but different names is left unchanged.
            If defaultSystemFiles.Length <> systemFiles.Length Then
                CConst.CopyDirectory(systemFolder, CConst.SYSTEM_FOLDER_NM, False)
            End If
        End If

        Dim strTargetPath As String
        strTargetPath = CConst.TEMPLATE_DATA_FILE_NAME
        If System.IO.File.Exists(strTargetPath) = False Then
            Dim defaultTemplateFilePath As String
            defaultTemplateFilePath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Template\Template.xml")
            If System.IO.File.Exists(defaultTemplateFilePath) Then
                Dim strDir As String
                strDir = System.IO.Path.GetDirectoryName(strTargetPath)

                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                ' The whole default Template folder is copied into the folder of the expected
                ' template file.
                copyFunc.CopyDirectoryEx(System.IO.Path.GetDirectoryName(defaultTemplateFilePath), strDir)
            End If
        End If

        Dim guiDataPath As String
        If System.IO.Directory.Exists(CConst.GUI_DATA_PATH) = False Then
            guiDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\GuiData")
            If System.IO.Directory.Exists(guiDataPath) = True Then
                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(guiDataPath, CConst.GUI_DATA_PATH)
            End If
        Else
            Dim defaultGuiDataPath As String
            defaultGuiDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\GuiData")
            ' An existing GuiData folder is checked against the default by count, names and
            ' contents; see CheckAndReplaceFolder.
            CheckAndReplaceFolder(defaultGuiDataPath, CConst.GUI_DATA_PATH)
        End If


        Dim strDataPath As String
        strDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data")

        If System.IO.Directory.Exists(CConst.DEVICE_DATA_FOLDER) = False Then
            If System.IO.Directory.Exists(strDataPath) = True Then
                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(strDataPath, CConst.DEVICE_DATA_FOLDER)
            End If
        Else
            '存在する場合はファイルを除いて差分部分をアップデートする
            Dim defaultdatafiles() As String
            ' Only top-level default files whose names are missing are copied; existing files with
            ' the same name keep the user's content.
            Dim datafiles() As String
            datafiles = System.IO.Directory.GetFiles(CConst.DEVICE_DATA_FOLDER)
            defaultdatafiles = System.IO.Directory.GetFiles(strDataPath)
            Dim sameFileName As Boolean
            Dim defaultfileattr As System.IO.FileAttributes
            defaultfileattr = System.IO.FileAttributes.Normal
            Dim destPath As String
            destPath = String.Empty
            For i2 As Integer = 0 To defaultdatafiles.Length - 1
                sameFileName = False
                defaultfileattr = System.IO.FileAttributes.Normal
                For i As Integer = 0 To datafiles.Length - 1
                    If System.IO.Path.GetFileName(defaultdatafiles(i2)).Equals(System.IO.Path.GetFileName(datafiles(i))) Then
                        sameFileName = True
                        Exit For
                    End If
                Next
                If sameFileName = False Then
                    destPath = System.IO.Path.Combine(CConst.DEVICE_DATA_FOLDER, System.IO.Path.GetFileName(defaultdatafiles(i2)))
                    System.IO.File.Copy(defaultdatafiles(i2), destPath)
                    defaultfileattr = System.IO.File.GetAttributes(destPath)
                    ' File.Copy carries the source attributes over, so the read-only flag is
                    ' cleared on the new file to keep it writable.
                    defaultfileattr = defaultfileattr And Not System.IO.FileAttributes.ReadOnly
                    System.IO.File.SetAttributes(destPath, defaultfileattr)
                End If
            Next

            ''フォルダの確認
        End If

        ' A missing Define folder causes the whole default Data tree to be copied into the user
        ' data folder again.
        If System.IO.Directory.Exists(CConst.DEVICE_DATA_FOLDER & "\Define") = False Then
            strDataPath = System.Windows.Forms.Application.StartupPath & "\plugins\PSDA\runtime\Systemdata\Data"
            strDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data")
            If System.IO.Directory.Exists(strDataPath) = True Then
                Dim copyFunc As CCopyFunc

                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(strDataPath, CConst.DEVICE_DATA_FOLDER)
            End If
        Else
            Dim defaultdefineFolder() As String
            Dim definefolder() As String
            definefolder = System.IO.Directory.GetDirectories(CConst.DEVICE_DATA_FOLDER & "\Define", "*", System.IO.SearchOption.TopDirectoryOnly)
            Dim defaultdefineFolderPath As String
            defaultdefineFolderPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data\Define")
            defaultdefineFolder = System.IO.Directory.GetDirectories(defaultdefineFolderPath, "*", System.IO.SearchOption.TopDirectoryOnly)
            ' Fewer user subfolders than default ones triggers a copy of the whole default Define
            ' folder; for example, 3 user subfolders against 5 defaults.
            If definefolder.Length < defaultdefineFolder.Length Then
                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(defaultdefineFolderPath, CConst.DEVICE_DATA_FOLDER & "\Define")
            Else
                Dim sameFolderName As Boolean = False
                Dim defaultfilender As String = ""
                Dim filename As String = ""
                For i2 As Integer = 0 To defaultdefineFolder.Length - 1
                    sameFolderName = False
                    defaultfilender = System.IO.Path.GetFileName(defaultdefineFolder(i2))
                    For i As Integer = 0 To definefolder.Length - 1
                        filename = System.IO.Path.GetFileName(definefolder(i))
                        If defaultfilender.Equals(filename) Then
                            sameFolderName = True
                            Exit For
                        End If
                    Next
                    ' With equal or more subfolders, a single missing default name is enough to
                    ' copy the whole Define folder, and the scan then stops.
                    If sameFolderName = False Then
                        Dim copyFunc As CCopyFunc
                        copyFunc = New CCopyFunc
                        copyFunc.CopyDirectoryEx(defaultdefineFolderPath, CConst.DEVICE_DATA_FOLDER & "\Define")
                        Exit For
                    End If
                Next
            End If
        End If

        If System.IO.Directory.Exists(CConst.DEVICE_DATA_FOLDER & "\DisableCombination") = False Then
            strDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data")
            If System.IO.Directory.Exists(strDataPath) = True Then
                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(strDataPath, CConst.DEVICE_DATA_FOLDER)
            End If
        Else
            Dim disableCombinationFolder() As String
            Dim dclist() As String
            dclist = System.IO.Directory.GetDirectories(CConst.DEVICE_DATA_FOLDER & "\DisableCombination", "*", System.IO.SearchOption.TopDirectoryOnly)
            Dim defaultdcFolderPath As String
            defaultdcFolderPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data\DisableCombination")
            disableCombinationFolder = System.IO.Directory.GetDirectories(defaultdcFolderPath, "*", System.IO.SearchOption.TopDirectoryOnly)
            ' DisableCombination follows the same rules as Define: copy all when it has fewer
            ' subfolders, or when any default subfolder name is missing.
            If dclist.Length < disableCombinationFolder.Length Then
                Dim copyFunc As CCopyFunc
                copyFunc = New CCopyFunc
                copyFunc.CopyDirectoryEx(defaultdcFolderPath, CConst.DEVICE_DATA_FOLDER & "\DisableCombination")
            Else
                Dim sameFolderName As Boolean = False
                Dim defaultfilender As String = ""
                Dim filename As String = ""
                For i2 As Integer = 0 To disableCombinationFolder.Length - 1
                    sameFolderName = False
                    defaultfilender = System.IO.Path.GetFileName(disableCombinationFolder(i2))
                    For i As Integer = 0 To dclist.Length - 1
                        filename = System.IO.Path.GetFileName(dclist(i))
                        If defaultfilender.Equals(filename) Then
                            sameFolderName = True
                            Exit For
                        End If
                    Next
                    If sameFolderName = False Then
                        Dim copyFunc As CCopyFunc
                        copyFunc = New CCopyFunc
                        copyFunc.CopyDirectoryEx(defaultdcFolderPath, CConst.DEVICE_DATA_FOLDER & "\DisableCombination")
                        Exit For
                    End If
                Next
            End If
        End If

        ' The folders are created first, with errors ignored, so the GUI setting initialisation
        ' has somewhere to write.
        If System.IO.File.Exists(CConst.GUI_FORM_SETTING_PATH) = False Then
            Try
                If System.IO.Directory.Exists(CConst.SYSTEM_FOLDER_NM) = False Then
                    System.IO.Directory.CreateDirectory(CConst.SYSTEM_FOLDER_NM)
                End If
            Catch ex As Exception

            End Try
            Try
                If System.IO.Directory.Exists(CConst.GUI_DATA_PATH) = False Then
                    System.IO.Directory.CreateDirectory(CConst.GUI_DATA_PATH)
                End If
            Catch ex As Exception

            End Try
            Dim mainDevice As New DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList
            mainDevice.initAppGuiSetting()
            Dim MainDeviceMangement As New DRADEVIO.bt.psa.v4.Core.DeviceManagement.FDeviceManagementMain
            MainDeviceMangement.initAppGuiSettingDeviceList()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same basic seeding through CConst.CopyDirectory, then copies the default Define and
    ''' DisableCombination subfolders named strTargetPath into the user data folder on every call.
    ''' For example, "Bulkmaintenance" copies Define\Bulkmaintenance when that default subfolder
    ''' exists.
    ''' </summary>
    Private Sub chkFolder(strTargetPath As String)
        Dim strAppPath As String
        strAppPath = CConst.SYSTEM_FOLDER_NM

        If System.IO.Directory.Exists(strAppPath) Then
            Dim systemFolder As String
            systemFolder = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata")
            Dim defaultSystemFiles() As String
            Dim systemFiles() As String
            defaultSystemFiles = System.IO.Directory.GetFiles(systemFolder)
            systemFiles = System.IO.Directory.GetFiles(CConst.SYSTEM_FOLDER_NM)
            If defaultSystemFiles.Length <> systemFiles.Length Then
                CConst.CopyDirectory(systemFolder, CConst.SYSTEM_FOLDER_NM, False)
            End If
        End If

        Dim strTemplatePath As String
        strTemplatePath = CConst.TEMPLATE_DATA_FILE_NAME
        If System.IO.File.Exists(strTemplatePath) = False Then
            Dim defaultTemplateFilePath As String
            defaultTemplateFilePath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Template\Template.xml")
            If System.IO.File.Exists(defaultTemplateFilePath) Then
                Dim strDir As String
                strDir = System.IO.Path.GetDirectoryName(strTemplatePath)

                CConst.CopyDirectory(System.IO.Path.GetDirectoryName(defaultTemplateFilePath), strDir, True)
            End If
        End If

        If System.IO.Directory.Exists(CConst.GUI_DATA_PATH) = False Then
            Dim guiDeviceListFilePath As String
            guiDeviceListFilePath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\GuiData")
            If System.IO.Directory.Exists(guiDeviceListFilePath) = True Then
                CConst.CopyDirectory(guiDeviceListFilePath, CConst.GUI_DATA_PATH, True)
            End If
        End If

        '追加
        If System.IO.Directory.Exists(CConst.DEVICE_DATA_FOLDER) = False Then
            ' This overload copies the default data tree only when the user data folder is missing
            ' entirely, and does not add individual missing files.
            Dim strDataPath As String
            strDataPath = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data")
            If System.IO.Directory.Exists(strDataPath) = True Then
                CConst.CopyDirectory(strDataPath, CConst.DEVICE_DATA_FOLDER, False)
            End If
        End If

        Dim strOpenFolder As String
        strOpenFolder = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data\Define")
        strOpenFolder = System.IO.Path.Combine(strOpenFolder, strTargetPath)
        If System.IO.Directory.Exists(strOpenFolder) Then
            ' The copy runs whenever the default category folder exists, whether or not the user
            ' copy is already there.
            CConst.CopyDirectory(strOpenFolder, CConst.DEVICE_DATA_FOLDER & "\Define" & System.IO.Path.DirectorySeparatorChar & strTargetPath, True)
        End If

        strOpenFolder = System.IO.Path.Combine(CConst.PLUGINS_PATH, "Systemdata\Data\DisableCombination")
        strOpenFolder = System.IO.Path.Combine(strOpenFolder, strTargetPath)
        If System.IO.Directory.Exists(strOpenFolder) Then
            CConst.CopyDirectory(strOpenFolder, CConst.DEVICE_DATA_FOLDER & "\DisableCombination" & System.IO.Path.DirectorySeparatorChar & strTargetPath, True)
        End If
    End Sub
#End Region

#Region "Dllから呼び出されるデリゲートイベント"
    ''' <summary>
    ''' Drops the window's entry so the bulk actions built afterwards get True again once no windows
    ''' are left; only the key is used here.
    ''' </summary>
    Private Sub OnClosePlugin(ByVal skey As String, ByVal sMac As String, ByVal sHost As String)
        If m_LodingHashTbl.ContainsKey(skey) Then
            m_LodingHashTbl.Remove(skey)
        End If
    End Sub
#End Region

#Region "SuperRestore"
    ''' <summary>
    ''' Returns True for the first collection entry that has super restore enabled and is selected,
    ''' and returns that entry and its key through the ByRef arguments. Targetkey is assigned for
    ''' every enabled entry checked, so on False it may hold an unselected device's key.
    ''' </summary>
    Private Function HaveSuperRestore(ByVal oDeviceManagementInfolist As CDeviceManagementInfoCollection, ByVal SelectedDeviceList As Specialized.StringCollection, _
                                 ByRef oDeviceManagementInfo As CDeviceManagementInfo, ByRef Targetkey As String) As Boolean
        Dim ix As Integer
        For ix = 0 To oDeviceManagementInfolist.Count - 1
            If oDeviceManagementInfolist.Item(ix).SuperRestoreInfo.Enable = True Then
                Targetkey = oDeviceManagementInfolist.Item(ix).DeviceKey
                If SelectedDeviceList.Contains(Targetkey) Then
                    oDeviceManagementInfo = oDeviceManagementInfolist.Item(ix)
                    Return True
                End If

            End If
        Next

        Return False
    End Function
#End Region

#Region "アプリフォルダ、データフォルダ・グロ-ブリ比較処理"
    ''' <summary>
    ''' Makes the user folder match the default folder, looking at top-level files only. A different
    ''' file count, different names in enumeration order, or any error copies the whole default
    ''' folder over it; otherwise only files whose MD5 digests differ are copied.
    ''' </summary>
    Private Sub CheckAndReplaceFolder(ByVal appFolderPath As String, ByVal dataFolderPath As String)
        Dim appFiles As List(Of String)
        Dim dataFiles As List(Of String)
        Dim appFilename As List(Of String)
        Dim dataFilename As List(Of String)
        Dim appFile As String
        Dim dataFile As String
        Dim winFile As String
        Dim disFile As String
        Try
            '1.フォルダ内容をlist(String)格納
            appFiles = New List(Of String)
            ' The file lists are built fresh on each call, so nothing from an earlier check is
            ' carried over.
            dataFiles = New List(Of String)
            appFilename = New List(Of String)
            dataFilename = New List(Of String)
            For Each appFile In My.Computer.FileSystem.GetFiles(appFolderPath)
                appFiles.Add(appFile)
            Next
            For Each dataFile In My.Computer.FileSystem.GetFiles(dataFolderPath)
                dataFiles.Add(dataFile)
            Next
            '2.ファイル数比較 ※違う場合上書きして処理終了
            If appFiles.Count <> dataFiles.Count Then
                ' For example, 5 default files against 4 user files copies the whole folder,
                ' overwriting existing files, and returns.
                My.Computer.FileSystem.CopyDirectory(appFolderPath, dataFolderPath, True)
                Return
            End If
            '3.ファイル名比較
            For fileIndex As Integer = 1 To appFiles.Count
                ' Files are paired by position, so the comparison expects both folders to be
                ' listed in the same order.
                appFilename.Add(System.IO.Path.GetFileName(appFiles(fileIndex - 1)))
                dataFilename.Add(System.IO.Path.GetFileName(dataFiles(fileIndex - 1)))
            Next
            '3-2.ファイル名比較　※違う場合上書きして処理終了
            If appFilename.SequenceEqual(dataFilename) = False Then
                ' SequenceEqual compares names in pairs, so the same set of names in a different
                ' order also counts as a mismatch.
                My.Computer.FileSystem.CopyDirectory(appFolderPath, dataFolderPath, True)
                Return
            Else
                '4.ファイル内容比較
                For fileIndex As Integer = 1 To appFiles.Count
                    ' Pairs with different digests are copied one file at a time, with overwrite;
                    ' matching pairs are not touched.
                    winFile = hashFile(appFiles(fileIndex - 1))
                    disFile = hashFile(dataFiles(fileIndex - 1))
                    If winFile <> disFile Then
                        System.IO.File.Copy(appFiles(fileIndex - 1), dataFiles(fileIndex - 1), True)
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any failure, including one while hashing, falls back to copying the whole default
            ' folder with overwrite.
            My.Computer.FileSystem.CopyDirectory(appFolderPath, dataFolderPath, True)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the Base64 text of the file's MD5 digest, so equal strings stand for equal content
    ''' in CheckAndReplaceFolder; exceptions from opening or reading the file go to the caller.
    ''' </summary>
    Private Function hashFile(ByVal filepath As String) As String
        Using fstream As New System.IO.FileStream(filepath, IO.FileMode.Open, IO.FileAccess.Read)
            Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
                Dim hashByte As Byte() = md5.ComputeHash(fstream)
                Return Convert.ToBase64String(hashByte)
            End Using
        End Using
    End Function
#End Region
End Class
End Namespace
