' Implements a dialog that adds a local-file device, either as a new registration or from an
' encrypted backup file. Loading the form runs myInit, which styles the form, sets the browse
' button's initial state and makes sure a device-management info object exists. Browsing picks a
' file, asks for its key, decrypts it and, if the plugin accepts the model, writes the object id
' and model name into that shared info object. The file name and key are exposed only after that
' succeeds, and OK blocks closing in backup mode until a file has been accepted.
Imports PsdaPluginInterface = DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

Namespace Core.DeviceManagement
Public Class FAppendLocalFileDevice

#Region " フォームの変数定義 "

    ''' <summary>
    ''' Filled in by updatetDeviceManagementInfo; created in myInit if nothing has set it yet.
    ''' </summary>
    Private m_DeviceManagementInfo As PsdaPluginInterface.DeviceManagement.CDeviceManagementInfo
    ''' <summary>
    ''' Holds the backup's key only after the backup has been accepted; otherwise it stays empty.
    ''' </summary>
    Private m_CryptoKey As String

#End Region '  フォームの変数定義

#Region " プロパティ "

    ''' <summary>装置アプリケーション制御用情報</summary>
    Public ReadOnly Property DeviceManagementInfo() As PsdaPluginInterface.DeviceManagement.CDeviceManagementInfo
        Get
            Return m_DeviceManagementInfo
        End Get
    End Property

    ''' <summary>ローカルファイル名</summary>
    Public ReadOnly Property FileName() As String
        Get
            ' In new-registration mode the name is hidden even if the text box still holds an
            ' earlier backup path.
            If NewRegist Then Return ""
            Return txtFileName_No.Text
        End Get
    End Property
    ''' <summary>暗号化キー</summary>
    Public ReadOnly Property CryptoKey() As String
        Get
            Return m_CryptoKey
        End Get
    End Property

    ''' <summary>新規登録なら true を返します。false の場合はバックアップファイル。</summary>
    Public ReadOnly Property NewRegist() As Boolean
        Get
            Return rdoNewFile_Acs.Checked
        End Get
    End Property

#End Region ' プロパティ

#Region " イベント "

    Private Sub FAppendLocalFileDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call myInit()

    End Sub

#End Region ' イベント

#Region " モジュール変数定義 "

#End Region '  モジュール変数定義

#Region " メソッド "

    Private Sub myInit()

        Call Library.CFormUtility.SetCommonFormStyle(Me, ToolTip1)

        ' Colon を追加
        Call Library.CFormUtility.AddColonMark(Me.Controls, _
            Me.lblTopDescription1, _
            Me.lblTopDescription2 _
         )

        ' Runs before the handlers are attached, so the browse button's initial state matches the
        ' radio buttons as set in the designer.
        Call updateDisplay()
        AddHandler rdoNewFile_Acs.CheckedChanged, AddressOf rdo_CheckedChanged
        AddHandler rdoOpenFile_Acs.CheckedChanged, AddressOf rdo_CheckedChanged

        ' Keeps an existing instance, so the object is only created when nothing has set it before
        ' loading.
        If m_DeviceManagementInfo Is Nothing Then
            m_DeviceManagementInfo = PsdaPluginInterface.DeviceManagement.CDeviceManagementInfo.CreateInstance()
        End If

    End Sub

    Private Sub rdo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        Call updateDisplay()

    End Sub

    Private Sub updateDisplay()

        ' The browse button is usable only in backup-file mode.
        Me.btnOpenFile_AcsD.Enabled = Me.rdoOpenFile_Acs.Checked

    End Sub

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile_AcsD.Click

        Dim dlgOpen As OpenFileDialog
        Dim fileName As String
        Dim cryptoKey As String
        Dim iDlg As AccessControl.FInputCryptoKey
        Dim result As DialogResult

        dlgOpen = New OpenFileDialog
        With dlgOpen
            ' Starts browsing in the data folder beside the executable.
            .InitialDirectory = Application.StartupPath + "\" + "data"
            ' Joins two resource filter strings with a pipe, so each resource must supply its own
            ' description and pattern pair.
            .Filter = Library.CResourceUtility.GetResourceMessage("Filter.bin") + "|" + Library.CResourceUtility.GetResourceMessage("Filter.all")
            .DefaultExt = "bin"
        End With
        With dlgOpen
            result = .ShowDialog(Me)
        End With

        If result <> DialogResult.OK Then
            dlgOpen.Dispose()
            Return
        End If

        fileName = dlgOpen.FileName

        dlgOpen.Dispose()
        dlgOpen = Nothing

        ' The key and file name are cleared first and set again only after the backup has been accepted.
        m_CryptoKey = ""
        txtFileName_No.Text = ""
        ' The key dialog is opened for the bin extension, matching the file filter above.
        iDlg = New AccessControl.FInputCryptoKey(AccessControl.FInputCryptoKey.FileExtension.bin)
        result = iDlg.ShowDialog(Me)

        ' Cancelling leaves the file name and key empty, so OK will refuse to close in backup
        ' mode.
        If result <> DialogResult.OK Then

            iDlg.Dispose()
            Return

        End If

        cryptoKey = iDlg.Key
        iDlg.Dispose()

        If updatetDeviceManagementInfo _
         (fileName, _
          cryptoKey _
         ) _
         Then

            txtFileName_No.Text = fileName

        Else

            ' On failure the name and key stay cleared from the step above.
            Library.CMessageBox.ShowError("Common.ErrorDecrypto")
            Return

        End If

        m_CryptoKey = cryptoKey

    End Sub

    Private Function updatetDeviceManagementInfo _
     (ByVal _FileName As String, _
      ByVal _CryptoKey As String _
     ) As Boolean

        Dim dataContainer As DRADEVIO.bt.psa.v4.Core.Library.BackupFile.CCommonBackupContainer
        ' A null result means the file could not be loaded with this key, which is reported as a
        ' decryption error.
        dataContainer = DRADEVIO.bt.psa.v4.Core.Library.BackupFile.CCommonBackupContainer.LoadFromFileWithAES(_FileName, _CryptoKey)

        If dataContainer Is Nothing Then Return False

        Dim modelName As String
        Dim plugin As DRADEVIO.bt.psa.v4.Core.Plugin.AbstractPluginControl
        ' Only the first device entry's header is used to identify the model.
        Dim sysObjId As String = dataContainer.MfpDataList(0).Header.SysObjectId

        plugin = DRADEVIO.bt.psa.v4.Core.Plugin.AbstractPluginControl.CreateInstance(sysObjId)

        ' VersionInfo の設定
        Dim version As String = ""
        ' Only firmware versions "1" and "2" are passed on; any other value leaves version empty
        ' for the conversion below.
        If dataContainer.MfpDataList.Item(0).Header.FirmwareVersion = "1" Then
            version = "1"

        ElseIf dataContainer.MfpDataList.Item(0).Header.FirmwareVersion = "2" Then
            version = "2"
        End If

        ' SysObjId が I/O オプションの CtrlSysObjectId である可能性があるため、必要なら変換する
        sysObjId = PluginImpl.iOption.CConvForIOpt.ConvertToIOptionOid(sysObjId, version)

        modelName = plugin.ConvertOidToModelName(sysObjId)

        ' An empty model name means the plugin does not recognise the id, so the backup is
        ' rejected.
        If modelName.Equals("") Then Return False

        If Not plugin.CanLocalFileManagement(sysObjId) Then Return False

        If Not plugin.CanLocalFileManagementFromBackup(sysObjId) Then Return False

        ' Written only after every check passes, so a rejected backup leaves the info object
        ' unchanged.
        m_DeviceManagementInfo.SysObjectId = sysObjId
        m_DeviceManagementInfo.ModelName = modelName

        Return True

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If rdoOpenFile_Acs.Checked Then

            If txtFileName_No.Text.Trim.Equals("") Then

                Library.CMessageBox.ShowError("Common.ConfirmSelectFile")
                ' Setting None keeps the form open so the user can choose a file.
                DialogResult = Windows.Forms.DialogResult.None

            End If

        Else

            Me.DialogResult = DialogResult.OK

        End If

    End Sub
#End Region '  メソッド

End Class
End Namespace
