' Maps this module's receipt, item and payment data onto the FiskalPRO model enumerations and
' flags, and turns an eKasa state into an OK flag plus a user message. Most functions are
' stand-alone Select Case tables with no shared state and no call order. Payments come in two
' shapes, Platba and Platidla.Platidlo, and the payment functions exist as parallel overloads for
' both, so their case lists must be kept in step.
Imports System.Runtime.CompilerServices
Imports ObneDor.FiscalModul.FiskalPRO.Data
Imports ObneDor.FiskalPRO.Models

Namespace Extensions
Module PokladnicnyDokladExtensions

    ''' <summary>
    ''' Unlisted document types fall back to InyDoklad rather than failing, so a new TypDokladu
    ''' value silently becomes a generic document until a case is added.
    ''' </summary>
    <Extension()>
    Public Function DajTypTransakcie(aPokladnicnyDoklad As PokladnicnyDoklad) As TransactionType
        Select Case aPokladnicnyDoklad.TypDokladu
            Case TypDokladu.PredajnyDoklad : Return TransactionType.Predaj
            Case TypDokladu.StornoPredajnehoDokladu : Return TransactionType.StornoPredaja
            Case TypDokladu.Navrat : Return TransactionType.Navrat
            Case TypDokladu.UhradaFaktury : Return TransactionType.UhradaFaktury
            Case TypDokladu.StornoUhradyFaktury : Return TransactionType.StornoUhradyFaktury
            Case TypDokladu.VlozeniePenazi : Return TransactionType.VlozeniePenazi
            Case TypDokladu.VyberPenazi : Return TransactionType.VyberPenazi
            Case Else : Return TransactionType.InyDoklad
        End Select
    End Function

    ''' <summary>
    ''' Zaporna, Prirazka and OpravaPriBlokovani all map to AddedTo, so the result alone cannot tell
    ''' them apart. Any unlisted type throws instead of defaulting.
    ''' </summary>
    <Extension()>
    Public Function DajTypPolozky(aTovarovaPolozka As TovarovaPolozka) As FtItemType
        Select Case aTovarovaPolozka.Typ
            Case TypPolozka.Normalna : Return FtItemType.TiltThanWorth
            Case TypPolozka.Storno : Return FtItemType.Credited
            Case TypPolozka.Zaporna : Return FtItemType.AddedTo
            Case TypPolozka.Zlava : Return FtItemType.ReduceFrom
            Case TypPolozka.Prirazka : Return FtItemType.AddedTo
            Case TypPolozka.ObalVratenie : Return FtItemType.Paid
            Case TypPolozka.OpravaPriBlokovani : Return FtItemType.AddedTo
            Case Else : Throw New Exception("Poznámka - nedovolený Typ položky")
        End Select
    End Function

    ''' <summary>
    ''' Only Normalna and unlisted types yield False; every adjusting item type counts as netto.
    ''' </summary>
    <Extension()>
    Public Function DajJeNettoPolozka(aTovarovaPolozka As TovarovaPolozka) As Boolean
        Select Case aTovarovaPolozka.Typ
            Case TypPolozka.Normalna : Return False
            Case TypPolozka.Storno : Return True
            Case TypPolozka.Zaporna : Return True
            Case TypPolozka.Zlava : Return True
            Case TypPolozka.Prirazka : Return True
            Case TypPolozka.ObalVratenie : Return True
            Case TypPolozka.OpravaPriBlokovani : Return True
            Case Else : Return False
        End Select
    End Function

    ''' <summary>
    ''' Same table as DajJeNettoPolozka except Prirazka, which is netto but not negative: a Zlava
    ''' item gives True from both, a Prirazka item gives True then False.
    ''' </summary>
    <Extension()>
    Public Function DajJeZapornaPolozka(aTovarovaPolozka As TovarovaPolozka) As Boolean
        Select Case aTovarovaPolozka.Typ
            Case TypPolozka.Normalna : Return False
            Case TypPolozka.Storno : Return True
            Case TypPolozka.Zaporna : Return True
            Case TypPolozka.Zlava : Return True
            Case TypPolozka.Prirazka : Return False
            Case TypPolozka.ObalVratenie : Return True
            Case TypPolozka.OpravaPriBlokovani : Return True
            Case Else : Return False
        End Select
    End Function

    ''' <summary>
    ''' Looks only at the last Prijem payment in enumeration order: Prijem payments Hotovost then
    ''' Karta give False, Karta then Hotovost give True. No Prijem payment at all, including an
    ''' empty list, gives False.
    ''' </summary>
    <Extension()>
    Public Function MozemAplikovatCentoveVyrovnanie(platby As IEnumerable(Of Platba)) As Boolean
        Dim aPosledna = platby.Where(Function(p) p.TypPlatby = TypPlatby.Prijem).LastOrDefault
        Return (aPosledna IsNot Nothing) AndAlso (aPosledna.SposobPlatby = SposobPlatby.Hotovost)
    End Function

    Public Function DajTypPlatby(aPlatba As Platba) As FPayType
        Return If(aPlatba.TypPlatby = ObneDor.FiscalModul.FiskalPRO.Data.TypPlatby.Prijem, FPayType.Valuta, FPayType.Vratenie)
    End Function

    ''' <summary>
    ''' Decided by the sign of Ciastka alone; a zero amount counts as Valuta.
    ''' </summary>
    <Extension()>
    Public Function DajTypPlatby(aPlatba As Platidla.Platidlo) As FPayType
        Return If(aPlatba.Ciastka >= 0, FPayType.Valuta, FPayType.Vratenie)
    End Function

    ''' <summary>
    ''' Undefined means the first item of the register's QR tuple is False, and then even cards give
    ''' Undefined; None means that item is True but the payment is neither Karta nor QR.
    ''' </summary>
    <Extension()>
    Public Function DajTypDigitalnejPlatby(aPlatba As Platba, pPokladna As Pokladna) As FPAYDigitalType
        If pPokladna.SuMoznePlatbyQrKodom().Item1 = False Then Return FPAYDigitalType.Undefined
        Select Case aPlatba.SposobPlatby
            Case SposobPlatby.Karta : Return FPAYDigitalType.Card
            Case SposobPlatby.QR : Return FPAYDigitalType.QR
            Case Else : Return FPAYDigitalType.None
        End Select
    End Function

    ''' <summary>
    ''' Mirror of the Platba overload keyed on eTypPlatidla; keep both case lists identical.
    ''' </summary>
    <Extension()>
    Public Function DajTypDigitalnejPlatby(aPlatba As Platidla.Platidlo, pPokladna As Pokladna) As FPAYDigitalType
        If pPokladna.SuMoznePlatbyQrKodom().Item1 = False Then Return FPAYDigitalType.Undefined
        Select Case aPlatba.Typ
            Case Platidla.Platidlo.eTypPlatidla.Karta : Return FPAYDigitalType.Card
            Case Platidla.Platidlo.eTypPlatidla.QR : Return FPAYDigitalType.QR
            Case Else : Return FPAYDigitalType.None
        End Select
    End Function

    ''' <summary>
    ''' Hotovost gives 1, Karta and QR share 2, GastroListok, Poukazka and Kupon share 3, any other
    ''' method 0.
    ''' </summary>
    <Extension()>
    Public Function DajPaymentIndex(aPlatba As Platba) As Integer
        Select Case aPlatba.SposobPlatby
            Case SposobPlatby.Hotovost : Return 1
            Case SposobPlatby.Karta, SposobPlatby.QR : Return 2
            Case SposobPlatby.GastroListok, SposobPlatby.Poukazka, SposobPlatby.Kupon : Return 3
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Must return the same index as the Platba overload for the matching eTypPlatidla value.
    ''' </summary>
    <Extension()>
    Public Function DajPaymentIndex(aPlatba As Platidla.Platidlo) As Integer
        Select Case aPlatba.Typ
            Case Platidla.Platidlo.eTypPlatidla.Hotovost : Return 1
            Case Platidla.Platidlo.eTypPlatidla.Karta, Platidla.Platidlo.eTypPlatidla.QR : Return 2
            Case Platidla.Platidlo.eTypPlatidla.GastroListok, Platidla.Platidlo.eTypPlatidla.Poukazka, Platidla.Platidlo.eTypPlatidla.Kupon : Return 3
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Returns True for status 0 and for the warning statuses 7 and 9; every other code, including
    ''' unlisted ones, returns False with a message. sprava is reset first, so it stays empty only
    ''' for status 0. IbaPriInicializacii is only ever set to True here, so for other statuses it
    ''' keeps the caller's value.
    ''' </summary>
    <Extension()>
    Public Function DajStatus(eKasaState As FtEKasaState, ByRef sprava As String, ByRef IbaPriInicializacii As Boolean) As Boolean
        Dim aJeOK As Boolean = False
        sprava = String.Empty
        Select Case eKasaState.Status
            Case 0 : aJeOK = True
            Case -1, 1 : sprava = "Nie je aktivny mód EKasy."
            Case 2 : sprava = "Certifikát nebol nájdený."
            Case 3 : sprava = "Identifikační údaje neboli nájdené."
            Case 4 : sprava = "Chyba inicializácie (worm paměť je odpojená)."
            Case 5 : sprava = "Neplatný certifikát."
            Case 6 : sprava = "Blokavanie z dôvodu chybného dokladu."
            Case 7
                aJeOK = True
                IbaPriInicializacii = True
                ' A missing CertificateValidTo falls back to the current time so the message still
                ' formats.
                sprava = String.Format("Pozor, certifikátu bude končit platnosť: {0}.", If(eKasaState.CertificateValidTo, DateTime.Now))
            Case 8 : sprava = "Certifikátu vypršala platnosť."
            Case 9
                aJeOK = True
                IbaPriInicializacii = True
                sprava = "Pozor, na CHDU dochádza miesto (>= 100 000 blokov na chdu)."
            Case 10 : sprava = "CHDU je plné."
            Case 16 : sprava = "Chyba CHDU."
            Case 17 : sprava = "Umiestnenie musí byť vždy nastavené pre režim PORTABLE!"
            Case Else : sprava = "Neznáma chyba!"
        End Select
        Return aJeOK
    End Function

End Module
End Namespace
