' Keeps the fields of the v1.0 backup layout so such files can still be read and converted.
' LoadFromReader deserializes from a reader the caller supplies, using a serializer with no
' default namespace. It closes the reader after a normal run, whether or not the root matched.
' Serializers are cached in a shared table keyed by type and namespace, separate from the newer
' container's cache.
Imports System
Imports System.Xml
Imports System.Xml.Serialization

Namespace Core.Library.BackupFile.v10

''' <summary>
''' フォーマットコンバートのために残骸だけ残している
''' </summary>
Public Class CBackupContainer

    ' *****************************************************
    ' メンバー変数
    ' *****************************************************

    Public DeviceName As String = ""
    ''' <summary>
    ''' These fields are still deserialized, though the conversion reads only DeviceInfo,
    ''' MacAddress, BackupDate and BackupUser.
    ''' </summary>
    Public IPAddress As String
    Public PortNo As String
    Public ObjectID As String
    Public MarketArea As String
    Public Fls As String
    Public Version As String
    ''<summary>Macアドレス ※他のMacAddressはHex文字列に変更</summary>
    Public MacAddress As String = ""
    ''' <summary>
    ''' When this is missing, the conversion yields Nothing.
    ''' </summary>
    Public DeviceInfo As CDeviceInfo
    '' <summary>古いフォーマットファイルの日付。</summary>
    Public BackupDate As DateTime
    Public BackupUser As String

    ' *****************************************************
    ' モジュール変数
    ' *****************************************************
    Public Shared SerializerChache As Hashtable = New Hashtable()


    ' *****************************************************
    ' 外部公開関数
    ' *****************************************************

    ''' <summary>
    ''' xmlReaderからデータを生成する
    ''' </summary>
    ''' <param name="_reader">読み取り対象のxmlReader</param>
    ''' <returns>読み取り成功時はデータオブジェクト、失敗時はnull</returns>
    Public Shared Function LoadFromReader(ByVal _reader As XmlReader) As CBackupContainer

        Dim dataContainer As CBackupContainer = Nothing

        ' シリアライザを生成
        Try
            Dim serializer As XmlSerializer = GetSerializer(GetType(CBackupContainer))

            ' CanDeserialize checks only the root element, so a file in another layout returns
            ' Nothing without an exception.
            If serializer.CanDeserialize(_reader) = True Then
                ' デシリアライズして生成
                dataContainer = DirectCast(serializer.Deserialize(_reader), CBackupContainer)
            End If

            ' The reader is closed even when the root did not match. A caller that wants another
            ' attempt must open a new reader.
            _reader.Close()
            _reader = Nothing
            Return dataContainer

        Catch ex As Exception
            ' An error while building the serializer or deserializing returns Nothing without
            ' closing the reader.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The cache key is the type's full name, ":" and the namespace, e.g.
    ''' "DRADEVIO.bt.psa.v4.Core.Library.BackupFile.v10.CBackupContainer:" for the default. Each
    ''' serializer is built once per key because building one is costly.
    ''' </summary>
    Private Shared Function GetSerializer(ByVal _targetType As Type, Optional ByVal sRootNameSpace As String = "") As XmlSerializer
        ' LoadFromReader asks only for the empty namespace, so one entry is ever built through it.
        ' A non-empty namespace would build a serializer with that default namespace.
        Dim serializer As XmlSerializer = Nothing
        Dim sKey As String
        sKey = _targetType.FullName & ":" & sRootNameSpace

        ' キャッシュに保持
        If SerializerChache.Contains(sKey) Then
            serializer = DirectCast(SerializerChache.Item(sKey), XmlSerializer)

        Else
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
End Namespace
