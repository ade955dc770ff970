' Presents a list of item definitions, loaded from an XML file, as rows in a three-column
' ListView, and hands out a setting panel for the selected row. Init stores the new and old
' values. It then removes definitions that the old value's AuthenticateMode rules out, enables or
' disables the rest from fields of the new value, and initialises each remaining definition.
' InitListView builds the columns and RefleshListView fills the rows. GetSettingPanel subscribes
' to the chosen definition, so that OnDataChanged can write the status, re-run enabling and
' refresh every value cell.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Library.GUI
Imports DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Library.GUI.ListPanel
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Library.FileUtility

Namespace Core.Options.Template
    <XmlRoot(ElementName:="AuthSettingTemplateListControl")> _
    Partial Public Class AuthSettingTemplateListControl
        Inherits AbstractListViewDisplayControl

#Region "members"

        ''' <summary>
        ''' Set only by Init; every ListView method returns early while it is still Nothing.
        ''' </summary>
        Private m_ListView As ListView
        ''' <summary>
        ''' Read only by updateListVisible, so the old value decides which rows exist at all.
        ''' </summary>
        Private m_OldValueObject As Object
        ''' <summary>
        ''' Decides which rows are enabled and what values are shown; it must be a CAuthSetting,
        ''' because both update methods assign it to one.
        ''' </summary>
        Private m_NewValueObject As Object

        ''' <summary>
        ''' Position of the selected row in the ListView; OnDataChanged writes the status and value
        ''' into this row.
        ''' </summary>
        Private m_CurrentRowIndex As Integer
        ''' <summary>
        ''' The definition's Index taken from the row's Tag, which can differ from the row position
        ''' once definitions have been removed.
        ''' </summary>
        Private m_CurrentLIstItemIndex As Integer

        ''' <summary>
        ''' Nothing until GetSettingPanel succeeds; the Enabled property and OnDataChanged both read
        ''' it, so a row must be opened first.
        ''' </summary>
        Private m_CurrentListItemDefine As AbstractListItemDefine

#End Region

#Region "constructor"
        Public Sub New()

        End Sub
#End Region

#Region "methods"
        Public Shared Function CreateInstance(ByVal dataName As String) As AuthSettingTemplateListControl
            Dim ret As New AuthSettingTemplateListControl
            ' The file name is formed as GUI_DATA_PATH followed by the data name and ".xml"; for
            ' example, a data name of "A" ends in "A.xml".
            Dim dataFile As String = CConst.GUI_DATA_PATH + dataName + ".xml"
            ret = CXmlUtility.LoadFromFile(dataFile, ret)

            ' Assigned after loading, so this form name replaces any value the file held.
            ret.FormFullName = "DRADEVIO.bt.psa.v4.Core.Options.Template.FAuthTemplateEdit"
            Return ret
        End Function

        ''' <summary>
        ''' Init all listitems
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Sub Init(ByVal _ListView As ListView, ByVal _NewValue As Object, ByVal _OldValue As Object)

            ' The values must be stored before the two update calls, because both read these
            ' fields.
            m_NewValueObject = _NewValue
            m_OldValueObject = _OldValue
            m_ListView = _ListView

            ' Removal runs before enabling and before each definition's Init, so removed
            ' definitions are never initialised; they stay gone for later calls.
            updateListVisible()
            updateListEnable()

            'init all item define
            Dim index As Integer = 0
            For index = 0 To ListItemDefineCollection.Count - 1
                ListItemDefineCollection.Item(index).Init(m_NewValueObject, m_OldValueObject)
            Next

        End Sub

        ''' <summary>
        ''' update list visible
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub updateListVisible()
            ' With no old value, nothing is removed.
            If m_OldValueObject Is Nothing Then
                Return
            End If
            Dim newValue As CAuthSetting
            ' Every prefix starts True, which keeps it; the Select below sets to False the
            ' prefixes whose definitions get removed.
            Dim invisibleList As New Hashtable
            invisibleList("CommonMode.LimitAction") = True
            invisibleList("CommonMode.NoAuthPrintOn") = True
            invisibleList("AuthMode.AuthType") = True
            invisibleList("TrackWithAuthentication") = True
            invisibleList("AuthMode.AssignedAuthUser") = True
            invisibleList("AuthMode.ListOn") = True
            invisibleList("AuthMode.ServerSetting") = True
            invisibleList("AuthMode.PublicUser") = True
            invisibleList("PublicUserSetting") = True

            ' An implicit cast from Object; a value that is not a CAuthSetting throws
            ' InvalidCastException here.
            newValue = m_OldValueObject
            ' For example, CardAuth or UIAuth removes two prefixes, MFP or OP removes seven, and
            ' None removes all nine. Any other mode removes nothing.
            Select Case newValue.AuthenticateMode
                Case CAuthSetting.EAuthMode.CardAuth, CAuthSetting.EAuthMode.UIAuth
                    invisibleList.Item("TrackWithAuthentication") = False
                    invisibleList.Item("AuthMode.AssignedAuthUser") = False
                Case CAuthSetting.EAuthMode.MFP, CAuthSetting.EAuthMode.OP
                    invisibleList.Item("TrackWithAuthentication") = False
                    invisibleList.Item("AuthMode.AuthType") = False
                    invisibleList.Item("AuthMode.AssignedAuthUser") = False
                    invisibleList.Item("AuthMode.ListOn") = False
                    invisibleList.Item("AuthMode.ServerSetting") = False
                    invisibleList.Item("AuthMode.PublicUser") = False
                    invisibleList.Item("PublicUserSetting") = False
                Case CAuthSetting.EAuthMode.None
                    invisibleList.Item("AuthMode.AuthType") = False
                    invisibleList.Item("TrackWithAuthentication") = False
                    invisibleList.Item("AuthMode.AssignedAuthUser") = False
                    invisibleList.Item("AuthMode.ListOn") = False
                    invisibleList.Item("AuthMode.ServerSetting") = False
                    invisibleList.Item("AuthMode.PublicUser") = False
                    invisibleList.Item("PublicUserSetting") = False
                    invisibleList.Item("CommonMode.LimitAction") = False
                    invisibleList.Item("CommonMode.NoAuthPrintOn") = False
            End Select

            'if more than one item is no need to displayed in listview
            'delete it;

            Dim toBeRemove As New Hashtable
            ' Each definition is tested against every False prefix with StartsWith, so the key
            ' "AuthMode.ServerSetting" also matches "AuthMode.ServerSetting.NdsTree". Keying
            ' toBeRemove by index collapses multiple matches into one entry.
            Dim index As Integer = 0
            For index = 0 To ListItemDefineCollection.Count - 1
                For Each key As String In invisibleList.Keys
                    If Not Convert.ToBoolean(invisibleList.Item(key)) Then
                        If ListItemDefineCollection.Item(index).ItemPath.StartsWith(key) Then
                            toBeRemove.Item(index) = index
                        End If
                    End If
                Next
            Next

            ' Removing from the end keeps the indices still to be removed valid; going forward
            ' would shift them.
            For index = ListItemDefineCollection.Count - 1 To 0 Step -1
                If toBeRemove.ContainsKey(index) Then
                    ListItemDefineCollection.RemoveAt(index)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Uses the same prefix scheme, but here a False value disables matching definitions
        ''' instead of removing them. OnDataChanged runs it again after every change.
        ''' </summary>
        Private Sub updateListEnable()
            If m_NewValueObject Is Nothing Then
                Return
            End If
            Dim newValue As CAuthSetting
            Dim disabledList As New Hashtable
            newValue = m_NewValueObject
            ' The server subtree is disabled unless AuthType equals "Server"; a True entry has no
            ' effect.
            disabledList.Item("AuthMode.ServerSetting") = newValue.AuthMode.AuthType.Equals("Server")
            ' The server type picks which domain fields are disabled; for example, "Nds" disables
            ' ActiveDirectoryDomain and NtlmDomain, leaving NdsTree and NdsContext. An unlisted
            ' type adds no entries.
            Select Case newValue.AuthMode.ServerSetting.ServerType
                Case "ActiveDirectory"
                    disabledList.Item("AuthMode.ServerSetting.NtlmDomain") = False
                    disabledList.Item("AuthMode.ServerSetting.NdsTree") = False
                    disabledList.Item("AuthMode.ServerSetting.NdsContext") = False
                Case "Nds"
                    disabledList.Item("AuthMode.ServerSetting.ActiveDirectoryDomain") = False
                    disabledList.Item("AuthMode.ServerSetting.NtlmDomain") = False
                Case "Ntlm"
                    disabledList.Item("AuthMode.ServerSetting.ActiveDirectoryDomain") = False
                    disabledList.Item("AuthMode.ServerSetting.NdsTree") = False
                    disabledList.Item("AuthMode.ServerSetting.NdsContext") = False
            End Select
            ' PublicUser is a string compared exactly with "True"; any other text, including
            ' "true", disables the PublicUserSetting subtree.
            If newValue.AuthMode.PublicUser.Equals(Boolean.TrueString) Then
                disabledList.Item("PublicUserSetting") = True
            Else
                disabledList.Item("PublicUserSetting") = False
            End If
            'set enable
            Dim index As Integer = 0
            For index = 0 To ListItemDefineCollection.Count - 1
                ' Each definition is reset to enabled first, so a change can turn a row back on;
                ' it ends disabled if any False prefix matches it.
                ListItemDefineCollection.Item(index).Enabled = True
                For Each key As String In disabledList.Keys
                    If Not Convert.ToBoolean(disabledList.Item(key)) Then
                        If ListItemDefineCollection.Item(index).ItemPath.StartsWith(key) Then
                            ListItemDefineCollection.Item(index).Enabled = False
                        End If
                    End If
                Next
            Next
        End Sub

#End Region

#Region "properties"

        ''' <summary>
        ''' XmlIgnore keeps these runtime values out of the definition file that CreateInstance
        ''' deserialises.
        ''' </summary>
        <XmlIgnore()> _
        Public Overrides Property NewValueObject() As Object
            Get
                Return m_NewValueObject
            End Get
            Set(ByVal value As Object)
                m_NewValueObject = value
            End Set
        End Property

        <XmlIgnore()> _
        Public Overrides Property OldValueObject() As Object
            Get
                Return m_OldValueObject
            End Get
            Set(ByVal value As Object)
                m_OldValueObject = value
            End Set
        End Property

#End Region

#Region "AbstractListViewDisplayControl"

        Public Overrides Sub InitListView()
            If (m_ListView Is Nothing) Then
                Return
            End If
            If (m_ListView.Columns Is Nothing) Then
                Return
            End If
            ' Asks for three titles, one for each of the status, item name and value columns added
            ' below.
            Dim title As String() = CResourceUtility.GetListViewColumnTitleList("Core.Option.Template.lstEditView", 3)
            '0:status
            '1:item name
            '2:value
            m_ListView.View = View.Details
            m_ListView.MultiSelect = False
            m_ListView.GridLines = True
            m_ListView.CheckBoxes = False
            m_ListView.HideSelection = False
            m_ListView.FullRowSelect = True
            m_ListView.HoverSelection = False
            m_ListView.HeaderStyle = ColumnHeaderStyle.Clickable
            m_ListView.Columns.Add(title(0), 50, HorizontalAlignment.Left)
            m_ListView.Columns.Add(title(1), 200, HorizontalAlignment.Left)
            ' The value column takes the width left after the 50 and 200 pixel columns plus 5; a
            ' 600 pixel ListView gives 345.
            m_ListView.Columns.Add(title(2), m_ListView.Width - 255, HorizontalAlignment.Left)
        End Sub

        Public Overrides Sub RefleshListView()
            If (m_ListView Is Nothing) Then
                Return
            End If
            If (m_ListView.Columns Is Nothing) Then
                Return
            End If

            ' Rebuilds every row in collection order, so row position equals collection position
            ' until the next removal.
            m_ListView.Items.Clear()

            Dim index As Integer = 0
            Dim lvi As ListViewItem
            For index = 0 To ListItemDefineCollection.Count - 1
                'status
                lvi = m_ListView.Items.Add("")
                ' The Tag holds the definition's own Index, which updateCurrent uses to find the
                ' definition with ItemByIndex.
                lvi.Tag = ListItemDefineCollection.Item(index).Index
                'item name
                lvi.SubItems.Add(ListItemDefineCollection.Item(index).ItemResourceID)
                'value
                If Not (m_NewValueObject Is Nothing) Then
                    If (ListItemDefineCollection.Item(index).Enabled) Then
                        lvi.SubItems.Add(ListItemDefineCollection.Item(index).GetDisplayValueString())
                    Else
                        lvi.SubItems.Add("-")
                    End If
                End If

            Next
        End Sub

        Public Overrides Function GetSettingPanel() As Control
            ' Returns Nothing when no row is selected.
            If Not updateCurrent() Then
                Return Nothing
            End If
            If Not (m_CurrentListItemDefine Is Nothing) Then
                ' The current definition has already been replaced by updateCurrent, so this
                ' removes the handler from the newly selected definition; opening the same row
                ' again therefore keeps a single subscription.
                RemoveHandler m_CurrentListItemDefine.OnDataChanged, AddressOf OnDataChanged
            End If
            AddHandler m_CurrentListItemDefine.OnDataChanged, AddressOf OnDataChanged

            Return m_CurrentListItemDefine.GetSettingPanel

        End Function

        Private Function updateCurrent() As Boolean
            If m_ListView.SelectedIndices.Count = 0 Then
                Return False
            End If
            ' MultiSelect is off, so at most one index is selected and the first is used.
            m_CurrentRowIndex = m_ListView.SelectedIndices(0)
            m_CurrentLIstItemIndex = Convert.ToInt32(m_ListView.Items(m_CurrentRowIndex).Tag)
            m_CurrentListItemDefine = Me.ListItemDefineCollection.ItemByIndex(m_CurrentLIstItemIndex)
            Return True
        End Function

        Public Overrides Sub OnDataChanged( _
            ByVal index As Integer, _
            ByVal newDisplayValue As String, _
            ByVal updated As Boolean)

            'update status
            Dim statusValue As String = ""
            ' The status shows LABEL_UPDATE only when the change is reported as updated; otherwise
            ' the status is cleared.
            If updated Then
                statusValue = CConst.LABEL_UPDATE
            End If
            ' Writes into the row remembered by updateCurrent, so the change must come from the
            ' definition opened last. Because a change such as AuthType can enable or disable
            ' other rows, enabling is recomputed and all values are redrawn.
            If m_CurrentListItemDefine.Enabled Then
                'update value
                m_ListView.Items.Item(m_CurrentRowIndex).SubItems(0).Text = statusValue
                m_ListView.Items.Item(m_CurrentRowIndex).SubItems(2).Text = newDisplayValue
                updateListEnable()
                RefleshListValue()
            End If
        End Sub

        ''' <summary>
        ''' Assumes rows line up one-to-one with the collection, as RefleshListView left them; only
        ''' the value cell is rewritten and the status cells stay unchanged.
        ''' </summary>
        Public Sub RefleshListValue()
            If (m_ListView Is Nothing) Then
                Return
            End If
            If (m_ListView.Columns Is Nothing) Then
                Return
            End If
            Dim index As Integer
            Dim lvi As ListViewItem
            For index = 0 To ListItemDefineCollection.Count - 1
                lvi = m_ListView.Items.Item(index)
                'value
                If Not (m_NewValueObject Is Nothing) Then
                    If (ListItemDefineCollection.Item(index).Enabled) Then
                        lvi.SubItems(2).Text = ListItemDefineCollection.Item(index).GetDisplayValueString()
                    Else
                        ' Disabled rows show "-" in place of their value, matching
                        ' RefleshListView.
                        lvi.SubItems(2).Text = "-"
                    End If
                End If
            Next
        End Sub

        Public Overrides Property Enabled() As Boolean
            Get
                ' Delegates to the selected definition, so it needs GetSettingPanel to have picked
                ' one.
                Return m_CurrentListItemDefine.Enabled
            End Get
            Set(ByVal value As Boolean)
                m_CurrentListItemDefine.Enabled = value
            End Set
        End Property

#End Region


    End Class

End Namespace
