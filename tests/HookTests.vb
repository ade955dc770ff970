Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core
Imports DRADEVIO.bt.psda.Core.DataContainer.BeanDefine
Imports DRADEVIO.bt.psda.Core.PluginAppInterface.pluginInterface
Imports Microsoft.Win32
Imports PluginTests.PluginAppTests

''' <summary>The host's hooks: the target-device hook and the device-import hook.</summary>
Public Class HookTests
    ''' <summary>
    ''' The key sits under HKLM; OldDevices removes it and then restores whatever was there.
    ''' </summary>
    Private Const OldVersionKey As String = "Software\DRADEVIO\PSDAV2"

    ''' <summary>The hook of a freshly started plug-in with no device records yet.</summary>
    Private Shared Function TargetHook(ByVal extensionId As String) As IIsTargetDeviceHook
        ' Deleting the device list gives each hook a start with no records.
        File.Delete(CConst.DEVICE_LIST_PATH)
        Return StartPlugin().GetTargetDeviceHook(extensionId, "")
    End Function

    Private Shared Function Device(ByVal key As String, ByVal accessLimit As String) As List(Of Bean)
        Dim bean = Devices().First(Function(d) d.GetValueAsString("Key") = key)
        ' An empty limit list sets IsAccessLimitEnable to "False"; any other value enables the
        ' limit.
        bean.SetValue("IsAccessLimitEnable", (accessLimit <> "").ToString())
        bean.SetValue("AccessLimitTargetList", accessLimit)
        Return New List(Of Bean) From {bean}
    End Function

    <Fact>
    Public Sub AdminHookAnswersFromThePluginsFunctions()
        Dim hook = TargetHook("istargetdevicehookextension_Admin")

        ' Device 1 is a target and device 3, which lacks the function, is not.
        Assert.True(hook.IsTarget(Device("1", "")))
        Assert.False(hook.IsTarget(Device("3", "")))
    End Sub

    <Fact>
    Public Sub RecordDenyingAdminIsNoTarget()
        ' An access limit that names PsdaCore.Admin makes device 1 no target, although it is one
        ' without the limit.
        Assert.False(TargetHook("istargetdevicehookextension_Admin").IsTarget(Device("1", "PsdaCore.Admin")))
    End Sub

    <Fact>
    Public Sub UnknownDeviceGetsASavedRecord()
        ' The result is ignored; the test is about the record that IsTarget saves as a side
        ' effect.
        TargetHook("istargetdevicehookextension_AuthandAddress").IsTarget(Device("2", ""))

        Assert.Equal({"2"}, CDeviceManagementInfoCollection.CreateInstance(CConst.DEVICE_LIST_PATH).Select(Function(r) r.DeviceKey).ToArray())
    End Sub

    ''' <summary>The old devices the import hook finds while the registry value is oldVersionPath
    ''' (no key when Nothing); the key is put back as it was.</summary>
    Private Shared Function OldDevices(ByVal oldVersionPath As String) As List(Of Bean)
        ' Nothing here means no key existed, so the Finally leaves none behind.
        Dim saved As Dictionary(Of String, Object) = Nothing
        Using key = Registry.LocalMachine.OpenSubKey(OldVersionKey)
            If key IsNot Nothing Then saved = key.GetValueNames().ToDictionary(Function(n) n, Function(n) key.GetValue(n))
        End Using
        ' With False, DeleteSubKeyTree does not throw when the key is absent.
        Registry.LocalMachine.DeleteSubKeyTree(OldVersionKey, False)
        Try
            If oldVersionPath IsNot Nothing Then
                Using key = Registry.LocalMachine.CreateSubKey(OldVersionKey)
                    key.SetValue("OldVersionPath", oldVersionPath)
                End Using
            End If
            ' The seed carries an OpenAPI entry for the hook's Init.
            Dim seed As New Bean
            seed.SetValue("OpenAPI", New Bean)
            Dim hook = StartPlugin().GetDeviceImportHook("devicelistimportExtension", "")
            hook.Init(New Bean, seed)
            ' The Finally still runs before the return completes, so the registry is restored
            ' after the list is read.
            Return hook.GetOldVersionDeviceList()
        Finally
            Registry.LocalMachine.DeleteSubKeyTree(OldVersionKey, False)
            ' Only the saved values are written back, so a key that did not exist is not
            ' recreated.
            If saved IsNot Nothing Then
                Using key = Registry.LocalMachine.CreateSubKey(OldVersionKey)
                    For Each value In saved
                        key.SetValue(value.Key, value.Value)
                    Next
                End Using
            End If
        End Try
    End Function

    <Fact>
    Public Sub ImportTurnsTheOldListOfTwoIntoTwoBeans()
        ' The OldVersion folder beside the test binaries is used, with a trailing separator
        ' appended.
        Dim beans = OldDevices(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OldVersion") & Path.DirectorySeparatorChar)

        ' The names are compared in order, so the import keeps the order of the old list.
        Assert.Equal({"Old front desk", "Old lab printer"}, beans.Select(Function(b) b.GetValueAsString("RegistrationName")).ToArray())
    End Sub

    <Fact>
    Public Sub ImportWithoutRegistryKeyGivesAnEmptyList()
        ' With no registry key, the hook returns an empty list rather than failing.
        Assert.Empty(OldDevices(Nothing))
    End Sub
End Class
