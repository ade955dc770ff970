' Stand-in for the maker's card-reader library (DRADEVIO.bt.Library.UserAuth.CardPluginLibrary): lists
' the IC card plug-ins described in AuthPlugins.xml beside the running program; talks to no reader.
Imports System.IO
Imports System.Xml.Serialization

Namespace DRADEVIO.bt.Library.UserAuth.CardPluginLibrary.AuthDeviceControl

    ''' <summary>
    ''' Knows the card plug-ins listed in AuthPlugins.xml in the folder of the running program
    ''' (AppDomain.CurrentDomain.BaseDirectory). A missing file means no plug-ins.
    ''' </summary>
    Public Class CAuthDeviceController
        Public Const PLUGIN_LIST_FILE_NAME As String = "AuthPlugins.xml"

        Private ReadOnly m_PluginList As List(Of CAuthPluginInfo)

        Private Sub New(ByVal pluginList As List(Of CAuthPluginInfo))
            m_PluginList = pluginList
        End Sub

        ''' <summary>
        ''' Reads the plug-in list. useDevice asks for a connection to a card reader; this stand-in
        ''' never opens one, so the flag changes nothing.
        ''' </summary>
        Public Shared Function CreateDefaultInstance(ByVal useDevice As Boolean) As CAuthDeviceController
            Return New CAuthDeviceController(LoadPluginList(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, PLUGIN_LIST_FILE_NAME)))
        End Function

        ''' <summary>The plug-ins in file order.</summary>
        Public Function AuthPluginList() As List(Of CAuthPluginInfo)
            Return m_PluginList
        End Function

        Private Shared Function LoadPluginList(ByVal path As String) As List(Of CAuthPluginInfo)
            If Not File.Exists(path) Then
                Return New List(Of CAuthPluginInfo)
            End If
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                Dim file As CAuthPluginListFile = DirectCast(New XmlSerializer(GetType(CAuthPluginListFile)).Deserialize(stream), CAuthPluginListFile)
                If file.Plugins Is Nothing Then
                    Return New List(Of CAuthPluginInfo)
                End If
                Return file.Plugins
            End Using
        End Function
    End Class

    ''' <summary>Root of AuthPlugins.xml: &lt;AuthPlugins&gt; with one &lt;AuthPlugin&gt; per plug-in.</summary>
    <XmlRoot(ElementName:="AuthPlugins")>
    Public Class CAuthPluginListFile
        <XmlElement(ElementName:="AuthPlugin")>
        Public Property Plugins As New List(Of CAuthPluginInfo)
    End Class

    ''' <summary>One card plug-in: its ID and the card types it reads.</summary>
    Public Class CAuthPluginInfo
        <XmlAttribute(AttributeName:="ID")>
        Public Property ID As String = ""

        <XmlElement(ElementName:="SupportCard")>
        Public Property SupportCardList As New List(Of CSupportCard)
    End Class

    ''' <summary>A card type a plug-in reads.</summary>
    Public Class CSupportCard
        Public Property CardTypeInfo As New CCardTypeInfo
    End Class

    Public Class CCardTypeInfo
        <XmlAttribute(AttributeName:="DisplayCardName")>
        Public Property DisplayCardName As String = ""
    End Class
End Namespace
