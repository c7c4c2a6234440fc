' Keeps the payments tendered against one receipt total and recomputes the total, change,
' remainder and cash rounding after every change. Inicializacia sets the receipt total and must
' come before any Pridat call, which otherwise returns False. The constructor runs Reset so that
' the list exists before Prepocet reads it. Each successful add numbers the item, rounds cash with
' Ostatne.RoundNaPatCentov and calls Prepocet, the only place the computed properties are written.
' A negative total is handled as a credit note, which flips the comparisons for change and
' remainder.
Option Strict On

Imports System.Linq

Public Class Platidla

#Region "Enumy"
    Public Enum eTypPlatidla
        Nedefinovane
        Hotovost
        Karta
        GastroListok
        Poukazka
        Kupon
        QrKod
    End Enum

    Public Enum eDruhPlatidla
        Normalna = 0
        ''' <summary>
        ''' Vydavok items are cash but fall into neither sum in Prepocet, so they only block further
        ''' cash and count in JeSucetOK and Pouzite.
        ''' </summary>
        Vydavok = 1
    End Enum
#End Region

#Region "Platidlo"
    Public Class Platidlo
        Public Poradie As Integer
        Public Typ As eTypPlatidla
        Public Druh As eDruhPlatidla
        Public Ciastka As Decimal
        ''' <summary>
        ''' Equals Ciastka except for cash, where it holds the rounded value; the cash total in
        ''' Prepocet, JeSucetOK and Vypis read this field.
        ''' </summary>
        Public CiastkaNaPatCentov As Decimal
    End Class
#End Region

    ''' <summary>
    ''' Set only by Inicializacia and never cleared, not even by Reset; it gates Pridat and the
    ''' rounding decision in Prepocet.
    ''' </summary>
    Private BolaInicializacia As Boolean

    ''' <summary> Prvotna ciastka na zaplatenie </summary>
    Private ReadOnly Property ParagonCelkom As Decimal

    ''' <summary> Zoznam PLatidiel </summary>
    Public ReadOnly Property Zoznam As List(Of Platidlo)

    ''' <summary> Ucet na zaplatenie </summary>
    Public ReadOnly Property Celkom As Decimal

    ''' <summary> Zvysok ktora zostava zaplatit </summary>
    Public ReadOnly Property Zostava As Decimal

    ''' <summary> Vydavok </summary>
    Public ReadOnly Property Vydavok As Decimal

    ''' <summary> Zaokruhlenie </summary>
    Public ReadOnly Property Zaokruhlenie As Decimal

    ''' <summary> Som niektorym platidlo </summary>
    Public ReadOnly Property Pouzite As Boolean
        Get
            Return Zoznam.Count > 0
        End Get
    End Property

    ''' <summary> Ci sa bude zaokruhlovat </summary>
    Public ReadOnly Property JeZaokruhlenie As Boolean
        Get
            Return Zaokruhlenie <> 0
        End Get
    End Property

    ''' <summary> Je suma vsetkych platidiel je najmenej rovna cene dokladu? </summary>
    Public ReadOnly Property JeSucetOK As Boolean
        Get
            ' Sums every item, Vydavok entries included, and compares the result with the possibly
            ' rounded Celkom.
            Return Zoznam.Sum(Function(x) x.CiastkaNaPatCentov) >= Celkom
        End Get
    End Property

    ''' <summary> Ci je doklad zaporny (dobropis) </summary>
    Private ReadOnly Property Zaporny As Boolean
        Get
            Return ParagonCelkom < 0
        End Get
    End Property

    Public Sub New()
        Reset()
    End Sub

    Private Sub Prepocet()
        ' Zuluj
        _Celkom = 0
        _Zaokruhlenie = 0
        _Vydavok = 0
        _Zostava = 0

        ' Normalna hotovost
        Dim Hotovost As Decimal = Zoznam.Where(Function(pl) pl.Typ = eTypPlatidla.Hotovost And pl.Druh = eDruhPlatidla.Normalna).Select(Function(pl) pl.Ciastka).Sum
        Dim HotovostNaPatCentov As Decimal = Zoznam.Where(Function(pl) pl.Typ = eTypPlatidla.Hotovost And pl.Druh = eDruhPlatidla.Normalna).Select(Function(pl) pl.CiastkaNaPatCentov).Sum

        ' Normalna rozne
        Dim Ine As Decimal = Zoznam.Where(Function(pl) Not (pl.Typ = eTypPlatidla.Hotovost)).Select(Function(pl) pl.Ciastka).Sum

        ' True only when the normal cash item is the most recently added one, so its Poradie
        ' equals the count. With no normal cash FirstOrDefault gives 0, which matches only an
        ' empty list, so an empty initialized list also rounds.
        Dim MozemeZaokruhlit As Boolean = (Zoznam.Where(Function(pl) pl.Typ = eTypPlatidla.Hotovost And pl.Druh = eDruhPlatidla.Normalna).Select(Function(pl) pl.Poradie).FirstOrDefault = Zoznam.Count) And (BolaInicializacia)

        ' Only the part left for cash is rounded. For example, a receipt of 10.02 with a 5.00 card
        ' and then cash gives Celkom = RoundNaPatCentov(5.02) + 5.00, and Zaokruhlenie is that
        ' minus 10.02.
        _Celkom = If(MozemeZaokruhlit, Ostatne.RoundNaPatCentov(ParagonCelkom - Ine) + Ine, ParagonCelkom)
        _Zaokruhlenie = Celkom - ParagonCelkom

        ' The amount tendered so far is rounded normal cash plus all non-cash items.
        Dim InePut As Decimal = HotovostNaPatCentov + Ine

        ' Vydavok
        If Not Zaporny Then
            ' **** Normalny
            If InePut > Celkom Then _Vydavok = InePut - Celkom
            ' The remainder is measured from the unrounded receipt total. A total of 10.00 with a
            ' 4.00 card gives Zostava 6.00, and a 12.00 card gives Vydavok 2.00.
            If InePut < Celkom Then _Zostava = ParagonCelkom - InePut
        Else
            ' **** Dobropis
            If InePut < Celkom Then _Vydavok = InePut - Celkom
            If InePut > Celkom Then _Zostava = ParagonCelkom - InePut
        End If
    End Sub

    Private Function Pridat(pTyp As eTypPlatidla, pDruh As eDruhPlatidla, pCiastka As Decimal) As Boolean
        Dim Platidlo As Platidlo

        ' Ci je inicializovane
        If Not BolaInicializacia Then Return False

        ' Je nepouzitelna ciastka
        If pCiastka = 0 Then Return False

        ' je uz nejaka hotovost ?
        If pTyp = eTypPlatidla.Hotovost AndAlso Zoznam.Where(Function(pl) pl.Typ = eTypPlatidla.Hotovost).Any Then Return False

        Platidlo = New Platidlo
        ' Poradie is 1-based in insertion order; Prepocet relies on it matching Zoznam.Count for
        ' the last item.
        Platidlo.Poradie = Zoznam.Count + 1
        Platidlo.Typ = pTyp
        Platidlo.Druh = pDruh
        Platidlo.Ciastka = pCiastka

        ' Hotovost sa zaokruhli na pat centov
        Platidlo.CiastkaNaPatCentov = If(pTyp = eTypPlatidla.Hotovost, Ostatne.RoundNaPatCentov(pCiastka), pCiastka)

        Zoznam.Add(Platidlo)

        Prepocet()

        Return True
    End Function

    Public Function PridatHotovost(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Hotovost, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatKarta(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Karta, eDruhPlatidla.Normalna, pCiastka)
    End Function

    Public Function PridatQrKod(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.QrKod, eDruhPlatidla.Normalna, pCiastka)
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

    Public Function PridatVydavok(pCiastka As Decimal) As Boolean
        Return Pridat(eTypPlatidla.Hotovost, eDruhPlatidla.Vydavok, pCiastka)
    End Function

    Public Sub Inicializacia(Celkom As Decimal)
        _ParagonCelkom = Celkom

        ' Prepocet runs before the flag is set, so on the first call rounding is skipped and
        ' Celkom equals the receipt total. Later calls keep the existing items and recompute them
        ' against the new total.
        Prepocet()

        BolaInicializacia = True
    End Sub

    Public Sub Reset()
        ' Zrus existujuce platidla
        _Zoznam = New List(Of Platidlo)

        ' Clears the payments only; the receipt total and the initialized flag survive, so adds
        ' work again against the same total.
        Prepocet()
    End Sub

    Public Function Vypis() As String
        Dim Text As String = String.Empty

        For Each pl As Platidlo In Zoznam.OrderBy(Function(x) x.Poradie)
            ' One line per item: a two-digit order, the amount in current-culture currency padded
            ' to 8 characters, then the type name.
            Text += String.Format("{0:00}. {1,8:C2} {2}{3}", pl.Poradie, pl.CiastkaNaPatCentov, pl.Typ, vbCrLf)
        Next
        ' Strips the trailing line break; with no items the result is an empty string.
        Vypis = Text.Trim(vbCrLf.ToCharArray)
    End Function

End Class
