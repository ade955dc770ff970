' Stand-in for the maker's application settings (DRADEVIO.bt.psa.v2.Library.AppSetting): the screen settings
' file AppGuiSetting.xml (list column layouts, kept through CXmlUtility) and the application's registry key.
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary

Namespace DRADEVIO.bt.psa.v2.Library.AppSetting

    ''' <summary>The screen settings kept in one XML file (AppGuiSetting.xml).</summary>
    <XmlRoot("AppGuiSetting")>
    Public Class CAppGuiSetting
        Private m_FilePath As String

        ''' <summary>Column layout of the registered-device list; Nothing until one is saved.</summary>
        Public Property DeviceListListSetting As CListViewControl

        ''' <summary>Column layout of the device management list; Nothing until one is saved.</summary>
        Public Property DeviceRegistListSetting As CListViewControl

        ''' <summary>
        ''' Reads the settings from the file. A missing or unreadable file gives empty settings that
        ''' Save writes to that path.
        ''' </summary>
        Public Shared Function CreateInstance(ByVal path As String) As CAppGuiSetting
            Dim setting As CAppGuiSetting = Nothing
            If IO.File.Exists(path) Then
                Try
                    setting = TryCast(CXmlUtility.LoadFromFile(path, New CAppGuiSetting), CAppGuiSetting)
                Catch ex As InvalidOperationException
                Catch ex As IO.IOException
                End Try
            End If
            If setting Is Nothing Then setting = New CAppGuiSetting
            setting.m_FilePath = path
            Return setting
        End Function

        Public Function Save() As Boolean
            Return CXmlUtility.Save(m_FilePath, Me)
        End Function
    End Class

    ''' <summary>
    ''' One key below the application's key in HKEY_CURRENT_USER (Mono keeps the registry in files
    ''' under the user's profile). Values are read and written one at a time; keys are created when
    ''' written.
    ''' </summary>
    Public Class CRegistry
        ''' <summary>The application's key below HKEY_CURRENT_USER.</summary>
        Public Const ROOT_KEY As String = "Software\DRADEVIO\bt.psa"

        Private ReadOnly m_KeyPath As String

        ''' <summary>The key subKey below the application's key; an empty name is the application's key.</summary>
        Public Sub New(ByVal subKey As String)
            m_KeyPath = combine(ROOT_KEY, subKey)
        End Sub

        ''' <summary>The value, or Nothing when the key or the value does not exist.</summary>
        Public Function GetValue(ByVal name As String) As Object
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(m_KeyPath)
                If key Is Nothing Then Return Nothing
                Return key.GetValue(name)
            End Using
        End Function

        ''' <summary>Writes the value (a Boolean is kept as its text); Nothing removes the value.</summary>
        Public Sub SetValue(ByVal name As String, ByVal value As Object)
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(m_KeyPath)
                If value Is Nothing Then
                    key.DeleteValue(name, False)
                Else
                    key.SetValue(name, value)
                End If
            End Using
        End Sub

        ''' <summary>Creates the key subKey below this key, if it does not exist.</summary>
        Public Sub CreateSubKey(ByVal subKey As String)
            Registry.CurrentUser.CreateSubKey(combine(m_KeyPath, subKey)).Close()
        End Sub

        ''' <summary>Deletes the key subKey below this key with all it holds; a missing key is no error.</summary>
        Public Sub DeleteSubKey(ByVal subKey As String)
            Registry.CurrentUser.DeleteSubKeyTree(combine(m_KeyPath, subKey), False)
        End Sub

        Private Shared Function combine(ByVal parent As String, ByVal child As String) As String
            If String.IsNullOrEmpty(child) Then Return parent
            Return parent & "\" & child
        End Function
    End Class
End Namespace
