' Keeps an ordered, typed list of plugin file entries on top of CollectionBase and resolves a
' device SysOID to a model name. Every lookup scans the entries in insertion order, so the order
' in which subclasses add entries decides which one wins when several entries accept the same
' SysOID.
Namespace Core.Plugin
Public MustInherit Class AbstractPluginFileCollection

    Inherits System.Collections.CollectionBase


#Region "コンストラクタ"
    Protected Sub New()

    End Sub
#End Region


#Region "公開プロパティ"
    ''' <summary>
    ''' インデクサ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Default Property Item(ByVal index As Integer) As AbstractPluginFile
        Get
            ' An index outside 0 to Count-1 throws ArgumentOutOfRangeException from the underlying
            ' list.
            Return CType(List.Item(index), AbstractPluginFile)
        End Get
        Set(ByVal Value As AbstractPluginFile)
            List.Item(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' コレクション追加
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Add(ByVal value As AbstractPluginFile) As Integer
        Return (List.Add(value))
    End Function

    ''' <summary>
    ''' コレクションインデクス
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IndexOf(ByVal value As AbstractPluginFile) As Integer
        Return (List.IndexOf(value))
    End Function

    ''' <summary>
    ''' コレクション挿入
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub Insert(ByVal index As Integer, ByVal value As AbstractPluginFile)
        List.Insert(index, value)
    End Sub

    ''' <summary>
    ''' コレクション削除
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal value As AbstractPluginFile)
        List.Remove(value)
    End Sub

    ''' <summary>
    ''' コレクション含む確認
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal value As AbstractPluginFile) As Boolean
        Return (List.Contains(value))
    End Function

    ''' <summary>
    ''' モデル名を取得する
    ''' </summary>
    ''' <param name="sysOid">SysOID</param>
    ''' <returns>モデル名</returns>
    ''' <remarks></remarks>
    Public Function GetModelNameFromSysOID(ByVal sysOid As String) As String
        ' One leading dot is dropped, so ".1.2.3" and "1.2.3" are looked up alike; a Nothing
        ' argument throws NullReferenceException at StartsWith.
        Dim strSysOid As String = sysOid

        If strSysOid.StartsWith(".") Then
            strSysOid = strSysOid.Substring(1)
        End If

        ' Exact matches are tried over the whole list before any pattern match, so an entry
        ' accepting the SysOID through IsTarget wins even when an earlier entry would accept it
        ' through IsTargetEx.
        For i As Integer = 0 To Me.Count - 1
            If Me.Item(i).IsTarget(strSysOid) Then
                Return Me.Item(i).TargetModelName
            End If
        Next i

        ''''2019.01.10 EX.SysOIDを比較する様に修正 Start'''''
        For ii As Integer = 0 To Me.Count - 1
            ' The second pass uses the pattern rule of each entry; when neither pass finds an
            ' entry the function returns an empty string rather than Nothing.
            If Me.Item(ii).IsTargetEx(strSysOid) Then
                Return Me.Item(ii).TargetModelName
            End If
        Next ii
        '''''2019.01.10 END'''''
        Return ""
    End Function

#End Region

End Class
End Namespace
