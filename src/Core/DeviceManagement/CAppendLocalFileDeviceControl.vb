' Adds a local-file device through two modal dialogs in turn. The first collects a file name,
' crypto key and device-management record; the second registers that record using the group list
' path. A plugin chosen by the record's SysObjectId then saves the file into the device data
' folder. Cancel at either dialog, or a failed save, returns Nothing.
Imports System.IO

Namespace Core.DeviceManagement
	Public Class CAppendLocalFileDeviceControl
		Private m_ParentForm As Form
		Private m_RegistGroupListPath As String

		Public Sub New(ByVal parentForm As Form)
			m_ParentForm = parentForm
		End Sub

		Public Function AddNewLocalFileDevice(ByVal _DeviceManagementInfoCollection As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfoCollection) As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo
			Dim appendDlg As New FAppendLocalFileDevice()
			Library.CFormUtility.SetChildFormPosition(m_ParentForm, appendDlg)
			' On Cancel the dialog is disposed and Nothing is returned before any file is written.
			If (appendDlg.ShowDialog(m_ParentForm) = DialogResult.Cancel) Then
				appendDlg.Dispose()
				Return Nothing
			End If

			' Every value needed later is read here so the first dialog can be disposed before the
			' second one opens.
			Dim bNewRegist As Boolean = appendDlg.NewRegist

			Dim fileName As String = appendDlg.FileName
			Dim cryptoKey As String = appendDlg.CryptoKey
			Dim deviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo = appendDlg.DeviceManagementInfo
			appendDlg.Dispose()

			Dim registDlg As New FAppendLocalFileDeviceRegist()
			registDlg.NewRegist = bNewRegist
			registDlg.DeviceManagementInfo = deviceManagementInfo
			registDlg.RegistGroupListPath = m_RegistGroupListPath
			If (registDlg.ShowDialog(m_ParentForm) = DialogResult.Cancel) Then
				registDlg.Dispose()
				Return Nothing
			End If

			'--> 2016.12.21 - Bug Fix # 1851
			Dim strLocalFileFullPath As String = DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CCommonConst.GetDeviceLocalFileFullPath(CConst.DEVICE_DATA_FOLDER)
			Dim CopyResult As Boolean = False

			' The collection updates the record's dummy MAC address before the record is used to
			' pick and configure the plugin.
			_DeviceManagementInfoCollection.UpdateDummyMacAddress(deviceManagementInfo)

			' --> 2023.02.02 10.3.11パッチ 
			Dim _DeviceControlBase As Plugin.AbstractPluginControl = Plugin.AbstractPluginControl.CreateInstance(deviceManagementInfo.SysObjectId)
			' <-- 2023.02.02 10.3.11パッチ 

			Dim _DevicePlugin As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AbstractDevicePlugin = _DeviceControlBase.GetPlugin(deviceManagementInfo, deviceManagementInfo.iOption)


			' With no plugin, CopyResult stays False and the error path below runs.
			If _DevicePlugin IsNot Nothing Then
				Dim strPluginSelectedCryptoKey As String = _DevicePlugin.CryptoKey
				CopyResult = _DevicePlugin.SaveLocalFile(fileName, cryptoKey, strLocalFileFullPath, strPluginSelectedCryptoKey)
			End If

			' On failure the registration dialog is still disposed, and no record is returned.
			If Not CopyResult Then
				Library.CMessageBox.ShowError("Common.ErrorCannotSaveFile")
				registDlg.Dispose()
				Return Nothing
			End If

			' Only the name part of the destination path is stored, so a path ending in "\x.dat"
			' gives "x.dat".
			deviceManagementInfo.LocalFileName() = New FileInfo(strLocalFileFullPath).Name
			'<-- 2016.12.21 - Bug Fix # 1851

			deviceManagementInfo = registDlg.DeviceManagementInfo.Copy()
			registDlg.Dispose()
			Return deviceManagementInfo
		End Function

		''' <summary>
		''' Set this before calling AddNewLocalFileDevice; otherwise the registration dialog
		''' receives Nothing.
		''' </summary>
		Public Property RegistGroupListPath() As String
			Get
				Return m_RegistGroupListPath
			End Get
			Set(ByVal value As String)
				m_RegistGroupListPath = value
			End Set
		End Property

	End Class
End Namespace
