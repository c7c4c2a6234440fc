' Collects the tenders entered against one receipt total and derives the rounded total, the
' rounding difference, the change and the amount still due. Inicializacia must run first, because
' until then every Pridat call returns False. Each successful add appends to Zoznam and reruns
' Prepocet, which rebuilds every amount from the list alone. At most one cash entry is allowed.
Imports ObneDor.FiscalModul.Emulator.Data

Public Class Platidla

    ''' <summary>
    ''' Set only by Inicializacia and never cleared, not even by Reset.
    ''' </summary>
    Private BolaInicializacia As Boolean

    Private ReadOnly Property ParagonCelkom As Decimal

    Public Class Platidlo

        ''' <summary>
        ''' A 1-based order of addition; Prepocet compares it with Zoznam.Count to tell whether cash
        ''' was the last tender entered.
        ''' </summary>
        Public Poradie As Integer
        Public Typ As eTypPlatidla
        Public Druh As eDruhPlatidla
        Public Ciastka As Decimal

        ''' <summary>
        ''' For cash, this is the amount after Ostatne.RoundNaPatCentov; for any other type, it
        ''' equals Ciastka.
        ''' </summary>
        Public CiastkaNaPatCentov As Decimal

        Public Enum eTypPlatidla
            Hotovost = 0
            Karta = 1
            GastroListok = 2
            Poukazka = 3
            Kupon = 4
            QrKod = 5
        End Enum

        Public Enum eDruhPlatidla
            Normalna = 0
            Vydavok = 1
        End Enum
    End Class

    Private Class PlatidloSumar

        Public Typ As Platidlo.eTypPlatidla
        Public Suma As Decimal
    End Class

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

    ''' <summary>
    ''' All returns True on an empty list, so this property and the next two are True before any
    ''' tender is added.
    ''' </summary>
    Public ReadOnly Property PouziteLenHotovost As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = Platidlo.eTypPlatidla.Hotovost)
        End Get
    End Property

    Public ReadOnly Property PouziteLenKarta As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = Platidlo.eTypPlatidla.Karta)
        End Get
    End Property

    Public ReadOnly Property PouziteLenDigitalnePlatby As Boolean
        Get
            Return Zoznam.All(Function(x) x.Typ = Platidlo.eTypPlatidla.Karta OrElse x.Typ = Platidlo.eTypPlatidla.QrKod)
        End Get
    End Property

    ''' <summary>
    ''' The drawer opens when nothing is tendered, when any tender is neither card nor QR code, or
    ''' when change is due. Card-only payment with no overpayment keeps it closed.
    ''' </summary>
    Public ReadOnly Property ZasuvkuOtvorit As Boolean
        Get

            If Not Pouzite Then Return True

            Return Not PouziteLenDigitalnePlatby Or Vydavok <> 0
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

        ' Cash entries of Druh Vydavok enter none of the sums used below, and non-cash tenders are
        ' summed as entered.
        Dim sumaHotovost = Zoznam.Where(Function(pl) pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna).Select(Function(pl) pl.Ciastka).Sum()
        Dim sumaHotovostNaPatCentov = Zoznam.Where(Function(pl) pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna).Select(Function(pl) pl.CiastkaNaPatCentov).Sum()
        Dim sumaOstatneTyp = Zoznam.Where(Function(pl) pl.Typ <> Platidlo.eTypPlatidla.Hotovost).Select(Function(pl) pl.Ciastka).Sum()
        ' This is True only when the first normal cash entry is also the last entry. With no cash,
        ' FirstOrDefault yields 0, which matches Count only for an empty list after
        ' initialization.
        Dim jeVydavok = Zoznam.Where(Function(pl) pl.Typ = Platidlo.eTypPlatidla.Hotovost AndAlso pl.Druh = Platidlo.eDruhPlatidla.Normalna).Select(Function(pl) pl.Poradie).FirstOrDefault() = Zoznam.Count AndAlso BolaInicializacia

        ' Only the part left after non-cash tenders is rounded. For a total of 10.02 with card
        ' 5.00 and then cash, Celkom = RoundNaPatCentov(5.02) + 5.00 and Zaokruhlenie = Celkom −
        ' 10.02.
        _Celkom = If(jeVydavok, Ostatne.RoundNaPatCentov(ParagonCelkom - sumaOstatneTyp) + sumaOstatneTyp, ParagonCelkom)
        _Zaokruhlenie = Celkom - ParagonCelkom

        ' Change is measured against the rounded Celkom, but the amount due is measured against
        ' ParagonCelkom. For a negative receipt total the conditions swap, so Vydavok comes out
        ' zero or negative.
        If Not Zaporny Then

            If sumaHotovostNaPatCentov + sumaOstatneTyp > Celkom Then
                _Vydavok = sumaHotovostNaPatCentov + sumaOstatneTyp - Celkom
            End If

            If sumaHotovostNaPatCentov + sumaOstatneTyp < Celkom Then
                _Zostava = ParagonCelkom - (sumaHotovostNaPatCentov + sumaOstatneTyp)
            End If
        Else

            If sumaHotovostNaPatCentov + sumaOstatneTyp < Celkom Then
                _Vydavok = sumaHotovostNaPatCentov + sumaOstatneTyp - Celkom
            End If

            If sumaHotovostNaPatCentov + sumaOstatneTyp > Celkom Then
                _Zostava = ParagonCelkom - (sumaHotovostNaPatCentov + sumaOstatneTyp)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rejects input before initialization, a zero amount, and a second cash entry of either Druh;
    ''' negative amounts are accepted.
    ''' </summary>
    Private Function Pridat(pTyp As Platidlo.eTypPlatidla, pDruh As Platidlo.eDruhPlatidla, pCiastka As Decimal) As Boolean

        If Not BolaInicializacia Then Return False

        If pCiastka = 0 Then Return False

        If pTyp = Platidlo.eTypPlatidla.Hotovost AndAlso Zoznam.Where(Function(pl) pl.Typ = Platidlo.eTypPlatidla.Hotovost).Any Then Return False

        Dim novePlatidlo = New Platidlo()

        novePlatidlo.Poradie = Zoznam.Count + 1
        novePlatidlo.Typ = pTyp
        novePlatidlo.Druh = pDruh
        novePlatidlo.Ciastka = pCiastka
        novePlatidlo.CiastkaNaPatCentov = If(pTyp = Platidlo.eTypPlatidla.Hotovost, Ostatne.RoundNaPatCentov(pCiastka), pCiastka)

        Zoznam.Add(novePlatidlo)

        Prepocet()

        Return True
    End Function

    Public Function PridatHotovost(pCiastka As Decimal) As Boolean

        Return Pridat(Platidlo.eTypPlatidla.Hotovost, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatKarta(pCiastka As Decimal) As Boolean

        Return Pridat(Platidlo.eTypPlatidla.Karta, Platidlo.eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatQrKod(pCiastka As Decimal) As Boolean

        Return Pridat(Platidlo.eTypPlatidla.QrKod, Platidlo.eDruhPlatidla.Normalna, pCiastka)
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

        Return Pridat(Platidlo.eTypPlatidla.Hotovost, Platidlo.eDruhPlatidla.Vydavok, pCiastka)
    End Function

    ''' <summary>
    ''' On the first call, Prepocet runs before the flag is set, so no rounding is applied to that
    ''' computation.
    ''' </summary>
    Public Sub Inicializacia(Celkom As Decimal)

        _ParagonCelkom = Celkom

        Prepocet()

        BolaInicializacia = True
    End Sub

    ''' <summary>
    ''' Replaces only the list and keeps ParagonCelkom and the initialization flag. The constructor
    ''' relies on this to create Zoznam.
    ''' </summary>
    Public Sub Reset()

        _Zoznam = New List(Of Platidlo)

        Prepocet()
    End Sub

    ''' <summary>
    ''' Lines follow Poradie and show CiastkaNaPatCentov. The final Trim strips CR and LF from both
    ''' ends.
    ''' </summary>
    Public Function Vypis(pRezim As eEmulatorRezim) As String

        Dim vypisPlatidiel As String = String.Empty

        For Each polozka In Zoznam.OrderBy(Function(x) x.Poradie)
            vypisPlatidiel &= String.Format("{0:00}. {1,8} {2}{3}", polozka.Poradie, PokladnicnyDoklad.DajTextSumuAMenu(polozka.CiastkaNaPatCentov, pRezim), polozka.Typ, vbNewLine)
        Next

        Return vypisPlatidiel.Trim($"{vbNewLine}".ToCharArray())
    End Function
End Class
