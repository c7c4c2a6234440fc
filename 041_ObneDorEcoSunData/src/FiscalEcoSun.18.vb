' Holds the figures a fiscal register reports for its cash drawer and builds a VAT breakdown from
' receipt amounts. ZasuvkaStav is a snapshot of drawer totals of one type, with per-payment-means
' and per-card-character detail dictionaries created on first read. clsRozpisDph maps a VAT rate
' to a clsRiadokDph row. Each row gathers amounts through PripocitajPolozku until Zaokruhli closes
' the receipt, folding the subtotal into the row totals with VAT worked out from the gross amount.
' ToString then prints the rows as fixed-width text, highest rate first.
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Dbf.Import

Partial Public Class FiscalEcoSun
    Implements IDisposable


    Partial Public Class ZasuvkaStav
#Region " Constructors "

        ''' <summary>
        ''' The type is set only here, so a snapshot cannot change its type later.
        ''' </summary>
        Sub New(ByVal pTyp As eTyp)
            _Typ = pTyp
        End Sub

#End Region '/Constructors

#Region " Enums "

        ''' <summary>
        ''' Nedefinovany is pinned to 0, so it is also the default value of an unset eTyp field; the
        ''' rest follow as 1, 2 and 3.
        ''' </summary>
        Public Enum eTyp
            Nedefinovany = 0
            Dnesny
            ZaUzavierku
            Celkovy
        End Enum

#End Region '/Enums

#Region " Properties "

        'Frontstage
        Public Property PocetVkladVyberV As Integer
        Public Property PocetVkladVyberC As Integer
        Public Property PocetVkladVyberKorekciaDataP As Integer
        Public Property PocetVkladVyberKorekciaDataV As Integer
        Public Property PocetVkladVyberKorekciaDataC As Integer

        Public Property TrzbaP As Decimal
        Public Property TrzbaV As Decimal
        Public Property TrzbaC As Decimal

        Public Property HotovostP As Decimal
        Public Property HotovostV As Decimal
        Public Property HotovostC As Decimal

        Public Property PlatobnaKartaP As Decimal
        Public Property PlatobnaKartaV As Decimal
        Public Property PlatobnaKartaC As Decimal

        Public Property QrKodyP As Decimal
        Public Property QrKodyV As Decimal
        Public Property QrKodyC As Decimal

        Public Property GastroListokP As Decimal
        Public Property GastroListokV As Decimal
        Public Property GastroListokC As Decimal

        Public Property PoukazkaP As Decimal
        Public Property PoukazkaV As Decimal
        Public Property PoukazkaC As Decimal

        Public Property KuponP As Decimal
        Public Property KuponV As Decimal
        Public Property KuponC As Decimal

        Public Property VkladVyberP As Decimal
        Public Property VkladVyberV As Decimal
        Public Property VkladVyberC As Decimal

        Public Property Obrat As Decimal
        Public Property Celkom As Decimal


        Public Property Zasuvka As Decimal
        Public Property ZasuvkaHotovost As Decimal
        Public Property ZasuvkaBezhotovost As Decimal
        Public Property ZasuvkaSpolu As Decimal

        Public Property CentoveVyrovnanie As Decimal

        Public ReadOnly Property Typ As eTyp


        ''' <summary>
        ''' The getter never returns Nothing: if the setter stores Nothing, the next read swaps in a
        ''' new empty dictionary, so callers can add entries without checking.
        ''' </summary>
        Public Property Platidla() As Dictionary(Of String, PlatidlaDetail)
            Get
                If (_Platidla Is Nothing) Then
                    _Platidla = New Dictionary(Of String, PlatidlaDetail)()
                End If
                Return _Platidla
            End Get
            Set(ByVal value As Dictionary(Of String, PlatidlaDetail))
                _Platidla = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation as Platidla, keyed by card character, so each character has at most
        ''' one detail entry.
        ''' </summary>
        Public Property Charakter() As Dictionary(Of eCharakterKarty, CharakterDetail)
            Get
                If (_Charakter Is Nothing) Then
                    _Charakter = New Dictionary(Of eCharakterKarty, CharakterDetail)()
                End If
                Return _Charakter
            End Get
            Set(ByVal value As Dictionary(Of eCharakterKarty, CharakterDetail))
                _Charakter = value
            End Set
        End Property

#End Region '/Properties

#Region " Inner Classes "

        Public Class PlatidlaDetail
#Region " Constructors "
            Sub New(ByVal pDruh As eDruhPlatidla, pKod As String, pNazov As String)
                _Druh = pDruh
                _Kod = pKod
                _Nazov = pNazov
            End Sub
#End Region '/Constructors 

#Region " Properties "
            Public ReadOnly Property Druh As eDruhPlatidla
            Public ReadOnly Property Kod As String
            Public ReadOnly Property Nazov As String
            Public Property Predaj As Decimal
            Public Property Vratenie As Decimal
            ''' <summary>
            ''' Worked out on every read, not stored, so it always matches the current Predaj and
            ''' Vratenie; for example, 50.00 sold and 5.00 returned gives 45.00.
            ''' </summary>
            Public ReadOnly Property Celkom As Decimal
                Get
                    Return Predaj - Vratenie
                End Get
            End Property
#End Region '/Properties

#Region " Methods "
            ''' <summary>
            ''' Shows the code and the name, for example "01, Hotovosť", as used when the object is
            ''' shown as text.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return String.Format("{0}, {1}", Kod, Nazov)
            End Function
#End Region '/Methods

        End Class

        Public Class CharakterDetail

#Region " Constructors "
            Public Sub New(pCharakter As eCharakterKarty)
                _Charakter = pCharakter
            End Sub
#End Region '/Constructors

#Region " Properties "
            Public ReadOnly Property Charakter() As eCharakterKarty
            Public Property Predaj() As Decimal
            Public Property Vratenie() As Decimal
            Public ReadOnly Property Celkom() As Decimal
                Get
                    Return Predaj - Vratenie
                End Get
            End Property
            ''' <summary>
            ''' Any character not handled by the four cases gets an empty name rather than an error.
            ''' </summary>
            Public ReadOnly Property Nazov() As String
                Get
                    Dim Vysledok As String = String.Empty
                    Select Case Charakter
                        Case eCharakterKarty.Skladová : Vysledok = "Skladové karty"
                        Case eCharakterKarty.Neskladová : Vysledok = "Neskladové karty"
                        Case eCharakterKarty.Obal : Vysledok = "Obalové karty"
                        Case eCharakterKarty.Komis : Vysledok = "Komisné karty"
                    End Select
                    Return Vysledok
                End Get
            End Property
#End Region '/Properties

        End Class
#End Region '/Inner Classes 

    End Class

    ''' <summary>
    ''' Keyed by VAT rate, so each rate has at most one row and adding a second row for the same
    ''' rate throws.
    ''' </summary>
    Private Class clsRozpisDph
        Inherits Dictionary(Of Decimal, clsRiadokDph)

#Region " Constructors "
        Sub New()
        End Sub
#End Region '/Constructors

#Region " Methods "
        Public Sub Zaokruhli()
            Dim k As KeyValuePair(Of Decimal, clsRiadokDph)
            ' The rows are reference objects, so calling Zaokruhli through the enumerated pair
            ' changes the stored row itself.
            For Each k In Me
                k.Value.Zaokruhli()
            Next
        End Sub 'Zaokruhli ()


        Public Overrides Function ToString() As String
            Dim s As String = String.Empty
            Dim k As KeyValuePair(Of Decimal, clsRiadokDph)
            ' Sorted by rate with the highest first, one row per line, each ending with a line
            ' break.
            For Each k In Me.OrderByDescending(Function(x) x.Key)
                s &= String.Format("{0}{1}", k.Value, Environment.NewLine)
            Next

            Return s
        End Function

#End Region '/Methods

    End Class

    Private Class clsRiadokDph

        Enum eTypRiadok
            BeznaDph
            Faktury
            Obaly
        End Enum

#Region " Constructors "
        Sub New(ByVal pTyp As eTypRiadok, ByVal pPercento As Decimal)
            Typ = pTyp
            Percento = pPercento
        End Sub
#End Region '/Constructors

#Region " Properties "
        Private ReadOnly Typ As eTypRiadok
        Private ReadOnly Percento As Decimal
        ''' <summary>
        ''' Running totals across all closed receipts, changed only by Zaokruhli.
        ''' </summary>
        Private Zaklad, Dph, Celkom As Decimal
        ''' <summary>
        ''' Open amount of the current receipt, built up by PripocitajPolozku and cleared when
        ''' Zaokruhli closes it.
        ''' </summary>
        Private MedziSucet As Decimal
#End Region '/Properties

#Region " Methods "

        Public Sub PripocitajPolozku(pCiastka As Decimal)
            MedziSucet += pCiastka
        End Sub

        Public Sub Zaokruhli()

            ' An empty receipt leaves the totals alone, and a second call with no new items does
            ' nothing.
            If MedziSucet = 0 Then Exit Sub

            Celkom += MedziSucet
            ' VAT is rounded per receipt and then added, so the row's VAT is the sum of rounded
            ' receipt VATs and may differ by cents from VAT worked out on Celkom.
            Dph += DPHZHoraPocitaj(MedziSucet)
            ' The base is not rounded on its own; it is whatever is left after VAT, so base plus
            ' VAT always equals Celkom.
            Zaklad = Celkom - Dph
            NovyBlocek()
        End Sub



        Private Sub NovyBlocek()
            MedziSucet = 0
        End Sub

        Private Function DPHZaokruhli(ByVal pHodnota As Decimal) As Decimal
            ' Rounds the magnitude and puts the sign back afterwards, so a return of -0.125
            ' becomes -0.13, the mirror of 0.125 to 0.13.
            Dim Vysledok As Decimal = Math.Round(Math.Abs(pHodnota), 2, MidpointRounding.AwayFromZero)
            If pHodnota < 0 Then Vysledok *= -1
            Return Vysledok
        End Function

        Private Function DPHZHoraPocitaj(ByVal pHodnota As Decimal) As Decimal
            ' A zero rate gives no VAT, so the whole amount becomes base.
            If pHodnota = 0 OrElse Percento = 0 Then Return 0
            ' Takes the VAT out of a gross amount: with 12.10 at 21%, 12.10 × 21/121 = 2.10,
            ' leaving a base of 10.00.
            Return DPHZaokruhli(pHodnota * (Percento / (100 + Percento)))
        End Function


        Private Function VratPercento() As String
            Dim Vysledok As String = String.Empty
            Select Case Typ
                ' Only ordinary VAT rows show the rate, for example "21%"; invoice and packaging
                ' rows show a fixed label, but their VAT still uses Percento.
                Case eTypRiadok.BeznaDph : Vysledok = String.Format("{0:n0}%", Percento)
                Case eTypRiadok.Faktury : Vysledok = "Faktúry"
                Case eTypRiadok.Obaly : Vysledok = "Obaly"
            End Select

            Return Vysledok
        End Function

        Public Overrides Function ToString() As String
            ' Label left-aligned in 8 characters, then base, VAT and total right-aligned in 10, 11
            ' and 13 characters, so the rows line up as columns.
            Return String.Format("{0,-8}{1,10}{2,11}{3,13}" _
                  , VratPercento() _
                  , Zaklad.ToStringInvariant(2, 2) _
                  , Dph.ToStringInvariant(2, 2) _
                  , Celkom.ToStringInvariant(2, 2))

        End Function

#End Region '/Methods

    End Class

End Class
