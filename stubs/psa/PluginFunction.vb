' Stand-in for the maker's wizard programs (DRADEVIO.bt.psa.PluginFunction.*: bulk copy, bulk maintenance,
' bulk config file, bulk root certificate, multi date setting). Each is one plain dialog listing the devices
' it was given. OK runs the wizard's callbacks once for the first listed device: lock, access start, the
' wizard's plug-in request (if it has one), a changed copy of the record (SysLocation), access end, lock
' release. Cancel runs none. Nothing is sent to a device.
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Constant.Fixed
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psa.PluginFunction

    ''' <summary>The dialog all wizard stand-ins share.</summary>
    Public Class CWizardStandInForm
        Inherits Form

        ''' <summary>A changed copy of a device record, to be saved by the plug-in.</summary>
        Public Event OnChangeDeviceManagementEvent(ByVal targetInfo As CDeviceManagementInfo)
        ''' <summary>Locks a device for editing (releaseLock False) or frees it (True).</summary>
        Public Event OnDeviceLockEvent(ByVal targetInfo As CDeviceManagementInfo, ByVal releaseLock As Boolean)
        ''' <summary>Start (isEnd False) or end of the access to a device, for the access history.</summary>
        Public Event OnDeviceAccessEvent(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal status As Integer, ByVal message As String, ByVal message2 As String)
        ''' <summary>Frees the locks of all listed devices.</summary>
        Public Event OnReleaseDeivceLockEvent(ByVal targetInfoList As CDeviceManagementInfoCollection)

        Private ReadOnly m_Owner As Form
        Private ReadOnly lstDevice As New ListBox
        Private ReadOnly btnOK As New Button
        Private ReadOnly btnCancel As New Button

        Protected Sub New(ByVal title As String, ByVal deviceList As CDeviceManagementInfoCollection, Optional ByVal owner As Form = Nothing)
            Me.DeviceManagementInfoList = If(deviceList, New CDeviceManagementInfoCollection)
            m_Owner = owner

            Text = title & " (stand-in)"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Drawing.Size(420, 290)

            Dim lblDescription As New Label With {.Location = New Drawing.Point(12, 9), .Size = New Drawing.Size(396, 36),
                .Text = "Devices given to the wizard. OK changes the first one (SysLocation); Cancel changes nothing."}
            lstDevice.Location = New Drawing.Point(12, 48)
            lstDevice.Size = New Drawing.Size(396, 196)
            For Each device As CDeviceManagementInfo In DeviceManagementInfoList
                lstDevice.Items.Add(device.RegisterName & " / " & device.HostAddress)
            Next
            btnOK.Text = "OK"
            btnOK.Location = New Drawing.Point(252, 255)
            btnCancel.Text = "Cancel"
            btnCancel.Location = New Drawing.Point(333, 255)
            btnCancel.DialogResult = DialogResult.Cancel
            AddHandler btnOK.Click, AddressOf btnOK_Click
            Controls.AddRange(New Control() {lblDescription, lstDevice, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Public ReadOnly Property DeviceManagementInfoList As CDeviceManagementInfoCollection

        ''' <summary>Shows the wizard and returns when it is closed.</summary>
        Public Sub Execute()
            If m_Owner IsNot Nothing AndAlso m_Owner.Visible Then
                ShowDialog(m_Owner)
            Else
                ShowDialog()
            End If
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            If DeviceManagementInfoList.Count > 0 Then
                Dim target As CDeviceManagementInfo = DeviceManagementInfoList(0)
                RaiseEvent OnDeviceLockEvent(target, False)
                RaiseDeviceAccess(target, False, 0, Text)
                HandOnRequest(target)
                Dim changed As CDeviceManagementInfo = target.Copy()
                changed.SysLocation = "Set by " & Text
                RaiseEvent OnChangeDeviceManagementEvent(changed)
                RaiseDeviceAccess(target, True, 0, Text)
                Dim locked As New CDeviceManagementInfoCollection
                ' Added through List(Of T).Add, which leaves the record's KeyIndex as it is.
                DirectCast(locked, List(Of CDeviceManagementInfo)).Add(target)
                RaiseEvent OnReleaseDeivceLockEvent(locked)
            End If
            DialogResult = DialogResult.OK
        End Sub

        Protected Overridable Sub RaiseDeviceAccess(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal status As Integer, ByVal message As String)
            RaiseEvent OnDeviceAccessEvent(targetInfo, isEnd, status, message, String.Empty)
        End Sub

        ''' <summary>Passes the wizard's plug-in request (if it has one) on to the plug-in.</summary>
        Protected Overridable Sub HandOnRequest(ByVal targetInfo As CDeviceManagementInfo)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkCopyPlus.GUI
    Public Class CWizardControl
        Inherits CWizardStandInForm

        ''' <summary>Asks the plug-in for the device plug-in of a record.</summary>
        Public Event OnGetPlugin(ByVal targetInfo As CDeviceManagementInfo, ByRef plugin As AbstractDevicePlugin)

        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal parent As Form, ByVal appOption As CAppOption)
            MyBase.New("BulkCopyPlus wizard", deviceList, parent)
        End Sub

        Protected Overrides Sub HandOnRequest(ByVal targetInfo As CDeviceManagementInfo)
            Dim plugin As AbstractDevicePlugin = Nothing
            RaiseEvent OnGetPlugin(targetInfo, plugin)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard
    ''' <summary>Base of the bulk maintenance wizards: each imports one kind of list file through the plug-in.</summary>
    Public Class CWizard
        Inherits CWizardStandInForm

        ''' <summary>Asks the plug-in to read an import file.</summary>
        Public Event OnFileImportExecute(ByVal request As CRequest, ByRef result As CResult)

        Private ReadOnly m_ImportItem As EImportItem

        Protected Sub New(ByVal title As String, ByVal importItem As EImportItem, ByVal deviceList As CDeviceManagementInfoCollection)
            MyBase.New(title, deviceList)
            m_ImportItem = importItem
        End Sub

        Public Property TemplateFileName As String

        Protected Overrides Sub HandOnRequest(ByVal targetInfo As CDeviceManagementInfo)
            Dim request As New CRequest With {.ImportItem = m_ImportItem, .VersionKey = String.Empty}
            request.CommonSetting.ParentForm = Me
            Dim result As CResult = Nothing
            RaiseEvent OnFileImportExecute(request, result)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.abbr
    Public Class CAbbrMaintenanceWizard
        Inherits CWizard
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("Address list maintenance wizard", EImportItem.Address, deviceList)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.user
    Public Class CUserMaintenanceWizard
        Inherits CWizard
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("User list maintenance wizard", EImportItem.User, deviceList)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkMaintenance.Wizard.track
    Public Class CTrackMaintenanceWizard
        Inherits CWizard
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("Track list maintenance wizard", EImportItem.Unit, deviceList)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkConfigFileSetting.GUI
    Public Class CWizardControl
        Inherits CWizardStandInForm
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("Bulk config file wizard", deviceList)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.BulkRootCertificateSetting.GUI
    Public Class CWizardControl
        Inherits CWizardStandInForm
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("Bulk root certificate wizard", deviceList)
        End Sub
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.PluginFunction.MultiDateSetting.UI.Wizard
    ''' <summary>Base of the date setting wizard. Its access notice carries one message only.</summary>
    Public Class CWizardControl
        Inherits CWizardStandInForm

        Public Shadows Event OnDeviceAccessEvent(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal status As Integer, ByVal message As String)

        Protected Sub New(ByVal title As String, ByVal deviceList As CDeviceManagementInfoCollection)
            MyBase.New(title, deviceList)
        End Sub

        Protected Overrides Sub RaiseDeviceAccess(ByVal targetInfo As CDeviceManagementInfo, ByVal isEnd As Boolean, ByVal status As Integer, ByVal message As String)
            RaiseEvent OnDeviceAccessEvent(targetInfo, isEnd, status, message)
        End Sub
    End Class

    Public Class CDateSettingMain
        Inherits CWizardControl
        Public Sub New(ByVal deviceList As CDeviceManagementInfoCollection, ByVal formSettingPath As String, ByVal appOption As CAppOption)
            MyBase.New("Multi date setting wizard", deviceList)
        End Sub
    End Class
End Namespace
