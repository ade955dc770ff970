' Stand-in for the maker's file-import library (DRADEVIO.bt.psa.v2.Library.FileImportLib): the request
' a device editor sends to import a file, its result, and the controller that reads the file.
Imports DRADEVIO.bt.psa.v2.DataObject
Imports DRADEVIO.bt.psa.v2.Library.FileImportLib.Constant.Fixed

Namespace DRADEVIO.bt.psa.v2.Library.FileImportLib.Constant.Fixed
    Public Enum EStatus
        Success
        UnSelected
        BlankFile
        AccessMismatch
        UnknownError
        BackupFileLoadError
        DeviceListNotFoundError
        SettingsFileNotFoundError
    End Enum

    Public Enum EImportItem
        [Unit]
        Address
        User
    End Enum

    Public Enum EFileClass
        TextFile
        BackupFile
    End Enum
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.FileImportLib.Data.Info.Parameter
    Public Class CCommonSetting
        Public Property ParentForm As Form
    End Class

    Public Class CTrackRequestItems
        Public Property TrackTypePassword As Boolean
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.FileImportLib.Data
    ''' <summary>What was read from the import file.</summary>
    Public Class CImportData
        Public Property Device As CDevice
        Public Property FileName As String
        Public Property FileData As String
        Public Property FileLineData As String()
    End Class

    Public Class CRequest
        Public Property ImportItem As EImportItem
        Public Property VersionKey As String
        Public Property ImportData As New CImportData
        Public Property CommonSetting As New Info.Parameter.CCommonSetting
        Public Property TrackRequestItems As New Info.Parameter.CTrackRequestItems
    End Class

    Public Class CResult
        Public Property Status As EStatus = EStatus.Success
        Public Property FileClass As EFileClass
        Public Property DeviceList As List(Of CDevice)
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.FileImportLib
    ''' <summary>Turns the read file into the result: the lines of a text file, or the backup's device.</summary>
    Public Class CFileImportController
        Public Function Execute(ByVal request As Data.CRequest) As Data.CResult
            Dim result As New Data.CResult
            Dim data = request.ImportData
            If data.Device IsNot Nothing Then
                result.FileClass = EFileClass.BackupFile
                result.DeviceList = New List(Of CDevice) From {data.Device}
            ElseIf data.FileLineData Is Nothing OrElse data.FileLineData.Length = 0 Then
                result.Status = EStatus.BlankFile
            End If
            Return result
        End Function
    End Class
End Namespace
