' Updates payroll master data from values read out of Excel. ZakladnaMzdovaPolozka gives an
' employment relationship a new wage item and closes the item with the same code that is still
' open. XlsImportRodina reads a sheet whose column letters and row range come from the xDoc
' configuration. For each row it finds the employee and creates or updates a tPamRodina record,
' then adds it to that employee's Rodina collection. All rows share one UnitOfWorkEcoSun, so
' nothing is saved until the single CommitChanges after the loop.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Globalization
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel

#Region "Import PAM"

#Region "Import zo zalohy"

    ''' <summary>
    ''' Closes the open tPamMzdove item for this employment and code, then adds a new one, so each
    ''' code has at most one open-ended item per relationship; an empty code does nothing, and the
    ''' ByRef arguments are never reassigned.
    ''' </summary>
    Private Sub ZakladnaMzdovaPolozka(ByRef in_uow As UnitOfWorkEcoSun, in_KodPolozky As String, in_Ciastka As String, ByRef in_PlatnostOd As String, ByRef in_PlatnostDo As String, ByRef in_PracPomer As tPamPracovnyPomer)
        If String.IsNullOrEmpty(in_KodPolozky) Then
            Exit Sub
        End If

        ' Open means PlatnostDo is null; the search is limited to this relationship's Oid and to
        ' the item definition with the given Kod.
        Dim v_PamMzdove As tPamMzdove = in_uow.FindObject(Of tPamMzdove)(CriteriaOperator.Parse($"{NameOf(tPamMzdove.PamPracovnyPomer)}.Oid=? And {NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=? And IsNull({NameOf(tPamMzdove.PlatnostDo)})", in_PracPomer.Oid, in_KodPolozky))
        ' Parsed with Slovak culture (day.month.year); an empty or unparseable string throws
        ' before any object has been changed.
        Dim v_DatumOd As Date = Date.Parse(in_PlatnostOd, CultureInfo.CreateSpecificCulture("sk-SK"))

        If v_PamMzdove IsNot Nothing Then
            ' The old item ends the day before the new one starts: a new start on the 1st of a
            ' month closes the previous item on the last day of the prior month.
            v_PamMzdove.PlatnostDo = v_DatumOd.AddDays(-1)
        End If

        ' The old item is still closed when this returns Nothing; in that case no replacement item
        ' is created.
        Dim v_MzdovaPolozkaDefinicia As tDefiniciaMzdovaPolozka = VytvorAktualnuDefiniciuMzdovejPolozky(in_KodPolozky, in_uow)

        If v_MzdovaPolozkaDefinicia IsNot Nothing Then
            v_PamMzdove = New tPamMzdove(in_uow)
            v_PamMzdove.PamPracovnyPomer = in_PracPomer
            v_PamMzdove.MzdovaPolozka = v_MzdovaPolozkaDefinicia
            v_PamMzdove.PlatnostOd = v_DatumOd
            v_PamMzdove.Ciastka = GetCDec(in_Ciastka)

            ' Without an end date the new item stays open, so a later call with the same code will
            ' close it.
            If Not String.IsNullOrEmpty(in_PlatnostDo) Then
                Dim v_DatumDo As Date = Date.Parse(in_PlatnostDo, CultureInfo.CreateSpecificCulture("sk-SK"))
                v_PamMzdove.PlatnostDo = v_DatumDo
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Imports family members from the chosen workbook only when Otazocka returns True, logging the
    ''' outcome and showing the log at the end.
    ''' </summary>
    Private Sub XlsImportRodina(openFileDialog As OpenFileDialog)

        If Otazocka(openFileDialog, "RodinnyPrislusnik") Then
            PripravLogSubor()
            Dim v_Pocetzaznamov As Integer = 0
            Dim v_oBase As String = "ImportXLS/RodinnyPrislusnik/"
            Dim v_oBaseStlpce As String = $"{v_oBase}Stlpce/"

            ' Stops when SetSheet fails; the log prepared above is then neither finished nor
            ' shown.
            If SetSheet(openFileDialog, v_oBase, False) = False Then
                Exit Sub
            End If

            ' Rows PrvyRiadokDat through PrvyRiadokDat + MaxPocetZaznamov - 1 are scanned; with 2
            ' and 100 that is rows 2 to 101, and empty rows are simply skipped.
            Dim MaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, v_oBase, NameOf(MaxPocetZaznamov)))
            Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, v_oBase, NameOf(PrvyRiadokDat)))
            ' One unit of work covers every row; an exception in any row, such as a bad date,
            ' escapes before CommitChanges, so no row is saved.
            Dim v_uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)

            v_uow.WriteLog = False

            AplikaciaWin.SplashInit(MaxPocetZaznamov, "Import dát z Excelu", "ZamestnanciPam", String.Empty, True, False)

            Dim rcZamestnanec As String = GetNodeValue(xDoc, v_oBaseStlpce, " RCZamestnanec")
            Dim TypOsoby As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(TypOsoby))
            Dim Meno As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(Meno))
            Dim Priezvisko As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(Priezvisko))
            Dim Rodnecislo As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(Rodnecislo))
            Dim DatumNarodenia As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(DatumNarodenia))
            Dim DanovyBonus As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(DanovyBonus))
            Dim BonusOd As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(BonusOd))
            Dim BonusDo As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(BonusDo))
            Dim Titul As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(Titul))
            Dim TitulZaMenom As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(TitulZaMenom))
            Dim VyzivovanaOsoba As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(VyzivovanaOsoba))
            Dim RodnePriezvisko As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(RodnePriezvisko))
            Dim ZdravotnePostihnutie As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(ZdravotnePostihnutie))
            Dim CisloPP As String = GetNodeValue(xDoc, v_oBaseStlpce, NameOf(CisloPP))

            Dim v_RCZamestnanec As String
            Dim v_cisloPPRodica As String
            Dim v_TypOsoby As String
            Dim v_Meno As String
            Dim v_Priezvisko As String
            Dim v_RodneCislo As String
            Dim v_DatumNarodenia As String
            Dim v_DanovyBonus As String
            Dim v_BonusOd As String
            Dim v_BonusDo As String
            Dim v_Titul As String
            Dim v_TitulZa As String
            Dim v_VyzivovanaOsoba As String
            Dim v_RodnePriezvisko As String
            Dim v_ZdravotnePostihnutie As String
            Dim v_TituPred As tTitul = Nothing
            Dim v_TitZa As tTitulZa = Nothing

            ' Each cell is read by row index and the configured column for that field.
            For i As Integer = PrvyRiadokDat To MaxPocetZaznamov + PrvyRiadokDat - 1
                v_RCZamestnanec = GetCellValue(sheet, i, rcZamestnanec)
                v_cisloPPRodica = GetCellValue(sheet, i, CisloPP)
                v_TypOsoby = GetCellValue(sheet, i, TypOsoby)
                v_Meno = GetCellValue(sheet, i, Meno)
                v_Priezvisko = GetCellValue(sheet, i, Priezvisko)
                v_RodneCislo = GetCellValue(sheet, i, Rodnecislo)
                v_DatumNarodenia = GetCellValue(sheet, i, DatumNarodenia)
                v_DanovyBonus = GetCellValue(sheet, i, DanovyBonus)
                v_BonusOd = GetCellValue(sheet, i, BonusOd)
                v_BonusDo = GetCellValue(sheet, i, BonusDo)
                v_Titul = GetCellValue(sheet, i, Titul)
                v_TitulZa = GetCellValue(sheet, i, TitulZaMenom)
                v_VyzivovanaOsoba = GetCellValue(sheet, i, VyzivovanaOsoba)
                v_RodnePriezvisko = GetCellValue(sheet, i, RodnePriezvisko)
                v_ZdravotnePostihnutie = GetCellValue(sheet, i, ZdravotnePostihnutie)

                ' The family member's own birth number is required, because it is the key used to
                ' find or create the record.
                If String.IsNullOrEmpty(v_RodneCislo) Then
                    Continue For
                End If

                ' Normalised by Retazce.IbaCisla so the same form is used both for the lookup and
                ' when a new record is stored.
                v_RodneCislo = Retazce.IbaCisla(v_RodneCislo)

                Dim v_Zamestnanec As tPamKmen = Nothing
                Dim v_PamRodina As tPamRodina
                Dim v_pamPracPomer As tPamPracovnyPomer

                ' The employee's birth number column wins; only when it is empty is the employer
                ' found through the employment number (Cislo) of a tPamPracovnyPomer.
                If String.IsNullOrEmpty(v_RCZamestnanec) Then
                    If String.IsNullOrEmpty(v_cisloPPRodica) Then
                        Continue For
                    End If
                    v_pamPracPomer = v_uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", v_cisloPPRodica.ToInteger))
                    If v_pamPracPomer Is Nothing Then
                        Continue For
                    Else
                        v_Zamestnanec = v_pamPracPomer.Zamestnanec
                    End If

                Else
                    ' Here the employee cell value is compared as read, without the normalisation
                    ' applied to the family member's number.
                    v_Zamestnanec = v_uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", v_RCZamestnanec))
                End If

                ' Rows whose employee cannot be found create nothing and are not counted.
                If v_Zamestnanec Is Nothing Then
                    Continue For
                End If

                AplikaciaWin.SplashUpdate($"Pracovný pomer: {v_RCZamestnanec}", String.Empty, i, False)

                ' The existing record is matched only by the family member's birth number, so a
                ' re-import updates that record instead of duplicating it.
                v_PamRodina = v_uow.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(v_PamRodina.RodneCislo)}=?", v_RodneCislo))
                If v_PamRodina Is Nothing Then
                    v_PamRodina = New tPamRodina(v_uow) With {
                        .RodneCislo = v_RodneCislo
                        }
                End If


                If Not String.IsNullOrEmpty(v_TypOsoby) Then
                    ' Compared in upper case, so "syn" matches; an unlisted value leaves TypOsoby
                    ' unchanged (the existing or default value).
                    Select Case UCase(v_TypOsoby)
                        Case "DIETA", "DIEŤA", "10", "D", "DCÉRA", "DCERA", "SYN"
                            v_PamRodina.TypOsoby = enumTypOsoby.Dieta
                        Case "MANZEL", "MANŽELKA", "MANZEL/MANZELKA", "MANŽEL/MANŽELKA", "20", "M"
                            v_PamRodina.TypOsoby = enumTypOsoby.ManzelONo
                        Case "DRUH", "DRUZKA", "DRUŽKA", "DRUH/DRUŽKA", "DRUH/DRUZKA", "30", "DR"
                            v_PamRodina.TypOsoby = enumTypOsoby.Druh
                    End Select
                Else
                    ' An empty type cell sets Dieta, even on an existing record.
                    v_PamRodina.TypOsoby = enumTypOsoby.Dieta
                End If

                If Not String.IsNullOrEmpty(v_Meno) Then
                    Dim v_MenoSplit As String() = v_Meno.Split(" "c)

                    ' With several words only the first is kept as Meno.
                    If v_MenoSplit.Count > 1 Then
                        v_PamRodina.Meno = v_MenoSplit(0)
                    Else
                        v_PamRodina.Meno = v_Meno
                    End If
                End If

                If Not String.IsNullOrEmpty(v_Priezvisko) Then
                    Dim v_PriezviskoSplit As String() = v_Priezvisko.Split(" "c)

                    ' With several words the second word is kept as Priezvisko, e.g. "Jana Nová"
                    ' stores "Nová"; any further words are dropped.
                    If v_PriezviskoSplit.Count > 1 Then
                        v_PamRodina.Priezvisko = v_PriezviskoSplit(1)
                    Else
                        v_PamRodina.Priezvisko = v_Priezvisko
                    End If
                End If

                If Not String.IsNullOrEmpty(v_DatumNarodenia) Then
                    If Not String.IsNullOrEmpty(v_DatumNarodenia) Then
                        ' Values without a dot must be exactly eight characters: first four year,
                        ' next two month, last two day; any other length leaves DatumNarodenia
                        ' untouched.
                        If Not v_DatumNarodenia.Contains(".") Then
                            If v_DatumNarodenia.Length = 8 Then
                                v_PamRodina.DatumNarodenia = New Date(v_DatumNarodenia.Substring(0, 4).ToInteger, v_DatumNarodenia.Substring(4, 2).ToInteger, v_DatumNarodenia.Substring(6, 2).ToInteger)
                            End If

                        Else
                            v_PamRodina.DatumNarodenia = Date.Parse(v_DatumNarodenia, CultureInfo.CreateSpecificCulture("sk-SK"))
                        End If
                    End If
                End If

                If Not String.IsNullOrEmpty(v_DanovyBonus) Then
                    ' Values are compared exactly as read, without UCase; anything not listed,
                    ' including lowercase variants, yields False.
                    Select Case v_DanovyBonus
                        Case "FALSE", "0", "N"
                            v_PamRodina.DanovyBonus = False
                        Case "TRUE", "1", "A", "ÁNO", "ANO", "B"
                            v_PamRodina.DanovyBonus = True
                        Case Else
                            v_PamRodina.DanovyBonus = False
                    End Select
                Else
                    v_PamRodina.DanovyBonus = False
                End If

                If Not String.IsNullOrEmpty(v_BonusOd) Then
                    v_PamRodina.BonusOd = Date.Parse(v_BonusOd, CultureInfo.CreateSpecificCulture("sk-SK"))
                End If

                ' An unset BonusOd still holds the default Date value; a bonus without a start
                ' date then begins on the first day of the application's current year
                ' (ROT.AppRok.Rok) and month (ROT.Obdobie).
                If v_PamRodina.DanovyBonus AndAlso v_PamRodina.BonusOd = Nothing Then
                    v_PamRodina.BonusOd = New Date(v_uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger, v_uow.AplikaciaDataEcoSun.ROT.Obdobie, 1)
                End If

                If Not String.IsNullOrEmpty(v_BonusDo) Then
                    v_PamRodina.BonusDo = Date.Parse(v_BonusDo, CultureInfo.CreateSpecificCulture("sk-SK"))
                End If

                ' titul
                '----------------
                v_Titul = GetCellValue(sheet, i, Titul)
                v_TitulZa = GetCellValue(sheet, i, TitulZaMenom)

                If Not String.IsNullOrEmpty(v_Titul) Then
                    ' Titles are looked up by exact text; an unknown title leaves the record's
                    ' current title unchanged.
                    v_TituPred = v_uow.FindObject(Of tTitul)(CriteriaOperator.Parse($"{NameOf(tTitul.Titul)}=?", v_Titul))
                    If v_TituPred IsNot Nothing Then
                        v_PamRodina.TitulPred = v_TituPred
                    End If
                End If

                If Not String.IsNullOrEmpty(v_TitulZa) Then
                    v_TitZa = v_uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse($"{NameOf(tTitulZa.TitulZa)}=?", v_TitulZa))
                    If v_TitZa IsNot Nothing Then
                        v_PamRodina.TitulZa = v_TitZa
                    End If
                End If

                If Not String.IsNullOrEmpty(v_VyzivovanaOsoba) Then
                    ' Unlike the other flags, any non-empty unlisted value here means True.
                    Select Case UCase(v_VyzivovanaOsoba)
                        Case "FALSE", "0", "N"
                            v_PamRodina.VyzivovanaOsoba = False
                        Case "TRUE", "1", "A"
                            v_PamRodina.VyzivovanaOsoba = True
                        Case Else
                            ' ked je vyplnena vyzivovana osoba tak vzdi aptriu mi len v pripade, ze nie je dana ako priznanie
                            v_PamRodina.VyzivovanaOsoba = True
                    End Select
                Else
                    ' ak nie je dana, potom ci ide o danovy priznaek, ak ano, tak automaticky dostava aj vyvocu vyzivovaciu, inak nie
                    If v_PamRodina.DanovyBonus Then
                        v_PamRodina.VyzivovanaOsoba = True
                    Else
                        v_PamRodina.VyzivovanaOsoba = False
                    End If
                End If

                If Not String.IsNullOrEmpty(v_ZdravotnePostihnutie) Then
                    ' An empty or unlisted value clears the flag, even on an existing record.
                    Select Case UCase(v_ZdravotnePostihnutie)
                        Case "FALSE", "0", "N"
                            v_PamRodina.ZdravotnePostihnutie = False
                        Case "TRUE", "1", "A"
                            v_PamRodina.ZdravotnePostihnutie = True
                        Case Else
                            v_PamRodina.ZdravotnePostihnutie = False
                    End Select
                Else
                    v_PamRodina.ZdravotnePostihnutie = False
                End If

                ' An empty cell keeps any existing RodnePriezvisko.
                If Not String.IsNullOrEmpty(v_RodnePriezvisko) Then
                    v_PamRodina.RodnePriezvisko = v_RodnePriezvisko
                End If

                ' New and existing records alike are added to the employee's collection.
                v_Zamestnanec.Rodina.Add(v_PamRodina)

                ' Counts only rows that reached this point, which is the number passed to the log.
                v_Pocetzaznamov += 1
            Next

            ' Saves every created and changed object from all rows together.
            v_uow.CommitChanges()

            ' Finishes the log with the number of imported rows; the log is then displayed to the
            ' user.
            KoniecLogSubor(v_Pocetzaznamov, False)

            ukazLogovySubor()
        End If
    End Sub

#End Region
End Class
End Namespace
