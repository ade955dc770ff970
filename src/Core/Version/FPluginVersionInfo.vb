' Shows a dialog listing each plugin model. On load it builds a detail list and then reads every
' file in the plugin directory as XML. Each SysObjectId entry adds a row with its display name,
' its Id attribute, a DLL name taken from the file name, and that DLL's product version. Clicking
' a column header sorts the list through CListViewControl. Shift plus a double-click on the label
' copies all rows to the clipboard as tab-separated lines. A file that cannot be opened or fully
' read adds no further rows and is otherwise ignored.
Option Explicit On
Option Strict On

Imports DRADEVIO.bt.psa.v2.Library.GUI.ListViewLibrary
Imports DRADEVIO.bt.psa.v4.Core.Library
Imports System.IO
Imports System.Xml
Imports System.Text

Namespace Core.Version
''' <summary>
''' プラグインバージョン情報ダイアログ
''' </summary>
''' <remarks></remarks>
Public Class FPluginVersionInfo

    ''' <summary>
    ''' Stays -1 until a header is first clicked.
    ''' </summary>
    Private m_SortColumn As Integer = -1
    ''' <summary>
    ''' Replaced in initList by an instance bound to ltvDllVersion.
    ''' </summary>
    Private m_listViewControl As New CListViewControl

    ''' <summary>
    ''' ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FVersionDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CFormUtility.SetCommonFormStyle(Me, Nothing)
        CFormUtility.AddColonMark(Me.Controls, Nothing)
        '
        ' GUI表示処理
        '
        initList()
        ' Runs after initList, so the columns and the sorting helper exist before any rows are
        ' added.
        updateList()
    End Sub

    Private Sub listView_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        Me.m_SortColumn = e.Column
        Me.m_listViewControl.SortColumn(Me.m_SortColumn)
    End Sub

    ''' <summary>
    ''' Makes ltvDllVersion a detail list with the columns ReadPluginXml fills: name, model id, library
    ''' and version. A clicked header sorts the list.
    ''' </summary>
    Private Sub initList()
        Dim titleList As String() = CResourceUtility.GetListViewColumnTitleList("Core.Version.FPluginVersionInfo.ltvDllVersion", 3)
        Dim widths As Integer() = {180, 200, 120, 80}

        m_listViewControl = New CListViewControl(ltvDllVersion)
        ltvDllVersion.View = View.Details
        ltvDllVersion.FullRowSelect = True
        ltvDllVersion.HeaderStyle = ColumnHeaderStyle.Clickable
        ltvDllVersion.Columns.Clear()
        ' Creates one column per returned title, each taking its width from the same index in
        ' widths.
        For i As Integer = 0 To titleList.Length - 1
            ltvDllVersion.Columns.Add(titleList(i), widths(i), HorizontalAlignment.Left)
        Next
        AddHandler ltvDllVersion.ColumnClick, AddressOf listView_ColumnClick
    End Sub

    Private Sub updateList()
        Dim value As String
        Try
            'プラグインアセンブリの格納パス取得
            Dim PluginPath As String = CConst.PLUGIN_PATH
            ' With no plugin directory the list simply stays empty.
            If Not Directory.Exists(PluginPath) Then
                Return
            End If
            Dim stringEnumerable As IEnumerable(Of String) = Directory.EnumerateFiles(PluginPath)
            Dim lstFile As New List(Of String)(stringEnumerable)
            ' Every file is passed, whatever its extension; a file that does not parse as XML
            ' makes ReadPluginXml return False and adds nothing.
            For Each value In lstFile
                ReadPluginXml(value)
            Next
        Catch ex As Exception
            'NOP
        End Try
    End Sub

    Private Function ReadPluginXml(ByVal _FileName As String) As Boolean
        Dim dll As String
        Dim path As String
        Dim version As String
        Dim xmlDoc As New System.Xml.XmlDocument
        Dim strPluginSysObject As String = ""
        Dim strPluginName As String = ""
        Dim nodeCount As Integer = 0
        Dim lvItem As New ListViewItem

        Try
            If Not File.Exists(_FileName) Then
                Return False
            End If
            xmlDoc.Load(_FileName)
            ' Get root element.
            Dim rootEl As XmlElement = xmlDoc.DocumentElement
            ' Get child nodes of current node.
            Dim childNode As XmlNode
            For Each childNode In rootEl.ChildNodes

                ' Only SysObjectIds children of the root are read; all other elements are ignored.
                If childNode.Name = "SysObjectIds" Then
                    Dim ObjectNode As XmlNode
                    For Each ObjectNode In childNode.ChildNodes
                        If (ObjectNode.Name = "SysObjectId") Then
                            ' XML内に機種情報ノードが複数存在するため
                            ' 属性Id(Default)からModel idを取得する
                            Dim attr As XmlAttribute
                            ' If an entry has no Id attribute, the Id from the previous entry (or
                            ' an empty string) is reused.
                            For Each attr In ObjectNode.Attributes()
                                If (attr.Name.Equals("Id")) Then
                                    strPluginSysObject = attr.InnerText
                                End If
                            Next
                            ' The "//" query searches the whole document, not just this entry, so
                            ' the nth SysObjectId is paired with the nth DeviceDisplayName in
                            ' document order. If there are fewer names, Item returns Nothing and
                            ' the exception ends the file.
                            strPluginName = ObjectNode.SelectNodes("//DeviceDisplayName").Item(nodeCount).InnerText
                            strPluginName = strPluginName.Replace("""", "")
                            ' For "C:\app\plugins\Foo.xml", dll becomes "Foo.dll", path becomes
                            ' "C:\app\", and the version is read from "C:\app\Foo.dll".
                            dll = System.IO.Path.ChangeExtension(System.IO.Path.GetFileNameWithoutExtension(_FileName), ".dll")
                            path = System.IO.Path.GetFullPath(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(_FileName), "..\"))
                            ' If that DLL does not exist, GetVersionInfo throws, so the row is not
                            ' added and the rest of the file is skipped.
                            version = FileVersionInfo.GetVersionInfo(System.IO.Path.Combine(path, dll)).ProductVersion
                            ' The row is added only after all four values are in hand, so a
                            ' failure never leaves a partial row.
                            lvItem = ltvDllVersion.Items.Add(strPluginName)
                            lvItem.SubItems.Add(strPluginSysObject)
                            lvItem.SubItems.Add(dll)
                            lvItem.SubItems.Add(version)
                            nodeCount = nodeCount + 1
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ' Rows already added from earlier entries of this file stay in the list.
            Return False
        End Try
        Return True
    End Function

    Private Sub lblPluginList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPluginList.DoubleClick
        'Shiftキーが押されている場合クリップボードに出力
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            SetClipBoadVersionList()
        End If
    End Sub

    Private Sub SetClipBoadVersionList()
        Dim line As String = ""
        Dim sb As StringBuilder = Nothing
        '作業を実行
        Try
            sb = New StringBuilder
            ' Each row becomes one line, with its cells joined by tabs in column order.
            For i As Integer = 0 To ltvDllVersion.Items.Count - 1 Step 1
                line = ""
                For j As Integer = 0 To ltvDllVersion.Items(i).SubItems.Count - 1 Step 1
                    If j = 0 Then
                        line = ltvDllVersion.Items(i).SubItems(j).Text
                    Else
                        line = line + vbTab + ltvDllVersion.Items(i).SubItems(j).Text
                    End If
                Next
                ' Rows whose cells are all empty are left out.
                If Not line Is Nothing AndAlso line.Replace(vbTab, "") <> "" Then
                    sb.AppendLine(line)
                End If
            Next

            ' The clipboard is left untouched when there are no rows to copy.
            If sb.Length > 0 Then
                Clipboard.SetDataObject(sb.ToString())
            End If
        Catch ex As Exception
            ' NOP
        Finally
            If Not sb Is Nothing Then
                sb = Nothing
            End If
        End Try
    End Sub

End Class
End Namespace
