Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports Microsoft.Win32
Imports System.IO

Namespace Core.Main
Public Class CImportDeviceList
	Private Const REG_KEY As String = "Software\DRADEVIO\PSDAV2"
	Private Const KEY_NAME As String = "OldVersionPath"
	Private Const KEY_NAMEV3 As String = "InstallPath"
	Private Const LIST_PATH As String = "\Systemdata\Data\DeviceList.bin"

	''' <summary>
	''' Returns Nothing when the registry key, the path or the list file is missing, on any
	''' exception, or (for isV3) when both stored paths match. Otherwise it returns the devices,
	''' excluding those with local file management.
	''' </summary>
	Public Shared Function Load(Optional ByVal isV3 As Boolean = False) As CDeviceManagementInfoCollection
		Dim collection As CDeviceManagementInfoCollection = Nothing
		Dim subKey As RegistryKey = Nothing
		Try
			Dim key As RegistryKey = Registry.LocalMachine
			subKey = key.OpenSubKey(REG_KEY)
			If subKey Is Nothing Then Return Nothing

			Dim path As String = ""
			If isV3 Then
				Dim pathOldVer As String = Convert.ToString(subKey.GetValue(KEY_NAME))
				path = Convert.ToString(subKey.GetValue(KEY_NAMEV3))
				If (Not String.IsNullOrEmpty(pathOldVer)) AndAlso (Not String.IsNullOrEmpty(path)) Then
					' The comparison ignores case, so paths that differ only in letter case count
					' as the same.
					If pathOldVer.ToUpper().Equals(path.ToUpper()) Then
						Return Nothing
					End If
				End If
			Else
				path = Convert.ToString(subKey.GetValue(KEY_NAME))
			End If

			If path Is Nothing OrElse "".Equals(path.Trim()) Then
				Return Nothing
			End If

			' The registry value is treated as a file path, and the list is looked up under its
			' directory. For example, C:\App\x.exe leads to C:\App\Systemdata\Data\DeviceList.bin.
			Dim pathV2 As New FileInfo(path)
			Dim fi As New FileInfo(pathV2.DirectoryName & LIST_PATH)
			If Not fi.Exists Then
				Return Nothing
			End If

			collection = CDeviceManagementInfoCollection.CreateInstance(fi.FullName, False)
			' The loop runs backwards so that RemoveAt does not shift the indices still to be
			' visited.
			For index As Integer = collection.Count - 1 To 0 Step -1
				Dim info As CDeviceManagementInfo = collection(index)
				If info.IsLocalFileManagement Then
					collection.RemoveAt(index)
				End If
			Next index
		Catch ex As Exception
			Return Nothing
		Finally
			' The subkey is closed on every exit, including the early returns and the exception
			' path.
			If subKey IsNot Nothing Then subKey.Close()
		End Try
		Return collection
	End Function
End Class
End Namespace
