' Serves as an XPO value converter that keeps String properties as text in memory and writes them
' to the database as Triple DES encrypted byte arrays. ConvertToStorageType and
' ConvertFromStorageType send non-null values through Encrypt and Decrypt. Both of those use the
' key and IV fixed in the constructor. StorageType tells XPO the column holds Byte().
Imports DevExpress.Xpo
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Namespace System
Public Class Encryption
    Inherits DevExpress.Xpo.Metadata.ValueConverter
#Region "Konstruktor"
    Sub New()
        ' Encrypt and Decrypt must use the same key and IV. Changing either leaves already stored
        ' values unreadable, and Decrypt then returns Nothing or wrong text.
        key = Encoding.ASCII.GetBytes("REPLACE_WITH_24_BYTE_KEY")
        iv = {65, 110, 68, 26, 69, 178, 200, 219}
    End Sub
#End Region

    Dim key As Byte()
    Dim iv As Byte()

    Public Overrides Function ConvertToStorageType(ByVal value As Object) As Object
            ' Nothing stays Nothing, so empty columns remain null. Any non-null value must be a
            ' String, or CType throws.
            Return If(value Is Nothing, Nothing, Encrypt(CType(value, String)))
    End Function

    Public Overrides Function ConvertFromStorageType(ByVal value As Object) As Object
        ' A non-null stored value must be a Byte(), or the cast throws before decryption starts.
        Return If(value Is Nothing, Nothing, Decrypt(CType(value, Byte())))
    End Function

    Public Overrides ReadOnly Property StorageType() As Type
        Get
            Return GetType(Byte())
        End Get
    End Property

    Public Function Encrypt(ByVal plainText As String) As Byte()
        ' to array of bytes  
        Dim unicode As New UTF8Encoding()
        ' Encryption pads the UTF-8 bytes to whole 8-byte blocks using the provider's default
        ' PKCS7 padding. For example, 5 bytes of text become 8 stored bytes, and 8 bytes become
        ' 16.
        Dim inputInBytes As Byte() = unicode.GetBytes(plainText)
        ' provide encryption with key and initialisation vector 
        Dim des As New TripleDESCryptoServiceProvider()
        Dim encryptor As ICryptoTransform = des.CreateEncryptor(key, iv)
        ' create input stream for encryption 
        Dim inputStream As New MemoryStream()
        Dim encStream As New CryptoStream(inputStream, encryptor, CryptoStreamMode.Write)
        ' input input in cryptostream and get it as bytes from memory stream 
        encStream.Write(inputInBytes, 0, inputInBytes.Length)
        ' Writes the padded final block; without it the ciphertext would be cut short and could
        ' not be decrypted.
        encStream.FlushFinalBlock()
        inputStream.Position = 0
        ' VB array bounds are upper indexes, so Length - 1 gives exactly Length elements.
        Dim result As Byte() = New Byte(inputStream.Length - 1) {}
        inputStream.Read(result, 0, CInt(inputStream.Length))
        ' Closing the CryptoStream closes the MemoryStream beneath it, so the result must be read
        ' out before this line.
        encStream.Close()
        ' return encrypted value 
        Return result
    End Function

    Public Function Decrypt(ByVal inputInBytes As Byte()) As String
        Dim plainText As String
        Dim unicode As New UTF8Encoding()
        ' then decrypt 
        Dim des As New TripleDESCryptoServiceProvider()
        Dim encryptor As ICryptoTransform = des.CreateDecryptor(key, iv)
        ' create crypto stream 
        Dim outputStream As New MemoryStream()
        Dim decStream As New CryptoStream(outputStream, encryptor, CryptoStreamMode.Write)
        ' decrypt 
        decStream.Write(inputInBytes, 0, inputInBytes.Length)
        Try
            ' A wrong key or IV, or damaged bytes, show up here as a padding failure. That failure
            ' returns Nothing instead of throwing.
            decStream.FlushFinalBlock()
        Catch ex As Exception
            Return Nothing
        End Try
        outputStream.Position = 0
        Dim decryptBytes As Byte() = New Byte(outputStream.Length - 1) {}
        outputStream.Read(decryptBytes, 0, CInt(outputStream.Length))
        decStream.Close()
        ' get decrypted value 
        Dim unicodeDec As New UTF8Encoding()
        ' Decodes as UTF-8, mirroring the encoding used in Encrypt.
        plainText = unicodeDec.GetString(decryptBytes)
        Return plainText
    End Function

End Class
End Namespace
