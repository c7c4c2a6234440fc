' Tracks the payments entered for one receipt against its total and passes them to a TaxisDrvAPI
' receipt request. Inicializacia stores the receipt total and enables adding, each PridatX call
' appends one Platidlo to Zoznam, and every change runs Prepocet to recompute Celkom,
' Zaokruhlenie, Vydavok and Zostava. The rounded total applies only when a normal cash payment is
' the last entry. Spracuj then groups the normal entries by type into the request's payment list
' and adds print parameters.
Namespace KasoTaxIS
Public Class Platidla
    ''' <summary>
    ''' Set only by Inicializacia and not cleared by Reset, so Pridat keeps accepting entries after
    ''' a Reset.
    ''' </summary>
    Private BolaInicializacia As Boolean
    Private ReadOnly Property ParagonCelkom As Decimal '=16.99
    ''' <summary>
    ''' Replaced with a new empty list by Reset; entries are never removed one by one.
    ''' </summary>
    Private ReadOnly Property Zoznam As List(Of Platidlo)

    Private Class Platidlo
        ''' <summary>
        ''' Assigned Count + 1 when added, so it matches list position; Prepocet uses it to tell
        ''' whether the cash entry is the last one.
        ''' </summary>
        Public Poradie As Integer 'poradové číslo od 1
        Public Typ As eTypPlatidla
        Public Druh As eDruhPlatidla
        Public Ciastka As Decimal '16.66
        ''' <summary>
        ''' For cash this holds the RoundNaPatCentov result of Ciastka; for every other type it
        ''' equals Ciastka. Sums, Vypis and Spracuj read this value.
        ''' </summary>
        Public CiastkaNaPatCentov As Decimal '16.65
    End Class

    Private Class PlatidloSumar
        Public Typ As eTypPlatidla
        Public Suma As Decimal
    End Class

    Private Enum eTypPlatidla
        <ComponentModel.Description("Nepoužívané")> Nepouzivane = -1
        <ComponentModel.Description("Hotovosť")> Hotovost
        <ComponentModel.Description("Platobná karta")> Karta
        <ComponentModel.Description("Gastro lístok")> GastroListok
        <ComponentModel.Description("Poukážka")> Poukazka
        <ComponentModel.Description("Kupón")> Kupon
        <ComponentModel.Description("QR kód")> QrKod
    End Enum

    Private Enum eDruhPlatidla
        Normalna = 0
        Vydavok = 1
    End Enum

    Public ReadOnly Property Celkom As Decimal ' účtovaná hodnota - zaokrúhlená na 5 centov
    Public ReadOnly Property Zostava As Decimal ' zostáva klientovi
    Public ReadOnly Property Vydavok As Decimal ' výdavok
    Public ReadOnly Property Zaokruhlenie As Decimal '0.01 nenulový ak nám niekto vnútil nahodiť v hotovosti 1 cent ale reálne ho nevyplatil
    Public ReadOnly Property Pouzite As Boolean
        Get
            Return BolaInicializacia AndAlso Zoznam.Count > 0
        End Get
    End Property
    Public ReadOnly Property PouziteLenHotovost As Boolean
        Get
            ' All returns True on an empty list, so this and the next two properties are True
            ' before any payment is added.
            Return Zoznam.All(Function(x) x.Typ = eTypPlatidla.Hotovost)
        End Get
    End Property
    Public ReadOnly Property PouziteLenKarta As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = eTypPlatidla.Karta)
        End Get
    End Property
    Public ReadOnly Property PouziteLenDigitalnePlatby As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = eTypPlatidla.Karta OrElse x.Typ = eTypPlatidla.QrKod)
        End Get
    End Property
    'musí navádzať na otvorenie - aj keď asi už blbosť, lebo vždy sa vráti zvyšok do zásuvky
    Public ReadOnly Property ZasuvkuOtvorit As Boolean
        Get
            ' With no payments yet, the drawer is reported as needing to open.
            If Not Pouzite Then Return True
            If PouziteLenDigitalnePlatby AndAlso Vydavok = 0 Then Return False
            Return True
        End Get
    End Property
    Public ReadOnly Property JeZaokruhlenie As Boolean
        Get
            Return Zaokruhlenie <> 0
        End Get
    End Property
    Private ReadOnly Property Zaporny As Boolean
        Get
            Return ParagonCelkom < 0
        End Get
    End Property

    Public Sub New()
        Reset()
    End Sub

    Private Sub Prepocet()
        _Celkom = 0
        _Zaokruhlenie = 0
        _Vydavok = 0
        _Zostava = 0

        ' Only normal cash is summed; entries added by PridatVydavok are cash-typed but fall out
        ' of both sums.
        Dim suHotovostne = (From pl In Zoznam Where pl.Typ = eTypPlatidla.Hotovost AndAlso pl.Druh = eDruhPlatidla.Normalna Select pl.CiastkaNaPatCentov).Sum
        Dim suNeHotovostne = (From pl In Zoznam Where pl.Typ <> eTypPlatidla.Hotovost Select pl.Ciastka).Sum
        ' True when the first normal cash entry is the last in the list. With no normal cash,
        ' FirstOrDefault gives 0, so an empty list after initialization also counts, and the total
        ' gets rounded.
        Dim koniecHotovostneSumY = (From pl In Zoznam Where pl.Typ = eTypPlatidla.Hotovost AndAlso pl.Druh = eDruhPlatidla.Normalna Select pl.Poradie).FirstOrDefault = Zoznam.Count AndAlso BolaInicializacia

        ' Only the share left for cash is rounded. For example, with ParagonCelkom 10 and a card
        ' payment of 4 followed by cash, Celkom is RoundNaPatCentov(6) + 4.
        _Celkom = If(koniecHotovostneSumY, RoundNaPatCentov(ParagonCelkom - suNeHotovostne) + suNeHotovostne, ParagonCelkom)

        _Zaokruhlenie = Celkom - ParagonCelkom

        ' For a positive total, card 12 against 10 gives Vydavok 2, and card 4 gives Zostava 6.
        ' For a negative total the comparisons flip: card -12 against -10 gives Vydavok -2, and
        ' card -4 gives Zostava -6.
        If Not Zaporny Then
            If suHotovostne + suNeHotovostne > Celkom Then _Vydavok = suHotovostne + suNeHotovostne - Celkom
            ' Zostava is measured from ParagonCelkom, not from the rounded Celkom.
            If suHotovostne + suNeHotovostne < Celkom Then _Zostava = ParagonCelkom - (suHotovostne + suNeHotovostne)
        Else
            If suHotovostne + suNeHotovostne < Celkom Then _Vydavok = suHotovostne + suNeHotovostne - Celkom
            If suHotovostne + suNeHotovostne > Celkom Then _Zostava = ParagonCelkom - (suHotovostne + suNeHotovostne)
        End If
    End Sub

    Private Function Pridat(pTyp As eTypPlatidla, pDruh As eDruhPlatidla, pCiastka As Decimal) As Boolean
        ' Entries are refused until Inicializacia has run; a zero amount is refused too.
        If Not BolaInicializacia Then Return False
        If pCiastka = 0 Then Return False
        'ak už hotovosť je zadaná, tak už ďalší prejav záujmu o platbu v hotovosti zahodíme
        If pTyp = eTypPlatidla.Hotovost AndAlso (From pl In Zoznam Where pl.Typ = eTypPlatidla.Hotovost).Any Then Return False

        Dim pH As Platidlo = New Platidlo()
        pH.Poradie = Zoznam.Count + 1
        pH.Typ = pTyp
        pH.Druh = pDruh
        pH.Ciastka = pCiastka
        pH.CiastkaNaPatCentov = If(pTyp = eTypPlatidla.Hotovost, RoundNaPatCentov(pCiastka), pCiastka)
        Zoznam.Add(pH)

        ' Every successful add recomputes the totals, so callers can read Celkom, Vydavok and
        ' Zostava right away.
        Prepocet()
        Return True
    End Function

    Public Function PridatHotovost(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Hotovost, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatKarta(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Karta, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatGastroListok(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.GastroListok, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatPoukazka(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Poukazka, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatKupon(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Kupon, eDruhPlatidla.Normalna, pCiastka)
    End Function

    'vydavok by mal ist do hotovosti
    Public Function PridatVydavok(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Hotovost, eDruhPlatidla.Vydavok, pCiastka)
    End Function

    Public Function PridatQrKod(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.QrKod, eDruhPlatidla.Normalna, pCiastka)
    End Function

    'v hotovosti sa môže zobrazovať ako "Celkom" namiesto "Na úhradu" lebo hotovostné platby sa zaokrúhľujú a niekedy je inde hodnota (napr. 16.70 namiesto 16.68) 
    Public Sub Inicializacia(Celkom As Decimal)
        ' Prepocet runs before BolaInicializacia is set, so this first pass leaves Celkom equal to
        ' the given total.
        _ParagonCelkom = Celkom

        Prepocet()

        BolaInicializacia = True
    End Sub

    Public Sub Reset()
        _Zoznam = New List(Of Platidlo)

        ' ParagonCelkom and BolaInicializacia keep their values, so a Reset receipt still uses the
        ' earlier total.
        Prepocet()
    End Sub

    Public Function Vypis() As String
        Dim result As String = String.Empty

        ' Each line shows the two-digit order, the amount as current-culture currency padded to
        ' width 8, and the enum name, not its Description.
        For Each pl In Zoznam.OrderBy(Function(x) x.Poradie)
            result = result + $"{pl.Poradie:00}. {pl.CiastkaNaPatCentov,8:C2} {pl.Typ}{vbNewLine}"
        Next

        ' Trimming removes the trailing line break; an empty list yields an empty string.
        Return result.Trim(vbNewLine.ToCharArray)
    End Function

    Public Sub Spracuj(pParams As TaxisDrvAPI.RegisterReceiptRequest)
        Dim pola As TaxisDrvAPI.Platidlo() = {}

        Dim paPlatidlo As TaxisDrvAPI.Platidlo

        Dim paTlacHotovost = String.Empty
        Dim paTlacKarta = String.Empty
        Dim paTlacGastrolistok = String.Empty
        Dim paTlacPoukazka = String.Empty
        Dim paTlacKupon = String.Empty
        Dim paTlacVydat = String.Empty

        ' Only normal entries are grouped, so PridatVydavok amounts never appear as a payment;
        ' change reaches the driver only through Platidla.Vydavok.
        Dim suSumujucePlatidla = (From pl In Zoznam Where pl.Druh = eDruhPlatidla.Normalna Group By pl.Typ Into sku = Group).Select(Function(e) New PlatidloSumar() With {.Typ = e.Typ, .Suma = e.sku.Sum(Function(x) x.CiastkaNaPatCentov)}).ToList

        pParams.Platidla = New TaxisDrvAPI.Platidla

        For Each pl In suSumujucePlatidla
            paPlatidlo = New TaxisDrvAPI.Platidlo
            Select Case pl.Typ
                Case eTypPlatidla.Hotovost
                    paPlatidlo.Typ = TaxisDrvAPI.TypPlatidla.Hotovost
                    paTlacHotovost = "Hotovosť"
                ' Karta and QrKod stay separate groups, so both can appear as two entries with the
                ' driver's Karta type.
                Case eTypPlatidla.Karta, eTypPlatidla.QrKod
                    paPlatidlo.Typ = TaxisDrvAPI.TypPlatidla.Karta
                    paTlacKarta = "Karta/QR kód"
                Case eTypPlatidla.GastroListok
                    paPlatidlo.Typ = TaxisDrvAPI.TypPlatidla.GastroListok
                    paTlacGastrolistok = "Gastro lístok"
                Case eTypPlatidla.Poukazka
                    paPlatidlo.Typ = TaxisDrvAPI.TypPlatidla.Poukazka
                    paTlacPoukazka = "Poukážka"
                Case eTypPlatidla.Kupon
                    paPlatidlo.Typ = TaxisDrvAPI.TypPlatidla.Kupon
                    paTlacKupon = "Kupón"
            End Select
            ' Rounded to two decimals away from zero, with HodnotaM equal to it and Kurz 1.
            paPlatidlo.Hodnota = Math.Round(pl.Suma, 2, MidpointRounding.AwayFromZero)
            paPlatidlo.HodnotaM = paPlatidlo.Hodnota
            paPlatidlo.Kurz = 1

            pola.Add(paPlatidlo)
        Next

        If Vydavok <> 0 Then paTlacVydat = "Výdavok"

        ' Every print parameter is always sent; types that were not used keep an empty string.
        pParams.AddPrintParam("PAT_CENT_HOTOVOST", paTlacHotovost)
        pParams.AddPrintParam("PAT_CENT_KARTA", paTlacKarta)
        pParams.AddPrintParam("PAT_CENT_GASTROLISTOK", paTlacGastrolistok)
        pParams.AddPrintParam("PAT_CENT_POUKAZKA", paTlacPoukazka)
        pParams.AddPrintParam("PAT_CENT_KUPON", paTlacKupon)
        pParams.AddPrintParam("PAT_CENT_VYDAT", paTlacVydat)

        ' When the total was rounded, the original total and the difference go to the printout.
        ' The rounded Celkom also replaces Suma on the request types that carry one.
        If JeZaokruhlenie Then
            pParams.AddPrintParam("PAT_CENT_POVODNA", ParagonCelkom.ToStringInvariant(2, 2))
            pParams.AddPrintParam("PAT_CENT_ROZDIEL", Zaokruhlenie.ToStringInvariant(2, 2))
            If TypeOf pParams Is TaxisDrvAPI.PokladnicnyDokladParams Then
                CType(pParams, TaxisDrvAPI.PokladnicnyDokladParams).Suma = Celkom
            End If
            If TypeOf pParams Is TaxisDrvAPI.NeplatnyDokladParams Then
                CType(pParams, TaxisDrvAPI.NeplatnyDokladParams).Suma = Celkom
            End If
            If TypeOf pParams Is TaxisDrvAPI.UhradaFakturyParams Then
                CType(pParams, TaxisDrvAPI.UhradaFakturyParams).Suma = Celkom
            End If
        End If

        pParams.Platidla.Vydavok = Vydavok
        pParams.Platidla.PouzitePlatidla = pola
    End Sub
End Class
End Namespace
