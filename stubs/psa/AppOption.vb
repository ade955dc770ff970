' Stand-in for the maker's application options (DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption):
' box creation, bulk function and card plug-in choices, kept in one XML file.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.AppOption

    ''' <summary>
    ''' The options, loaded from and saved to one XML file (CXmlUtility). CreateInstance remembers
    ''' the path, and Save writes back to it. Values missing from the file keep the defaults below.
    ''' </summary>
    <XmlRoot(ElementName:="AppOption")>
    Public Class CAppOption
        ''' <summary>What a box created for a new user is named after.</summary>
        Public Enum EBoxName
            USE_BOXNO = 0
            USE_USERNAME = 1
        End Enum

        ''' <summary>Whether a box is created automatically for a new user.</summary>
        Public Enum EBoxCreateOption
            disable = 0
            enable = 1
        End Enum

        ''' <summary>The file this instance was read from and is saved to.</summary>
        Private m_FilePath As String

        Public Property BoxCreateOption As EBoxCreateOption = EBoxCreateOption.disable
        Public Property BoxName As EBoxName = EBoxName.USE_BOXNO

        ''' <summary>Bulk functions go on to the next device when its audit log is nearly full.</summary>
        Public Property BulkFunctionLogNearFullGoNext As Boolean = False
        ''' <summary>Card type tried first: "Felica" or "Mifare".</summary>
        Public Property BulkFunctionCardType As String = "Felica"
        ''' <summary>Biometric data slot used: "BioData1" or "BioData2".</summary>
        Public Property BulkFunctionBioType As String = "BioData1"
        ''' <summary>A black-only permission becomes "permitted" on devices that only know yes/no.</summary>
        Public Property BulkFunctionConvertBluckOnlyIsTrue As Boolean = True
        ''' <summary>A yes/no "permitted" becomes colour and black ("All"); False makes it black only.</summary>
        Public Property BulkFunctionConvertTrueIsColor As Boolean = True
        ''' <summary>Devices without a per-user setting are set as synchronized with the track.</summary>
        Public Property BulkFunctionConvertUserSelect As Boolean = True

        ''' <summary>ID of the chosen IC card plug-in ("" when none is chosen).</summary>
        Public Property PluginName As String = ""


        ''' <summary>Reads the file at path; a missing file gives the defaults (written by the first Save).</summary>
        Public Shared Function CreateInstance(ByVal path As String) As CAppOption
            Dim result As CAppOption
            If IO.File.Exists(path) Then
                result = DirectCast(CXmlUtility.LoadFromFile(path, New CAppOption), CAppOption)
            Else
                result = New CAppOption
            End If
            If result.BulkFunctionCardType Is Nothing Then result.BulkFunctionCardType = ""
            If result.BulkFunctionBioType Is Nothing Then result.BulkFunctionBioType = ""
            If result.PluginName Is Nothing Then result.PluginName = ""
            result.m_FilePath = path
            Return result
        End Function

        Public Function Save() As Boolean
            Return CXmlUtility.Save(m_FilePath, Me)
        End Function
    End Class
End Namespace
