' Builds the column layout of the device list on the form from the saved GUI settings or, when
' none are saved, from a default layout. initAppGuiSettingDeviceList loads the settings and takes
' the saved layout when there is one. Otherwise it adds eleven default columns and writes them
' back to the settings file. In both paths the TypeOfNetwork column is dropped from the in-memory
' layout, and titles come from the resource list in the same order, so each named column gets the
' same title either way.
Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v2.Library.AppSetting
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Core.Library
Namespace Core.DeviceManagement
    Public Class FDeviceManagementMain
        ''' <summary>
        ''' Column layout the list view is built from; it is replaced, not edited in place, each
        ''' time initAppGuiSettingDeviceList runs.
        ''' </summary>
        Private m_ListViewControl As CListViewControl
        Private m_DeviceManagementInfoList As CDeviceManagementInfoCollection
        ''' <summary>
        ''' Starts at -1, which lies outside the range of column indices.
        ''' </summary>
        Private m_SortColumn As Int32 = -1

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Can be called more than once; each call starts from a new control and reloads the
        ''' settings file, so no earlier layout carries over.
        ''' </summary>
        Public Sub initAppGuiSettingDeviceList()
            ' Ten titles are requested and both branches read indices 0 to 9, so the count must be
            ' raised if a shown column is added.
            Dim columnTitleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.DeviceManagement.FDeviceManagementMain.lstDevice", 10)

            m_ListViewControl = New CListViewControl()

            Dim guiSetting As CAppGuiSetting = CAppGuiSetting.CreateInstance(CConst.GUI_FORM_SETTING_PATH)
            ' With no settings object or no saved list, the fresh control from the line above is
            ' kept and filled with the defaults below.
            If (Not guiSetting Is Nothing AndAlso Not guiSetting.DeviceRegistListSetting Is Nothing) Then
                ' The form works on the object returned by Copy, not on the one held by the
                ' settings.
                m_ListViewControl = guiSetting.DeviceRegistListSetting.Copy()
            End If

            ' With no saved columns, build the default layout of eleven columns. TypeOfNetwork,
            ' removed below, shares title 2 with SysName, so the ten shown columns take titles 0 to 9.
            If (m_ListViewControl Is Nothing) OrElse (m_ListViewControl.ListViewColumnDefineCollection Is Nothing OrElse m_ListViewControl.ListViewColumnDefineCollection.Count = 0) Then
                ' Only a missing control or collection is replaced; a saved layout whose
                ' collection exists but is empty is kept and filled in place.
                If (m_ListViewControl Is Nothing OrElse m_ListViewControl.ListViewColumnDefineCollection Is Nothing) Then
                    m_ListViewControl = New CListViewControl()
                End If
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("GroupName", columnTitleList(0), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("RegisterName", columnTitleList(1), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                ' TypeOfNetwork must stay the third column added, because the removal below works
                ' by index 2, not by name. Eleven columns sit at indices 0 to 10, and removing
                ' index 2 leaves GroupName, RegisterName, SysName, HostAddress and the rest lined
                ' up with titles 0 to 9.
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("TypeOfNetwork", columnTitleList(2), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("SysName", columnTitleList(2), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("HostAddress", columnTitleList(3), 120, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("SslCommunicateOn", columnTitleList(4), 40, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("ModelName", columnTitleList(5), 180, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.AdminFunction", columnTitleList(6), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.AuthenticationFunction", columnTitleList(7), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("AccessPermission.AddressFunction", columnTitleList(8), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))
                m_ListViewControl.ListViewColumnDefineCollection.Add(New CListViewColumnDefine("ShowOnList", columnTitleList(9), 90, HorizontalAlignment.Left, CListViewControl.EComparerMode.Text))

                ' The full layout, TypeOfNetwork included, is saved before the removal below. The
                ' removal changes only the in-memory control, not the settings file, so a saved
                ' layout loses that column in the other branch.
                If (Not guiSetting Is Nothing) Then
                    ' Written only when the settings object was loaded; without it the default
                    ' layout is rebuilt on every call.
                    guiSetting.DeviceRegistListSetting = m_ListViewControl.Copy()
                    guiSetting.Save()
                End If
                guiSetting = Nothing
                'Remove TypeOfNetwork Column
                m_ListViewControl.ListViewColumnDefineCollection.RemoveAt(2)
            Else
                ' Titles are refreshed from resources on every call, so a saved layout shows
                ' current text. These indices skip TypeOfNetwork, so SysName takes title 2, as in
                ' the default branch.
                m_ListViewControl.ListViewColumnDefineCollection.Remove(m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("TypeOfNetwork"))
                ' Looked up by name, so a saved layout whose columns are in another order still
                ' gets each title on the right column.
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("GroupName").Title = columnTitleList(0)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("RegisterName").Title = columnTitleList(1)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("SysName").Title = columnTitleList(2)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("HostAddress").Title = columnTitleList(3)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("SslCommunicateOn").Title = columnTitleList(4)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("ModelName").Title = columnTitleList(5)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AdminFunction").Title = columnTitleList(6)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AuthenticationFunction").Title = columnTitleList(7)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("AccessPermission.AddressFunction").Title = columnTitleList(8)
                m_ListViewControl.ListViewColumnDefineCollection.ItemByColumnName("ShowOnList").Title = columnTitleList(9)
            End If
        End Sub


    End Class

End Namespace
