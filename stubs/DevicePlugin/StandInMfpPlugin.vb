' Stand-in for a device model's plug-in (the maker ships one per model family): it serves the models
' its manifest StandInMfp.xml names, answers which functions each can operate from that
' manifest, keeps a device's data file, and offers a plain screen for one device whose buttons raise
' the plug-in events the host plug-in handles.
Imports System.IO
Imports System.Xml
Imports DRADEVIO.bt.psa.v2.DataObject
Imports DRADEVIO.bt.psa.v2.Library.Crypto
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Transfer
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.pluginAction.PluginImpl

''' <summary>
''' Everything the plug-in answers comes from one XML manifest named after its assembly in a plugins
''' folder beside it, read once by the constructor: each SysObjectId element gives a device key and
''' a space-separated list of EFunction names. CanOperateFunction parses those names on every call,
''' so a name that is not an EFunction member throws once it is reached, while the two local-file
''' flags re-parse root attributes each time. ConvertToV2DataFormat, ConvertToAllDataFormat and
''' SaveLocalFile share ReadBackup, which turns any exception into Nothing, so a wrong key and an
''' unreadable file fail alike. A readable backup converts to a new empty CDevice whatever it holds.
''' Closing the device screen raises ClosePlugin, then Exit.
''' </summary>
Public Class StandInMfpPlugin
    Inherits AbstractDevicePlugin

    Private ReadOnly m_Keys As New CDeviceKeyCollection
    Private ReadOnly m_Functions As New Dictionary(Of String, String())
    Private ReadOnly m_Manifest As New XmlDocument

    Public Sub New()
        Dim location = GetType(StandInMfpPlugin).Assembly.Location
        m_Manifest.Load(Path.Combine(Path.GetDirectoryName(location), "plugins", Path.GetFileNameWithoutExtension(location) & ".xml"))
        For Each node As XmlElement In m_Manifest.SelectNodes("//SysObjectId")
            m_Keys.Add(New CDeviceKey(node.GetAttribute("Id"), node("FirmwareVersion").InnerText, node("DeviceDisplayName").InnerText))
            m_Functions(node.GetAttribute("Id")) = node.GetAttribute("Functions").Split(" "c)
        Next
    End Sub

    Public Overrides ReadOnly Property TargetDeviceKeyCollection As CDeviceKeyCollection
        Get
            Return m_Keys
        End Get
    End Property

    Public Overrides ReadOnly Property CanLocalFileManagment As Boolean
        Get
            Return Boolean.Parse(m_Manifest.DocumentElement.GetAttribute("LocalFileManagement"))
        End Get
    End Property

    Public Overrides ReadOnly Property CanLocalFileManagmentFromBackupFile As Boolean
        Get
            Return Boolean.Parse(m_Manifest.DocumentElement.GetAttribute("LocalFileManagementFromBackup"))
        End Get
    End Property

    Public Overrides Function CanOperateFunction(ByVal func As CEnumDefine.EFunction, ByVal sysOid As String) As Boolean
        Dim functions As String() = Nothing
        ' Compared by value: several names of EFunction share one.
        Return m_Functions.TryGetValue(sysOid, functions) AndAlso functions.Any(Function(name) [Enum].Parse(GetType(CEnumDefine.EFunction), name).Equals(func))
    End Function

    Public Overrides Function GetDeviceInfoForm() As Object
        Return New DeviceScreenAction(Me)
    End Function

    ''' <summary>The content of a backup file, decrypted with its key; Nothing when the key is wrong.</summary>
    Private Shared Function ReadBackup(ByVal fileName As String, ByVal key As String) As Byte()
        Try
            Using stream = CCryptoControl.GetDecryptedStream(fileName, Text.Encoding.ASCII.GetBytes(key)), content As New MemoryStream
                stream.CopyTo(content)
                Return content.ToArray()
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Overrides Function ConvertToV2DataFormat(ByVal fileName As String, ByVal key As String) As CDevice
        Return If(ReadBackup(fileName, key) Is Nothing, Nothing, New CDevice)
    End Function

    Public Overrides Function ConvertToAllDataFormat(ByVal fileName As String, ByVal key As String) As List(Of CDevice)
        Dim device = ConvertToV2DataFormat(fileName, key)
        Return If(device Is Nothing, Nothing, New List(Of CDevice) From {device})
    End Function

    ''' <summary>Writes the device's data file: empty device data for a new device, else the backup's content.</summary>
    Public Overrides Function SaveLocalFile(ByVal fileName As String, ByVal key As String, ByVal dest As String, ByVal pluginKey As String) As Boolean
        If String.IsNullOrEmpty(fileName) Then Return CXmlUtility.Save(dest, New CDevice)
        Dim content = ReadBackup(fileName, key)
        If content Is Nothing Then Return False
        File.WriteAllBytes(dest, content)
        Return True
    End Function

    ''' <summary>The plug-in's screen for one device, run by the host as an action.</summary>
    Private Class DeviceScreenAction
        Inherits pluginAction

        Private ReadOnly m_Plugin As StandInMfpPlugin

        Public Sub New(ByVal plugin As StandInMfpPlugin)
            m_Plugin = plugin
        End Sub

        Public Overrides Function Execute(ByVal parent As Form) As Boolean
            Dim form As New Form With {.Text = "Stand-in device screen", .Width = 420, .Height = 260}
            Dim device As Bean = TargetDevice
            Dim info As New Label With {.Dock = DockStyle.Fill, .Text = String.Format("Key: {0}{5}Name: {1}{5}Address: {2}{5}Model: {3}{5}sysObjectID: {4}",
                device.GetValueAsString("Key"), device.GetValueAsString("RegistrationName"), device.GetValueAsString("HostAddress"),
                device.GetValueAsString("ModelName"), device.GetValueAsString("sysObjectID"), Environment.NewLine)}
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 70}
            AddButton(buttons, "Save change", Sub()
                                                  Dim record = m_Plugin.TargetDeviceManagementInfo.Copy()
                                                  record.SysLocation = "changed by the device screen"
                                                  m_Plugin.RaiseChangeDeviceManagement(record)
                                              End Sub)
            AddButton(buttons, "Copy", Sub() m_Plugin.RaiseAddClipboard(New CDragData With {.Items = New List(Of Object) From {device.GetValueAsString("Key")}}))
            AddButton(buttons, "Paste", Sub()
                                            Dim data = m_Plugin.RaiseGetClipboard()
                                            info.Text &= Environment.NewLine & "Pasted: " & If(data Is Nothing, "(nothing)", String.Join(",", data.Items))
                                        End Sub)
            AddButton(buttons, "Import file", Sub()
                                                  Dim result As CResult = Nothing
                                                  Dim request As New CRequest
                                                  request.CommonSetting.ParentForm = form
                                                  m_Plugin.RaiseFileImportExecute(request, result)
                                              End Sub)
            form.Controls.Add(info)
            form.Controls.Add(buttons)
            AddHandler form.FormClosed, Sub()
                                            m_Plugin.RaiseClosePlugin(m_Plugin.DefineKeyStrings, device.GetValueAsString("MacAddress"), device.GetValueAsString("HostAddress"))
                                            RaiseExit()
                                        End Sub
            form.Show(parent)
            Return True
        End Function

        Private Shared Sub AddButton(ByVal panel As FlowLayoutPanel, ByVal text As String, ByVal onClick As Action)
            Dim button As New Button With {.Text = text, .Name = text, .AutoSize = True}
            AddHandler button.Click, Sub() onClick()
            panel.Controls.Add(button)
        End Sub
    End Class
End Class
