' Holds the registration groups, each with a name, a number and a default flag, in a typed list
' that is saved to and loaded from an XML file. CreateInstance loads RegistGroup.xml from the
' device data folder. When only an older group file exists, it first copies that file from the
' local application data folder. When no file is found, it creates and saves a list with one group
' marked as default. SetDefault and GetDefaultGroupName work on the IsDefault flag, which
' SetDefault leaves set on at most one group.
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility
Imports DRADEVIO.bt.psa.v4.Core.DeviceManagement.RegistGroup

Namespace Core.DeviceManagement.RegistGroup

    Public Class CRegistGroup
        Public GroupNumber As Integer
        Public GroupName As String
        Public IsDefault As Boolean
        ''' <summary>
        ''' Copies all three fields into a new group, so edits to the copy leave this one unchanged;
        ''' the edit dialog relies on this both when it takes a group and when it hands one back.
        ''' </summary>
        Public Function Copy() As CRegistGroup
            Dim group As New CRegistGroup
            group.GroupName = GroupName
            group.GroupNumber = GroupNumber
            group.IsDefault = IsDefault
            Return group
        End Function
        Public Sub New()
        End Sub
        Public Sub New(ByVal _GroupName As String)
            Me.GroupName = _GroupName
            Me.IsDefault = False
            Me.GroupNumber = 0
        End Sub
    End Class

    Public Class CRegistGroupList
        Inherits CollectionBase
        <XmlIgnoreAttribute()> _
        Private Const FILE_NAME As String = "RegistGroup.xml"

        Default Public Property Item(ByVal index As Integer) As CRegistGroup
            Get
                Return CType(List(index), CRegistGroup)
            End Get
            Set(ByVal Value As CRegistGroup)
                List(index) = Value
            End Set
        End Property

        Public Function Add(ByVal value As CRegistGroup) As Integer
            Return (List.Add(value))
        End Function

        ''' <summary>
        ''' The number is the count before adding, so with three groups the new one gets 3, matching
        ''' its index only while no earlier group has been removed or inserted.
        ''' </summary>
        Public Function Add(ByVal GroupName As String) As Integer
            Dim group As New CRegistGroup
            group.GroupName = GroupName
            group.GroupNumber = List.Count
            group.IsDefault = False
            Return (List.Add(group))
        End Function

        Public Function IndexOf(ByVal value As CRegistGroup) As Integer
            Return (List.IndexOf(value))
        End Function

        Public Sub Insert(ByVal index As Integer, ByVal value As CRegistGroup)
            List.Insert(index, value)
        End Sub

        Public Sub Remove(ByVal value As CRegistGroup)
            List.Remove(value)
        End Sub

        Public Function Contains(ByVal value As CRegistGroup) As Boolean
            Return (List.Contains(value))
        End Function

        ''' <summary>
        ''' Null or empty names report True, so they count as already taken; other names are matched
        ''' case-sensitively against each group, so "sales" does not match "Sales".
        ''' </summary>
        Public Function Contains(ByVal GroupName As String) As Boolean
            If ((GroupName Is Nothing) OrElse (GroupName.Equals(""))) Then Return (True)
            For i As Integer = 0 To Me.Count - 1
                If (GroupName.Equals(Me(i).GroupName)) Then
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub Save()
            CXmlUtility.Save(CConst.DEVICE_DATA_FOLDER & FILE_NAME, Me)
        End Sub

        Public Shared Function CreateInstance() As CRegistGroupList
            ' Location of the older group file, Group.xml, under the user's local application data
            ' folder.
            Dim relativeTargetDirectory As String = System.IO.Path.DirectorySeparatorChar & "DRADEVIO" & System.IO.Path.DirectorySeparatorChar & "PSDA" & System.IO.Path.DirectorySeparatorChar & "Core" & System.IO.Path.DirectorySeparatorChar & "Group.xml"
            Dim localAppDataDir As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            Dim DEVICELIST_FILE_PATH As String = localAppDataDir + relativeTargetDirectory


            Dim defaultGroupInfo As New CRegistGroupList

            Dim groupPath As String = CConst.DEVICE_DATA_FOLDER & CRegistGroupList.FILE_NAME
            ' The older file is copied only while RegistGroup.xml does not exist yet, and the older
            ' file is left in place.
            If System.IO.File.Exists(DEVICELIST_FILE_PATH) AndAlso Not System.IO.File.Exists(groupPath) Then
                System.IO.File.Copy(DEVICELIST_FILE_PATH, groupPath, True)
            End If

            Dim fi As New System.IO.FileInfo(groupPath)

            ' With no file at all, a list holding one group marked as default is written, so the
            ' next call loads that file.
            If fi.Exists Then
                defaultGroupInfo = DirectCast(CXmlUtility.LoadFromFile(groupPath, defaultGroupInfo), CRegistGroupList)
            Else
                Dim group As New CRegistGroup("Default Group")
                group.IsDefault = True
                defaultGroupInfo.Add(group)
                'save
                CXmlUtility.Save(groupPath, defaultGroupInfo)
            End If
            Return defaultGroupInfo
        End Function

        ''' <summary>
        ''' Same load-or-create step as above on a caller-given path, without copying the older
        ''' file.
        ''' </summary>
        Public Shared Function CreateInstance(ByVal sPath As String) As CRegistGroupList

            Dim defaultGroupInfo As New CRegistGroupList
            Dim groupPath As String = sPath
            Dim fi As New System.IO.FileInfo(groupPath)
            If fi.Exists Then
                defaultGroupInfo = DirectCast(CXmlUtility.LoadFromFile(groupPath, defaultGroupInfo), CRegistGroupList)
            Else
                Dim group As New CRegistGroup("Default Group")
                group.IsDefault = True
                defaultGroupInfo.Add(group)
                'save
                CXmlUtility.Save(groupPath, defaultGroupInfo)
            End If
            Return defaultGroupInfo
        End Function

        ''' <summary>
        ''' Returns the name of the first group flagged as default, or an empty string when no group
        ''' is.
        ''' </summary>
        Public Function GetDefaultGroupName() As String
            For i As Integer = 0 To Me.Count - 1
                If (Me(i).IsDefault) Then
                    Return Me(i).GroupName
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Clears every flag and sets only the one at index; an index outside 0 to Count - 1 leaves
        ''' no default, and GetDefaultGroupName then returns an empty string.
        ''' </summary>
        Public Sub SetDefault(ByVal index As Integer)
            For i As Integer = 0 To Me.Count - 1
                If (Me(i).IsDefault) Then
                    Me(i).IsDefault = False
                End If
                If (i = index) Then
                    Me(i).IsDefault = True
                End If
            Next
        End Sub

    End Class

End Namespace
