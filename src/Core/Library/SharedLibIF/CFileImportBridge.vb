' Passes a file import request to the shared import library and adds handling for AES-encrypted
' .bin backup files. Execute decides whether an LDIF file is expected, then calls setImportFile to
' read the chosen file. It runs CFileImportController only when no version key is set; otherwise
' the result filled in by setImportFile is returned unchanged. For .bin files, setImportFile asks
' for a key and loads the backup. It then derives a device ID and firmware flag from the first
' device entry and lets the matching plugin convert the file. Both exits from Execute reset the
' cursor to the default.
Option Strict On
Option Explicit On
Option Compare Binary


Imports DRADEVIO.bt.psa.v2.Library.FileImportLib
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Constant.Fixed
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Data.Info.Parameter
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v2.DataObject

Imports DRADEVIO.bt.psa.v4.PluginImpl.iOption

Imports DRADEVIO.bt.psa.v4.Core.Library.BackupFile
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.AccessControl


Namespace Core.Library.SharedLibIF

Public Class CFileImportBridge

    ''' <summary>
    ''' インポート処理を実行する.
    ''' </summary>
    Public Shared Function Execute(ByVal oRequest As CRequest) As CResult
        Dim oResult As New CResult
        Dim oFileImportCtrl As New CFileImportController

        ' A unit import whose track request includes passwords reads a non-LDIF file; every other
        ' import asks for LDIF.
        Dim bImportLDIFFile As Boolean = True
        If oRequest.ImportItem = EImportItem.[Unit] Then
            bImportLDIFFile = Not (oRequest.TrackRequestItems.TrackTypePassword)
        End If

        ' On failure, oResult carries whatever status the reader or setImportFile set, and the
        ' controller is not run.
        If setImportFile(oRequest.CommonSetting.ParentForm, oRequest.ImportData, oRequest.VersionKey, bImportLDIFFile, oResult) = False Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Return oResult
        End If

        ' With a version key, the device list the plugin produced in setImportFile is the whole
        ' result and the controller is skipped.
        If oRequest.VersionKey Is Nothing OrElse "".Equals(oRequest.VersionKey) Then
            oResult = oFileImportCtrl.Execute(oRequest)
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default

        Return oResult

    End Function
    ''' <summary>
    ''' インポートファイルを読み込みます.
    ''' </summary>
    ''' <param name="objImportData">インポートデータ</param>
    ''' <param name="blnLdif">ファイル(LDIF)</param>
    ''' <param name="oResult">アウトプットパラメータ</param>
    Private Shared Function setImportFile(ByVal parentForm As System.Windows.Forms.Form, ByVal objImportData As CImportData, ByVal _VersionKey As String, ByVal blnLdif As Boolean, ByVal oResult As CResult) As Boolean

        Dim strFileName As String = ""
        Dim strFileData As String = ""
        Dim strFileLine As String() = Nothing

        ' A False return from FileReader.Read ends the import before any file type check.
        If FileReader.Read(parentForm, blnLdif, strFileName, strFileData, strFileLine, oResult) = False Then
            '読込に失敗した場合
            Return False
        End If

        ' インポートしたファイルの種類を取得する
        If strFileName.ToUpper.EndsWith(".BIN") Then
            ' バイナリファイルの場合

            ' AES 復号キーを入力する
            Using inputCryptoKeyForm As New FInputCryptoKey(FInputCryptoKey.FileExtension.bin)
            ' The extension check is case-insensitive, so "backup.BIN" and "backup.bin" both take
            ' this path; the Using block disposes the key dialog on every Return inside it.
            Dim CommonBackupContainer As CCommonBackupContainer

            ' Cancelling the key dialog ends with SettingsFileNotFoundError.
            If inputCryptoKeyForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Cursor.Current = Cursors.WaitCursor

                Dim strKey As String = inputCryptoKeyForm.Key

                ' AES 復号キーを指定してデシリアライズを行う
                CommonBackupContainer = CCommonBackupContainer.LoadFromFileWithAES(strFileName, strKey)

                '正しく読み込めたかチェックする
                If CommonBackupContainer Is Nothing Then
                    ' A Nothing container means the file could not be loaded with the entered key.
                    oResult.Status = EStatus.BackupFileLoadError

                    Return False
                End If

                ' A Nothing list and an empty list are treated alike, so index 0 is present in the
                ' reads below.
                Dim mfpDataListCount As Integer = 0
                If CommonBackupContainer.MfpDataList IsNot Nothing Then
                    mfpDataListCount = CommonBackupContainer.MfpDataList.Count
                End If
                'MfpDataListが存在しないか、または要素数が0の場合はエラー
                If mfpDataListCount = 0 Then
                    oResult.Status = EStatus.DeviceListNotFoundError
                    Return False
                End If

                '要素数が変でも必ずMfpDataList[0]は存在する筈

                'MfpDataListの0番目の要素からSysObjectIdを取得する
                Dim strTempSysObjectId As String = CommonBackupContainer.MfpDataList(0).Header.SysObjectId
                'MfpDataListの0番目の要素からFWバージョンを取得する
                Dim strTempFirmwareVersion As String = ""

                ' Only firmware values "1" and "2" are passed on; any other header value becomes
                ' "" before identification.
                If CommonBackupContainer.MfpDataList(0).Header.FirmwareVersion = "1" Then
                    strTempFirmwareVersion = "1"
                ElseIf CommonBackupContainer.MfpDataList(0).Header.FirmwareVersion = "2" Then
                    strTempFirmwareVersion = "2"
                End If

                'iOption情報の取得
                Dim enumIOptionType As CConvForIOpt.EnumIOptionTypes = CConvForIOpt.SysOidIdentificationForIOption(strTempSysObjectId, strTempFirmwareVersion)

                '取得したiOption情報に対応するSysObjectIdとiOptionの補正を実施
                Select Case enumIOptionType
                    ' Each branch strips its suffix only when the ID is longer than it and ends
                    ' with it: "1.3.6.C" has LastIndexOf(".C") = 5 = 7 - 2, so it becomes "1.3.6",
                    ' while ".C" alone is kept. The firmware flag is then forced to the value for
                    ' that type.
                    Case CConvForIOpt.EnumIOptionTypes.E_IOPTION2
                        'バックアップSysObjectIdの末尾が.Cの場合は、末尾の.Cを除去
                        If strTempSysObjectId.Length > ".C".Length AndAlso _
                            strTempSysObjectId.LastIndexOf(".C") = (strTempSysObjectId.Length - ".C".Length) Then
                            strTempSysObjectId = strTempSysObjectId.Substring(0, strTempSysObjectId.LastIndexOf(".C"))
                        End If
                        strTempFirmwareVersion = "2"
                    Case CConvForIOpt.EnumIOptionTypes.E_IOPTION
                        'バックアップSysObjectIdの末尾が.Bの場合は、末尾の.Bを除去
                        If strTempSysObjectId.Length > ".B".Length AndAlso _
                            strTempSysObjectId.LastIndexOf(".B") = (strTempSysObjectId.Length - ".B".Length) Then
                            strTempSysObjectId = strTempSysObjectId.Substring(0, strTempSysObjectId.LastIndexOf(".B"))
                        End If
                        strTempFirmwareVersion = "1"
                    Case CConvForIOpt.EnumIOptionTypes.E_MOSEL_WSD
                        'WSD拡張の場合は、SysObjectIdの.Aを除いた値(=モデルSysObjectId)とする
                        If strTempSysObjectId.Length > ".A".Length AndAlso _
                            strTempSysObjectId.LastIndexOf(".A") = (strTempSysObjectId.Length - ".A".Length) Then
                            strTempSysObjectId = strTempSysObjectId.Substring(0, strTempSysObjectId.LastIndexOf(".A"))
                        End If
                        strTempFirmwareVersion = ""
                    Case CConvForIOpt.EnumIOptionTypes.E_THAMES_FNX
                        'Thames拡張の場合は、SysObjectIdの.Aを除いた値(=モデルSysObjectId)とする
                        If strTempSysObjectId.Length > ".A".Length AndAlso _
                            strTempSysObjectId.LastIndexOf(".A") = (strTempSysObjectId.Length - ".A".Length) Then
                            strTempSysObjectId = strTempSysObjectId.Substring(0, strTempSysObjectId.LastIndexOf(".A"))
                        End If
                        strTempFirmwareVersion = ""
                    Case Else
                        strTempFirmwareVersion = ""
                End Select

                'DeviceManagementInfoを作成
                Dim oDevMgrInfo As New CDeviceManagementInfo
                oDevMgrInfo.SysObjectId = strTempSysObjectId 'バックアップファイルから取得したSysObjectIdをセット
                oDevMgrInfo.iOption = strTempFirmwareVersion 'バックアップファイルから取得したFWバージョン情報をセット

                'SysObjectIdからPluginControlインスタンスを取得する
                Dim pluginCtrl As Plugin.AbstractPluginControl
                ' The plugin control is chosen from the corrected SysObjectId, and the plugin from
                ' the device info plus the firmware flag; a Nothing plugin ends with
                ' DeviceListNotFoundError.
                pluginCtrl = Plugin.AbstractPluginControl.CreateInstance(oDevMgrInfo.SysObjectId)

                'プラグインを取得（PluginCoreManagerがフロント台数分のプラグインインスタンスを生成するので、そこから取得される）
                Dim objPlugin As AbstractDevicePlugin = pluginCtrl.GetPlugin(oDevMgrInfo, oDevMgrInfo.iOption)
                If objPlugin Is Nothing Then
                    'インポートデータからplugin変換でエラーになった場合
                    oResult.Status = EStatus.DeviceListNotFoundError
                    Return False
                End If

                ' Without a version key, the file becomes a single device for the controller in
                ' Execute; with one, the plugin converts every device into oResult.DeviceList and
                ' the controller is skipped.
                If _VersionKey Is Nothing OrElse "".Equals(_VersionKey) Then
                    Dim device As CDevice = objPlugin.ConvertToV2DataFormat(strFileName, strKey)
                    If device Is Nothing Then
                        'インポートデータからPluginへの変換に失敗した場合
                        oResult.Status = EStatus.DeviceListNotFoundError
                        Return False
                    End If
                    '取得したデバイス情報をオブジェクトに設定
                    objImportData.Device = device
                Else
                    objPlugin.AppOptionFileName = CConst.APPOPTION_FILE_NAME
                    oResult.DeviceList = objPlugin.ConvertToAllDataFormat(strFileName, strKey)
                End If
                ' Set after either conversion has run; a failed single-device conversion returns
                ' before reaching here.
                oResult.FileClass = EFileClass.BackupFile
            Else
                ' 復号キーの入力をキャンセルした場合は早期リターン
                oResult.Status = EStatus.SettingsFileNotFoundError

                Return False
            End If
            End Using

        End If

        With objImportData
            ' Stored for both .bin and other files, so the controller run by Execute sees the
            ' file's name, text and lines.
            .FileName = strFileName
            .FileData = strFileData
            .FileLineData = strFileLine
        End With

        Return True

    End Function

End Class

End Namespace
