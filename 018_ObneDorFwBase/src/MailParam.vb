Imports System.IO

''' <summary>
''' Základná trieda s paramererami pre email
''' </summary>
Public Class MailParam
    ''' <summary>
    ''' Odosielateľ emailu
    ''' </summary>
    Public Property OdosMeno As String

    ''' <summary>
    ''' Adresy komu
    ''' </summary>
    Public Property AdresaKomu As String()

    ''' <summary>
    ''' Adresy kopia
    ''' </summary>
    Public Property AdresaKopia As String()

    ''' <summary>
    ''' Adresy skryta kopia
    ''' </summary>
    Public Property AdresaSkrytaKopia As String()

    ''' <summary>
    ''' Predmet
    ''' </summary>
    Public Property Predmet As String

    ''' <summary>
    ''' Telo
    ''' </summary>
    Public Property Telo As String

    ''' <summary>
    ''' Formát tela
    ''' </summary>
    Public Property FormatTelo As eMailyFormatTela

    ''' <summary>
    ''' Dôležitosť
    ''' </summary>
    Public Property MailImportance As Integer

    ''' <summary>
    ''' Prípadné prílohy
    ''' </summary>
    Public Property Prilohy As FileInfo()

    ''' <summary>
    ''' Validuje obsah parametra.
    ''' </summary>
    ''' <returns>True, ak je hodnota parametra validná, inak false a text s informáciou o nevalidite</returns>
    Public Function Validuj() As (Boolean, String)
        ' Kontrola prítomnosti parametra OdosMeno
        If String.IsNullOrWhiteSpace(Me.OdosMeno) Then
            Return (False, "Parameter 'OdosMeno' musí byť vyplnený.")
        End If

        ' Kontrola, či bol definovaný aspoň jeden príjemca
        If Not Me.ValidaciaVyplneniaAdresy() Then
            Return (False, "Nie je definovaný žiadny príjemca!")
        End If

        ' Kontrola správneho formátu adries komu, kopia, skrytá kopia
        If Not Me.AdresaKomu Is Nothing AndAlso Me.AdresaKomu.Length > 0 Then
            ' Lists are checked in the order To, Cc, Bcc, and the first malformed address ends
            ' validation with its message.
            Dim vystup = Me.ValidaciaFormatuAdries(Me.AdresaKomu)
            If vystup.Item1 = False Then Return vystup
        End If
        If Not Me.AdresaKopia Is Nothing AndAlso Me.AdresaKopia.Length > 0 Then
            Dim vystup = Me.ValidaciaFormatuAdries(Me.AdresaKopia)
            If vystup.Item1 = False Then Return vystup
        End If
        If Not Me.AdresaSkrytaKopia Is Nothing AndAlso Me.AdresaSkrytaKopia.Length > 0 Then
            Dim vystup = Me.ValidaciaFormatuAdries(Me.AdresaSkrytaKopia)
            If vystup.Item1 = False Then Return vystup
        End If

        ' An empty or missing subject is allowed. Only a present one is checked for line breaks.
        If Not String.IsNullOrEmpty(Me.Predmet) Then
            Dim vystup = Me.ValidaciaPredmetu(Me.Predmet)
            If vystup.Item1 = False Then Return vystup
        End If
        ' On success the message part is Nothing.
        Return (True, Nothing)
    End Function

    Private Function ValidaciaPredmetu(predmet As String) As (Boolean, String)
        If String.IsNullOrEmpty(predmet) Then Return (True, Nothing)
        ' Kontrola, či text obsahuje nový riadok (r, n, rn) (viacriadkový text)
        If predmet.Contains(vbCr) OrElse predmet.Contains(vbLf) Then
            Return (False, "Text predmetu je viacriadkový")
        End If
        Return (True, Nothing)
    End Function

    ''' <summary>
    ''' Kontrola správneho formátu adries komu, kopia, skrytá kopia
    ''' </summary>
    Private Function ValidaciaFormatuAdries(adresy As String()) As (Boolean, String)
        If adresy Is Nothing OrElse adresy.Length = 0 Then Return (True, Nothing)
        For Each adresa In adresy
            ' Only null or empty entries are skipped. A whitespace-only entry reaches
            ' JeValidnyEmail and is reported as malformed.
            If String.IsNullOrEmpty(adresa) Then
                ' Ak adresa na danej pozícií je Nothing alebo prázdny reťazec, ignorujte ju a prejdite na ďalšiu iteráciu
                Continue For
            End If
            ' Kontrola formátu e-mailovej adresy
            If Not Me.JeValidnyEmail(adresa) Then
                Return (False, $"Adresa '{adresa}' v zozname príjemcov nemá správny formát e-mailu.")
            End If
        Next
        Return (True, Nothing)
    End Function

    ''' <summary>
    ''' True when at least one of To, Cc or Bcc holds a non-blank entry. The address format is not
    ''' checked here.
    ''' </summary>
    Private Function ValidaciaVyplneniaAdresy() As Boolean
        ' Kontrola, či bol parameter AdresaKomu definovaný a obsahuje platné položky
        Dim adresaKomuPrijemnca As Boolean = If(Me.AdresaKomu IsNot Nothing, Me.AdresaKomu.Any(Function(s) Not String.IsNullOrWhiteSpace(s)), False)
        Dim adresaKopiaPrijemnca As Boolean = If(Me.AdresaKopia IsNot Nothing, Me.AdresaKopia.Any(Function(s) Not String.IsNullOrWhiteSpace(s)), False)
        Dim adresaSkrytaKopiaPrijemnca As Boolean = If(Me.AdresaSkrytaKopia IsNot Nothing, Me.AdresaSkrytaKopia.Any(Function(s) Not String.IsNullOrWhiteSpace(s)), False)
        If (Not adresaKomuPrijemnca AndAlso Not adresaKopiaPrijemnca AndAlso Not adresaSkrytaKopiaPrijemnca) Then
            Return False ' Ak nie je definovaný žiadny príjemca alebo všetky adresy sú Nothing alebo prázdne, vráťte False
        End If
        Return True
    End Function

    Private Function JeValidnyEmail(email As String) As Boolean
        ' Overí či zadaný reťazec je validná emailová adresa
        If String.IsNullOrWhiteSpace(email) Then Return False
        Try
            Dim addr As New System.Net.Mail.MailAddress(email.Trim())
            ' MailAddress also parses forms with a display name. Requiring the parsed address to
            ' equal the trimmed input accepts only a bare address, with surrounding spaces
            ' tolerated.
            Return (addr.Address = email.Trim())
        Catch ex As FormatException
            Return False
        End Try
    End Function

End Class
