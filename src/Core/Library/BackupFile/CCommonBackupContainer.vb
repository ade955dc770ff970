' Reads encrypted backup files, including older layouts, into one container that holds a header
' and a list of device entries. LoadFromFileWithAES decrypts the file and tries three XML root
' namespaces in turn. Each attempt falls back to the v1.0 loader and converts its result. Before
' each retry it reopens the decrypted stream, because the earlier reader has already consumed it.
' Serializers come from a shared table keyed by type and namespace, so each combination is reused
' after it is first built. MfpInfoList is the typed list of MfpInfo that the container holds.
Imports System
Imports System.Collections.Generic
Imports System.Collections
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports DRADEVIO.bt.psa.v4.Core.Library.BackupFile.v10
Imports DRADEVIO.bt.psa.v2.Library
Imports DRADEVIO.bt.psa.v2.Library.Crypto
Imports Common = DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Library.BackupFile
''' <summary>
''' ファイルに格納するデータを1つにまとめたもの
''' </summary>
Public Class CCommonBackupContainer

    ''' <summary>v1.1以降のxmlファイルrootネームスペース(v2.0.3以降のCtrProject,TgaProjectと共通) </summary>
    Const ROOT_NAMESPACE As String = "DRADEVIO.PSA"
    ''' <summary>v1.0のTga差込みwizard保存時のsectionが複数になる拡張シナリオ書き込みのxmlファイルrootネームスペース </summary>
    Const ROOT_NAMESPACE_LOWER As String = "dradevio.PSA"
    ''' <summary>v2.1.1.7以前のv4JobManagement書き込みのxmlファイルrootネームスペース </summary>
    Const ROOT_NAMESPACE_V2 As String = "DRADEVIO.bt.psa.v2.DataObject"

    ''' <summary>共通項目を含むファイルヘッダー</summary>
    Public FileHeader As New CBackupHeader

    ''' <summary>Mfpのデータリスト</summary>
    Public MfpDataList As New MfpInfoList

    ''' <summary>シリアライザキャッシュ用 </summary>
    Public Shared SerializerChache As Hashtable = New Hashtable()

    ''' <summary>
    ''' ファイルからインポート
    ''' </summary>
    ''' <param name="_FileName">ファイル名</param>
    Public Shared Function LoadFromFile(ByVal _FileName As String) As CCommonBackupContainer
        Dim xSerializer As System.Xml.Serialization.XmlSerializer
        Dim backupContainer As CCommonBackupContainer

        Dim fs As FileStream = Nothing
        backupContainer = Nothing
        Try
            xSerializer = GetSerializer(GetType(CCommonBackupContainer), ROOT_NAMESPACE)

            ' FileMode.Open throws if the file does not exist, and the Catch then returns Nothing.
            fs = New FileStream(_FileName, FileMode.Open)
            Dim xReader As New XmlTextReader(fs)
            fs.Close()
            Return backupContainer

        Catch ex As Exception
            ' fs stays Nothing when the open itself failed, so only a stream that was actually
            ' opened is closed.
            If fs IsNot Nothing Then
                fs.Close()
            End If
            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' AES暗号化されたファイルをインポート
    ''' </summary>
    ''' <param name="_FileName">ファイル名</param>
    Public Shared Function LoadFromFileWithAES(ByVal _FileName As String, ByVal sKey As String) As CCommonBackupContainer

        '利用されているコードに向けたオーバーロード。
        Dim rijnKey As Byte() = System.Text.Encoding.ASCII.GetBytes(sKey)
        ' The key bytes come from ASCII encoding, so each character becomes one byte and non-ASCII
        ' characters become '?'. doNormalize is left at False.
        Return LoadFromFileWithAES(_FileName, rijnKey)

    End Function
    ''' <summary>
    ''' Returns the container, or Nothing when all three namespace attempts fail or any step throws.
    ''' </summary>
    Public Shared Function LoadFromFileWithAES(ByVal _FileName As String, ByVal rijnKey() As Byte, Optional ByVal doNormalize As Boolean = False) As CCommonBackupContainer
        Dim xReader As XmlTextReader
        Dim xSerializer As XmlSerializer
        Dim cryptoStream As CryptoStream = Nothing
        Dim backupContainer As CCommonBackupContainer = Nothing

        Try
            'FileやStreamに向けたFile名、Stream入力はこのメソッド側にあったほうがいい。

            xSerializer = GetSerializer(GetType(CCommonBackupContainer), ROOT_NAMESPACE)
            ' The decrypting stream reads forward only, which is why each later attempt opens a
            ' new one instead of rewinding this one.
            cryptoStream = CCryptoControl.GetDecryptedStream(_FileName, rijnKey)

            xReader = New XmlTextReader(cryptoStream)
            ' With no resolver, external DTDs or entities referenced by the document are not
            ' fetched.
            xReader.XmlResolver = Nothing
            ' XML names are case-sensitive, so "DRADEVIO.PSA" and "dradevio.PSA" each need their
            ' own serializer.
            If xSerializer.CanDeserialize(xReader) Then
                ' CanDeserialize only checks the root element's name and namespace. Deserialize
                ' can still throw on a bad body, and the Catch turns that into Nothing.
                backupContainer = DirectCast(xSerializer.Deserialize(xReader), CCommonBackupContainer)
            Else
                Dim v10BackupContainer As CBackupContainer
                ' The v1.0 loader tests the same reader with its own default-namespace serializer.
                ' It returns Nothing when the root does not match.
                v10BackupContainer = CBackupContainer.LoadFromReader(xReader)
                ' A v1.0 file without DeviceInfo converts to Nothing, so the next namespace is
                ' still tried.
                If v10BackupContainer IsNot Nothing Then backupContainer = convertFormatV10toV11(v10BackupContainer)
            End If

            ' Example: a file whose root is in "dradevio.PSA" fails the first CanDeserialize. If
            ' the v1.0 path also yields Nothing, this block retries with the lower-case namespace
            ' on a fresh stream.
            If backupContainer Is Nothing Then
                xSerializer = GetSerializer(GetType(CCommonBackupContainer), ROOT_NAMESPACE_LOWER)
                ' Closing before reopening releases the file held by the previous attempt.
                cryptoStream.Close()
                cryptoStream = CCryptoControl.GetDecryptedStream(_FileName, rijnKey)

                xReader = New XmlTextReader(cryptoStream)
                xReader.XmlResolver = Nothing
                If xSerializer.CanDeserialize(xReader) Then
                    backupContainer = DirectCast(xSerializer.Deserialize(xReader), CCommonBackupContainer)
                Else
                    Dim v10BackupContainer As CBackupContainer
                    v10BackupContainer = CBackupContainer.LoadFromReader(xReader)
                    If v10BackupContainer IsNot Nothing Then backupContainer = convertFormatV10toV11(v10BackupContainer)
                End If
            End If

            ' This is the last attempt, using the older job management namespace. If it also
            ' fails, backupContainer stays Nothing and is returned as is.
            If backupContainer Is Nothing Then
                xSerializer = GetSerializer(GetType(CCommonBackupContainer), ROOT_NAMESPACE_V2)
                cryptoStream.Close()
                cryptoStream = CCryptoControl.GetDecryptedStream(_FileName, rijnKey)

                xReader = New XmlTextReader(cryptoStream)
                xReader.XmlResolver = Nothing
                If xSerializer.CanDeserialize(xReader) Then
                    backupContainer = DirectCast(xSerializer.Deserialize(xReader), CCommonBackupContainer)
                Else
                    Dim v10BackupContainer As CBackupContainer
                    v10BackupContainer = CBackupContainer.LoadFromReader(xReader)
                    If v10BackupContainer IsNot Nothing Then backupContainer = convertFormatV10toV11(v10BackupContainer)
                End If
            End If

            ' Finally closes the stream again, and a second Close on a closed stream does nothing.
            cryptoStream.Close()
            Return backupContainer

        Catch ex As Exception
            ' Decryption and XML errors alike come back as Nothing, so callers cannot tell a wrong
            ' key from a corrupt file.
            Return Nothing
        Finally
            ' With a wrong key the last block cannot be decrypted, so the first Close throws before
            ' it closes the file. The stream then counts as finished, and the second Close
            ' releases the file, so Nothing is still returned.
            If cryptoStream IsNot Nothing Then
                Try
                    cryptoStream.Close()
                Catch ex As Exception
                    cryptoStream.Close()
                End Try
            End If
            cryptoStream = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 旧フォーマットのデータ（V1.0)を新フォーマット(V1.1以降)のデータに移行する
    ''' </summary>
    ''' <param name="_v10">V1.0 backupContainer</param>
    Private Shared Function convertFormatV10toV11(ByVal _v10 As CBackupContainer) As CCommonBackupContainer
        ' Maps a v1.0 container onto the new layout as one MfpInfo, with the product ID as
        ' SysObjectId and the MAC address, plus the backup user and date in the header.
        Dim container As New CCommonBackupContainer
        Dim mfpInfo As MfpInfo

        ''  V1.0 でもデバイスを１つずつしか扱っていないことを前提に実装
        mfpInfo = New MfpInfo()

        ' Without DeviceInfo there is no product ID to map. Nothing is returned, and the caller
        ' treats the file as not being in this format.
        If _v10.DeviceInfo IsNot Nothing Then
            mfpInfo.Header.SysObjectId = _v10.DeviceInfo.ProductID
            mfpInfo.Header.MacAddress = _v10.MacAddress

            container.MfpDataList.Add(mfpInfo)

            ' FileFormatVersion is set only here; containers read natively keep whatever the file
            ' holds.
            container.FileHeader.FileFormatVersion = "1.0"

            container.FileHeader.BackupUser = _v10.BackupUser
            container.FileHeader.BackupDate = _v10.BackupDate

            Return container
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' ファイルをアンインストール時に削除する。
    ''' </summary>
    ''' <param name="_FileName">ファイル名</param>
    Public Shared Function DeleteDataFile(ByVal _FileName As String) As Boolean
        ' Returns True only when the file existed and was deleted. A missing file, or an exception
        ' such as denied access, returns False.
        Try
            If IO.File.Exists(_FileName) Then
                IO.File.Delete(_FileName)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This cache is separate from the one in CBackupContainer. An example key is
    ''' "DRADEVIO.bt.psa.v4.Core.Library.BackupFile.CCommonBackupContainer:DRADEVIO.PSA".
    ''' </summary>
    Private Shared Function GetSerializer(ByVal _targetType As Type, Optional ByVal sRootNameSpace As String = "") As XmlSerializer
        Dim serializer As XmlSerializer
        Dim sKey As String
        ' The namespace is part of the key because a serializer built for one default namespace
        ' does not match roots in another. The empty default gets its own entry.
        sKey = _targetType.FullName & ":" & sRootNameSpace

        ' キャッシュに保持
        If SerializerChache.Contains(sKey) Then
            serializer = DirectCast(SerializerChache.Item(sKey), XmlSerializer)

        Else
            ' An empty namespace uses the constructor without a default namespace, rather than
            ' passing an empty one.
            If sRootNameSpace.Equals("") Then
                serializer = New XmlSerializer(_targetType)
                SerializerChache(sKey) = serializer
            Else
                serializer = New XmlSerializer(_targetType, sRootNameSpace)
                SerializerChache(sKey) = serializer
            End If
        End If

        Return serializer
    End Function

End Class

'*****************************************************************************
'
'        MFP情報リスト
'
'*****************************************************************************
Public Class MfpInfoList
    Inherits CollectionBase

    ''' <summary>
    ''' An index outside 0 to Count-1 throws ArgumentOutOfRangeException from the inner list.
    ''' </summary>
    Default Public Property Item(ByVal index As Integer) As MfpInfo
        Get
            Return CType(List.Item(index), MfpInfo)
        End Get
        Set(ByVal Value As MfpInfo)
            List.Item(index) = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 項目の追加
    ''' </summary>
    Public Function Add(ByVal value As MfpInfo) As Integer
        ' Returns the zero-based position of the appended item, for example 0 for the first Add to
        ' an empty list.
        Add = List.Add(value)
    End Function

    ''' <summary>
    ''' 指定された項目の検索
    ''' </summary>
    Public Function IndexOf(ByVal value As MfpInfo) As Integer
        ' Returns -1 when absent. Matching uses Equals, which MfpInfo does not override, so only
        ' the same instance matches.
        IndexOf = List.IndexOf(value)
    End Function

    ''' <summary>
    ''' 項目の挿入
    ''' </summary>
    Public Sub Insert(ByVal index As Integer, ByVal value As MfpInfo)
        ' The index may equal Count, which appends; a larger index throws.
        List.Insert(index, value)
    End Sub

    ''' <summary>
    ''' 項目の削除
    ''' </summary>
    Public Sub Remove(ByVal value As MfpInfo)
        ' CollectionBase throws ArgumentException when the item is not in the list.
        List.Remove(value)
    End Sub

    ''' <summary>
    ''' 項目存在チェック
    ''' </summary>
    Public Function Contains(ByVal value As MfpInfo) As Boolean
        Contains = List.Contains(value)
    End Function

End Class
End Namespace
