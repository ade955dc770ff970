' The start: a short program that plays the host that loads the plug-in. It reads its device list
' (devices.xml beside it), creates the plug-in, and for the action ID on its command line calls what
' the host calls: the target-device hook, ConfirmSelectedDevice, GetAction, then Init and Execute on
' each action, keeping its device list in step with the actions' events and logging them.
' Usage: Host.exe ACTIONID [KEY ...]   (no keys: every device)   |   Host.exe import
Imports System.Collections.Specialized
Imports System.IO
Imports System.Xml.Linq
Imports DRADEVIO.bt.psa.v4.PluginImpl
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginEvent

''' <summary>
''' Work starts from the window's Shown handler, so each action gets a visible parent form.
''' CloseWhenAlone then checks every 500 ms and closes the main window once it is the only open
''' form, unless HOST_KEEP_OPEN is set, so an action that opens no form ends the run within about
''' half a second. RunAction stops at the first step that refuses: IsTarget false,
''' ConfirmSelectedDevice false or GetAction Nothing. m_Devices is shared state: OnDeviceInfoChanged
''' replaces a device by Key and rewrites devices.xml, and NewDevice takes the largest numeric Key
''' plus one (keys 1 and 3 give 4, an empty list gives 1). ToBean and ToElement map nested elements
''' to nested beans and back.
''' </summary>
Public Module HostProgram
    Private ReadOnly DeviceFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices.xml")
    Private m_Devices As List(Of Bean)
    Private m_Window As Form
    Private m_Log As ListBox

    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Dim actionId As String = If(args.Length > 0, args(0), "about")
        m_Devices = LoadDevices(DeviceFile)
        Dim selected As New StringCollection
        selected.AddRange(If(args.Length > 1, args.Skip(1).ToArray(), m_Devices.Select(Function(d) d.GetValueAsString("Key")).ToArray()))

        m_Window = New Form With {.Text = "Host: " & actionId, .Width = 1000, .Height = 740, .StartPosition = FormStartPosition.CenterScreen}
        m_Log = New ListBox With {.Dock = DockStyle.Fill}
        m_Window.Controls.Add(m_Log)
        AddHandler m_Window.Shown, Sub()
                                       If actionId = "import" Then RunImport() Else RunAction(actionId, selected)
                                       CloseWhenAlone()
                                   End Sub
        Application.Run(m_Window)
    End Sub

    ''' <summary>Writes a line to the console and to the main window.</summary>
    Public Sub Log(ByVal text As String)
        Console.WriteLine(text)
        If m_Log IsNot Nothing Then m_Log.Items.Add(text)
    End Sub

    Private Function AppContext(ByVal actionId As String, ByVal extensionId As String) As Bean
        Dim context As New Bean
        context.SetValue("pluginid", "PSDA")
        context.SetValue("actionid", actionId)
        context.SetValue("extensionid", extensionId)
        context.SetValue("PluginFolder", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plugins", "PSDA"))
        context.SetValue("RegistGroupListPath", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RegistGroup.xml"))
        Return context
    End Function

    Private Sub RunAction(ByVal actionId As String, ByVal selected As StringCollection)
        Const extensionId As String = "psdaextension"
        Dim plugin As New CPluginAppImpl
        plugin.Init(AppContext(actionId, extensionId))
        Dim selectedDevices = m_Devices.Where(Function(d) selected.Contains(d.GetValueAsString("Key"))).ToList()

        Dim hook = plugin.GetTargetDeviceHook(If(actionId = "Admin", "istargetdevicehookextension_Admin", "istargetdevicehookextension_AuthandAddress"), "")
        If hook IsNot Nothing Then
            Dim isTarget = hook.IsTarget(selectedDevices)
            Log("IsTarget: " & isTarget)
            If Not isTarget Then Return
        End If

        If Not plugin.ConfirmSelectedDevice(extensionId, actionId, m_Devices, selected) Then
            Log("ConfirmSelectedDevice: False")
            Return
        End If
        Dim actions = plugin.GetAction(extensionId, actionId, m_Devices, selected)
        If actions Is Nothing Then
            Log("GetAction: Nothing")
            Return
        End If
        For Each action As IMyAction In actions
            AddHandler action.OnAccess, Sub(s, e) Log(String.Format("OnAccess: {0} end={1}", e.AccessInfo?.GetValueAsString("Key"), e.IsEnd))
            AddHandler action.OnExit, Sub(s, e) Log("OnExit")
            AddHandler action.OnDeviceInfoEditLock, Sub(s, e) Log(String.Format("OnDeviceInfoEditLock: {0} release={1}", e.Key, e.Release))
            AddHandler action.OnDeviceInfoChanged, AddressOf OnDeviceInfoChanged
            action.Init(AppContext(actionId, extensionId), New Bean)
            Dim result = action.Execute(m_Window)
            Log(String.Format("Execute {0}: {1} {2} {3}", action.GetType().Name, result, action.GetLastErrorLevel(), action.GetLastErrorMessage()))
        Next
    End Sub

    ''' <summary>A request (no device) is answered with a new device bean; a device bean replaces or joins the list.</summary>
    Private Sub OnDeviceInfoChanged(ByVal sender As Object, ByVal e As DeviceInfoChangedEventArgs)
        If e.DeviceInfo Is Nothing Then
            e.DeviceInfo = NewDevice()
            Log("OnDeviceInfoChanged: new device bean " & CType(e.DeviceInfo, Bean).GetValueAsString("Key"))
            Return
        End If
        Dim device = CType(e.DeviceInfo, Bean)
        m_Devices.RemoveAll(Function(d) d.GetValueAsString("Key") = device.GetValueAsString("Key"))
        m_Devices.Add(device)
        SaveDevices()
        Log(String.Format("OnDeviceInfoChanged: {0} {1} {2}", device.GetValueAsString("Key"), device.GetValueAsString("RegistrationName"), device.GetValueAsString("ModelName")))
    End Sub

    Private Function NewDevice() As Bean
        Dim device As New Bean
        device.SetValue("Key", (m_Devices.Select(Function(d) CInt(d.GetValueAsString("Key"))).DefaultIfEmpty(0).Max() + 1).ToString())
        device.SetValue("OpenAPI", New Bean)
        device.SetValue("SNMP", New Bean)
        Return device
    End Function

    ''' <summary>Plays an older version left on this machine: its registry value names the folder beside the host
    ''' that holds its device list (OldVersion/Systemdata/Data/DeviceList.bin). Then runs the import hook.</summary>
    Private Sub RunImport()
        Using key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\DRADEVIO\PSDAV2")
            key.SetValue("OldVersionPath", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OldVersion") & Path.DirectorySeparatorChar)
        End Using
        Dim plugin As New CPluginAppImpl
        plugin.Init(AppContext("import", "devicelistimportExtension"))
        Dim hook = plugin.GetDeviceImportHook("devicelistimportExtension", "")
        hook.Init(AppContext("import", "devicelistimportExtension"), NewDevice())
        Dim oldDevices = hook.GetOldVersionDeviceList()
        Log("Old devices: " & oldDevices.Count)
        For Each device In oldDevices
            Log(String.Format("  {0} {1} {2}", device.GetValueAsString("RegistrationName"), device.GetValueAsString("HostAddress"), device.GetValueAsString("ModelName")))
        Next
        Log("NotifyRegisteredDevice: " & hook.NotifyRegisteredDevice(oldDevices))
    End Sub

    ''' <summary>Ends the run once no screen of the plug-in is left open.</summary>
    Private Sub CloseWhenAlone()
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   If Application.OpenForms.Count <= 1 AndAlso Environment.GetEnvironmentVariable("HOST_KEEP_OPEN") Is Nothing Then
                                       timer.Stop()
                                       m_Window.Close()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Private Function ToBean(ByVal element As XElement) As Bean
        Dim bean As New Bean
        For Each child In element.Elements()
            bean.SetValue(child.Name.LocalName, If(child.HasElements, CObj(ToBean(child)), child.Value))
        Next
        Return bean
    End Function

    Private Function ToElement(ByVal name As String, ByVal bean As Bean) As XElement
        Return New XElement(name, bean.Keys.Select(Function(k) If(TypeOf bean.GetValue(k) Is Bean, ToElement(k, bean.GetValueAsBean(k)), New XElement(k, bean.GetValueAsString(k)))))
    End Function

    ''' <summary>The device beans of a device list file.</summary>
    Public Function LoadDevices(ByVal file As String) As List(Of Bean)
        Return XDocument.Load(file).Root.Elements("Device").Select(AddressOf ToBean).ToList()
    End Function

    Private Sub SaveDevices()
        Call New XDocument(New XElement("Devices", m_Devices.Select(Function(d) ToElement("Device", d)))).Save(DeviceFile)
    End Sub
End Module
