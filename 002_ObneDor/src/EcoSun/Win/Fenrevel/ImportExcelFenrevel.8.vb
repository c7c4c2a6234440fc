' Imports card parameter values from a spreadsheet into the data layer through a unit of work, and
' holds helpers that find or create units of measure, partner groups, goods groups and countries.
' Both import routines first bind the sheet and read the layout from xDoc through SetSheet, open
' the log with PripravLogSubor, and then, for each row or cell, find or create the parameter
' group, the parameter item and the card's value, committing after each one. When they run to the
' end they write the log summary, show the log, clear the wait state and call CleanUp, in that
' order. Option Compare Text makes string equality and Select Case matching case-insensitive in
' every method here.
Option Compare Text
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Win

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports ObneDor.NmvsApiClient.Data.DO.Model
Imports ObneDor.Fw.Misc
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.OrgManager
Imports ObneDor.EcoSun.Ziskavac.Data

Namespace EcoSun.Win.Fenrevel
    Partial Friend Class ImportExcelFenrevel
        Inherits ImportExcel

#Region "ImportXlsParametreKariet"
        ''' <summary>
        ''' Imports one parameter value per sheet row, with the column letters taken from the
        ''' configuration under filePath. Each row creates or updates its group, its parameter and
        ''' the value on one card, or on every related card when Daldavan is on.
        ''' </summary>
        Private Sub ImportXlsParametreKariet(ByVal fileDialog As OpenFileDialog)

            ' Configuration node under which SetSheet and GetNodeValue look up this import's
            ' settings; the column letters sit one level deeper under Stlpce.
            Const filePath As String = "ImportXLS/ParametreKariet/"
            Const pathStlpce As String = filePath & "Stlpce/"

            ' If no sheet is bound, the method returns before the log or the unit of work exists,
            ' so no cleanup is needed.
            If Not SetSheet(OpenFileDialog, filePath, False) Then Exit Sub

            PripravLogSubor()

            Dim pocetRiadkov As Integer = SheetPocetRiadkov()
            ' Sheets longer than 5000 rows are capped at the configured MaxPocetZaznamov instead
            ' of being read to the end.
            If (pocetRiadkov > 5000) Then
                pocetRiadkov = GetNodeValue(xDoc, filePath, "MaxPocetZaznamov")
            End If
            Dim PrvyRiadokDat As Integer = GetNodeValue(xDoc, filePath, "PrvyRiadokDat")
            ' The count becomes the number of data rows. For example, with 120 rows and data
            ' starting on row 3, it is 118, and the loop runs from row 3 through row 120.
            pocetRiadkov = pocetRiadkov - (PrvyRiadokDat - 1)

            Dim PocetImport As Integer

            Dim PocetChyb As Integer

            Dim stlpecCisloKarty As String = GetNodeValue(xDoc, pathStlpce, "CisloKarty")
            Dim stlpecSkupina As String = GetNodeValue(xDoc, pathStlpce, "ParameterSkupina")
            Dim stlpecParameter As String = GetNodeValue(xDoc, pathStlpce, "ParameterNazov")
            Dim stlpecParameterIneJazyky As String = GetNodeValue(xDoc, pathStlpce, "ParameterNazovIneJazyky")
            Dim stlpecParameterTyp As String = GetNodeValue(xDoc, pathStlpce, "ParameterTyp")
            Dim stlpecParameterZoznam As String = GetNodeValue(xDoc, pathStlpce, "ParameterZoznam")
            Dim stlpecParameterZoznamIneJazyky As String = GetNodeValue(xDoc, pathStlpce, "ParameterZoznamIneJazyky")
            Dim stlpecParameterHodnota As String = GetNodeValue(xDoc, pathStlpce, "ParameterHodnota")

            Dim rowCisloKarty As String
            Dim rowSkupina As String
            Dim rowParameter As String
            Dim rowParameterIneJazyky As String
            Dim rowParameterTyp As String
            Dim rowParameterZoznam As String
            Dim rowParameterZoznamIneJazyky As String
            Dim rowParameterHodnota As String

            ' One unit of work serves the whole import, so groups and parameters created on
            ' earlier rows are found again by later rows.
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tovarKatalog As Data.tKatalog = Nothing
            Dim TovarParameter As Data.tKatalogParameter = Nothing
            Dim tovarSkupina As Data.tParameterSkupina = Nothing
            Dim parameterPolozka As Data.tParameterPolozka = Nothing

            uow.WriteLog = True

            Info.Cakaj(True, "Import paramentre kariet")
            AplikaciaWin.SplashInit(pocetRiadkov, "Import parametre kariet", "ParametreKariet", "", True, True)

            ' Each cell is read by the column letter from configuration; an unconfigured column
            ' yields whatever GetCellValue returns for that letter.
            For riadok As Integer = PrvyRiadokDat To pocetRiadkov + PrvyRiadokDat - 1

                rowCisloKarty = GetCellValue(sheet, riadok, stlpecCisloKarty)
                rowSkupina = GetCellValue(sheet, riadok, stlpecSkupina)
                rowParameter = GetCellValue(sheet, riadok, stlpecParameter)
                rowParameterIneJazyky = GetCellValue(sheet, riadok, stlpecParameterIneJazyky)
                rowParameterTyp = GetCellValue(sheet, riadok, stlpecParameterTyp)
                rowParameterZoznam = GetCellValue(sheet, riadok, stlpecParameterZoznam)
                rowParameterZoznamIneJazyky = GetCellValue(sheet, riadok, stlpecParameterZoznamIneJazyky)
                rowParameterHodnota = GetCellValue(sheet, riadok, stlpecParameterHodnota)

                ' Card number, group and parameter name are the keys for the lookups below, so a
                ' row missing any of them is logged, counted as an error and skipped without
                ' touching the data.
                If String.IsNullOrEmpty(rowCisloKarty) OrElse String.IsNullOrEmpty(rowSkupina) OrElse String.IsNullOrEmpty(rowParameter) Then
                    zapisLogovyRiadok("&CNa riadku " & riadok & " chýba číslo karty, názov parametra alebo názov skupiny")
                    PocetChyb += 1
                    Continue For
                End If

                'vytvorím/najdem parametrovú skupinu
                tovarSkupina = uow.FindObject(Of Data.tParameterSkupina)(CriteriaOperator.Parse($"{NameOf(Data.tParameterSkupina.Nazov)} = ?", rowSkupina))
                ' Groups are matched only by name, so every row naming the same group reuses one
                ' record.
                If tovarSkupina Is Nothing Then
                    tovarSkupina = New Data.tParameterSkupina(uow)
                End If
                tovarSkupina.Nazov = rowSkupina

                'najdem/vytvorím parameter
                parameterPolozka = uow.FindObject(Of Data.tParameterPolozka)(CriteriaOperator.Parse($"{NameOf(Data.tParameterPolozka.Parameter)} = ? and {NameOf(Data.tParameterPolozka.Skupina)} = ?", rowParameter, tovarSkupina))
                ' Parameters are keyed by name together with group, so the same name under two
                ' groups gives two separate parameter items.
                If parameterPolozka Is Nothing Then
                    parameterPolozka = New Data.tParameterPolozka(uow)
                End If
                Dim typParametra As eParameterTyp
                ' Type codes are single letters, compared case-insensitively; an empty or unknown
                ' code gives BezTypu rather than an error.
                Select Case rowParameterTyp.ToUpperInvariant
                    Case "T"
                        typParametra = eParameterTyp.Text
                    Case "C"
                        typParametra = eParameterTyp.Cislo
                    Case "L"
                        typParametra = eParameterTyp.Logicky
                    Case "Z"
                        typParametra = eParameterTyp.HodnotaZoZoznamu
                    Case "V"
                        typParametra = eParameterTyp.ViacHodnotZoZoznamu
                    Case Else
                        typParametra = eParameterTyp.BezTypu
                End Select

                parameterPolozka.Parameter = rowParameter
                parameterPolozka.ParameterIneJazyky = rowParameterIneJazyky
                parameterPolozka.Skupina = tovarSkupina
                parameterPolozka.Typ = typParametra
                parameterPolozka.Zoznam = rowParameterZoznam
                parameterPolozka.ZoznamIneJazyky = rowParameterZoznamIneJazyky

                ' When Daldavan is set, the value goes to every card that shares the number's
                ' prefix before the first dash, not just the one named.
                If ADE.SpolocneAppDataEcosun.Daldavan Then
                    rowCisloKarty = PridajAjPribuzneKarty(rowCisloKarty)
                    ' LIKE with a trailing % matches each card whose number starts with the
                    ' prefix. For example, 12345-02 becomes the prefix 12345 and matches 12345,
                    ' 12345-01 and so on.
                    Dim zasobniky As New Fw.Data.XPCollectionSun(Of Data.tKatalog)(uow, CriteriaOperator.Parse("Cislo LIKE ?", rowCisloKarty & "%"))
                    For Each katalog In zasobniky
                        If katalog Is Nothing Then
                            katalog = uow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse("Cislo=?", "."))
                        End If

                        ' The card-and-parameter pair identifies the value, so re-importing the
                        ' same row overwrites Hodnota instead of adding a duplicate.
                        TovarParameter = uow.FindObject(Of Data.tKatalogParameter)(CriteriaOperator.Parse($"{NameOf(Data.tKatalogParameter.Katalog)} = ? And Parameter = ?", katalog.Oid, parameterPolozka))
                        If TovarParameter Is Nothing Then
                            TovarParameter = New Data.tKatalogParameter(uow)
                            katalog.Parametre.Add(TovarParameter)
                        End If
                        TovarParameter.Parameter = parameterPolozka
                        TovarParameter.Hodnota = rowParameterHodnota
                    Next
                Else
                    ' A card number that is not found sends the value to the card whose Cislo is
                    ' ".".
                    tovarKatalog = uow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse("Cislo=?", rowCisloKarty))
                    If tovarKatalog Is Nothing Then
                        tovarKatalog = uow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse("Cislo=?", "."))
                    End If

                    TovarParameter = uow.FindObject(Of Data.tKatalogParameter)(CriteriaOperator.Parse($"{NameOf(Data.tKatalogParameter.Katalog)} = ? And Parameter = ?", tovarKatalog.Oid, parameterPolozka))
                    ' A new value record is attached through the card's Parametre collection,
                    ' which sets its owning card.
                    If TovarParameter Is Nothing Then
                        TovarParameter = New Data.tKatalogParameter(uow)
                        tovarKatalog.Parametre.Add(TovarParameter)
                    End If
                    TovarParameter.Parameter = parameterPolozka
                    TovarParameter.Hodnota = rowParameterHodnota
                End If
                ' Committing per row means rows already processed stay saved even if a later row
                ' fails.
                uow.CommitChanges()
                PocetImport += 1
            Next riadok

            ' PocetImport counts only rows that reached the commit; skipped rows are reflected in
            ' the log lines only.
            KoniecLogSubor(PocetImport, False)
            ukazLogovySubor()
            Info.Cakaj(False, "Pracujem")
            CleanUp()

        End Sub

        ''' <summary>
        ''' Returns the part of a card number before its first dash, or the whole number if it has
        ''' no dash; null or empty input returns Nothing.
        ''' </summary>
        Function PridajAjPribuzneKarty(cisloKarty As String) As String
            If String.IsNullOrEmpty(cisloKarty) Then Return Nothing

            Dim index As Integer = cisloKarty.IndexOf("-")
            If index > -1 Then
                Return cisloKarty.Substring(0, index)
            Else
                Return cisloKarty
            End If
        End Function

#End Region

#Region "ImportXlsParametreKarietTormero"
        ''' <summary>
        ''' Reads a matrix layout instead of one row per value: column A holds card numbers, row 2
        ''' groups, row 3 types, row 4 lists and row 5 parameter names, and each non-empty cell from
        ''' row 6 and column B is one value.
        ''' </summary>
        Private Sub ImportXlsParametreKarietTormero(ByVal fileDialog As OpenFileDialog)
            Const filePath As String = "ImportXLS/ParametreKariet/"
            Const pathStlpce As String = filePath & "Stlpce/"

            If Not SetSheet(OpenFileDialog, filePath, False) Then Exit Sub

            PripravLogSubor()

            ' The fixed 100 only sizes the splash progress; the real extent comes from cells B1
            ' and D1 below.
            Dim pocetRiadkov As Integer = 100
            If (pocetRiadkov > 5000) Then
                pocetRiadkov = GetNodeValue(xDoc, filePath, "MaxPocetZaznamov")
            End If
            Dim PocetImport As Integer

            Dim PocetChyb As Integer

            Dim stlpecCisloKarty As String = GetNodeValue(xDoc, pathStlpce, "CisloKarty")
            Dim stlpecSkupina As String = GetNodeValue(xDoc, pathStlpce, "ParameterSkupina")
            Dim stlpecParameter As String = GetNodeValue(xDoc, pathStlpce, "ParameterNazov")
            Dim stlpecParameterIneJazyky As String = GetNodeValue(xDoc, pathStlpce, "ParameterNazovIneJazyky")
            Dim stlpecParameterTyp As String = GetNodeValue(xDoc, pathStlpce, "ParameterTyp")
            Dim stlpecParameterZoznam As String = GetNodeValue(xDoc, pathStlpce, "ParameterZoznam")
            Dim stlpecParameterZoznamIneJazyky As String = GetNodeValue(xDoc, pathStlpce, "ParameterZoznamIneJazyky")
            Dim stlpecParameterHodnota As String = GetNodeValue(xDoc, pathStlpce, "ParameterHodnota")

            Dim rowCisloKarty As String
            Dim rowSkupina As String
            Dim rowParameter As String
            Dim rowParameterIneJazyky As String
            Dim rowParameterTyp As String
            Dim rowParameterZoznam As String
            Dim rowParameterZoznamIneJazyky As String
            Dim rowParameterHodnota As String

            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim tovarKatalog As Data.tKatalog = Nothing
            Dim TovarParameter As Data.tKatalogParameter = Nothing
            Dim tovarSkupina As Data.tParameterSkupina = Nothing
            Dim parameterPolozka As Data.tParameterPolozka = Nothing
            uow.WriteLog = True

            Info.Cakaj(True, "Import paramentre kariet")
            AplikaciaWin.SplashInit(pocetRiadkov, "Import parametre kariet", "ParametreKariet", "", True, True)

            Dim riadok As Integer = 6
            Dim stlpec As Integer = 2

            ' B1 holds the number of data rows and D1 the number of parameter columns, both read
            ' as numbers through GetCDec.
            Dim pocetRiadkovParam = Convert.ToInt32(GetCDec(GetCellValue(sheet, 1, "B")))
            Dim pocetStlpcovParam = Convert.ToInt32(GetCDec(GetCellValue(sheet, 1, "D")))

            ' With either count at zero, the layout is unusable, so the method logs the message
            ' and returns at once.
            If pocetRiadkovParam = 0 Or pocetStlpcovParam = 0 Then
                zapisLogovyRiadok($"Nie je  vyplnený počet riadkov a stĺpcov v bunkach B1 a D1.")
                Exit Sub
            End If

            ' Rows run from 6 through B1 plus 6, and columns from 2 (B) through D1 plus 2; column
            ' numbers are turned into letters for GetCellValue.
            For riadokImport As Integer = riadok To pocetRiadkovParam + 6
                For stlpecImport As Integer = stlpec To pocetStlpcovParam + 2
                    Dim rowParameterHodnotaParam As String = GetCellValue(sheet, riadokImport, IndexNaPismeno(stlpecImport))
                    ' Empty cells mean the card has no value for that parameter and are passed
                    ' over without logging.
                    If String.IsNullOrEmpty(rowParameterHodnotaParam) Then
                        Continue For
                    End If
                    ' The card number comes from column A of the current row, and the group, name,
                    ' type and list come from the header rows of the current column.
                    rowCisloKarty = GetCellValue(sheet, riadokImport, IndexNaPismeno(1))
                    rowSkupina = GetCellValue(sheet, 2, IndexNaPismeno(stlpecImport))
                    rowParameter = GetCellValue(sheet, 5, IndexNaPismeno(stlpecImport))
                    rowParameterTyp = GetCellValue(sheet, 3, IndexNaPismeno(stlpecImport))
                    rowParameterZoznam = GetCellValue(sheet, 4, IndexNaPismeno(stlpecImport))
                    rowParameterHodnota = rowParameterHodnotaParam

                    If String.IsNullOrEmpty(rowCisloKarty) OrElse String.IsNullOrEmpty(rowSkupina) OrElse String.IsNullOrEmpty(rowParameter) Then
                        zapisLogovyRiadok("&CNa riadku " & riadokImport & " a stĺpci " & stlpecImport & " chýba číslo karty, názov parametra alebo názov skupiny")
                        PocetChyb += 1
                        Continue For
                    End If

                    'vytvorím/najdem parametrovú skupinu
                    tovarSkupina = uow.FindObject(Of Data.tParameterSkupina)(CriteriaOperator.Parse($"{NameOf(Data.tParameterSkupina.Nazov)} = ?", rowSkupina))
                    If tovarSkupina Is Nothing Then
                        tovarSkupina = New Data.tParameterSkupina(uow)
                    End If
                    tovarSkupina.Nazov = rowSkupina

                    'najdem/vytvorím parameter
                    parameterPolozka = uow.FindObject(Of Data.tParameterPolozka)(CriteriaOperator.Parse($"{NameOf(Data.tParameterPolozka.Parameter)} = ? and {NameOf(Data.tParameterPolozka.Skupina)} = ?", rowParameter, tovarSkupina))
                    If parameterPolozka Is Nothing Then
                        parameterPolozka = New Data.tParameterPolozka(uow)
                    End If
                    Dim typParametra As eParameterTyp
                    ' The type header may hold either a letter or the full name. ToUpperInvariant
                    ' gives, for example, TEXT, which still matches "Text" because Option Compare
                    ' Text makes the comparison case-insensitive.
                    Select Case rowParameterTyp.ToUpperInvariant
                        Case "T", "Text"
                            typParametra = eParameterTyp.Text
                        Case "C", "Číslo"
                            typParametra = eParameterTyp.Cislo
                        Case "L", "Logický"
                            typParametra = eParameterTyp.Logicky
                        Case "Z", "Hodnota zo zoznamu"
                            typParametra = eParameterTyp.HodnotaZoZoznamu
                        Case "V", "Viac hodnôt zo zoznamu"
                            typParametra = eParameterTyp.ViacHodnotZoZoznamu
                        Case Else
                            typParametra = eParameterTyp.BezTypu
                    End Select

                    parameterPolozka.Parameter = rowParameter
                    parameterPolozka.ParameterIneJazyky = rowParameterIneJazyky
                    parameterPolozka.Skupina = tovarSkupina
                    parameterPolozka.Typ = typParametra
                    parameterPolozka.Zoznam = rowParameterZoznam
                    parameterPolozka.ZoznamIneJazyky = rowParameterZoznamIneJazyky


                    ' There is no related-card expansion here; each cell updates only the named
                    ' card, or the "." card when that number is not found.
                    tovarKatalog = uow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse("Cislo=?", rowCisloKarty))
                    If tovarKatalog Is Nothing Then
                        tovarKatalog = uow.FindObject(Of Data.tKatalog)(CriteriaOperator.Parse("Cislo=?", "."))
                    End If

                    TovarParameter = uow.FindObject(Of Data.tKatalogParameter)(CriteriaOperator.Parse($"{NameOf(Data.tKatalogParameter.Katalog)} = ? And Parameter = ?", tovarKatalog.Oid, parameterPolozka))
                    If TovarParameter Is Nothing Then
                        TovarParameter = New Data.tKatalogParameter(uow)
                        tovarKatalog.Parametre.Add(TovarParameter)
                    End If
                    TovarParameter.Parameter = parameterPolozka
                    TovarParameter.Hodnota = rowParameterHodnota

                    ' Each cell is committed on its own, so PocetImport counts values written, not
                    ' sheet rows.
                    uow.CommitChanges()
                    PocetImport += 1
                Next
            Next

            KoniecLogSubor(PocetImport, False)
            ukazLogovySubor()
            Info.Cakaj(False, "Pracujem")
            CleanUp()
        End Sub

        ''' <summary>
        ''' Converts a 1-based column number to spreadsheet letters in bijective base 26; zero or a
        ''' negative number returns an empty string.
        ''' </summary>
        Private Function IndexNaPismeno(index As Integer) As String
            Dim res As String = ""
            Dim zvysok As Integer
            While index > 0
                ' Subtracting 1 first maps 1–26 onto A–Z with no zero digit. For example, 28 gives
                ' remainder 1 (B), then index 1 gives remainder 0 (A), so the result is AB; 26
                ' gives just Z.
                zvysok = (index - 1) Mod 26
                res = Chr(65 + zvysok) & res
                index = (index - zvysok) \ 26
            End While
            Return res
        End Function

#End Region
        ''' <summary>
        ''' Reports whether an EAN is already in use by a card, by another secondary unit, or, when
        ''' the ViacEAN setting is on, in the extra EAN table.
        ''' </summary>
        Private Function JeDuplicitnyEAN(uow As UnitOfWorkEcoSun, rowEAN As String, mjOid As Guid) As Boolean
            ' InTransaction makes the search include objects created or changed in this unit of
            ' work but not yet committed, so duplicates within the same import are caught.
            Dim karta = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({NameOf(tKatalog.EAN)} = ?)", rowEAN))
            If karta IsNot Nothing Then Return True
            ' The unit identified by mjOid is excluded so that a unit does not count as its own
            ' duplicate when its EAN is checked again.
            Dim vedlMj = uow.FindObject(Of tMjPV)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({NameOf(tMjPV.Ean)} = ?) And ({NameOf(tMjPV.Oid)} <> ?)", rowEAN, mjOid))
            If vedlMj IsNot Nothing Then Return True
            If oAplikaciaData.Nastavenia.GlobalOasis.ViacEAN Then
                ' Unlike the two checks above, this lookup does not pass the InTransaction option.
                Dim ean = uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", rowEAN))
                If ean IsNot Nothing Then Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Turns dimension-like text into a decimal by keeping only its last part. Empty, null or a
        ''' single space gives 0.
        ''' </summary>
        Private Function ZTextuUrobCislo(lHodnota As String) As Decimal
            Dim dec As Decimal = 0
            If Not String.IsNullOrEmpty(lHodnota) AndAlso lHodnota <> " " Then
                ' A comma decimal separator is changed to a dot before the text is split and
                ' converted.
                lHodnota = lHodnota.Replace(",", ".")
                ' At most two slashes are cut, keeping what follows. For example, 10/20/30 becomes
                ' 30.
                If lHodnota.Contains("/") Then
                    lHodnota = lHodnota.Substring(lHodnota.IndexOf("/"c) + 1)
                    If lHodnota.Contains("/") Then
                        lHodnota = lHodnota.Substring(lHodnota.IndexOf("/"c) + 1)
                    End If
                End If
                ' String.Contains is case-sensitive, so only a lowercase x splits. For example,
                ' 2x3x4,5 becomes 4.5, and at most two x are cut.
                If lHodnota.Contains("x") Then
                    lHodnota = lHodnota.Substring(lHodnota.IndexOf("x"c) + 1)
                    If lHodnota.Contains("x") Then
                        lHodnota = lHodnota.Substring(lHodnota.IndexOf("x"c) + 1)
                    End If
                End If
                ' The remaining text is converted by Visual Basic's implicit string-to-Decimal
                ' conversion; text that is not numeric throws here.
                dec = lHodnota
            End If
            Return dec
        End Function

#Region "Ostatne metody"
        ''' <summary>
        ''' Attaches a secondary unit with its conversion constant to a card, creating the unit
        ''' records when they are missing; i is the sheet row used in the log message.
        ''' </summary>
        Private Sub ZapisVedlajsiuMJPV(rowVedlMJ As String, typMJPV As eTypMJ, rowKonstVedlMJ As String, uow As Data.UnitOfWorkEcoSun, newKartaKatalogova As tKatalog, i As Integer)
            Dim dec As Decimal = 0
            ' A constant that cannot be converted, including null text whose Trim throws, is
            ' logged, and the constant stays 0.
            Try
                dec = rowKonstVedlMJ.Trim.Replace(",", ".")
            Catch ex As Exception
                zapisLogovyRiadok($"&CNa riadku {i}., Konštantu prepočtu vedľajšej mernej jednotky s hodnotou {rowKonstVedlMJ} nie je možné previesť na číslo. Konštanta nastavená na 0.")
            End Try
            ' The secondary unit is defined relative to the card's main unit, so a card without
            ' one is left unchanged.
            If newKartaKatalogova.MJ Is Nothing Then
                Exit Sub
            End If
            Dim newVedlMj = DajVedlMJ(newKartaKatalogova, rowVedlMJ, newKartaKatalogova.MJ, dec, typMJPV, uow)
            ' DajVedlMJ has already updated the constant on an existing unit; it is only linked
            ' when the card does not list it yet.
            If newKartaKatalogova.VsetkyMJ.Contains(newVedlMj) Then
                Exit Sub
            End If

            newVedlMj.Katalog = newKartaKatalogova
        End Sub

        ''' <summary>
        ''' Finds the card's secondary unit by card, unit code, reference-unit code and type, or
        ''' creates one; the unit code itself is found or created through DajMJ.
        ''' </summary>
        Private Function DajVedlMJ(katalog As tKatalog, kod As String, refMJ As tMJ, konstanta As Decimal, Typ As eTypMJ, uow As Data.UnitOfWorkEcoSun) As Data.tMjPV
            Dim MJ As Data.tMJ = DajMJ(kod, uow)
            ' The reference unit's Kod is dereferenced, so refMJ must not be Nothing;
            ' ZapisVedlajsiuMJPV checks this before calling.
            Dim vedlMJ As Data.tMjPV = uow.FindObject(Of Data.tMjPV)(CriteriaOperator.Parse("Katalog.Oid = ? And MJ.Kod = ? And ReferencnaMJ.Kod = ? And Typ = ?", katalog.Oid, MJ.Kod, refMJ.Kod, Typ))

            If vedlMJ Is Nothing Then
                vedlMJ = VytvorVedlMJ(MJ, refMJ, konstanta, Typ, uow)
            Else
                vedlMJ.Konstanta = konstanta
            End If

            Return vedlMJ
        End Function

        ''' <summary>
        ''' Builds an unsaved secondary unit without setting Katalog; the caller links it to the
        ''' card.
        ''' </summary>
        Private Function VytvorVedlMJ(MJ As Data.tMJ, refMJ As Data.tMJ, konstanta As Decimal, Typ As eTypMJ, uow As Data.UnitOfWorkEcoSun) As Data.tMjPV
            Dim vedlMJ As New Data.tMjPV(uow)
            vedlMJ.MJ = MJ
            vedlMJ.ReferencnaMJ = refMJ
            vedlMJ.Konstanta = konstanta
            vedlMJ.Typ = Typ
            Return vedlMJ
        End Function

        ''' <summary>
        ''' Unit codes are looked up by Kod and created on demand, so any code in the sheet becomes
        ''' a unit record.
        ''' </summary>
        Private Function DajMJ(kod As String, uow As Data.UnitOfWorkEcoSun) As Data.tMJ
            Dim MJ As Data.tMJ = uow.FindObject(Of Data.tMJ)(CriteriaOperator.Parse("Kod = ?", kod))
            If MJ Is Nothing Then
                MJ = VytvorMJ(kod, uow)
            End If
            Return MJ
        End Function

        Private Function VytvorMJ(kod As String, uow As Data.UnitOfWorkEcoSun) As Data.tMJ
            Dim MJ As New Data.tMJ(uow)
            MJ.Kod = kod
            Return MJ
        End Function

        ''' <summary>
        ''' The property to search on is spliced into the criteria text from stlpec, and any
        ''' exception, such as an unknown property, returns Nothing, just like no match.
        ''' </summary>
        Private Function DajOrganizaciu(stlpec As String, hodnota As Object, uow As UnitOfWorkEcoSun) As tOrganizacia
            Dim organizacia As tOrganizacia
            Dim zakaznik As tOrganizacia = Nothing

            Try
                organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{stlpec} = ?", hodnota))
            Catch ex As Exception
                organizacia = Nothing
            End Try
            Return organizacia

        End Function

        ''' <summary>
        ''' Partner groups are matched on SkupOd and created with that value when none is found.
        ''' </summary>
        Private Function DajSkupinuOP(hodnota As String, uow As UnitOfWorkEcoSun) As tSkupinaPartnerov
            Dim uoSkOP As tSkupinaPartnerov

            uoSkOP = uow.FindObject(Of tSkupinaPartnerov)(CriteriaOperator.Parse("SkupOd = ?", hodnota))
            If uoSkOP Is Nothing Then
                uoSkOP = VytvorSkupinuOP(hodnota, uow)
            End If
            Return uoSkOP
        End Function

        Private Function VytvorSkupinuOP(hodnota As String, uow As UnitOfWorkEcoSun) As tSkupinaPartnerov
            Dim uoSkOP As New tSkupinaPartnerov(uow)
            uoSkOP.SkupOd = hodnota

            Return uoSkOP
        End Function

        ''' <summary>
        ''' Goods groups are matched by Skupina name and created when missing, so callers always get
        ''' a group back.
        ''' </summary>
        Private Function DajTovarSkupinu(skupina As String, uow As UnitOfWorkEcoSun) As tKartaSkupina
            Dim uoTovarSkupina As tKartaSkupina
            uoTovarSkupina = uow.FindObject(Of tKartaSkupina)(CriteriaOperator.Parse("Skupina = ?", skupina))
            If uoTovarSkupina Is Nothing Then
                uoTovarSkupina = VytvorTovarSkupinu(skupina, uow)
            End If
            Return uoTovarSkupina
        End Function

        Private Function VytvorTovarSkupinu(skupina As String, uow As UnitOfWorkEcoSun) As tKartaSkupina
            Dim tovarSkupina As New tKartaSkupina(uow)
            tovarSkupina.Skupina = skupina

            Return tovarSkupina
        End Function

        ''' <summary>
        ''' Looks up a country by its Skratka2 code without creating one; an unknown code returns
        ''' Nothing.
        ''' </summary>
        Private Shared Function DajKrajinaPovodu(krajinaPovodu As String, uow As UnitOfWorkEcoSun) As tStat
            Return uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2 = ?", krajinaPovodu))
        End Function
#End Region
    End Class
End Namespace
