' Builds one fiscal receipt. Items are added one at a time, and after every change all band totals
' and VAT amounts are recomputed from the whole list. ParagonUzatvorit turns the list into a
' command string assembled from resource templates. UlozNaDisk and ObnovZDisku write and read the
' same list as a semicolon-separated journal file, so a receipt can be rebuilt later. The shared
' FM object supplies the VAT rates, the VAT direction, the print width and the journal root
' folder, and it receives the latest grand total.
Imports System.Globalization 'CultureInfo

Namespace ElcomTcp
    Partial Public Class Paragon

#Region "properties"

        Private _ID As String = ""
        ''' <summary>
        ''' Shared settings object passed in by the constructor; SumaPocitaj also writes the receipt
        ''' total back into it.
        ''' </summary>
        Private _fisc As FM
        ''' <summary>
        ''' Items in the order they were added; created empty in the constructor and replaced
        ''' wholesale by ObnovZDisku.
        ''' </summary>
        Private _Obsah As List(Of Polozka) = Nothing
        ''' <summary>
        ''' Grand total and the band totals below are set only by SumaPocitaj, so they always match
        ''' the current item list.
        ''' </summary>
        Private _SumaCelkom As Double = 0
        Private _SumaCelkom_A As Double = 0
        Private _SumaCelkom_B As Double = 0
        Private _SumaCelkom_C As Double = 0
        ''' <summary>
        ''' Zero-rate band; rate "5" lines are also subtracted here.
        ''' </summary>
        Private _SumaCelkom_0 As Double = 0
        Private _SumaDPH_A As Double = 0
        Private _SumaDPH_B As Double = 0
        Private _SumaDPH_C As Double = 0
        ''' <summary>
        ''' Output of the last ParagonUzatvorit call; it stays empty until that method runs.
        ''' </summary>
        Private _XML As String = ""

        Private ReadOnly Property Obsah() As List(Of Polozka)
            Get
                Return _Obsah
            End Get
        End Property

        Private ReadOnly Property Fisc() As FM
            Get
                Return _fisc
            End Get
        End Property


        Public ReadOnly Property ID() As String
            Get
                Return _ID
            End Get
        End Property

        Public ReadOnly Property SumaCelkom() As Double
            Get
                Return _SumaCelkom
            End Get
        End Property

        Public ReadOnly Property SumaCelkom_A() As Double
            Get
                Return _SumaCelkom_A
            End Get
        End Property

        Public ReadOnly Property SumaCelkom_B() As Double
            Get
                Return _SumaCelkom_B
            End Get
        End Property

        Public ReadOnly Property SumaCelkom_C() As Double
            Get
                Return _SumaCelkom_C
            End Get
        End Property

        Public ReadOnly Property SumaCelkom_0() As Double
            Get
                Return _SumaCelkom_0
            End Get
        End Property

        Public ReadOnly Property SumaDPH_A() As Double
            Get
                Return _SumaDPH_A
            End Get
        End Property

        Public ReadOnly Property SumaDPH_B() As Double
            Get
                Return _SumaDPH_B
            End Get
        End Property

        Public ReadOnly Property SumaDPH_C() As Double
            Get
                Return _SumaDPH_C
            End Get
        End Property

        Public ReadOnly Property PolozkyPocet() As Integer
            Get
                Return Obsah.Count
            End Get
        End Property

        Public ReadOnly Property XML() As String
            Get
                Return _XML
            End Get
        End Property

#End Region


#Region "lokalne funkcie"

        ''' <summary>
        ''' Rounds the magnitude to 2 decimals and then restores the sign, so -x and x come out with
        ''' the same magnitude.
        ''' </summary>
        Private Function DPHZaokruhli(ByVal Hodnota As Double) As Double
            Dim abslnaHodnota As Double = Ostatne.Round(Math.Abs(Hodnota), 2)
            If Hodnota < 0 Then abslnaHodnota = abslnaHodnota * -1
            Return abslnaHodnota
        End Function

        ''' <summary>
        ''' Extracts VAT contained in a gross amount: 12.00 at 20 % gives 12 * 20 / 120 = 2.00. A
        ''' rate of 0 returns 0 without dividing.
        ''' </summary>
        Private Function DPHZHoraPocitaj(ByVal Hodnota As Double, ByVal DPH As Double) As Double
            If DPH = 0 Then
                Return 0
            End If
            Return DPHZaokruhli(Hodnota * (DPH / (100 + DPH)))
        End Function

        ''' <summary>
        ''' Adds VAT on top of a net amount: 10.00 at 20 % gives 10 * 0.20 = 2.00.
        ''' </summary>
        Private Function DPHZDolaPocitaj(ByVal Hodnota As Double, ByVal DPH As Double) As Double
            If DPH = 0 Then
                Return 0
            End If
            Return DPHZaokruhli(Hodnota * (DPH / 100))
        End Function

        ''' <summary>
        ''' Recomputes every total from scratch, so it is safe to call after any change to Obsah.
        ''' </summary>
        Private Sub SumaPocitaj()
            _SumaCelkom = 0
            _SumaCelkom_A = 0
            _SumaCelkom_B = 0
            _SumaCelkom_C = 0
            _SumaCelkom_0 = 0
            _SumaDPH_A = 0
            _SumaDPH_B = 0
            _SumaDPH_C = 0

            For Each polozka As Polozka In Obsah
                ' Only the rate codes "A", "B", "C", "0" and "5" are counted; a line with any
                ' other code does not affect the totals.
                Select Case polozka.SadzbaDPH
                    Case "A"
                        ' Normalna and Prirazka add their price, and every other type subtracts
                        ' it. For example, Normalna 10.00 plus Storno 2.00 on rate A gives A =
                        ' 8.00.
                        Select Case polozka.Typ
                            Case ePolozkaTyp.Normalna
                                _SumaCelkom_A += polozka.Cena
                            Case ePolozkaTyp.Prirazka
                                _SumaCelkom_A += polozka.Cena
                            Case Else
                                _SumaCelkom_A -= polozka.Cena
                        End Select

                    Case "B"
                        Select Case polozka.Typ
                            Case ePolozkaTyp.Normalna
                                _SumaCelkom_B += polozka.Cena
                            Case ePolozkaTyp.Prirazka
                                _SumaCelkom_B += polozka.Cena
                            Case Else
                                _SumaCelkom_B -= polozka.Cena
                        End Select

                    Case "C"
                        Select Case polozka.Typ
                            Case ePolozkaTyp.Normalna
                                _SumaCelkom_C += polozka.Cena
                            Case ePolozkaTyp.Prirazka
                                _SumaCelkom_C += polozka.Cena
                            Case Else
                                _SumaCelkom_C -= polozka.Cena
                        End Select

                    Case "0"
                        Select Case polozka.Typ
                            Case ePolozkaTyp.Normalna
                                _SumaCelkom_0 += polozka.Cena
                            Case ePolozkaTyp.Prirazka
                                _SumaCelkom_0 += polozka.Cena
                            Case Else
                                _SumaCelkom_0 -= polozka.Cena
                        End Select

                    ' Rate "5" lines always reduce the zero band, whatever their type.
                    Case "5"
                        _SumaCelkom_0 -= polozka.Cena
                End Select
            Next polozka


            ' Prices are already rounded to 2 decimals; rounding to 6 places removes
            ' floating-point noise left over from the repeated additions.
            _SumaCelkom_A = Math.Round(_SumaCelkom_A, 6, MidpointRounding.AwayFromZero)
            _SumaCelkom_B = Math.Round(_SumaCelkom_B, 6, MidpointRounding.AwayFromZero)
            _SumaCelkom_C = Math.Round(_SumaCelkom_C, 6, MidpointRounding.AwayFromZero)
            _SumaCelkom_0 = Math.Round(_SumaCelkom_0, 6, MidpointRounding.AwayFromZero)

            ' With DPH_ZHora, the band totals are treated as gross. With A = 8.00 at 20 %, VAT is
            ' 8 * 20 / 120 = 1.333…, which rounds to 1.33. The zero band never gets VAT.
            If Fisc.DPH_ZHora Then
                _SumaDPH_A = DPHZHoraPocitaj(_SumaCelkom_A, Fisc.DPH_A)
                _SumaDPH_B = DPHZHoraPocitaj(_SumaCelkom_B, Fisc.DPH_B)
                _SumaDPH_C = DPHZHoraPocitaj(_SumaCelkom_C, Fisc.DPH_C)
            Else
                _SumaDPH_A = DPHZDolaPocitaj(_SumaCelkom_A, Fisc.DPH_A)
                _SumaDPH_B = DPHZDolaPocitaj(_SumaCelkom_B, Fisc.DPH_B)
                _SumaDPH_C = DPHZDolaPocitaj(_SumaCelkom_C, Fisc.DPH_C)
            End If
            _SumaDPH_A = Math.Round(_SumaDPH_A, 6, MidpointRounding.AwayFromZero)
            _SumaDPH_B = Math.Round(_SumaDPH_B, 6, MidpointRounding.AwayFromZero)
            _SumaDPH_C = Math.Round(_SumaDPH_C, 6, MidpointRounding.AwayFromZero)

            ' The grand total sums the band totals only; the VAT computed above is not added, even
            ' when DPH_ZHora is False.
            _SumaCelkom = _SumaCelkom_A + _SumaCelkom_B + _SumaCelkom_C + _SumaCelkom_0
            _SumaCelkom = Math.Round(_SumaCelkom, 6, MidpointRounding.AwayFromZero)

            ' Keeps the FM object's copy of the latest total in step with this receipt after every
            ' add or restore.
            Fisc._ParagonPosledny_SumaCelkom = Me.SumaCelkom
        End Sub

        ''' <summary>
        ''' Writes each character's Asc code as three digits, so "A1" becomes "065049". The stored
        ''' ID then holds only digits and cannot clash with the journal's quotes or semicolons.
        ''' </summary>
        Private Function EncodeID(ByVal Idecko As String) As String
            Dim ret As String = ""
            For Each c As Char In Idecko
                ret &= CInt(Asc(c)).ToString("D3")
            Next
            Return ret
        End Function

        ''' <summary>
        ''' Reverses EncodeID by reading groups of three digits; the input length must be a multiple
        ''' of 3.
        ''' </summary>
        Private Function DecodeID(ByVal Idecko As String) As String
            Dim ret As String = ""
            For i As Integer = 0 To Idecko.Length - 1 Step 3
                ret &= Chr(CInt(Idecko.Substring(i, 3)))
            Next
            Return ret
        End Function

        ''' <summary>
        ''' Returns field Poradie of a journal row with its first and last characters (the quotes)
        ''' removed.
        ''' </summary>
        Private Function VratPole(ByVal Riadok As String, ByVal Poradie As Integer) As String
            Dim vratenaHodnota As String = ""
            ' A row with fewer fields than Poradie + 1 throws IndexOutOfRangeException.
            vratenaHodnota = Riadok.Split(";"c)(Poradie)
            ' A quoted field such as "12" (4 characters) yields 12. An empty quoted field, or
            ' anything 2 characters or shorter, yields an empty string.
            If vratenaHodnota.Length > 2 Then
                vratenaHodnota = vratenaHodnota.Substring(1, vratenaHodnota.Length - 2)
            Else
                vratenaHodnota = ""
            End If
            Return vratenaHodnota
        End Function

#End Region


#Region "konstruktor"

        ''' <summary>
        ''' Starts with an empty item list; totals remain 0 until the first item is added.
        ''' </summary>
        Public Sub New(ByVal ID As String, ByVal Fiscal As FM)
            _ID = ID
            _fisc = Fiscal

            _Obsah = Nothing
            _Obsah = New List(Of Polozka)
        End Sub

#End Region

#Region "public funkcie"

        ''' <summary>
        ''' Stores the line price rounded to 2 decimals and recalculates all totals right away, so
        ''' the Suma properties are current after each call.
        ''' </summary>
        Public Sub PolozkaPridat(ByVal ID As String, ByVal Nazov As String, ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, ByVal DPH As String, ByVal MJ As String, ByVal Poznamka As String, ByVal Typ As ePolozkaTyp)
            Dim p As New Polozka

            p.IDPolozky = ID
            p.Nazov = Nazov
            p.Mnozstvo = Mnozstvo
            ' For example, 3 × 1.235 = 3.705, which is stored rounded to 2 decimals; the totals
            ' only ever add up these rounded line prices.
            p.Cena = Ostatne.Round(JednotkovaCena * Mnozstvo, 2)
            p.JednotkovaCena = JednotkovaCena
            p.SadzbaDPH = DPH
            p.NazovMnozstva = MJ
            p.Poznamka = Poznamka
            p.Typ = Typ

            Obsah.Add(p)

            SumaPocitaj()
        End Sub

        ''' <summary>
        ''' Assembles the receipt in a fixed order: start with the ID, header lines, a separator,
        ''' each item with its note, the total or payment line, the seller line, the footer, and the
        ''' end. Returns the string and also keeps it in XML.
        ''' </summary>
        Public Function ParagonUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String, ByVal SumaPlatby As Double, ByVal SposobPlatby As String) As String
            Dim Nazov As String
            Dim Cena As String
            Dim Mnozstvo As String
            ' The rate code is not reset for each item, so an unmatched rate keeps the previous
            ' item's code, or "4" for the first item.
            Dim DPH As String = "4"
            Dim JednotkovaCena As String
            Dim MM As String

            ' Assigning here discards any output from an earlier call.
            _XML = String.Format(My.Resources.FiscalReceipts_FiscalReceiptBeginID, ID)

            PridajTextoveRiadky(Hlavicka)
            _XML &= My.Resources.FiscalReceipts_PrintRecMessageCiara

            For Each Polozka As Polozka In Obsah

                Nazov = Ostatne.IbaPovoleneZnaky(Polozka.Nazov)
                ' The name is filtered to allowed characters and cut to the printer line width.
                If Nazov.Length > Fisc.SirkaTlace Then Nazov = Left(Nazov, Fisc.SirkaTlace)
                Cena = Ostatne.Num2Str(Polozka.Cena, 2, 2)
                Mnozstvo = Ostatne.Num2Str(Polozka.Mnozstvo, 0, 3)
                JednotkovaCena = Ostatne.Num2Str(Polozka.JednotkovaCena, 2, 4)
                MM = Ostatne.IbaPovoleneZnaky(Polozka.NazovMnozstva)

                ' The unit name is dropped when it starts with a digit and the formatted unit
                ' price contains a decimal point.
                If MM.Length > 0 AndAlso Char.IsDigit(Convert.ToChar(Left(MM, 1))) And JednotkovaCena.Contains(".") Then
                    MM = ""
                End If

                ' Unit names longer than 3 characters are cut to 3.
                MM = Left(MM, 3)

                ' Maps rate letters to printer codes: A→1, B→2, C→3, 0→4, 5→5.
                Select Case Polozka.SadzbaDPH
                    Case "A" : DPH = "1"
                    Case "B" : DPH = "2"
                    Case "C" : DPH = "3"
                    Case "0" : DPH = "4"
                    Case "5" : DPH = "5"
                End Select

                ' Storno and VratnyObal share the refund template. Zlava and Zaporna share the
                ' adjustment template, and Prirazka uses the adjustment-refund template. A type
                ' with no case here prints no item line.
                Select Case Polozka.Typ
                    Case ePolozkaTyp.Normalna
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItem, Nazov, Cena, Mnozstvo, DPH, JednotkovaCena, MM)
                    Case ePolozkaTyp.Zlava
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemAdjustment, Nazov, Cena, DPH)
                    Case ePolozkaTyp.Prirazka
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemAdjustmentRefund, Nazov, Cena, DPH)
                    Case ePolozkaTyp.Storno
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemRefund, Nazov, Cena, Mnozstvo, DPH, JednotkovaCena, MM)
                    Case ePolozkaTyp.VratnyObal
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemRefund, Nazov, Cena, Mnozstvo, DPH, JednotkovaCena, MM)
                    Case ePolozkaTyp.OpravaPriBlokovani
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemVoid, Nazov, Cena, Mnozstvo, DPH, JednotkovaCena, MM)
                    Case ePolozkaTyp.Zaporna
                        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecItemAdjustment, Nazov, Cena, DPH)
                    ' A Poznamka item prints its name as plain text lines and has no price line.
                    Case ePolozkaTyp.Poznamka
                        PridajTextoveRiadky(Nazov)
                End Select

                ' Each item's note is printed after it; a blank note adds nothing.
                PridajTextoveRiadky(Polozka.Poznamka)
            Next


            ' The payment template is used only for a positive payment that covers the total. With
            ' a total of 8.00, paying 10.00 prints the payment line, while 0 or 5.00 prints only
            ' the total.
            If SumaPlatby > 0 And SumaPlatby >= SumaCelkom Then
                _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecTotalPayment, Ostatne.Num2Str(SumaCelkom, 2, 2), Ostatne.Num2Str(SumaPlatby, 2, 2), SposobPlatby)
            Else
                _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecTotal, Ostatne.Num2Str(SumaCelkom, 2, 2), SposobPlatby)
            End If

            ' The seller line is printed only if something besides whitespace remains after
            ' filtering.
            Dim Retazec As String = Ostatne.IbaPovoleneZnaky(Predavac)
            If Not String.IsNullOrEmpty(Retazec.Trim) Then
                _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecMessage, Retazec)
            End If


            PridajTextoveRiadky(Pata)
            _XML &= My.Resources.FiscalReceipts_FiscalReceiptEnd
            Return Me.XML
        End Function

        ''' <summary>
        ''' Prints multi-line text as separate message lines. pText must not be Nothing, because
        ''' Trim is called on it first.
        ''' </summary>
        Private Sub PridajTextoveRiadky(ByVal pText As String)

            pText = pText.Trim
            If String.IsNullOrEmpty(pText) Then Exit Sub

            Dim pol() As String
            ' Splits on CR and then removes LF, so "Ahoj" CR LF CR LF "Svet" gives "Ahoj", "" and
            ' "Svet"; the empty middle line is skipped below.
            pol = pText.Split(CChar(vbCr))
            Dim Riadok As String

            For Each p As String In pol

                Riadok = p.Replace(vbLf, "")

                Riadok = Ostatne.IbaPovoleneZnaky(Riadok)

                ' Each line is cut to the printer width; lines that are blank after filtering
                ' print nothing.
                If Riadok.Length > Fisc.SirkaTlace Then Riadok = Left(Riadok, Fisc.SirkaTlace)

                If Not String.IsNullOrEmpty(Riadok.Trim) Then
                    _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecMessage, Riadok)
                End If
            Next

        End Sub

        ''' <summary>
        ''' Writes one journal row per item with the ten fields in the fixed order that ObnovZDisku
        ''' reads back by position.
        ''' </summary>
        Public Sub UlozNaDisk(ByVal CisloDU As Integer, ByVal CisloParagon As Integer)
            Dim Data As String = ""
            ' CestaHDD is joined directly, so it must end with a path separator. Day 5 and receipt
            ' 12 give Journal\0005\0012.csv.
            Dim fi As New IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.csv", Fisc.CestaHDD, CisloDU, CisloParagon))

            For Each Polozka As Polozka In Obsah
                ' Every row repeats the receipt ID in its first field.
                Data &= String.Format("""{0}"";", ID)
                Data &= String.Format("""{0}"";", EncodeID(Polozka.IDPolozky))
                ' The enum is written by name, such as Storno, and ObnovZDisku matches it by that
                ' name.
                Data &= String.Format("""{0}"";", Polozka.Typ)
                Data &= String.Format("""{0}"";", Polozka.Nazov)
                ' Invariant culture keeps the decimal point as "." whatever the system locale,
                ' which matches the invariant parsing in ObnovZDisku.
                Data &= String.Format("""{0}"";", Polozka.Mnozstvo.ToString("F3", CultureInfo.InvariantCulture))
                Data &= String.Format("""{0}"";", Polozka.NazovMnozstva)
                Data &= String.Format("""{0}"";", Polozka.JednotkovaCena.ToString("F4", CultureInfo.InvariantCulture))
                Data &= String.Format("""{0}"";", Polozka.SadzbaDPH)
                Data &= String.Format("""{0}"";", Polozka.Cena.ToString("F2", CultureInfo.InvariantCulture))
                Data &= String.Format("""{0}""", Polozka.Poznamka)
                Data &= vbCrLf
            Next

            Dim Chyba As Boolean = False
            ' If the folder cannot be created, nothing is written and the caller is not told.
            If Not My.Computer.FileSystem.DirectoryExists(fi.DirectoryName) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(fi.DirectoryName)
                Catch ex As Exception
                    Chyba = True
                End Try
            End If

            If Chyba = False Then
                Ostatne.StrToFile(Data, fi.FullName, False)
            End If

        End Sub

        ''' <summary>
        ''' Rebuilds the item list and totals from a journal file written by UlozNaDisk. Returns
        ''' False if the file is missing or cannot be read.
        ''' </summary>
        Public Function ObnovZDisku(ByVal CisloDU As Integer, ByVal CisloParagon As Integer) As Boolean
            Dim vratenaHodnota As Boolean = True
            Dim fi As New IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.csv", Fisc.CestaHDD, CisloDU, CisloParagon))
            Dim obsahSuboru As String = ""
            Dim Chyba As Boolean = False

            If fi.Exists = False Then
                Return False
            End If

            Try
                ' Reads with the system default encoding.
                obsahSuboru = My.Computer.FileSystem.ReadAllText(fi.FullName, System.Text.Encoding.Default)
            Catch ex As Exception
                Chyba = True
            End Try

            If Chyba Then Return False


            Dim pol() As String
            Dim p As Polozka
            Dim parID As String = ""

            ' The existing items are discarded only after the file has been read successfully.
            Me._Obsah = Nothing
            Me._Obsah = New List(Of Polozka)


            ' Splitting on CR and stripping LF leaves one string per row; the empty piece after
            ' the final CR LF is skipped.
            pol = obsahSuboru.Split(CChar(vbCr))
            For Each riadok As String In pol
                riadok = riadok.Replace(vbCr, "").Replace(vbLf, "")
                If String.IsNullOrEmpty(riadok) Then Continue For

                ' The receipt ID comes from the first field; the value from the last row wins.
                parID = VratPole(riadok, 0)

                p = New Polozka
                p.IDPolozky = DecodeID(VratPole(riadok, 1))
                ' A type name that matches no case leaves Typ at the enum's zero value.
                Select Case VratPole(riadok, 2)
                    Case ePolozkaTyp.Normalna.ToString : p.Typ = ePolozkaTyp.Normalna
                    Case ePolozkaTyp.Storno.ToString : p.Typ = ePolozkaTyp.Storno
                    Case ePolozkaTyp.Zaporna.ToString : p.Typ = ePolozkaTyp.Zaporna
                    Case ePolozkaTyp.Zlava.ToString : p.Typ = ePolozkaTyp.Zlava
                    Case ePolozkaTyp.Prirazka.ToString : p.Typ = ePolozkaTyp.Prirazka
                    Case ePolozkaTyp.VratnyObal.ToString : p.Typ = ePolozkaTyp.VratnyObal
                    Case ePolozkaTyp.OpravaPriBlokovani.ToString : p.Typ = ePolozkaTyp.OpravaPriBlokovani
                End Select
                p.Nazov = VratPole(riadok, 3)
                p.Mnozstvo = Convert.ToDouble(VratPole(riadok, 4), CultureInfo.InvariantCulture)
                p.NazovMnozstva = VratPole(riadok, 5)
                p.JednotkovaCena = Convert.ToDouble(VratPole(riadok, 6), CultureInfo.InvariantCulture)
                p.SadzbaDPH = VratPole(riadok, 7)
                p.Cena = Convert.ToDouble(VratPole(riadok, 8), CultureInfo.InvariantCulture)
                p.Poznamka = VratPole(riadok, 9)

                Me.Obsah.Add(p)
            Next

            ' With no rows, the ID becomes empty and all totals are recomputed as 0.
            _ID = parID
            SumaPocitaj()
            Return vratenaHodnota
        End Function

#End Region

    End Class
End Namespace
