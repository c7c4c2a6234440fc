' Imports completed inspection records from an Excel sheet into the inspection data, one sheet row
' per inspection. The method reads its row range and column mapping from the xDoc configuration
' under "ImportXLS/Prehliadka/". For each row it finds the device by evidence number and resolves
' or creates the inspection type and the person who performed it. It then finds an existing
' inspection or creates one, fills in its state, defects and report, and commits the row. Option
' Compare Text makes every `=` comparison and every `Select Case` in the file case-insensitive, so
' "op" and "OP" match the same branch; `String.Equals`, `StartsWith` and `Contains` are not
' affected.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Reads the sheet row by row from the configured first data row and skips rows that lack an
    ''' evidence number, a known device, an inspection type or an actual date. Rows whose device is
    ''' missing at the end are collected in sErrors, which is written to
    ''' "LogXlsNeimportovanePrehliadky.txt".
    ''' </summary>
    Private Sub ImportXlsPrehliadka(openFileDialog As OpenFileDialog)
        PripravLogSubor()
        Dim lCelkovyPocetRiadkov As Integer = 0

        ' All configuration keys sit under this section, and the column identifiers sit under its
        ' "Stlpce/" subsection; GetCellValue uses them together with the row index.
        Dim sSekciaCesty As String = "ImportXLS/Prehliadka/"
        Dim sSekciaStlpce As String = String.Format("{0}Stlpce/", sSekciaCesty)

        ' If SetSheet returns False, nothing is imported and no splash, error file or final
        ' message is produced.
        If Not Me.SetSheet(openFileDialog, sSekciaCesty, False) Then
            Exit Sub
        End If

        Dim lMaxPocetZaznamov As Integer = CInt(Me.GetNodeValue(xDoc, sSekciaCesty, "MaxPocetZaznamov"))
        Dim lPrvyRiadokDat As Integer = CInt(Me.GetNodeValue(xDoc, sSekciaCesty, "PrvyRiadokDat"))
        ' MaxPocetZaznamov works as the last sheet row, and this turns it into a row count. For
        ' example, MaxPocetZaznamov 500 and PrvyRiadokDat 3 give 498, and the loop at 83 then runs
        ' over rows 3 to 500.
        lMaxPocetZaznamov = lMaxPocetZaznamov - (lPrvyRiadokDat - 1)

        Dim sStlpecEvidencneCislo As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "EvidencneCislo")
        Dim sStlpecPlanovanyTermin As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "PlanovanyTermin")
        Dim sStlpecZodpovedny As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "Zodpovedny")
        Dim sStlpecDruhPrehliadky As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "DruhPrehliadky")
        Dim sStlpecVykonavatelPrehliadky As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "VykonavatelPrehliadky")
        Dim sStlpecPopisPrehliadky As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "PopisPrehliadky")

        Dim sStlpecSkutocnyTermin As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "SkutocnyTermin")
        Dim sStlpecReviznyTechnik As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "ReviznyTechnik")
        Dim sStlpecPritomnyNaPrehliadke As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "PritomnyNaPrehliadke")
        Dim sStlpecStavZariadenia As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "StavZariadenia")
        Dim sStlpecNedostatky As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "Nedostatky")
        Dim sStlpecPopisStavu As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "PopisStavu")
        Dim sStlpecReviznaSprava As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "ReviznaSprava")
        Dim sStlpecDruhZariadenia As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "DruhZariadenia")

        Dim sStlpecPoznamka As String = Me.GetNodeValue(xDoc, sSekciaStlpce, "Poznamka")

        Dim druhVtz As EnumDruhVTZ
        Dim sEvCislo, sDruhPrehliadky, nazovPrehliadky As String
        Dim druhPrehliadky As ObneDor.EcoSun.Data.tDruhPrehliadky
        Dim datumPlanTemp As String
        Dim datumPlan As DateTime
        Dim datum As DateTime
        Dim sZodpovedny, sMeno, sPriezvisko, loginMeno As String
        Dim uzivatel As tUzivatel = Nothing
        Dim osoba As ObneDor.EcoSun.Data.tOsoba = Nothing
        Dim sEvidencie As String = String.Empty
        Dim sTextyNedostatkov As String
        Dim nedostatok As ObneDor.EcoSun.Data.tNedostatok
        Dim druhNedostatku As ObneDor.EcoSun.Data.tDruhNedostatku
        Dim sReviznaSprava As String = String.Empty

        Dim xpcDruhNedostatku As XPCollectionSun
        Dim kategoria As ObneDor.EcoSun.Data.tCisKategoriaReviznejSpravy
        Dim vTextyNedostatkov() As String = Nothing
        Dim prehliadka As ObneDor.EcoSun.Data.tPrehliadka = Nothing
        Dim zariadenie As tZariadenie
        Dim skupina As tUzivatelSkupina
        Dim prejdenaNovaPrehliadka As Boolean = False
        Dim definiciaPrehliadky As ObneDor.EcoSun.Data.tDefiniciaPrehliadky = Nothing
        Dim sStavKontrolySpravnosti As Boolean = True
        Dim lPocetImportZaznamov As Integer = 0
        Dim sPoznamka As String

        ' One unit of work serves the whole import, but it is committed at the end of each
        ' successful row. Rows that were already committed stay saved if a later row throws.
        Dim session As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaData)
        session.WriteLog = True

        Dim sErrors As New Text.StringBuilder()
        AplikaciaWin.SplashInit(lMaxPocetZaznamov, ml_string(2308, "Import dát z Excelu"), "Prehliadky", String.Empty, True, False)
        For lStlpec7 As Integer = lPrvyRiadokDat To lMaxPocetZaznamov + lPrvyRiadokDat - 1
            ' Rows without an evidence number, or whose number matches no tZariadenie, are skipped
            ' without any entry in sErrors.
            sEvCislo = Me.GetCellValue(sheet, lStlpec7, sStlpecEvidencneCislo) : If String.IsNullOrEmpty(sEvCislo) Then Continue For
            zariadenie = session.FindObject(Of tZariadenie)(CriteriaOperator.Parse(String.Format("{0}=?", "EvidencneCislo"), sEvCislo))
            If zariadenie Is Nothing Then Continue For

            druhVtz = Me.GetDruhVTZ(zariadenie)

            ' These variables are declared outside the loop, so they are reset here to keep a
            ' previous row's inspection type and code prefix from carrying over.
            druhPrehliadky = Nothing
            sEvidencie = String.Empty
            ' With no inspection-type column configured, only calibration devices are imported.
            ' They get the fixed type "Pravidelná kalibrácia" and the "KZ" prefix for new
            ' defect-type codes (see 354). Every other device kind is skipped.
            If String.IsNullOrEmpty(sStlpecDruhPrehliadky) Then
                If druhVtz = EnumDruhVTZ.Kalibrácia Then
                    druhPrehliadky = session.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "DruhVtz", "Nazov"), EnumDruhVTZ.Kalibrácia, "Pravidelná kalibrácia"))
                    sEvidencie = "KZ"
                Else
                    Continue For
                End If
            Else
                sDruhPrehliadky = Me.GetCellValue(sheet, lStlpec7, sStlpecDruhPrehliadky)
                If String.IsNullOrEmpty(sDruhPrehliadky) Then Continue For
                AplikaciaWin.SplashUpdate(String.Format("Evidenčné číslo: {0}, prehliadka : {1}", sEvCislo, sDruhPrehliadky), String.Empty, lStlpec7, False)
                sDruhPrehliadky = sDruhPrehliadky.Trim()
                ' Maps the sheet abbreviation to a full type name. Matching is case-insensitive,
                ' and any unknown abbreviation falls back to "Odborná prehliadka". Similar
                ' spellings can land in different branches: "OP+manom." gives "Odborná
                ' prehliadka", while "OP+man" and "OP+MAN." give "Vonkajšia prehliadka".
                Select Case sDruhPrehliadky
                    Case "OP", "OPOS", "OP ZZ", "OP PZ", "OP+manom." : nazovPrehliadky = "Odborná prehliadka"
                    Case "OS", "OSZZ", "OS ZZ" : nazovPrehliadky = "Odborná skúška"
                    Case "US", "ÚS" : nazovPrehliadky = "Opakovaná úradná skúška"
                    Case "CT" : nazovPrehliadky = "Certifikácia"
                    Case "VoP", "OP+man", "OP+MAN.", "VP+man." : nazovPrehliadky = "Vonkajšia prehliadka"
                    Case "VnP", "VR" : nazovPrehliadky = "Vnútorná prehliadka"
                    Case "TS" : nazovPrehliadky = "Tlaková skúška"
                    Case "OP EZ" : nazovPrehliadky = "Odborná prehliadka elektrického zariadenia"
                    Case "OS EZ" : nazovPrehliadky = "Odborná skúška elektrického zariadenia"
                    Case "PS" : nazovPrehliadky = "Preberacia skúška"
                    Case "S" : nazovPrehliadky = "Servis zariadenia"
                    Case "OPK" : nazovPrehliadky = "Odborná prehliadka kotolne"
                    Case "PR" : nazovPrehliadky = "Prevádzková revízia"
                    Case "K" : nazovPrehliadky = "Kalibrácia"
                    Case "KZ" : nazovPrehliadky = "Kontrola zariadenia"
                    Case "M" : nazovPrehliadky = "Mazanie"
                    Case "MS" : nazovPrehliadky = "Montážna skúška"
                    Case Else : nazovPrehliadky = "Odborná prehliadka"
                End Select

                ' The type is looked up by device kind and name. If it is missing it is created
                ' and saved, so every non-empty abbreviation yields a type; it is committed with
                ' the row at 400.
                druhPrehliadky = session.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?", "DruhVtz", "Nazov"), druhVtz, nazovPrehliadky))
                If druhPrehliadky Is Nothing Then
                    druhPrehliadky = New tDruhPrehliadky(session)
                    druhPrehliadky.Nazov = nazovPrehliadky
                    druhPrehliadky.DruhVtz = druhVtz
                    druhPrehliadky.Save()
                End If

            End If
            ' Reached only from the calibration branch, when no "Pravidelná kalibrácia" type
            ' exists for calibration devices.
            If druhPrehliadky Is Nothing Then Continue For

            Dim sDatumSkutocnehoTerminu As String = Me.GetCellValue(sheet, lStlpec7, sStlpecSkutocnyTermin)
            If Not String.IsNullOrEmpty(sDatumSkutocnehoTerminu) Then
                ' Parsed with Slovak culture, so day comes before month. Text that cannot be
                ' parsed throws and stops the whole import; rows committed earlier remain.
                datum = DateTime.Parse(sDatumSkutocnehoTerminu, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            Else
                ' Assigning Nothing to a DateTime gives DateTime.MinValue, which the next line
                ' tests, so rows without an actual date are skipped.
                datum = Nothing
            End If

            If datum = Nothing Then Continue For

            datumPlanTemp = Me.GetCellValue(sheet, lStlpec7, sStlpecPlanovanyTermin)
            If Not String.IsNullOrEmpty(datumPlanTemp) Then
                datumPlan = DateTime.Parse(datumPlanTemp, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            Else
                ' When no planned date is given, the actual date is used as the planned date.
                datumPlan = datum
            End If

            AplikaciaWin.SplashUpdate("Import prehliadky", String.Format("Evidenčné číslo: {0}", sEvCislo), lStlpec7, False)

            ' The person who performed the inspection is read from the ReviznyTechnik column.
            sZodpovedny = Me.GetCellValue(sheet, lStlpec7, sStlpecReviznyTechnik)

            ' Reset per row so that a row without a person does not inherit the previous row's
            ' user or person.
            uzivatel = Nothing
            osoba = Nothing

            If Not String.IsNullOrEmpty(sZodpovedny) Then
                ' The global setting decides whether the performer is stored as an application
                ' user (tUzivatel, set in Vykonal) or as a plain person record (tOsoba, set in
                ' VykonalOsoba). Only one of the two is filled per row.
                If session.AplikaciaDataEcoSun.Nastavenia.Global.SposobVykonavaniaPrehliadok = enumSposobVykonavaniaPrehliadok.VykonajuPrihlaseniPouzivatelia Then
                    If String.IsNullOrEmpty(sZodpovedny) Then
                        uzivatel = session.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=?", "LoginMeno"), "Systém"))
                    ElseIf sZodpovedny = "T.I." Or sZodpovedny = "TI" Or sZodpovedny = "TISR" Then
                        uzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(session)
                    Else
                        ' A leading "T." abbreviation is replaced by a fixed first name before the
                        ' name is split.
                        If sZodpovedny.StartsWith("T.") Then sZodpovedny = "Teodor " + sZodpovedny.Substring(2)

                        sZodpovedny = sZodpovedny.Trim()
                        ' The text is split at the first space into first name and surname. For
                        ' example, "Ab Cd Ef" gives Meno "Ab" and Priezvisko "Cd Ef"; text without
                        ' a space is treated as a surname alone.
                        If sZodpovedny.Contains(" ") Then
                            sMeno = sZodpovedny.Substring(0, (sZodpovedny.IndexOf(" "c)))
                            sPriezvisko = sZodpovedny.Substring(sZodpovedny.IndexOf(" "c) + 1)
                            uzivatel = session.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", sMeno, sPriezvisko))
                        Else
                            sMeno = String.Empty
                            sPriezvisko = sZodpovedny
                            uzivatel = session.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Priezvisko = ?", sPriezvisko))
                        End If

                        ' An unknown user is created. The login is the first letter of the first
                        ' name plus the surname, with diacritics removed and lowercased; for
                        ' example, "Ab Cd" gives "acd", and a surname alone is used as is. No
                        ' other user attributes are set here.
                        If uzivatel Is Nothing Then
                            uzivatel = New tUzivatel(session)
                            If String.IsNullOrEmpty(sMeno) Then
                                loginMeno = sPriezvisko
                            Else
                                loginMeno = sMeno.Substring(0, 1) & sPriezvisko
                            End If
                            loginMeno = Retazce.RemoveDiacritics(loginMeno)
                            loginMeno = LCase(loginMeno)

                            uzivatel.LoginMeno = loginMeno
                            uzivatel.Meno = sMeno
                            uzivatel.Priezvisko = sPriezvisko
                            uzivatel.Save()
                        End If
                    End If
                Else
                    ' Same first-space split as for users, but the lookup is against tOsoba
                    ' records. A missing person is created with just first name and surname.
                    sZodpovedny = sZodpovedny.Trim()
                    If sZodpovedny.Contains(" ") Then
                        sMeno = sZodpovedny.Substring(0, (sZodpovedny.IndexOf(" "c)))
                        sPriezvisko = sZodpovedny.Substring(sZodpovedny.IndexOf(" "c) + 1)
                        osoba = session.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Meno", "Priezvisko"), sMeno, sPriezvisko))
                    Else
                        sMeno = String.Empty
                        sPriezvisko = sZodpovedny
                        osoba = session.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=?", "Priezvisko"), sPriezvisko))
                    End If

                    If osoba Is Nothing Then
                        osoba = New tOsoba(session)
                        osoba.Meno = sMeno
                        osoba.Priezvisko = sPriezvisko
                        osoba.Save()
                    End If

                End If
            End If

            sPoznamka = Me.GetCellValue(sheet, lStlpec7, sStlpecPoznamka)

            ' The note is passed through RemoveXtraSpaces and trimmed. An empty cell becomes
            ' Nothing, so the assignment at 332 clears any previous note on an existing
            ' inspection.
            If Not String.IsNullOrEmpty(sPoznamka) Then
                sPoznamka = Retazce.RemoveXtraSpaces(sPoznamka)
                sPoznamka = sPoznamka.Trim()
            Else
                sPoznamka = Nothing
            End If
            Dim stavZariadenia As String = Me.GetCellValue(sheet, lStlpec7, sStlpecStavZariadenia)
            If Not String.IsNullOrEmpty(stavZariadenia) Then
                stavZariadenia = Retazce.RemoveXtraSpaces(stavZariadenia)
                stavZariadenia = stavZariadenia.Trim()
            Else
                ' Default state for an empty cell: exactly tVtzZariadenieKalibracia devices get
                ' "Kalibrované", and all others get "OK". GetType Is compares exact types, so
                ' subclasses take the "OK" branch.
                If zariadenie.GetType() Is GetType(tVtzZariadenieKalibracia) Then
                    stavZariadenia = "Kalibrované"
                Else
                    stavZariadenia = "OK"
                End If
            End If
            sTextyNedostatkov = Me.GetCellValue(sheet, lStlpec7, sStlpecNedostatky)
            sReviznaSprava = Me.GetCellValue(sheet, lStlpec7, sStlpecReviznaSprava)

            ' Truncated to the stored maximum length of EvidencneCislo so that the inspection
            ' lookups below compare against the value as the database holds it.
            sEvCislo = Left(sEvCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "EvidencneCislo", False))

            If datum <> Nothing Then
                ' Looks for a completed inspection with the same device kind, device evidence
                ' number, inspection type and actual date. A match is updated instead of
                ' duplicated, so re-importing the same sheet row reuses that inspection.
                prehliadka = session.FindObject(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}.{2}=? AND {3}=? AND {4}=1 AND {5} = ?", "DruhVtz", "Zariadenie", "EvidencneCislo", "DruhPrehliadky", "Dokoncene", "Datum"), druhVtz, sEvCislo, druhPrehliadky.Oid, datum))
            End If
            If prehliadka Is Nothing Then
                ' These cases always get a fresh inspection from VytvorNovuPrehliadku:
                ' certification, official retests of electrical devices and of pressure devices in
                ' group "B/b", electrical tests on lifting devices, and rows whose report column
                ' is exactly "Revízna správa" or "Passport TNS". `Equals` is case-sensitive even
                ' under Option Compare Text.
                If Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Certifikácia") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                ElseIf druhVtz = EnumDruhVTZ.Elektrické AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                ElseIf druhVtz = EnumDruhVTZ.Tlakové AndAlso zariadenie.Skupina.SkupinaKod = "B/b" AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                ElseIf druhVtz = EnumDruhVTZ.Zdvíhacie AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Odborná skúška elektrického zariadenia") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                ElseIf Not String.IsNullOrEmpty(sReviznaSprava) AndAlso sReviznaSprava.Equals("Revízna správa") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                ElseIf Not String.IsNullOrEmpty(sReviznaSprava) AndAlso sReviznaSprava.Equals("Passport TNS") Then
                    prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                Else

                    ' Other cases call PrehliadkaJedna for the device and then search again by the
                    ' same keys, this time without requiring Dokoncene. This lets an open
                    ' inspection for that date be taken over.
                    DatoveFunkcieVtz.PrehliadkaJedna(zariadenie, Nothing)
                    prehliadka = session.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Datum = ?", druhVtz, sEvCislo, druhPrehliadky.Oid, datum))
                End If
                ' Marks the inspection as not taken from a completed match, so reader-group access
                ' is assigned only to it (see 283).
                prejdenaNovaPrehliadka = True
            Else
                ' An existing inspection supplies its own device; if it has none, the row is
                ' skipped.
                zariadenie = prehliadka.Zariadenie
                If zariadenie Is Nothing Then Continue For
                prejdenaNovaPrehliadka = False
            End If
            If prehliadka Is Nothing Then
                ' Fallback when neither lookup produced an inspection, so from here on prehliadka
                ' is set.
                prehliadka = VytvorNovuPrehliadku(session, zariadenie, druhPrehliadky)
                prejdenaNovaPrehliadka = True
            End If

            If zariadenie Is Nothing Then
                sErrors.AppendLine("Neexistuje zariadenie k prehliadke (najskôr je potrebné pridať zariadenie), Evidenčné číslo = " & sEvCislo)
            Else
                ' Finds an inspection definition whose device column (named by VratMenoStlpca for
                ' the device kind) points at this device and whose type name matches. Its presence
                ' sets sStavKontrolySpravnosti, which gates the PrehliadkaJedna call at 386.
                definiciaPrehliadky = session.FindObject(Of ObneDor.EcoSun.Data.tDefiniciaPrehliadky)(CriteriaOperator.Parse(String.Format("({0} = ? )", DatoveFunkcieVtz.VratMenoStlpca(zariadenie.DruhVtz)) & " And Definicia.DruhPrehliadky.Nazov = ?", zariadenie, druhPrehliadky.Nazov))
                If definiciaPrehliadky Is Nothing Then
                    sStavKontrolySpravnosti = False
                Else
                    sStavKontrolySpravnosti = True
                End If

                If prejdenaNovaPrehliadka Then
                    skupina = Nothing
                    ' NadriadeneSkupiny is cleared before PridajSkupinyDoPristupovychPrav runs for
                    ' this inspection.
                    NadriadeneSkupiny = String.Empty

                    ' The first three characters of the evidence number select a reader group by
                    ' its LoginMeno; matching is case-insensitive. "EXI" also looks at the fourth
                    ' character, so numbers beginning "EXII" go to the Engine2 group and other
                    ' "EXI" numbers go to Engine1. Unmatched prefixes assign no group.
                    If sEvCislo.Length >= 3 Then
                        Dim stvrtePisemeEvCisla As String = sEvCislo.Substring(0, 3)
                        Select Case stvrtePisemeEvCisla
                            Case "SX-" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))
                            Case "BX-" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))
                            Case "PX-" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))
                            Case "AX-" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))
                            Case "VX-" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))
                            Case "EX-", "EX1" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                            Case "EX2" : skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                            Case "EXI"
                                If sEvCislo.Substring(0, 4) = "EXII" Then
                                    skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                                Else
                                    skupina = session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                                End If
                        End Select
                    End If
                    If Not skupina Is Nothing Then
                        PridajSkupinyDoPristupovychPrav(prehliadka, skupina)
                    End If
                End If

                prehliadka.DruhPrehliadky = druhPrehliadky
                ' The planned date always holds at least the actual date (see 149), and the actual
                ' date marks the inspection as completed.
                If datumPlan <> Nothing Then prehliadka.Termin = datumPlan
                If datum <> Nothing Then
                    prehliadka.Datum = datum
                    prehliadka.Dokoncene = True
                End If
                ' Both are written on every row, so the field for the other performer mode is
                ' cleared to Nothing.
                prehliadka.Vykonal = uzivatel
                prehliadka.VykonalOsoba = osoba

                ' State codes map case-insensitively: "OK" and "OK+N" pass, "NOK" fails, and "VYR"
                ' fails and marks the inspection as decommissioned. Any other text, including the
                ' default "Kalibrované", counts as passing.
                Select Case stavZariadenia
                    Case "OK", "OK+N" : prehliadka.VyhovujePrevadzke = True
                    Case "NOK" : prehliadka.VyhovujePrevadzke = False
                    Case "VYR"
                        prehliadka.VyhovujePrevadzke = False
                        prehliadka.Vyradene = True
                    Case Else : prehliadka.VyhovujePrevadzke = True
                End Select

                If Not String.IsNullOrEmpty(stavZariadenia) Then
                    ' Truncated to the maximum length of tStavZariadenia.Nazov before
                    ' GetStavZariadeniaByNazov resolves it to a state record.
                    stavZariadenia = Left(stavZariadenia, oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), "Nazov", False))
                    prehliadka.StavZariadenia = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(stavZariadenia, session, True)
                End If
                prehliadka.Poznamka = sPoznamka

                If Not String.IsNullOrEmpty(sTextyNedostatkov) Then
                    ' Defects are separated by semicolons. Each piece is trimmed and empty pieces
                    ' are dropped; for example, "A; B;;C" gives three defects.
                    vTextyNedostatkov = sTextyNedostatkov.Split(";"c)

                    If zariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                        ' Electrical devices always use the "Stroje" report category; other kinds
                        ' use the device group code as the category.
                        kategoria = GetKategRevSpravy(EnumDruhVTZ.Elektrické, "Stroje", session, True)
                    Else
                        kategoria = GetKategRevSpravy(druhVtz, zariadenie.Skupina.SkupinaKod, session, True)
                    End If

                    For Each sText As String In vTextyNedostatkov
                        sText = sText.Trim()
                        If String.IsNullOrEmpty(sText) Then Continue For
                        ' An existing defect with the same text on this inspection is reused, so
                        ' re-importing a row does not duplicate its defects.
                        nedostatok = session.FindObject(Of tNedostatok)(CriteriaOperator.Parse("Prehliadka = ? AND TextNedostatku = ?", prehliadka, sText))
                        If nedostatok Is Nothing Then
                            nedostatok = New tNedostatok(session)
                            ' Defect types are matched by device kind, category and exact
                            ' description. A new one gets a code made of sEvidencie plus the count
                            ' of existing types in that kind and category plus one, padded to five
                            ' digits. For example, seven existing types and prefix "KZ" give
                            ' "KZ00008", and an empty prefix gives "00008".
                            druhNedostatku = session.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND PopisNedostatku = ?", druhVtz, kategoria.Oid, sText))
                            If druhNedostatku Is Nothing Then
                                druhNedostatku = New tDruhNedostatku(session)
                                druhNedostatku.DruhVtz = druhVtz
                                xpcDruhNedostatku = New XPCollectionSun(session, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", druhVtz, kategoria.Oid))
                                druhNedostatku.KodNedostatku = sEvidencie & CStr(xpcDruhNedostatku.Count + 1).PadLeft(5, "0"c)
                                druhNedostatku.PopisNedostatku = sText
                                druhNedostatku.KategReviznejSpravy = kategoria
                                ' New defect types default to removal within 30 days with severity
                                ' V.
                                druhNedostatku.TypTerminuOdstranenia = enumTypTerminuOdstranenia.Dni
                                druhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.V
                                druhNedostatku.DniNaOdstranenie = 30
                                druhNedostatku.SaveAndCommit()
                            End If
                            nedostatok.DruhNedostatku = druhNedostatku
                            ' The number is the defect count before this defect is added at 368;
                            ' for example, a third defect on an inspection gets "3".
                            nedostatok.Cislo = CStr(prehliadka.Nedostatky.Count + 1)
                            nedostatok.Prehliadka = prehliadka
                            nedostatok.TextNedostatku = sText
                            nedostatok.SaveAndCommit()
                        End If
                        prehliadka.Nedostatky.Add(nedostatok)
                    Next
                End If
                ' The report type is always V, and the report number is copied as read, possibly
                ' empty.
                prehliadka.TypReviznejSpravy = enumTypRevSpravy.V
                prehliadka.CisloRevSpravy = sReviznaSprava

                ' A decommissioned device takes the inspection's state, and the operational flag
                ' is cleared on its kind-specific class. DirectCast relies on DruhVtz matching the
                ' device's runtime class; other kinds only get Stav.
                If stavZariadenia = "VYR" Then
                    zariadenie.Stav = prehliadka.StavZariadenia
                    If zariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                        DirectCast(zariadenie, tVtzZariadenieElektricke).VyhovujePrevadzke = False
                    ElseIf zariadenie.DruhVtz = EnumDruhVTZ.Zdvíhacie Then
                        DirectCast(zariadenie, tVtzZariadenieZdvihacie).VyhovujePrevadzke = False
                    ElseIf zariadenie.DruhVtz = EnumDruhVTZ.Tlakové Then
                        DirectCast(zariadenie, tVtzZariadenieTlakove).VyhovujePrevadzke = False
                    ElseIf zariadenie.DruhVtz = EnumDruhVTZ.Plynové Then
                        DirectCast(zariadenie, tVtzZariadeniePlynove).VyhovujePrevadzke = False
                    End If
                Else
                    ' Otherwise PrehliadkaJedna is run for the device only when the inspection is
                    ' completed and a matching definition was found at 276.
                    If prehliadka.Dokoncene = True AndAlso sStavKontrolySpravnosti = True Then
                        DatoveFunkcieVtz.PrehliadkaJedna(zariadenie, Nothing)
                    End If
                End If

                ' A newly created inspection is linked to the device. Calibration devices are also
                ' linked through ZariadenieKalibracia.
                If prehliadka.Zariadenie Is Nothing Then
                    prehliadka.Zariadenie = zariadenie
                End If
                If zariadenie.GetType() Is GetType(tVtzZariadenieKalibracia) Then
                    prehliadka.ZariadenieKalibracia = DirectCast(zariadenie, tVtzZariadenieKalibracia)
                End If

                prehliadka.Save()
                zariadenie.Save()
                ' Commits the row. The references are then cleared so that the next row's lookups
                ' start from Nothing.
                session.CommitChanges()

                prehliadka = Nothing
                zariadenie = Nothing
                lPocetImportZaznamov = lPocetImportZaznamov + 1
                ' Both counters advance together, once per committed row. One feeds the log footer
                ' and the other feeds the final message.
                lCelkovyPocetRiadkov = lCelkovyPocetRiadkov + 1
            End If
        Next

        AplikaciaWin.SplashClose(False)

        ' Writes the collected missing-device messages, possibly an empty file.
        StrToFile(StringToByteArray(sErrors.ToString()), "LogXlsNeimportovanePrehliadky.txt", False)

        ' After CleanUp, the log file is closed with the row count and shown, and then the number
        ' of committed rows is reported to the user.
        Me.CleanUp()

        KoniecLogSubor(lCelkovyPocetRiadkov, False)
        ukazLogovySubor()
        Info.Oznam(String.Format("Koniec importu, počet spracovaných záznamov = {0}", lPocetImportZaznamov.ToString()))

    End Sub
End Class
