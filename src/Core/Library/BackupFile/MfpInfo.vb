' One device entry whose Header is created in the constructor, so a new instance already has a
' header to fill.
Namespace Core.Library.BackupFile

    Public Class MfpInfo

        ''' <summary>Mfpの付帯情報</summary>
        Public Header As MfpDataHeader

        Public Sub New()
            Header = New MfpDataHeader
        End Sub
    End Class

End Namespace
