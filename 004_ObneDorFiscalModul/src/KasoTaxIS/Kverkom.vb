' Holds settings for QR-code payments through the TaxisDrvAPI driver, plus small helpers built on
' them. Validuj checks required settings in a fixed order and reports only the first gap it finds.
' DajErrorCodePopis turns driver error codes into Slovak text. The DajCiKontrolovat overloads take
' a Paragon or UhradaFaMulti and decide whether to build a Platba that must be confirmed before
' the document is printed.
Namespace KasoTaxIS
Public Class Kverkom
    Public Property Zapnut As Boolean
    Public Property IBAN As String
    Public Property NazovUctu As String
    Public Property TimeoutSekundy As Integer
    Public Property TypOverenia As TaxisDrvAPI.ETypOvereniaPlatby
    Public Property LogFullPath As String
    Public Property Vystup As TaxisDrvAPI.TlacVystup
    Public Property VerziaPlatby As TaxisDrvAPI.EPayme
    Public Property KontextRespTypPlatby As String
    Public Property KontrolovatPrijatiePlatbyPriUzatvaraniDokladu As Boolean
    Public Property PouzivatDatumSplatnosti As Boolean

    Public ReadOnly Property TimeoutMiliSekundy As Integer
        Get
            ' Converts seconds to milliseconds, e.g. 30 gives 30000. A value above 2,147,483
            ' seconds would exceed the Integer range.
            Return TimeoutSekundy * 1000
        End Get
    End Property

    ''' <summary>
    ''' Returns (True, empty text) only when all checks pass. Otherwise it returns (False, a Slovak
    ''' message) for the first failing check, in the order IBAN, account name, timeout, log path,
    ''' payment context. Zapnut, TypOverenia, Vystup and VerziaPlatby are not checked.
    ''' </summary>
    Public Function Validuj() As Tuple(Of Boolean, String)
        If IBAN.IsEmpty() Then
            Return Tuple.Create(Of Boolean, String)(False, "Pre platby QR kódom je potrebné vyplniť IBAN")
        End If
        If NazovUctu.IsEmpty() Then
            Return Tuple.Create(Of Boolean, String)(False, "Pre platby QR kódom je potrebné vyplniť názov účtu")
        End If
        ' Zero or negative fails, so a timeout of 0 is rejected even when IBAN and account name
        ' are filled.
        If TimeoutSekundy <= 0 Then
            Return Tuple.Create(Of Boolean, String)(False, "Pre platby QR kódom je potrebné vyplniť timeout")
        End If
        If LogFullPath.IsEmpty() Then
            Return Tuple.Create(Of Boolean, String)(False, "Pre platby QR kódom je potrebné vyplniť cestu a názov log súboru")
        End If
        If KontextRespTypPlatby.IsEmpty() Then
            Return Tuple.Create(Of Boolean, String)(False, "Pre platby QR kódom je potrebné vyplniť kontext (typ) platby")
        End If

        Return Tuple.Create(Of Boolean, String)(True, "")
    End Function

    ''' <summary>
    ''' Maps the driver codes 9001 to 9008 to fixed descriptions. Any other value, e.g. 42, gets the
    ''' generic message with the number appended.
    ''' </summary>
    Public Function DajErrorCodePopis(ByVal errorCode As Integer) As String
        Select Case errorCode
            Case 9001
                Return "Kverkom nie je povolený. Nie je zapnutý v inicializácii drivera, alebo chýbajú kverkom knižnice"
            Case 9002
                Return "Nepodarilo sa zistiť stav transakcie. V prípade volania pokladničného dokladu, alebo úhrady faktúry s kontrolou zaplatenia " +
                                 "transakcie, ak sa nepodarí overiť že transakcia bola zaplatená volanie končí touto chybou"
            Case 9003
                Return "Neexistuje certifikát atentifikačných údajov potrebný pre komunikáciu s kverkom"
            Case 9004
                Return "Nepodarilo sa prečítať certifikát. Nesprávne heslo k certifikátu, certifikát je poškodený, certifikát expiroval"
            Case 9005
                Return "Transakcia bola uhradená a prišlo aj potvrdenie o úhrade transakcie. Chyba vzniká v metóde ZrusQrTransakcie v prípade, že je potvrdená úhrada"
            Case 9006
                Return "Nepodarilo sa overiť platobnú transakciu, uplynul čas potrebný pre overenie transakcie"
            Case 9007
                Return "Nepodarilo sa overiť platobnú transakciu, chyba pri overovaní transakcie"
            Case 9008
                Return "Rozdiel v požadovanej a zaplatenej sume"
            Case Else
                Return $"Neznámy kód chyby TaxIS Kverkom: {errorCode}"
        End Select
    End Function

    ''' <summary>
    ''' Returning Nothing means no payment confirmation is required. Otherwise the result is a new
    ''' Platba carrying only the transaction id and amount.
    ''' </summary>
    Private Function DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(ByVal QrKodTransakciaId As String, ByVal QrKodTransakciaDatum As Date, ByVal QrKodTransakciaSuma As Decimal) As TaxisDrvAPI.Platba
        ' An id such as "abc" still yields Nothing while
        ' KontrolovatPrijatiePlatbyPriUzatvaraniDokladu is False, and so does an empty id when the
        ' flag is True.
        If QrKodTransakciaId.IsEmpty() OrElse (Not KontrolovatPrijatiePlatbyPriUzatvaraniDokladu) Then
            Return Nothing
        Else
            Dim tmpPlatba As New TaxisDrvAPI.Platba
            tmpPlatba.IdTransakcie = QrKodTransakciaId
            tmpPlatba.Suma = QrKodTransakciaSuma
            Return tmpPlatba
        End If
    End Function

    ''' <summary>
    ''' Both public overloads only read the three QR transaction fields from their argument and pass
    ''' them on. A null paragon or faktura therefore throws before any check runs.
    ''' </summary>
    Public Function DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(ByVal paragon As Paragon) As TaxisDrvAPI.Platba
        Return DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(paragon.QrKodTransakciaId, paragon.QrKodTransakciaDatum, paragon.QrKodTransakciaSuma)
    End Function

    Public Function DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(ByVal faktura As UhradaFaMulti) As TaxisDrvAPI.Platba
        Return DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(faktura.QrKodTransakciaId, faktura.QrKodTransakciaDatum, faktura.QrKodTransakciaSuma)
    End Function

End Class
End Namespace
