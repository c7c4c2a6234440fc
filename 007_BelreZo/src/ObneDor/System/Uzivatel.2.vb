Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports BelreZo

Imports System.Security.Cryptography
Imports System.Text
Imports System.IO


Namespace BelreZo.ObneDor.System

    Public Class Uzivatel
        Inherits XPObjectObneDor

        <Key(True)>
        Public Oid As Guid

        <Size(20), DisplayName("Login"), ShowInGrid(GlobalData.InGrid.Visible)>
        Public LoginMeno As String

        <Size(50)>
        Public Heslo As String

        <Size(50), ValueConverter(GetType(Encryption))>
        Public HesloB As String

        <Size(50), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Meno As String

        <Size(50), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Priezvisko As String
        Public Rola As Rola

        <Size(50), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Mail As String

        <Size(50), DisplayName("Telefón"), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Telefon As String

        <DisplayName("Neplatný"), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Neplatny As Boolean = False

        <Size(15), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public WebMeno As String

        <Size(10), ShowInGrid(GlobalData.InGrid.Hidden)>
        Public WebHeslo As String



        Sub New()
            Neplatny = False
        End Sub


        Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false:
            ' if (!IsLoading){
            '    It is now OK to place your initialization code here.
            ' }
            ' or as an alternative, move your initialization code into the AfterConstruction() method.
        End Sub


        Protected Overrides Sub OnSaving()
            If GlobalData.User.AktualnyUzivatel Is Nothing OrElse GlobalData.User.AktualnyUzivatel.Oid = Oid OrElse GlobalData.User.AktualnyUzivatel.Rola.Kod = 1 Then
                MyBase.OnSaving()
            Else
                Throw New ChangeForbidden(Me, "Údaje užívateľov môže meniť len správca!")
            End If
        End Sub

        Protected Overrides Sub OnDeleting()
            If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
                If GlobalData.User.AktualnyUzivatel.Oid = Oid OrElse GlobalData.User.AktualnyUzivatel.Rola.Kod = 1 Then
                    MyBase.OnDeleting()
                Else
                    Throw New ChangeForbidden(Me, "Užívateľov môže rušiť len správca!")
                End If
            End If
        End Sub


    End Class

    Public Class Encryption
        Inherits ValueConverter

        Private key() As Byte = Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24BYTES!")
        Private iv() As Byte = Encoding.ASCII.GetBytes("IV_PH_08")


        Public Overrides Function ConvertToStorageType(ByVal value As Object) As Object
            If value Is Nothing Then
                Return Nothing
            Else
                Return Encrypt(value)
            End If
        End Function


        Public Overrides Function ConvertFromStorageType(ByVal value As Object) As Object
            If value Is Nothing Then
                Return Nothing
            Else
                Return Decrypt(value)
            End If
        End Function

        Public Overrides ReadOnly Property StorageType() As Type
            Get
                Return GetType(Byte())
            End Get
        End Property


        Function Encrypt(ByVal plainText As String) As Byte()
            'Get Byte Format from string

            Dim textConverter As New UTF8Encoding()

            Dim inputInBytes() As Byte = textConverter.GetBytes(plainText)

            ' Setup to start Encryption
            Dim tdesProviderEncrypt As New TripleDESCryptoServiceProvider

            'Creating Encrypter stream
            Dim encryptor As ICryptoTransform = tdesProviderEncrypt.CreateEncryptor(key, iv)
            Dim memStreamEncrypt As New MemoryStream
            Dim encryptStream As New CryptoStream(memStreamEncrypt, encryptor, CryptoStreamMode.Write)

            encryptStream.Write(inputInBytes, 0, inputInBytes.Length)
            encryptStream.FlushFinalBlock()

            'Readout the Stream as Bytearray
            memStreamEncrypt.Position = 0
            Dim encryptedText(CInt(memStreamEncrypt.Length - 1)) As Byte

            memStreamEncrypt.Read(encryptedText, 0, CInt(memStreamEncrypt.Length))
            encryptStream.Close()
            'Return the result
            Return encryptedText

        End Function

        Function Decrypt(ByVal inputInBytes() As Byte) As String

            'Get Byte Format from string

            Dim textConverter As New UTF8Encoding()


            ' Setup to start Encryption
            Dim tdesProviderDecrypt As New TripleDESCryptoServiceProvider

            'Creating Decrypter stream
            Dim decryptor As ICryptoTransform = tdesProviderDecrypt.CreateDecryptor(key, iv)
            Dim memStreamDecrypt As New MemoryStream
            Dim decryptStream As New CryptoStream(memStreamDecrypt, decryptor, CryptoStreamMode.Write)

            ' Write encrypted text to Decrypt-Stream
            decryptStream.Write(inputInBytes, 0, inputInBytes.Length)
            decryptStream.FlushFinalBlock()

            'Readout the Stream as Bytearray (Decrypted)
            memStreamDecrypt.Position = 0
            Dim decryptedText(CInt(memStreamDecrypt.Length - 1)) As Byte

            memStreamDecrypt.Read(decryptedText, 0, CInt(memStreamDecrypt.Length))
            decryptStream.Close()

            'Convert to Text
            Dim textConverter2 As New UTF8Encoding()
            Dim plainText As String = textConverter2.GetString(decryptedText)

            'Return the result
            Return plainText

        End Function

    End Class


    Public Class Skupina
        Inherits XPObjectObneDor

        <Key(True)>
        Public Oid As Guid
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Nazov As String

        Sub New()
            MyBase.New()
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false:
            ' if (!IsLoading){
            '    It is now OK to place your initialization code here.
            ' }
            ' or as an alternative, move your initialization code into the AfterConstruction() method.
        End Sub

        Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false:
            ' if (!IsLoading){
            '    It is now OK to place your initialization code here.
            ' }
            ' or as an alternative, move your initialization code into the AfterConstruction() method.
        End Sub

    End Class

    Public Class Rola
        Inherits XPObjectObneDor

        <Key(True)>
        Public Oid As Guid
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public Kod As Integer
        <ShowInGrid(GlobalData.InGrid.Visible)>
        Public Nazov As String

        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ZrusitVsetky As Boolean
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ZrusitVlastne As Boolean
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ModifikovatVsetky As Boolean
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public ModifikovatVlastne As Boolean
        <ShowInGrid(GlobalData.InGrid.Hidden)>
        Public VytvaratNove As Boolean

        Sub New()
            MyBase.New()
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false:
            ' if (!IsLoading){
            '    It is now OK to place your initialization code here.
            ' }
            ' or as an alternative, move your initialization code into the AfterConstruction() method.
        End Sub

        Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false:
            ' if (!IsLoading){
            '    It is now OK to place your initialization code here.
            ' }
            ' or as an alternative, move your initialization code into the AfterConstruction() method.
        End Sub

        Protected Overrides Sub OnSaving()
            If GlobalData.User.AktualnyUzivatel Is Nothing OrElse GlobalData.User.AktualnyUzivatel.Oid = Oid OrElse GlobalData.User.AktualnyUzivatel.Rola.Kod = 1 Then
                MyBase.OnSaving()
            Else
                Throw New ChangeForbidden(Me, "Údaje Rolí môže meniť len správca!")
            End If
        End Sub

        Protected Overrides Sub OnDeleting()
            If Array.BinarySearch(New Integer() {-4}, Kod) >= 0 Then
                Throw New RecordDeletionForbidden(Me, "Nazov", Nazov)
            Else
                MyBase.OnDeleting()
            End If

        End Sub
    End Class

End Namespace
