Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v3.Library.Sdk2Snmp
Imports DRADEVIO.bt.psa.v3.Library.Sdk2Snmp.Setting
Imports System.IO
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Main
''' <summary>
''' プラグイン操作クラス
''' </summary>
''' <remarks></remarks>
Public Class CPluginControl
	''' <summary>
	''' SysOIDの異同判定
	''' </summary>
	''' <param name="oDeviceManagementInfo">DeviceManagementInfo</param>
	''' <param name="sysOIDbyMIB">装置sysOID</param>
	''' <returns>異同判定</returns>
	''' <remarks></remarks>
	Private Shared Function checkSameSysOid(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByRef sysOIDbyMIB As String) As Boolean
		' Returns False only when the device's sysOID differs from the stored one while the
		' normalized MAC addresses match. Every other case returns True, including an unreachable
		' device or a missing SysOID. sysOIDbyMIB is set only once the device reports a SysOID.
		If oDeviceManagementInfo.IsLocalFileManagement Then
			Return True
		End If
		Dim gdmv As New CGetDeviceMibValue
		Dim d As CSNMPDevice = gdmv.GetSnmpDevice(oDeviceManagementInfo.HostAddress, oDeviceManagementInfo.SnmpInfo.SearchedV3)

		If d Is Nothing Then Return True
		If d.SysOID Is Nothing Then Return True
		sysOIDbyMIB = d.SysOID

		If d.SysOID.Equals(oDeviceManagementInfo.SysObjectId) Then
			Return True
		Else
			Dim macFromMib As String = normalizeMacAddress(d.MacAddress)
			Dim macFromManagementInfo As String = normalizeMacAddress(oDeviceManagementInfo.MacAddress)
			' Two missing MACs both normalize to "", so they count as a match.
			If macFromMib.Equals(macFromManagementInfo) Then
				Return False
			Else
				Return True
			End If
		End If
	End Function

	''' <summary>
	''' Removes ".", ":" and ";" and converts to upper case. For example, "00:1a.2b" becomes
	''' "001A2B". Hyphens and other separators are kept.
	''' </summary>
	Private Shared Function normalizeMacAddress(ByVal target As String) As String
		If target Is Nothing Then Return ""
		Dim str As String = target.Replace(".", "")
		str = str.Replace(":", "")
		str = str.Replace(";", "")
		str = str.ToUpper
		Return str
	End Function


	Shared Function GetPlugin(ByVal oDeviceManagementInfo As CDeviceManagementInfo, ByVal sDevSysOid As String, ByVal siOption As String, Optional ByVal bchk As Boolean = False, Optional ByVal bIsCallForAction As Boolean = False) As AbstractDevicePlugin
		Dim sDevOid As String = ""
		Dim bIsDeviceSetting As Boolean = False
		Dim oPluginControl As Plugin.AbstractPluginControl
		' The plugin control is chosen by the stored SysObjectId, not by the device's current one.
		oPluginControl = Plugin.AbstractPluginControl.CreateInstance(oDeviceManagementInfo.SysObjectId)
		sDevOid = sDevSysOid
		' The setting is treated as matching when both the stored OID and the stored option equal
		' the device values. bchk forces this outcome regardless.
		If oDeviceManagementInfo.SysObjectId.Equals(sDevOid) AndAlso oDeviceManagementInfo.iOption.Equals(siOption) Then
			bIsDeviceSetting = True
		End If
		If bchk Then
			bIsDeviceSetting = True
		End If

		oPluginControl.Set_IsCallForAction = bIsCallForAction

		' If no plugin loads for the stored info, a warning is shown and Nothing is returned
		' before any model check.
		Dim pi As AbstractDevicePlugin = oPluginControl.GetPlugin(oDeviceManagementInfo, oDeviceManagementInfo.iOption)

		If pi Is Nothing Then
			Dim msg As String = CResourceUtility.GetResourceMessage("Common.ErrorCannotLoadDLL")
			MessageBox.Show(String.Format(msg, oDeviceManagementInfo.SysObjectId), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Return Nothing
		End If

		If Not bIsDeviceSetting Then

			' The device OID and option are combined into the form used by
			' TargetDeviceKeyCollection. If the current plugin supports that key, the stored info
			' is updated in place without asking the user.
			Dim siOidOption As String = v4.PluginImpl.iOption.CConvForIOpt.ConvertToIOptionOid(sDevSysOid, siOption)

			For Each tdk As CDeviceKey In pi.TargetDeviceKeyCollection
				If siOidOption.Equals(tdk.SysObjectId) Then
					bIsDeviceSetting = True
					oDeviceManagementInfo.SysObjectId = sDevOid
					oDeviceManagementInfo.iOption = siOption
					Exit For
				End If
			Next

			If Not bIsDeviceSetting Then

				' The copy carries the device's values, so a plugin for the new model can be
				' loaded while oDeviceManagementInfo stays unchanged until the user agrees.
				Dim oDeviceManagementInfo_old As CDeviceManagementInfo = oDeviceManagementInfo.Copy()
				oDeviceManagementInfo_old.SysObjectId = sDevOid
				oDeviceManagementInfo_old.iOption = siOption

				Dim pi_old As AbstractDevicePlugin = oPluginControl.GetPlugin(oDeviceManagementInfo_old, oDeviceManagementInfo_old.iOption)
				' If no plugin exists for the new values, nothing changes and the original plugin
				' is returned.
				If pi_old IsNot Nothing Then
					' When a cached file exists under the new plugin's data folder, the
					' confirmation message adds a warning plus the model name, register name and
					' host address.
					Dim sFilePath As String = pi_old.DataFolderPath & "\" & oDeviceManagementInfo_old.LocalFileName
					Dim seriMessage As String = CResourceUtility.GetResourceMessage("Common.ConfirmForVersionup")
					If File.Exists(sFilePath) Then
						seriMessage = seriMessage & Chr(13) & Chr(10) & CResourceUtility.GetResourceMessage("Common.WarningForVersionup")
						seriMessage = seriMessage & Chr(13) & Chr(10) & CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList.lstDevice.Col5") & ":" & oDeviceManagementInfo.ModelName
						seriMessage = seriMessage & Chr(13) & Chr(10) & CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList.lstDevice.Col1") & ":" & oDeviceManagementInfo.RegisterName
						seriMessage = seriMessage & Chr(13) & Chr(10) & CResourceUtility.GetResource("DRADEVIO.bt.psa.v4.Core.MfpList.MainDeviceList.lstDevice.Col3") & ":" & oDeviceManagementInfo.HostAddress
					End If
					' On Yes, the cache file is deleted (errors ignored), the stored OID and
					' option are switched, and any super-restore file is disabled and deleted. The
					' load configuration is then rebuilt from pi_old, and the plugin is reloaded.
					' On No, the original plugin is returned unchanged.
					If MessageBox.Show(seriMessage, Application.ProductName,
					 MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
						If File.Exists(sFilePath) Then
							Try
								File.Delete(sFilePath)
							Catch ex As Exception
							Finally
							End Try
							Call MessageBox.Show(CResourceUtility.GetResourceMessage("Common.ConfirmForDeleteCache"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
						End If

						oDeviceManagementInfo.SysObjectId = sDevOid
						oDeviceManagementInfo.iOption = siOption

						If oDeviceManagementInfo.SuperRestoreInfo.Enable Then
							oDeviceManagementInfo.SuperRestoreInfo.Enable = False
							If File.Exists(pi_old.DataFolderPath & "\" & oDeviceManagementInfo.SuperRestoreInfo.FileName) Then
								Try
									File.Delete(pi_old.DataFolderPath & "\" & oDeviceManagementInfo.SuperRestoreInfo.FileName)
								Catch ex As Exception
								Finally
									' FileName is cleared whenever the file existed, whether or
									' not the delete succeeded.
									oDeviceManagementInfo.SuperRestoreInfo.FileName = ""
								End Try
							End If
						End If

						oDeviceManagementInfo.InitLoadConfig(pi_old, oDeviceManagementInfo_old.SysObjectId)
						For Each oLoadConfig As CLoadConfig In oDeviceManagementInfo.LoadConfigList
							' Each rebuilt load configuration gets the same fixed LastAccessDate.
							oLoadConfig.LastAccessDate = New DateTime(2001, 1, 1)
						Next
						' The plugin is fetched again using the updated info and the device's
						' option.
						pi = oPluginControl.GetPlugin(oDeviceManagementInfo, siOption)
					Else
						If pi Is Nothing Then
							MessageBox.Show(CResourceUtility.GetResourceMessage("Common.ErrorCannotLoadDLL"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
						End If
						Return pi
					End If
				End If
			End If
		End If

		Return pi
	End Function


End Class
End Namespace
