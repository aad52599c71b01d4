Imports System
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Security.Cryptography

Public Class Encryption
    ' Encrypts a string into bytes with TripleDES

    Public Function Encrypt(ByVal plainText As String) As Byte()
        ' Key of the EncryptionKey setting (Base64); must match the key used by the server
        Dim key As Byte() = Convert.FromBase64String(My.Settings.EncryptionKey)

        ' Must stay byte-for-byte equal to the IV in Decrypt, and be 8 bytes, the TripleDES block
        ' size.
        Dim iv As Byte() = {65, 110, 68, 26, 69, 178, 200, 219}

        ' Get the bytes of the string
        Dim bytesToBeEncrypted As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(plainText)

        Dim provider As New TripleDESCryptoServiceProvider()

        Dim transform As ICryptoTransform = provider.CreateEncryptor(key, iv)

        Dim stream As New MemoryStream()
        Dim cs As New CryptoStream(stream, transform, CryptoStreamMode.Write)
        cs.Write(bytesToBeEncrypted, 0, bytesToBeEncrypted.Length)
        ' Writes the padded final block; without it the last block stays buffered and the result
        ' comes out short.
        cs.FlushFinalBlock()
        stream.Position = 0
        ' An upper bound of Length - 1 sizes the array to exactly Length bytes.
        Dim result(CInt(stream.Length - 1)) As Byte
        stream.Read(result, 0, CInt(stream.Length))
        cs.Close()
        Return result
    End Function

    ''' <summary>
    ''' Reverses Encrypt; input whose length is not a multiple of 8, or that was encrypted under
    ''' another key, usually throws CryptographicException at FlushFinalBlock.
    ''' </summary>
    Public Function Decrypt(ByVal inputInBytes As Byte()) As String
        ' Key of the EncryptionKey setting (Base64); must match the key used by the server
        Dim key As Byte() = Convert.FromBase64String(My.Settings.EncryptionKey)

        Dim iv As Byte() = {65, 110, 68, 26, 69, 178, 200, 219}

        Dim provider As New TripleDESCryptoServiceProvider()

        Dim transform As ICryptoTransform = provider.CreateDecryptor(key, iv)

        Dim stream As New MemoryStream()
        Dim cs As New CryptoStream(stream, transform, CryptoStreamMode.Write)
        cs.Write(inputInBytes, 0, inputInBytes.Length)
        cs.FlushFinalBlock()
        stream.Position = 0
        Dim result(CInt(stream.Length - 1)) As Byte
        stream.Read(result, 0, CInt(stream.Length))
        cs.Close()
        Return System.Text.UTF8Encoding.UTF8.GetString(result)
    End Function

    Public Function Deserialize(ByVal XmlData As String) As DataSet
        Dim m As New MemoryStream(System.Text.Encoding.UTF8.GetBytes(XmlData))
        Dim ds As New DataSet
        Dim settings As New XmlReaderSettings
        ' A DTD in the input makes reading throw, and with no resolver no external resources are
        ' loaded; tables and columns are inferred from the elements.
        settings.ProhibitDtd = True
        settings.XmlResolver = Nothing
        Dim reader As XmlReader = XmlReader.Create(m, settings)
        ds.ReadXml(reader, XmlReadMode.InferSchema)
        Return ds
    End Function


End Class
