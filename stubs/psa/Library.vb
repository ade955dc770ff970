' Stand-in for the maker's shared library (DRADEVIO.bt.psa.v2.Library.Crypto and .FileUtility):
' objects saved as XML files, plain or AES-encrypted.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Namespace DRADEVIO.bt.psa.v2.Library.Crypto
    ''' <summary>AES with a key and IV derived from the key bytes.</summary>
    Public Class CCryptoControl
        Private Shared ReadOnly Salt As Byte() = System.Text.Encoding.ASCII.GetBytes("DRADEVIO.bt.psa")

        Friend Shared Function CreateAes(ByVal key As Byte()) As Aes
            Dim aes As Aes = Aes.Create()
            Using derive As New Rfc2898DeriveBytes(key, Salt, 1000)
                aes.Key = derive.GetBytes(32)
                aes.IV = derive.GetBytes(16)
            End Using
            Return aes
        End Function

        ''' <summary>A stream of the decrypted file; with a wrong key, reading it fails.</summary>
        Public Shared Function GetDecryptedStream(ByVal path As String, ByVal key As Byte()) As CryptoStream
            Dim input As New FileStream(path, FileMode.Open, FileAccess.Read)
            Return New CryptoStream(input, CreateAes(key).CreateDecryptor(), CryptoStreamMode.Read)
        End Function
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.FileUtility
    ''' <summary>Saves and loads objects as XML (XmlSerializer), plain or AES-encrypted.</summary>
    Public Class CXmlUtility
        Public Shared Function Save(ByVal path As String, ByVal obj As Object) As Boolean
            Dim folder = IO.Path.GetDirectoryName(path)
            If folder <> String.Empty Then Directory.CreateDirectory(folder)
            Using stream As New FileStream(path, FileMode.Create)
                Dim serializer As New XmlSerializer(obj.GetType())
                serializer.Serialize(stream, obj)
            End Using
            Return True
        End Function

        ''' <summary>Reads an object of the type of the given instance.</summary>
        Public Shared Function LoadFromFile(ByVal path As String, ByVal instance As Object) As Object
            Using stream As New FileStream(path, FileMode.Open, FileAccess.Read)
                Return New XmlSerializer(instance.GetType()).Deserialize(stream)
            End Using
        End Function

        ''' <summary>Saves the object as XML in the given default namespace, encrypted with the key.</summary>
        Public Shared Function SaveWithAES(ByVal path As String, ByVal obj As Object, ByVal key As String, Optional ByVal defaultNamespace As String = "") As Boolean
            Using aes = Crypto.CCryptoControl.CreateAes(System.Text.Encoding.ASCII.GetBytes(key)), output As New FileStream(path, FileMode.Create),
                  encryptor = aes.CreateEncryptor(), cipher As New CryptoStream(output, encryptor, CryptoStreamMode.Write)
                Dim serializer As New XmlSerializer(obj.GetType(), defaultNamespace)
                serializer.Serialize(cipher, obj)
            End Using
            Return True
        End Function

        ''' <summary>The object as XML text.</summary>
        Public Shared Function ToXml(ByVal obj As Object) As String
            Using writer As New StringWriter
                Call New XmlSerializer(obj.GetType()).Serialize(writer, obj)
                Return writer.ToString()
            End Using
        End Function

        Public Shared Function Clone(Of T)(ByVal obj As T) As T
            Dim serializer As New XmlSerializer(GetType(T))
            Using stream As New MemoryStream
                serializer.Serialize(stream, obj)
                stream.Position = 0
                Return CType(serializer.Deserialize(stream), T)
            End Using
        End Function
    End Class
End Namespace
