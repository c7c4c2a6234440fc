' Records the tenders paid against one receipt total. Inicializacia must run first, and every
' Pridat* call goes through Pridat, which appends a numbered Platidlo and reruns Prepocet.
' Prepocet rebuilds the rounded total, the rounding difference, the change and the remaining
' amount from the list. Reset empties the list but keeps the total and the initialized flag.
Imports ObneDor.FiscalModul.FiskalPRO.Extensions

Public Class Platidla
    ''' <summary>
    ''' Set only by Inicializacia and never cleared. Until it is set, Pridat accepts nothing.
    ''' </summary>
    Private BolaInicializacia As Boolean
    Private ReadOnly Property ParagonCelkom As Decimal
    Public ReadOnly Property Zoznam As List(Of Platidlo)
    Public ReadOnly Property Celkom As Decimal
    Public ReadOnly Property Zostava As Decimal
    Public ReadOnly Property Vydavok As Decimal
    Public ReadOnly Property Zaokruhlenie As Decimal
    Public ReadOnly Property Pouzite As Boolean
        Get
            Return BolaInicializacia AndAlso Zoznam.Count > 0
        End Get
    End Property
    Public ReadOnly Property PouziteLenHotovost As Boolean
        Get
            ' All returns True on an empty list, so with no payments this and
            ' PouziteLenDigitalnePlatby are both True.
            Return Zoznam.All(Function(x) x.Typ = Platidlo.eTypPlatidla.Hotovost)
        End Get
    End Property
    Public ReadOnly Property PouziteLenDigitalnePlatby As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = Platidlo.eTypPlatidla.Karta OrElse x.Typ = Platidlo.eTypPlatidla.QR)
        End Get
    End Property
    Public ReadOnly Property ZasuvkuOtvorit As Boolean
        Get
            ' Opens when nothing is paid yet, when any tender other than card or QR is present, or
            ' when change is owed.
            Return Not Pouzite OrElse (Not PouziteLenDigitalnePlatby Or Vydavok <> 0)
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

        Dim PoplatikaHotovostouNaPatCentov = (From pl In Zoznam Where pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna Select pl.Ciastka).Sum()
        ' Sums the stored cash amounts (rounded in Pridat) of Normalna cash entries only.
        ' Vydavok-kind cash is left out.
        Dim PoplatikaHotovostouZaplatenaNaPatCentov = (From pl In Zoznam Where pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna Select pl.CiastkaNaPatCentov).Sum()
        ' Typ <> 0 means every non-cash tender, so gastro tickets, vouchers and coupons count
        ' together with card and QR.
        Dim CiastkaDigitalnePlatby = (From pl In Zoznam Where pl.Typ <> 0 Select pl.Ciastka).Sum()
        ' True when initialized and the cash entry is the last one added. With no cash the default
        ' Poradie 0 matches only an empty list, so an initialized receipt with no payments also
        ' takes the rounded path.
        Dim PredchadzajucePlatbyHotovostiou = If((From pl In Zoznam Where pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna Select pl.Poradie).FirstOrDefault() = Zoznam.Count AndAlso BolaInicializacia, True, False)

        ' RoundNaPatCentov is applied only to the part left after non-cash tenders, and those
        ' tenders are added back unchanged.
        _Celkom = If(PredchadzajucePlatbyHotovostiou, RoundNaPatCentov(ParagonCelkom - CiastkaDigitalnePlatby) + CiastkaDigitalnePlatby, ParagonCelkom)

        _Zaokruhlenie = Celkom - ParagonCelkom

        ' For a negative (refund) receipt the comparisons are reversed, so Vydavok and Zostava
        ' both come out negative.
        If Not Zaporny Then
            If PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby > Celkom Then
                _Vydavok = PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby - Celkom
            End If
            If PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby < Celkom Then
                ' Measured from the unrounded total. For example, a total of 10 with a card
                ' payment of 4 gives Zostava 6, and adding a card payment of 10 makes 14 paid, so
                ' Vydavok is 4.
                _Zostava = ParagonCelkom - (PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby)
            End If
        Else
            If PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby < Celkom Then
                _Vydavok = PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby - Celkom
            End If
            If PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby > Celkom Then
                _Zostava = ParagonCelkom - (PoplatikaHotovostouZaplatenaNaPatCentov + CiastkaDigitalnePlatby)
            End If
        End If
    End Sub
    Private Function Pridat(pTyp As Platidlo.eTypPlatidla,
                            pDruh As Platidlo.eDruhPlatidla,
                            pCiastka As Decimal) As Boolean
        ' Rejects a call before Inicializacia, a zero amount, or a second cash entry of either
        ' kind. Negative amounts are accepted.
        If Not BolaInicializacia Then Return False
        If pCiastka = 0 Then Return False
        If pTyp = Platidlo.eTypPlatidla.Hotovost AndAlso (From pl In Zoznam Where pl.Typ = Platidlo.eTypPlatidla.Hotovost).Any() Then Return False

        Dim Platba As New Platidlo
        ' A 1-based order of addition. Prepocet uses it to test whether cash came last, and Vypis
        ' uses it for sorting.
        Platba.Poradie = Zoznam.Count + 1
        Platba.Typ = pTyp
        Platba.Druh = pDruh
        Platba.Ciastka = pCiastka
        Platba.CiastkaNaPatCentov = If(pTyp = Platidlo.eTypPlatidla.Hotovost, RoundNaPatCentov(pCiastka), pCiastka)
        Zoznam.Add(Platba)
        Prepocet()
        Return True
    End Function
    Public Function PridatHotovost(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.Hotovost, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatKarta(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.Karta, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatQR(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.QR, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatGastroListok(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.GastroListok, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatPoukazka(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.Poukazka, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatKupon(pCiastka As Decimal) As Boolean
        Return Pridat(Platidlo.eTypPlatidla.Kupon, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function
    Public Function PridatVydavok(pCiastka As Decimal) As Boolean
        ' Stored as cash of the Vydavok kind. It therefore blocks, and is blocked by, any other
        ' cash entry, yet Prepocet ignores it.
        Return Pridat(Platidlo.eTypPlatidla.Hotovost, Platidlo.eDruhPlatidla.Vydavok, pCiastka)
    End Function
    Public Sub Inicializacia(Celkom As Decimal)
        _ParagonCelkom = Celkom
        ' Prepocet runs before the flag is set, so on the first call Celkom stays unrounded until
        ' the next payment is added.
        Prepocet()
        BolaInicializacia = True
    End Sub
    Public Sub Reset()
        _Zoznam = New List(Of Platidlo)
        Prepocet()
    End Sub
    Public Function Vypis() As String
        Dim Vystup As String = String.Empty
        For Each Platba In Zoznam.OrderBy(Function(x) x.Poradie)
            ' One line per payment: a two-digit order, the amount as currency in the current
            ' culture padded to 8 characters, and the type name. The trailing newline is trimmed.
            Vystup &= $"{Platba.Poradie:00}. {Platba.CiastkaNaPatCentov,8:C2} {Platba.Typ}{vbNewLine}"
        Next
        Return Vystup.Trim(vbNewLine.ToCharArray)
    End Function
    Public Class Platidlo
        Public Poradie As Int32
        Public Typ As eTypPlatidla
        Public Druh As eDruhPlatidla
        Public Ciastka As Decimal
        Public CiastkaNaPatCentov As Decimal

        Public Enum eDruhPlatidla
            Normalna = 0
            Vydavok = 1
        End Enum
        Public Enum eTypPlatidla
            Hotovost = 0
            Karta = 1
            ''' <summary>
            ''' A nonzero value, so Prepocet counts QR with the non-cash tenders.
            ''' </summary>
            QR = 101
            GastroListok = 2
            Poukazka = 3
            Kupon = 4
        End Enum
    End Class
    Private Class PlatidloSumar
        Public Typ As Platidlo.eTypPlatidla
        Public Suma As Decimal
    End Class
End Class
