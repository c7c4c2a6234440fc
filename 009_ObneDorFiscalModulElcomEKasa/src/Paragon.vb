''' <summary>
''' Builds a receipt from line items and keeps per-VAT-rate totals in step with them. Each call to
''' PolozkaPridat validates the item's VAT index, appends the item and reruns SumaPocitaj, which
''' regroups every item into PolozkyDph and refreshes SumaCelkom. Polozka turns a one-letter VAT
''' index into a percentage and an id, choosing between two rate tables by whether Date.Today has
''' reached constDatumNoveSadzbyDph. PolozkaDph takes the gross total for one rate and derives the
''' VAT inside it and the base. Header, footer and payment data sit alongside, and the payment
''' object is created on first access.
''' </summary>
Public Class Paragon
    Public Property Predavac As String
    ''' <summary>
    ''' Vráti číslo paragonu. 
    ''' True: v jednom dni je čislovanie po sebe dané neresetuje sa [dúfam]
    ''' </summary>
    Public Property ParagonCislo As Integer
    Public Property ParagonDatum As Date

    Public ReadOnly Property Polozky As List(Of Polozka)
    Public Class Polozka
        Public Property ID As String
        Public Property Nazov As String
        Public Property Mnozstvo As Decimal
        Public Property CenaJednotkova As Decimal
        Public ReadOnly Property CenaSpolu As Decimal
            Get
                ' The line total is rounded to two decimals, so 3 × 1.333 gives 4.00 rather than
                ' 3.999.
                Return Round(CenaJednotkova * Mnozstvo, 2)
            End Get
        End Property

        Public Property MJ As String
        Public Property Poznamka As String
        Public Property ReferenciaVratenie As String

        Public Property Typ As ePolozkaTyp
        ''' <summary>
        ''' Starts as Chr(0), which no table accepts, so DphPercento and DphId throw until DphIndex
        ''' has been set.
        ''' </summary>
        Private _DphIndex As Char
        ''' <summary>
        ''' A - 20% pokial nebude zmena od 1.1.2025, pak 23%
        ''' B - 10% pokial nebude zmena od 1.1.2025, pak 5%
        ''' </summary>
        Public Property DphIndex As Char
            Set(value As Char)
                ' Rejects a letter that is not in the table in force today, so F, G and H throw
                ' until the new rates apply.
                If VratDphIndexJeOK(value) = False Then Throw New ExceptionDphIndex
                _DphIndex = value
            End Set
            Get
                Return _DphIndex
            End Get
        End Property


        ''' <summary>
        ''' Two tables apply. Before the switch A is 20 and B is 10. From the switch A is 23, B is
        ''' 5, F is 19, G is 20 and H is 10. C, D and E are 0 in both.
        ''' </summary>
        Public ReadOnly Property DphPercento As Decimal
            Get
                If VratDphIndexJeOK(DphIndex) = False Then Throw New ExceptionDphIndex
                Dim VratDphPercento As Decimal
                If VratDphSuNoveSadzby() Then
                    Select Case DphIndex
                        Case "A"c
                            VratDphPercento = 23

                        Case "B"c
                            VratDphPercento = 5

                        Case "C"c
                            VratDphPercento = 0

                        Case "D"c
                            VratDphPercento = 0

                        Case "E"c
                            VratDphPercento = 0 'len pre slovensko!!!!

                        Case "F"c
                            VratDphPercento = 19

                        Case "G"c
                            VratDphPercento = 20

                        Case "H"c
                            VratDphPercento = 10

                    End Select
                Else
                    Select Case DphIndex
                        Case "A"c
                            VratDphPercento = 20

                        Case "B"c
                            VratDphPercento = 10

                        Case "C"c
                            VratDphPercento = 0

                        Case "D"c
                            VratDphPercento = 0

                        Case "E"c
                            VratDphPercento = 0 'len pre slovensko!!!!

                    End Select
                End If
                Return VratDphPercento
            End Get
        End Property

        ''' <summary>
        ''' The id follows the letter A to H as 1 to 8 in both tables, so only the set of accepted
        ''' letters differs.
        ''' </summary>
        Public ReadOnly Property DphId As Integer
            Get
                If VratDphIndexJeOK(DphIndex) = False Then Throw New ExceptionDphIndex
                Dim VratDphId As Integer
                If VratDphSuNoveSadzby() Then
                    Select Case DphIndex
                        Case "A"c
                            VratDphId = 1

                        Case "B"c
                            VratDphId = 2

                        Case "C"c
                            VratDphId = 3

                        Case "D"c
                            VratDphId = 4

                        Case "E"c
                            VratDphId = 5 'len pre slovensko!!!!

                        Case "F"c
                            VratDphId = 6

                        Case "G"c
                            VratDphId = 7

                        Case "H"c
                            VratDphId = 8

                    End Select
                Else
                    Select Case DphIndex
                        Case "A"c
                            VratDphId = 1

                        Case "B"c
                            VratDphId = 2

                        Case "C"c
                            VratDphId = 3

                        Case "D"c
                            VratDphId = 4

                        Case "E"c
                            VratDphId = 5 'len pre slovensko!!!!

                    End Select
                End If
                Return VratDphId
            End Get
        End Property


        ''' <summary>
        ''' Uses the machine's current date, not ParagonDatum, so the same receipt can give
        ''' different rates depending on when it is read.
        ''' </summary>
        Private Function VratDphSuNoveSadzby() As Boolean
            Return (Date.Today >= constDatumNoveSadzbyDph)
        End Function

        Private Function VratDphIndexJeOK(pDphIndex As Char) As Boolean
            Dim VratJeOK As Boolean
            If VratDphSuNoveSadzby() Then
                ' The membership test must match the Select Case branches above, or an accepted
                ' letter would silently map to 0.
                If New Char() {"A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "G"c, "H"c}.Contains(pDphIndex) Then VratJeOK = True
            Else
                If New Char() {"A"c, "B"c, "C"c, "D"c, "E"c}.Contains(pDphIndex) Then VratJeOK = True
            End If
            Return VratJeOK
        End Function

        Public Class ExceptionDphIndex : Inherits Exception
            Public Sub New()
                MyBase.New("Chybný DphIndex!")
            End Sub
        End Class
    End Class

    Public Sub PolozkaPridat(pID As String, pNazov As String,
                                  pMnozstvo As Decimal, pJednotkovaCena As Decimal,
                                  pDphIndex As Char, pMJ As String,
                                  pPoznamka As String,
                                  pReferencia As String, pTyp As ePolozkaTyp)

        Dim NovaPolozka As New Polozka
        NovaPolozka.ID = pID
        NovaPolozka.Nazov = pNazov
        NovaPolozka.Mnozstvo = pMnozstvo
        NovaPolozka.CenaJednotkova = pJednotkovaCena
        ' DphIndex is set before Add, so a rejected letter throws here and leaves Polozky and the
        ' totals unchanged.
        NovaPolozka.DphIndex = pDphIndex
        NovaPolozka.MJ = pMJ
        NovaPolozka.Poznamka = pPoznamka
        NovaPolozka.ReferenciaVratenie = pReferencia
        NovaPolozka.Typ = pTyp
        Polozky.Add(NovaPolozka)
        ' Totals are rebuilt from the whole list after every addition. Items added straight to
        ' Polozky stay out of PolozkyDph and SumaCelkom until the next PolozkaPridat.
        SumaPocitaj()
    End Sub

    Public Class PolozkaDphDictionary : Inherits Dictionary(Of Char, PolozkaDph)
        ''' <summary>
        ''' The default indexer returns the base amount, not the PolozkaDph object. A letter that is
        ''' not present gives 0 instead of throwing.
        ''' </summary>
        Default Public ReadOnly Property Zaklad(pDphIndex As Char) As Decimal
            Get
                If ContainsKey(pDphIndex) = False Then Return Nothing
                Return MyBase.Item(pDphIndex).Zaklad
            End Get
        End Property
        Public ReadOnly Property Dph(pDphIndex As Char) As Decimal
            Get
                If ContainsKey(pDphIndex) = False Then Return Nothing
                Return MyBase.Item(pDphIndex).Dph
            End Get
        End Property
        Public ReadOnly Property Spolu(pDphIndex As Char) As Decimal
            Get
                If ContainsKey(pDphIndex) = False Then Return Nothing
                Return MyBase.Item(pDphIndex).Spolu
            End Get
        End Property


        Public Overrides Function ToString() As String
            Dim VratString As String = String.Empty
            For Each x In From y In Me Order By y.Key
                VratString = $"{VratString}{x.Key}: {x.Value}{Environment.NewLine}"
            Next
            ' Entries are sorted by letter, one per line, and the trailing newline characters are
            ' trimmed off the result.
            Return VratString.Trim(Environment.NewLine.ToCharArray)
        End Function
    End Class

    Public Class PolozkaDph
        Public ReadOnly Property DphPercento As Decimal
        Public ReadOnly Property Zaklad As Decimal
        Public ReadOnly Property Dph As Decimal
        Private _Spolu As Decimal
        Public Property Spolu As Decimal
            Set(value As Decimal)
                _Spolu = value
                ' Splits the gross into VAT and base. For example, 12.30 at 23% gives 12.30 × 23 /
                ' 123 = 2.30 VAT and a 10.00 base.
                _Dph = PocitajZhora(Spolu, DphPercento)
                _Zaklad = Spolu - Dph
            End Set
            Get
                Return _Spolu
            End Get
        End Property

        Public Sub New(pDphPercento As Decimal)
            Me._DphPercento = pDphPercento
        End Sub

        Private Function Zaokruhli(pHodnota As Decimal) As Decimal
            ' The absolute value is rounded and the sign restored afterwards, so a negative total
            ' rounds to the mirror of the positive one.
            Dim VratHodnota As Decimal = Round(Math.Abs(pHodnota), 2)
            If pHodnota < 0 Then VratHodnota *= -1
            Return VratHodnota
        End Function

        Private Function PocitajZhora(pHodnota As Decimal, pDphPercento As Decimal) As Decimal
            ' A zero rate returns 0, so the base equals the whole gross. This also avoids dividing
            ' when the rate is 0.
            If pDphPercento = 0 Then Return Nothing
            Return Zaokruhli(pHodnota * (pDphPercento / (100 + pDphPercento)))
        End Function

        Private Function PocitajZdola(pHodnota As Decimal, pDphPercento As Decimal) As Decimal
            If pDphPercento = 0 Then Return Nothing
            ' Adds VAT on top of a net amount instead: 10.00 at 23% gives 2.30.
            Return Zaokruhli(pHodnota * (pDphPercento / 100))
        End Function

        Public Overrides Function ToString() As String
            ' Fixed-width right-aligned columns: the rate without decimals, then base, VAT and
            ' gross with two decimals.
            Return $"{DphPercento,2:n0}%{Zaklad,12:n2}{Dph,12:n2}{Spolu,16:n2}"
        End Function
    End Class

    Public ReadOnly Property PolozkyDph As PolozkaDphDictionary

    ''' <summary>
    ''' The list and dictionary are created once and never replaced, so references to Polozky or
    ''' PolozkyDph stay valid.
    ''' </summary>
    Public Sub New(pID As String)
        _ID = pID
        _Polozky = New List(Of Polozka)
        _PolozkyDph = New PolozkaDphDictionary()
    End Sub

    Private Sub SumaPocitaj()
        PolozkyDph.Clear()
        For Each mPolozka In Polozky
            ' Each letter's group is created with the rate of the first item that has that letter.
            If PolozkyDph.ContainsKey(mPolozka.DphIndex) = False Then PolozkyDph.Add(mPolozka.DphIndex, New PolozkaDph(mPolozka.DphPercento))
            Select Case mPolozka.Typ
                Case ePolozkaTyp.Normalna, ePolozkaTyp.Prirazka, ePolozkaTyp.ObalPredaj
                    ' Item is named because the default indexer returns a Decimal. Each += runs
                    ' the Spolu setter, so VAT is recomputed from the running gross of the whole
                    ' group, not summed per line.
                    PolozkyDph.Item(mPolozka.DphIndex).Spolu += mPolozka.CenaSpolu

                Case Else
                    ' Every other item type reduces the group. A 10.00 sale and a 5.00 return at A
                    ' leave A at 5.00.
                    PolozkyDph.Item(mPolozka.DphIndex).Spolu -= mPolozka.CenaSpolu
            End Select
        Next
        ' The receipt total is the sum of the group grosses, so it matches the signed sum of the
        ' item totals.
        _SumaCelkom = PolozkyDph.Sum(Function(x) x.Value.Spolu)

    End Sub

    Public ReadOnly Property ID As String
    Public ReadOnly Property SumaCelkom As Decimal

    Private _Hlavicka As String
    Private _Pata As String
    Private _Platidla As Platidla

    Public Property Hlavicka As String
        Get
            ' An unset header reads as an empty string. Otherwise leading and trailing CR/LF
            ' characters are removed.
            If String.IsNullOrEmpty(_Hlavicka) Then Return String.Empty
            Return _Hlavicka.Trim(Environment.NewLine.ToCharArray)
        End Get
        Set(value As String)
            _Hlavicka = value
        End Set
    End Property

    Public Property Pata As String
        Get
            If String.IsNullOrEmpty(_Pata) Then Return String.Empty
            Return _Pata.Trim(Environment.NewLine.ToCharArray)
        End Get
        Set(value As String)
            _Pata = value
        End Set
    End Property

    Public ReadOnly Property Platidla As Platidla
        Get
            ' Created on first read, so callers never see Nothing.
            If _Platidla Is Nothing Then _Platidla = New Platidla
            Return _Platidla
        End Get
    End Property

    Public ReadOnly Property JeParagon As Boolean
        Get
            ' Counts as a receipt only with a positive number and a date later than the default
            ' Date value.
            Return ParagonCislo > 0 AndAlso ParagonDatum > Nothing
        End Get
    End Property

    ''' <summary>
    ''' Compared only with Date.Today, to choose the rate table and the accepted letters.
    ''' </summary>
    Public Const constDatumNoveSadzbyDph As Date = #1/1/2025#

End Class
