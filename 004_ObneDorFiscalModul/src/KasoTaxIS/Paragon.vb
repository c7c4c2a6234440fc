' Collects priced items into one document and keeps their totals grouped by a one-letter tax
' index. Items come in through PolozkaPridat, which validates the index, appends to Polozky and
' then reruns SumaPocitaj so that PolozkyDph and SumaCelkom are rebuilt from every item. Each
' Polozka derives its rate, register code and level from its index, using one of two lookup tables
' picked by comparing today with a fixed cutoff. Each PolozkaDph group derives its tax and base
' from its gross total whenever that total is set. The ToString methods render items and groups as
' fixed-width text columns.
Imports ObneDor.FiscalModul.KasoTaxIS

Namespace KasoTaxIS

    Public Class Paragon

        ''' <summary>
        ''' One line of the document; its tax-related properties are computed on every read from
        ''' DphIndex and the current day, not stored.
        ''' </summary>
        Public Class Polozka

            Public Enum eDphHladina
                Nedefinovana
                H
                D1
                D2
                B
                OBAL
                INE_MIMO_DPH
            End Enum

            ''' <summary>
            ''' Raised by the DphIndex setter when the letter isn't in the set allowed for the
            ''' current day.
            ''' </summary>
            Public Class ExceptionDphIndex : Inherits Exception
                Public Sub New()
                    MyBase.New("Chybný DphIndex!")
                End Sub
            End Class

            Public Property ID As String
            Public Property Nazov As String
            Public Property Mnozstvo As Decimal
            Public Property CenaJednotkova As Decimal
            Public Property MJ As String
            Public Property Poznamka As String
            Public Property ReferenciaVratenie As String
            Public Property KuponCislo As String
            Public Property Typ As ePolozkaTyp

            ''' <summary>
            ''' Line total rounded to two places through Ostatne.Round, e.g. 3 × 1.333 = 3.999 gives
            ''' 4.00; the sign follows the inputs, not Typ.
            ''' </summary>
            Public ReadOnly Property CenaSpolu As Decimal
                Get
                    Return Ostatne.Round(CenaJednotkova * Mnozstvo, 2)
                End Get
            End Property

            ''' <summary>
            ''' Signed line total: the three listed types count as added amounts, every other type
            ''' is negated, e.g. a line of 4.00 with another type yields -4.00. SumaPocitaj applies
            ''' the same split.
            ''' </summary>
            Public ReadOnly Property CenaSpoluMatematicky As Decimal
                Get
                    Select Case Typ
                        Case ePolozkaTyp.ObalPredaj, ePolozkaTyp.Prirazka, ePolozkaTyp.Normalna
                            Return CenaSpolu
                        Case Else
                            Return -1 * CenaSpolu
                    End Select
                End Get
            End Property

            Private _DphIndex As Char
            ''' <summary>
            ''' Validation uses the current day, so a letter such as F is rejected before the cutoff
            ''' and accepted after it.
            ''' </summary>
            Public Property DphIndex As Char
                Get
                    Return _DphIndex
                End Get
                Set(value As Char)
                    If Me.VratDphIndexJeOK(value) = False Then
                        Throw New ExceptionDphIndex
                    End If
                    _DphIndex = value
                End Set
            End Property


            ''' <summary>
            ''' Code passed on to the register. After the cutoff B maps to D and F to B, and D and E
            ''' become a space in both tables. A letter missing from the active table leaves the
            ''' Char default (Chr(0)).
            ''' </summary>
            Public ReadOnly Property DphIndexKaso As Char
                Get
                    Dim vRet As Char
                    If Me.VratDphSuNoveSadzby Then
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = "A"c
                            Case "B"c
                                vRet = "D"c
                            Case "C"c
                                vRet = "C"c
                            Case "D"c
                                vRet = " "c
                            Case "E"c
                                vRet = " "c
                            Case "F"c
                                vRet = "B"c
                            Case "G"c
                                vRet = "Z"c
                            Case "H"c
                                vRet = "Y"c
                        End Select
                    Else
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = "A"c
                            Case "B"c
                                vRet = "B"c
                            Case "C"c
                                vRet = "C"c
                            Case "D"c
                                vRet = " "c
                            Case "E"c
                                vRet = " "c
                        End Select
                    End If

                    Return vRet
                End Get
            End Property

            ''' <summary>
            ''' Percentage used by PolozkaDph to split tax out of a gross amount; letters not in the
            ''' active table give 0, which means no tax.
            ''' </summary>
            Public ReadOnly Property DphPercento As Decimal
                Get
                    Dim vRet As Decimal
                    If Me.VratDphSuNoveSadzby Then
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = 23
                            Case "B"c
                                vRet = 5
                            Case "C"c
                                vRet = 0
                            Case "D"c
                                vRet = 0
                            Case "E"c
                                vRet = 0
                            Case "F"c
                                vRet = 19
                            Case "G"c
                                vRet = 20
                            Case "H"c
                                vRet = 10
                        End Select
                    Else
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = 20
                            Case "B"c
                                vRet = 10
                            Case "C"c
                                vRet = 0
                            Case "D"c
                                vRet = 0
                            Case "E"c
                                vRet = 0
                        End Select
                    End If

                    Return vRet
                End Get
            End Property

            ''' <summary>
            ''' Level for the index; it starts at Nedefinovana and stays there when the letter isn't
            ''' in the active table. After the cutoff A and G share level H.
            ''' </summary>
            Public ReadOnly Property DphHladina As eDphHladina
                Get
                    Dim vRet As eDphHladina = eDphHladina.Nedefinovana
                    If Me.VratDphSuNoveSadzby Then
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = eDphHladina.H
                            Case "B"c
                                vRet = eDphHladina.D2
                            Case "C"c
                                vRet = eDphHladina.B
                            Case "D"c
                                vRet = eDphHladina.OBAL
                            Case "E"c
                                vRet = eDphHladina.B
                            Case "F"c
                                vRet = eDphHladina.D1
                            Case "G"c
                                vRet = eDphHladina.H
                            Case "H"c
                                vRet = eDphHladina.D1
                        End Select
                    Else
                        Select Case Me.DphIndex
                            Case "A"c
                                vRet = eDphHladina.H
                            Case "B"c
                                vRet = eDphHladina.D1
                            Case "C"c
                                vRet = eDphHladina.B
                            Case "D"c
                                vRet = eDphHladina.OBAL
                            Case "E"c
                                vRet = eDphHladina.B
                        End Select
                    End If

                    Return vRet
                End Get
            End Property


            ''' <summary>
            ''' Read on every property access, so values derived from a stored index follow the day
            ''' of the read, not the day the item was added.
            ''' </summary>
            Private Function VratDphSuNoveSadzby() As Boolean
                Return (DateTime.Today >= #1/1/2025#)
            End Function

            ''' <summary>
            ''' Accepts A–E before the cutoff and A–H from it on; any other character returns the
            ''' False default.
            ''' </summary>
            Private Function VratDphIndexJeOK(pDphIndex As Char) As Boolean
                Dim vRet As Boolean

                If Me.VratDphSuNoveSadzby Then
                    If {"A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "G"c, "H"c}.Contains(pDphIndex) Then
                        vRet = True
                    End If
                Else
                    If {"A"c, "B"c, "C"c, "D"c, "E"c}.Contains(pDphIndex) Then
                        vRet = True
                    End If

                End If
                Return vRet
            End Function

            ''' <summary>
            ''' Columns: name left-aligned in 20, quantity in 5, unit in 3, signed total in 11 with
            ''' two decimals, register code in 2.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return String.Format("{0,-20}{1,5}{2,3}{3,11:n2}{4,2}",
                                     Me.Nazov,
                                     Me.Mnozstvo,
                                     Me.MJ,
                                     Me.CenaSpoluMatematicky,
                                     Me.DphIndexKaso)
            End Function


        End Class

        ''' <summary>
        ''' Groups keyed by the item's DphIndex, not by DphIndexKaso; each value holds the running
        ''' gross total and the tax split for that group.
        ''' </summary>
        Public Class PolozkaDphDictionary : Inherits Dictionary(Of Char, PolozkaDph)

            ''' <summary>
            ''' An absent index returns 0 instead of throwing, so callers can query any letter; the
            ''' Dph and Spolu overloads behave the same way.
            ''' </summary>
            Public ReadOnly Property Zaklad(pDphIndex As Char) As Decimal
                Get
                    If Me.ContainsKey(pDphIndex) = False Then
                        Return 0
                    End If
                    Return MyBase.Item(pDphIndex).Zaklad
                End Get
            End Property

            ''' <summary>
            ''' Sum over all groups; an empty dictionary gives 0.
            ''' </summary>
            Public ReadOnly Property Zaklad As Decimal
                Get
                    Return (From x In Me Select vZaklad = x.Value.Zaklad).Sum
                End Get
            End Property

            Public ReadOnly Property Dph(pDphIndex As Char) As Decimal
                Get
                    If Me.ContainsKey(pDphIndex) = False Then
                        Return 0
                    End If
                    Return MyBase.Item(pDphIndex).Dph
                End Get
            End Property

            Public ReadOnly Property Dph As Decimal
                Get
                    Return (From x In Me Select vDph = x.Value.Dph).Sum
                End Get
            End Property


            Public ReadOnly Property Spolu(pDphIndex As Char) As Decimal
                Get
                    If Me.ContainsKey(pDphIndex) = False Then
                        Return 0
                    End If
                    Return MyBase.Item(pDphIndex).Spolu
                End Get
            End Property

            Public ReadOnly Property Spolu As Decimal
                Get
                    Return (From x In Me Select vSpolu = x.Value.Spolu).Sum
                End Get
            End Property


            ''' <summary>
            ''' One line per group, with its register code before the group's own ToString text.
            ''' </summary>
            Public Overrides Function ToString() As String
                Dim vRet As String = String.Empty

                ' Fixed print order by register code; groups whose code isn't in this list, such
                ' as the space given for D and E, are left out of the text.
                Dim vPorJeVhodnePoZoradeni As New List(Of Char) From {"A"c, "B"c, "C"c, "Z"c, "X"c, "Y"c, "D"c}
                For Each vItem In (From x In Me Where vPorJeVhodnePoZoradeni.Contains(x.Value.DphIndexKaso) Order By vPorJeVhodnePoZoradeni.IndexOf(x.Value.DphIndexKaso))
                    vRet &= String.Format("{0}: {1}{2}", vItem.Value.DphIndexKaso, vItem.Value, Environment.NewLine)
                Next

                ' Strips the CR/LF characters that follow the last line; an empty dictionary gives
                ' an empty string.
                Return vRet.Trim(Environment.NewLine.ToCharArray)
            End Function
        End Class

        ''' <summary>
        ''' Tax group whose code, rate and level are fixed at construction; only Spolu can change,
        ''' and setting it recomputes Dph and Zaklad.
        ''' </summary>
        Public Class PolozkaDph

            Public ReadOnly Property DphIndex As Char
            Public ReadOnly Property DphIndexKaso As Char
            Public ReadOnly Property DphPercento As Decimal
            Public ReadOnly Property DphHladina As Polozka.eDphHladina


            Public ReadOnly Property Zaklad As Decimal
            Public ReadOnly Property Dph As Decimal

            Private _Spolu As Decimal

            Public Property Spolu As Decimal
                Get
                    Return _Spolu
                End Get
                Set(value As Decimal)
                    _Spolu = value
                    ' Tax is taken out of the whole current total each time, not added up per
                    ' item. Example: Spolu 123 at 23 gives 123 × 23 / 123 = 23.00.
                    _Dph = PocitajZhora(Me.Spolu, Me.DphPercento)
                    ' Base is the remainder, so Zaklad + Dph always equals Spolu exactly; for the
                    ' example above that is 100.00.
                    _Zaklad = Me.Spolu - Me.Dph
                End Set
            End Property

            Public Sub New(pDphIndex As Char,
                           pDphIndexKaso As Char,
                           pDphPercento As Decimal,
                           pDphHladina As Polozka.eDphHladina)

                _DphIndex = pDphIndex
                _DphIndexKaso = pDphIndexKaso
                _DphPercento = pDphPercento
                _DphHladina = pDphHladina
            End Sub

            ''' <summary>
            ''' Rounds the absolute value and then restores the sign, so a negative amount is
            ''' rounded as its positive counterpart would be, e.g. -1.105 and 1.105 yield values of
            ''' equal size and opposite sign.
            ''' </summary>
            Private Function Zaokruhli(pHodnota As Decimal) As Decimal
                Dim vRet As Decimal

                'Kedze v pHodnota nevieme, ci je -, musime to osetrit v absolutnej hodnote
                vRet = Ostatne.Round(Math.Abs(pHodnota), 2)
                'Tu vrátime aj znamienko
                If pHodnota < 0 Then
                    vRet = -1 * vRet
                End If
                Return vRet
            End Function

            ''' <summary>
            ''' Share of a gross amount belonging to the rate p, computed as p / (100 + p). Example:
            ''' -12.10 at 10 gives -1.10.
            ''' </summary>
            Private Function PocitajZhora(pHodnota As Decimal, pDphPercento As Decimal) As Decimal
                Dim vRet As Decimal

                ' A zero rate yields zero tax and avoids the extra rounding, so the base equals
                ' the full total.
                If pDphPercento = 0 Then
                    Return New Decimal(0)
                End If

                vRet = Me.Zaokruhli(pHodnota * (pDphPercento / (100 + pDphPercento)))

                Return vRet
            End Function

            ''' <summary>
            ''' Rate as a whole number with a percent sign, then base, tax and total with two
            ''' decimals in widths 10, 10 and 15.
            ''' </summary>
            Public Overrides Function ToString() As String
                Return String.Format("{0,2:n0}%{1,10:n2}{2,10:n2}{3,15:n2}",
                                     Me.DphPercento,
                                     Me.Zaklad,
                                     Me.Dph,
                                     Me.Spolu)
            End Function

        End Class

        Public Property Predavac As String
        Public Property ParagonCislo As Integer
        Public Property ParagonDatum As Date
        Public Property QrKodTransakciaId As String
        Public Property QrKodTransakciaDatum As Date
        Public Property QrKodTransakciaSuma As Decimal

        ''' <summary>
        ''' Adding to this list directly does not refresh PolozkyDph or SumaCelkom; only
        ''' PolozkaPridat reruns SumaPocitaj.
        ''' </summary>
        Public ReadOnly Property Polozky As List(Of Polozka)
        Public ReadOnly Property PolozkyDph As PolozkaDphDictionary

        Public ReadOnly Property ID As String
        ''' <summary>
        ''' Set only by SumaPocitaj as the sum of all group totals; it stays 0 until the first item
        ''' is added.
        ''' </summary>
        Public ReadOnly Property SumaCelkom As Decimal

        ''' <summary>
        ''' A null or empty value reads back as an empty string; otherwise leading and trailing
        ''' CR/LF characters are trimmed on every read, while the stored value is kept as set. Pata
        ''' works the same way.
        ''' </summary>
        Public Property Hlavicka As String
            Get
                If String.IsNullOrEmpty(Me._Hlavicka) Then
                    Return String.Empty
                End If
                Return Me._Hlavicka.Trim(Environment.NewLine.ToCharArray)
            End Get
            Set(value As String)
                Me._Hlavicka = value
            End Set
        End Property
        Public Property Pata As String
            Get
                If String.IsNullOrEmpty(Me._Pata) Then
                    Return String.Empty
                End If
                Return Me._Pata.Trim(Environment.NewLine.ToCharArray)
            End Get
            Set(value As String)
                Me._Pata = value
            End Set
        End Property
        Private _Hlavicka As String
        Private _Pata As String

        ''' <summary>
        ''' Created on first access, so it never reads back as Nothing.
        ''' </summary>
        Public ReadOnly Property Platidla As Platidla
            Get
                If Me._Platidla Is Nothing Then
                    Me._Platidla = New Platidla
                End If
                Return Me._Platidla
            End Get
        End Property
        Private _Platidla As Platidla


        ''' <summary>
        ''' True only when a positive number and a date later than Date.MinValue have both been set.
        ''' </summary>
        Public ReadOnly Property JeParagon As Boolean
            Get
                Return (Me.ParagonCislo > 0 AndAlso Me.ParagonDatum > Date.MinValue)
            End Get
        End Property


        ''' <summary>
        ''' Rebuilds all groups from scratch, so each call is a full recomputation over every item
        ''' and earlier totals can't accumulate twice.
        ''' </summary>
        Private Sub SumaPocitaj()
            Me.PolozkyDph.Clear()
            For Each vPolozka In Me.Polozky
                If Me.PolozkyDph.ContainsKey(vPolozka.DphIndex) = False Then
                    ' The first item with a given index fixes the group's code, rate and level,
                    ' read as of the current day.
                    Me.PolozkyDph.Add(vPolozka.DphIndex, New PolozkaDph(vPolozka.DphIndex, vPolozka.DphIndexKaso, vPolozka.DphPercento, vPolozka.DphHladina))
                End If

                ' Each += or -= goes through the Spolu setter, so tax and base are re-split on the
                ' new running total. Example: 61.50 and then 61.50 at 23 give a total of 123.00,
                ' tax 23.00 and base 100.00.
                Select Case vPolozka.Typ
                    Case ePolozkaTyp.Normalna, ePolozkaTyp.Prirazka, ePolozkaTyp.ObalPredaj
                        Me.PolozkyDph(vPolozka.DphIndex).Spolu += vPolozka.CenaSpolu
                    Case Else
                        Me.PolozkyDph(vPolozka.DphIndex).Spolu -= vPolozka.CenaSpolu
                End Select

            Next
            ' Total of the signed group amounts; returned types reduce it.
            Me._SumaCelkom = (From x In Me.PolozkyDph Select x.Value.Spolu).Sum
        End Sub

        ''' <summary>
        ''' The ID is fixed here; both collections start empty so the totals code can run without
        ''' null checks.
        ''' </summary>
        Public Sub New(pID As String)
            Me._ID = pID
            Me._Polozky = New List(Of Polozka)
            Me._PolozkyDph = New PolozkaDphDictionary
        End Sub

        Public Sub PolozkaPridat(pID As String,
                                 pNazov As String,
                                 pMnozstvo As Decimal,
                                 pJednotkovaCena As Decimal,
                                 pDphIndex As Char,
                                 pMJ As String,
                                 pPoznamka As String,
                                 pReferencia As String,
                                 pCisloKuponu As String,
                                 pTyp As ePolozkaTyp)
            Dim VPolozka As New Polozka
            VPolozka.ID = pID
            VPolozka.Nazov = pNazov
            VPolozka.Mnozstvo = pMnozstvo
            VPolozka.CenaJednotkova = pJednotkovaCena
            ' Set before the item is added, so an invalid index throws ExceptionDphIndex and the
            ' item never reaches Polozky.
            VPolozka.DphIndex = pDphIndex
            VPolozka.MJ = pMJ
            VPolozka.Poznamka = pPoznamka
            VPolozka.ReferenciaVratenie = pReferencia
            VPolozka.KuponCislo = pCisloKuponu
            VPolozka.Typ = pTyp
            Me.Polozky.Add(VPolozka)
            ' Totals are recomputed after each single addition, so they always reflect the whole
            ' list.
            Me.SumaPocitaj()
        End Sub

    End Class


End Namespace 'ObneDor.FiscalModul.KasoTaxIS
