' Imports inspection records for one kind of technical equipment from a spreadsheet, working row
' by row through one unit of work and committing after each imported inspection. The equipment
' kind is read once from the first data row and applies to every row. Each row's inspection-type
' cell may hold several comma-separated codes, and each code becomes its own inspection. For each
' code the method finds or creates the inspection type and the performing user. It then finds the
' equipment's open inspection or creates one, and writes dates, status, defects and report number.
' Option Compare Text makes the = and Select Case string comparisons case-insensitive, while .NET
' methods such as Contains, StartsWith and Equals stay case-sensitive.
Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Imports inspections of one equipment kind from the open sheet. Column positions and limits
    ''' are read from the configuration under ImportXLS/PrehliadkyRENNOLOR/.
    ''' </summary>
    Private Sub ImportXlsPrehliadkyRENNOLOR(openFileDialog As OpenFileDialog)
        ' Starts the log that KoniecLogSubor finishes and ukazLogovySubor shows at the end of the
        ' method; the early Exit Sub paths leave before those calls.
        PripravLogSubor()

        ' Every configuration value below is read under this prefix; column definitions sit under
        ' its Stlpce/ subnode.
        Dim nazovKod As String = "ImportXLS/PrehliadkyRENNOLOR/"
        Dim nazovKodStlpce As String = String.Format("{0}Stlpce/", nazovKod)

        ' If no sheet could be set, the method leaves before any database object is created.
        If Not SetSheet(openFileDialog, nazovKod, False) Then
            Exit Sub
        End If

        Dim pocetRiadkov As Integer = SheetPocetRiadkov()

        ' Only a sheet with more than 5000 rows is capped to the configured maximum; smaller
        ' sheets keep their own row count.
        If pocetRiadkov > 5000 Then
            pocetRiadkov = CInt(GetNodeValue(xDoc, nazovKod, "MaxPocetZaznamov"))
        End If
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, nazovKod, "PrvyRiadokDat"))
        ' Turns the last row number into a count of data rows. For example, a 120-row sheet with
        ' data from row 3 gives 118 rows, and the loop below runs from 3 to 120.
        pocetRiadkov -= (prvyRiadokDat - 1)

        ' Each XmlParam locates one column; its Stlpec is passed on when a date must be read
        ' straight from the cell.
        Dim xc_DruhZariadenia As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "DruhZariadenia")
        Dim xc_EvidencneCislo As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "EvidencneCislo")
        Dim xc_DruhPrehliadky As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "DruhPrehliadky")
        Dim xc_PlanovanyTermin As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "PlanovanyTermin")
        Dim xc_SkutocnyTermin As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "SkutocnyTermin")

        Dim xc_ReviznyTechnik As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "ReviznyTechnik")
        Dim xc_Stav As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "Stav")
        Dim xc_Nedostatky As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "Nedostatky")
        Dim xc_ReviznaSprava As XmlParam = GetNodeXmlParam(xDoc, nazovKodStlpce, "ReviznaSprava")

        Dim c_DruhZariadenia As String
        Dim druhZariadenia As EnumDruhVTZ

        Dim text_EvidencneCislo As String
        Dim DruhPrehliadkyExcel As String
        Dim nazovDruhuPrehliadky As String
        Dim druhPrehliadky As EcoSun.Data.tDruhPrehliadky
        Dim text_PlanovanyTermin As String
        Dim PlanovanyTermin As Date
        Dim text_SkutocnyTermin As String
        Dim SkutocnyTermin As Date
        Dim text_ReviznyTechnik As String
        Dim pouzivatelMeno As String
        Dim priezvisko As String
        Dim pouzivatelLoginMeno As String
        ' These working variables are declared once and reused for every row and code, so each
        ' must be reassigned before use in an iteration.
        Dim vykonal As tUzivatel = Nothing
        Dim KodDruhuZariadenia As String
        Dim text_Nedostatky As String
        Dim sNedostatok As String()
        Dim rrr As String
        Dim nedostatok As EcoSun.Data.tNedostatok
        Dim druhyNedostatku As EcoSun.Data.tDruhNedostatku

        Dim reviznaSprava As String = String.Empty
        Dim kolekciaNedostatkovDruh As XPCollectionSun
        Dim kategReviznejSpravy As EcoSun.Data.tCisKategoriaReviznejSpravy
        Dim kategReviznejSpravyKod As String
        Dim DruhPrehliadkyExcelList As String() = Nothing
        Dim text_Stav As String
        Dim objPrehliadka As EcoSun.Data.tPrehliadka = Nothing
        Dim objZariadenie As EcoSun.Data.tZariadenie
        Dim skupinaOpravnenia As tUzivatelSkupina
        Dim novyZaznam As Boolean = False
        Dim defPrehliadky As EcoSun.Data.tDefiniciaPrehliadky = Nothing
        Dim maDefiniciuPrehliadky As Boolean = True

        Dim pocitadloImport As Integer = 0
        ' One unit of work serves the whole import and is committed per inspection, so records
        ' imported before a failing row stay stored.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = True

        ' The equipment kind comes only from the first data row; later rows are assumed to be of
        ' the same kind.
        c_DruhZariadenia = GetCellValue(sheet, prvyRiadokDat, xc_DruhZariadenia)

        Dim sLogText As Text.StringBuilder

        'Elektrické, Plynové, Tlakové, Zdvíhacie
        Select Case c_DruhZariadenia
            ' Maps the kind text to the enum and to the two-letter code used in generated
            ' defect-type codes; with Option Compare Text, "elektrické" also matches. Empty or
            ' unknown text falls back to electrical.
            Case "Elektrické"
                druhZariadenia = EnumDruhVTZ.Elektrické
                KodDruhuZariadenia = "EZ"
            Case "Plynové"
                druhZariadenia = EnumDruhVTZ.Plynové
                KodDruhuZariadenia = "PZ"
            Case "Tlakové"
                druhZariadenia = EnumDruhVTZ.Tlakové
                KodDruhuZariadenia = "TZ"
            Case "Zdvíhacie"
                druhZariadenia = EnumDruhVTZ.Zdvíhacie
                KodDruhuZariadenia = "ZZ"
            Case Else
                druhZariadenia = EnumDruhVTZ.Elektrické
                KodDruhuZariadenia = "EZ"
        End Select

        ' The count shown is the number of data rows, not of inspections: a row can yield several
        ' inspections or none. Declining leaves before the progress window opens.
        If Not Info.Yn(String.Concat("Importovať prehliadky pre '", druhZariadenia.ToString, "' zariadenia (", pocetRiadkov.ToString, " prehliadok) ?")) Then
            Exit Sub
        End If

        sLogText = New Text.StringBuilder
        AplikaciaWin.SplashInit(pocetRiadkov, MLString.ml_string(2308, "Import dát z Excelu"), "Prehliadky", String.Empty, True, False)

        ' Iterates absolute sheet row numbers from the first data row through the last counted
        ' row.
        For i As Integer = prvyRiadokDat To pocetRiadkov + prvyRiadokDat - 1

            ' Get the strings from the cell

            text_EvidencneCislo = GetCellValue(sheet, i, xc_EvidencneCislo)
            ' Rows without a registration number are skipped without any log entry.
            If String.IsNullOrEmpty(text_EvidencneCislo) Then Continue For

            DruhPrehliadkyExcel = GetCellValue(sheet, i, xc_DruhPrehliadky)
            If String.IsNullOrEmpty(DruhPrehliadkyExcel) Then Continue For
            ' A cell such as "OP, OS" yields two codes, and each is trimmed below before mapping.
            DruhPrehliadkyExcelList = DruhPrehliadkyExcel.Split(","c)

            'ak excel obsahuje viacero typov prehliadok v jednej bunke potom vytvorím novú prehliadku pre každý typ prehliadky
            For Each polozkaDruhPrehliadky As String In DruhPrehliadkyExcelList

                AplikaciaWin.SplashUpdate(String.Format("Evidenčné číslo: {0}, prehliadka : {1}", text_EvidencneCislo, polozkaDruhPrehliadky), String.Empty, i, False)
                polozkaDruhPrehliadky = polozkaDruhPrehliadky.Trim
                ' Several abbreviations map to one type name, comparison ignores case, and any
                ' unknown code is treated as the first type name listed.
                Select Case polozkaDruhPrehliadky
                    Case "OP", "OPOS", "OP ZZ", "OP PZ", "OP+manom."
                        nazovDruhuPrehliadky = "Odborná prehliadka"
                    Case "OS", "OSZZ", "OS ZZ"
                        nazovDruhuPrehliadky = "Odborná skúška"
                    Case "US", "ÚS"
                        nazovDruhuPrehliadky = "Opakovaná úradná skúška"
                    Case "CT"
                        nazovDruhuPrehliadky = "Certifikácia"
                    Case "VoP", "OP+man", "OP+MAN.", "VP+man."
                        nazovDruhuPrehliadky = "Vonkajšia prehliadka"
                    Case "VnP", "VR"
                        nazovDruhuPrehliadky = "Vnútorná prehliadka"
                    Case "TS"
                        nazovDruhuPrehliadky = "Tlaková skúška"
                    Case "OP EZ"
                        nazovDruhuPrehliadky = "Odborná prehliadka elektrického zariadenia"
                    Case "OS EZ"
                        nazovDruhuPrehliadky = "Odborná skúška elektrického zariadenia"
                    Case "PS"
                        nazovDruhuPrehliadky = "Preberacia skúška"
                    Case "S"
                        nazovDruhuPrehliadky = "Servis zariadenia"
                    Case "OPK"
                        nazovDruhuPrehliadky = "Odborná prehliadka kotolne"
                    Case "PR"
                        nazovDruhuPrehliadky = "Prevádzková revízia"
                    Case "K"
                        nazovDruhuPrehliadky = "Kalibrácia"
                    Case "KZ"
                        nazovDruhuPrehliadky = "Kontrola zariadenia"
                    Case "M"
                        nazovDruhuPrehliadky = "Mazanie"
                    Case "MS"
                        nazovDruhuPrehliadky = "Montážna skúška"
                    Case Else
                        nazovDruhuPrehliadky = "Odborná prehliadka"
                End Select
                'Druh prehliadky je potrebné vyhľadať v databáze, ak neexistuje, vytvorí sa
                druhPrehliadky = uow.FindObject(Of EcoSun.Data.tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", druhZariadenia, nazovDruhuPrehliadky))
                If druhPrehliadky Is Nothing Then
                    druhPrehliadky = New EcoSun.Data.tDruhPrehliadky(uow)
                    druhPrehliadky.Nazov = nazovDruhuPrehliadky
                    druhPrehliadky.DruhVtz = druhZariadenia
                    druhPrehliadky.Save()
                End If

                text_PlanovanyTermin = GetCellValue(sheet, i, xc_PlanovanyTermin)

                ' A planned date is required; without one this code is skipped and nothing is
                ' written for it.
                If String.IsNullOrEmpty(text_PlanovanyTermin) Then
                    Continue For
                Else
                    ' Text containing "/" is converted with CDate under the current culture; any
                    ' other value is read by DajDatumZTextovejBunky from the same row and column.
                    If Not String.IsNullOrEmpty(text_PlanovanyTermin) AndAlso text_PlanovanyTermin.Contains("/") Then
                        PlanovanyTermin = CDate(text_PlanovanyTermin)
                    Else
                        PlanovanyTermin = DajDatumZTextovejBunky(i, xc_PlanovanyTermin.Stlpec)
                    End If
                End If

                ' The actual date is optional and is parsed by the same rule; the default Date
                ' value is later treated as "not performed".
                text_SkutocnyTermin = GetCellValue(sheet, i, xc_SkutocnyTermin)
                If Not String.IsNullOrEmpty(text_SkutocnyTermin) AndAlso text_SkutocnyTermin.Contains("/") Then
                    SkutocnyTermin = CDate(text_SkutocnyTermin)
                Else
                    SkutocnyTermin = DajDatumZTextovejBunky(i, xc_SkutocnyTermin.Stlpec)
                End If

                text_ReviznyTechnik = GetCellValue(sheet, i, xc_ReviznyTechnik)


                ' An empty cell or one of the listed marks assigns the current user, fetched
                ' through this unit of work. The = comparisons ignore case here.
                If String.IsNullOrEmpty(text_ReviznyTechnik) Or text_ReviznyTechnik = "T.I." Or text_ReviznyTechnik = "TI" Or text_ReviznyTechnik = "TISR" Then
                    vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
                Else

                    ' StartsWith is case-sensitive, so only this exact two-character prefix is
                    ' replaced by a fixed first name.
                    If text_ReviznyTechnik.StartsWith("T.") Then
                        text_ReviznyTechnik = "Tomas " & text_ReviznyTechnik.Substring(2)
                    End If


                    text_ReviznyTechnik = text_ReviznyTechnik.Trim
                    ' Splits at the first space: first word as first name, rest as surname. For
                    ' example, "Ab Cd Ef" gives Meno "Ab" and Priezvisko "Cd Ef".
                    If text_ReviznyTechnik.Contains(" ") Then
                        pouzivatelMeno = text_ReviznyTechnik.Substring(0, text_ReviznyTechnik.IndexOf(" "c))
                        priezvisko = text_ReviznyTechnik.Substring(text_ReviznyTechnik.IndexOf(" "c) + 1)
                        vykonal = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", pouzivatelMeno, priezvisko))
                    Else
                        pouzivatelMeno = String.Empty
                        priezvisko = text_ReviznyTechnik
                        ' A single word is matched against surnames only; if several users share
                        ' it, FindObject returns just one of them.
                        vykonal = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Priezvisko = ?", priezvisko))
                    End If

                    ' An unknown technician is created as a new user. The login is the first-name
                    ' initial plus surname, without diacritics and lower-cased, so "Ab Čd" gives
                    ' "acd". The mail address is built from that login.
                    If vykonal Is Nothing Then
                        vykonal = New tUzivatel(uow)
                        If String.IsNullOrEmpty(pouzivatelMeno) Then
                            pouzivatelLoginMeno = priezvisko
                        Else
                            pouzivatelLoginMeno = String.Concat(pouzivatelMeno.Substring(0, 1), priezvisko)
                        End If
                        pouzivatelLoginMeno = Retazce.RemoveDiacritics(pouzivatelLoginMeno)
                        pouzivatelLoginMeno = LCase(pouzivatelLoginMeno)
                        vykonal.LoginMeno = pouzivatelLoginMeno
                        vykonal.Meno = pouzivatelMeno
                        vykonal.Priezvisko = priezvisko
                        vykonal.Mail = pouzivatelLoginMeno & "@firma.example"
                        vykonal.Save()
                    End If
                End If


                text_Stav = GetCellValue(sheet, i, xc_Stav)
                ' An empty status counts as "OK" both for the fitness flag and for the status
                ' record resolved below.
                If String.IsNullOrEmpty(text_Stav) Then
                    text_Stav = "OK"
                End If

                text_Nedostatky = GetCellValue(sheet, i, xc_Nedostatky)
                reviznaSprava = GetCellValue(sheet, i, xc_ReviznaSprava)

                ' Truncates the registration number to the size GetMaxPropertySize returns for the
                ' equipment property, so the lookups below compare values of the stored length.
                text_EvidencneCislo = Left(text_EvidencneCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "EvidencneCislo", False))
                ' Comparing with Nothing tests for the default Date. When an actual date exists
                ' and a completed inspection of the same kind, equipment and type is dated on or
                ' after it, this code is skipped, so reimporting a sheet does not duplicate done
                ' work.
                If Not SkutocnyTermin = Nothing Then
                    objPrehliadka = uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 1 AND Datum >= ?", druhZariadenia, text_EvidencneCislo, druhPrehliadky, SkutocnyTermin))
                    If Not objPrehliadka Is Nothing Then
                        Continue For
                    End If
                End If

                'hľadaj nehotovú prehliadku
                objPrehliadka = uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 0", druhZariadenia, text_EvidencneCislo, druhPrehliadky))
                ' With no open inspection found, the equipment itself must exist; otherwise the
                ' code is skipped.
                If objPrehliadka Is Nothing Then
                    'nenašiel som otvorenú prehliadku "text_EvidencneCislo" s "druhPrehliadky" 
                    objZariadenie = uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo=?", text_EvidencneCislo))
                    If objZariadenie Is Nothing Then
                        Continue For
                    End If
                    ' Certification, and several kind-specific type combinations, always get a
                    ' fresh inspection. For pressure equipment this branch reads the equipment's
                    ' group, so that group must be set.
                    If Not (druhPrehliadky Is Nothing) AndAlso druhPrehliadky.Nazov.Equals("Certifikácia") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    ElseIf druhZariadenia = EnumDruhVTZ.Elektrické AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    ElseIf druhZariadenia = EnumDruhVTZ.Tlakové AndAlso objZariadenie.Skupina.SkupinaKod = "B/b" AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    ElseIf druhZariadenia = EnumDruhVTZ.Zdvíhacie AndAlso Not druhPrehliadky Is Nothing AndAlso druhPrehliadky.Nazov.Equals("Odborná skúška elektrického zariadenia") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    ElseIf Not String.IsNullOrEmpty(reviznaSprava) AndAlso reviznaSprava.Equals("Revízna správa") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    ElseIf Not String.IsNullOrEmpty(reviznaSprava) AndAlso reviznaSprava.Equals("Passport TNS") Then
                        objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    Else
                        ' In every other case PrehliadkaJedna is run on the equipment and the open
                        ' inspection is searched for again. If it is still absent, the check below
                        ' creates one.
                        DatoveFunkcieVtz.PrehliadkaJedna(objZariadenie, Nothing)
                        objPrehliadka = uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 0", druhZariadenia, text_EvidencneCislo, druhPrehliadky))
                    End If
                    ' Marks the record as new so reader permissions are assigned below.
                    novyZaznam = True
                Else
                    'prehliadka existuje a je nehotova. staci docitat objekt zariadenia ku ktoremu je tato prehliadka priradena
                    objZariadenie = DirectCast(objPrehliadka, tUloha).Zariadenie
                    If objZariadenie Is Nothing Then
                        Continue For
                    End If
                    novyZaznam = False
                End If
                ' Fallback for the PrehliadkaJedna branch when no open inspection appeared.
                If objPrehliadka Is Nothing Then
                    objPrehliadka = VytvorNovuPrehliadku(uow, objZariadenie, druhPrehliadky)
                    novyZaznam = True
                End If

                If objZariadenie Is Nothing Then
                    sLogText.AppendLine("Neexistuje zariadenie k prehliadke (najskôr je potrebné pridať zariadenie), Evidenčné číslo = " & text_EvidencneCislo)
                    Continue For
                End If

                ' The definition column is chosen by VratMenoStlpca from the equipment's kind and
                ' compared with the equipment and the type name. The result only decides whether
                ' PrehliadkaJedna runs after a completed import.
                defPrehliadky = uow.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse(String.Concat(String.Format("({0} = ? )", DatoveFunkcieVtz.VratMenoStlpca(objZariadenie.DruhVtz)), " And Definicia.DruhPrehliadky.Nazov = ?"), objZariadenie, druhPrehliadky.Nazov))
                If defPrehliadky Is Nothing Then
                    maDefiniciuPrehliadky = False
                Else
                    maDefiniciuPrehliadky = True
                End If

                'pre novú prehliadku je potrebné spísať oprávnenia podľa príslušnosti ku skupine
                If novyZaznam Then
                    skupinaOpravnenia = Nothing


                    ' Reset to empty for each new record before PridajSkupinyDoPristupovychPrav
                    ' runs.
                    NadriadeneSkupiny = String.Empty


                    ' The first three characters of the registration number choose the reader
                    ' group, compared without regard to case. A number with an unlisted prefix
                    ' gets no group.
                    kategReviznejSpravyKod = text_EvidencneCislo.Substring(0, 3)

                    Select Case kategReviznejSpravyKod
                        Case "SX-"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))
                        Case "BX-"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))
                        Case "PX-"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))
                        Case "AX-"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))
                        Case "VX-"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))
                        Case "EX-", "EX1"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                        Case "EX2"
                            skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                        Case "EXI"
                            ' A fourth character separates "EXII..." numbers, which use the second
                            ' group, from other "EXI..." numbers, which use the first.
                            If text_EvidencneCislo.Substring(0, 4) = "EXII" Then
                                skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                            Else
                                skupinaOpravnenia = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                            End If
                    End Select


                    If Not skupinaOpravnenia Is Nothing Then
                        ' Only newly created inspections receive group rights; existing open
                        ' inspections keep theirs.
                        PridajSkupinyDoPristupovychPrav(DirectCast(objPrehliadka, XPObjectObneDor), skupinaOpravnenia)
                    End If
                End If

                ' Type and performer are always overwritten on the inspection, even on an existing
                ' open one.
                objPrehliadka.DruhPrehliadky = druhPrehliadky

                ' The planned date is written only when it is not the default Date.
                If PlanovanyTermin <> Nothing Then
                    objPrehliadka.Termin = PlanovanyTermin
                End If

                ' An actual date both sets the inspection date and marks it completed; without one
                ' the inspection stays open.
                If SkutocnyTermin <> Nothing Then

                    objPrehliadka.Datum = SkutocnyTermin
                    objPrehliadka.Dokoncene = True

                End If
                objPrehliadka.Vykonal = vykonal

                'Stav
                Select Case text_Stav
                    ' "OK+N" still counts as fit, "NOK" as unfit, and "VYR" as unfit and
                    ' decommissioned; any other text counts as fit. Matching ignores case.
                    Case "OK"
                        objPrehliadka.VyhovujePrevadzke = True
                    Case "OK+N"
                        objPrehliadka.VyhovujePrevadzke = True
                    Case "NOK"
                        objPrehliadka.VyhovujePrevadzke = False
                    Case "VYR"
                        objPrehliadka.VyhovujePrevadzke = False
                        objPrehliadka.Vyradene = True
                    Case Else
                        objPrehliadka.VyhovujePrevadzke = True
                End Select
                ' The status text is truncated to the size of the status name and resolved to a
                ' status record by that name.
                If Not String.IsNullOrEmpty(text_Stav) Then
                    text_Stav = Left(text_Stav, oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), "Nazov", False))
                    objPrehliadka.StavZariadenia = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(text_Stav, uow, True)
                End If

                'Nedostatky
                If Not String.IsNullOrEmpty(text_Nedostatky) Then
                    ' Defects are separated by semicolons; each part is trimmed, and empty parts
                    ' are ignored.
                    sNedostatok = text_Nedostatky.Split(";"c)


                    ' Definujem  kategória správy
                    If objZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                        kategReviznejSpravy = GetKategRevSpravy(EnumDruhVTZ.Elektrické, "Stroje", uow, True)
                    Else
                        kategReviznejSpravy = GetKategRevSpravy(druhZariadenia, objZariadenie.Skupina.SkupinaKod, uow, True)
                    End If

                    For Each rrr In sNedostatok
                        rrr = rrr.Trim
                        If String.IsNullOrEmpty(rrr) Then
                            Continue For
                        End If
                        ' A defect with the same text already on this inspection is reused, so a
                        ' repeated import adds no duplicate.
                        nedostatok = uow.FindObject(Of tNedostatok)(CriteriaOperator.Parse("Prehliadka = ? AND TextNedostatku = ?", objPrehliadka, rrr))
                        If nedostatok Is Nothing Then
                            nedostatok = New tNedostatok(uow)
                            ' Defect types are matched by kind, category and description. A new
                            ' one gets a 30-day removal term and the safe severity.
                            druhyNedostatku = uow.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND PopisNedostatku = ?", druhZariadenia, kategReviznejSpravy, rrr))
                            If druhyNedostatku Is Nothing Then
                                druhyNedostatku = New tDruhNedostatku(uow)
                                druhyNedostatku.DruhVtz = druhZariadenia
                                kolekciaNedostatkovDruh = New XPCollectionSun(uow, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", druhZariadenia, kategReviznejSpravy))
                                ' The code is the kind code, "-RENNOLOR-", and the count of existing
                                ' defect types in this kind and category plus one, padded to five
                                ' digits. For example, 12 existing EZ types give
                                ' "EZ-RENNOLOR-00013".
                                druhyNedostatku.KodNedostatku = String.Concat(KodDruhuZariadenia, "-RENNOLOR-", CStr(kolekciaNedostatkovDruh.Count + 1).PadLeft(5, "0"c))
                                druhyNedostatku.PopisNedostatku = rrr
                                druhyNedostatku.KategReviznejSpravy = kategReviznejSpravy
                                druhyNedostatku.TypTerminuOdstranenia = enumTypTerminu.Dni
                                druhyNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.Bezpečný
                                druhyNedostatku.DniNaOdstranenie = 30
                                druhyNedostatku.SaveAndCommit()
                            End If
                            nedostatok.DruhNedostatku = druhyNedostatku
                            ' The number is the current defect count plus one, so an inspection
                            ' with 2 defects gets "3".
                            nedostatok.Cislo = CStr(objPrehliadka.Nedostatky.Count + 1)
                            nedostatok.Prehliadka = objPrehliadka
                            nedostatok.TextNedostatku = rrr
                            nedostatok.SaveAndCommit()
                        End If
                        objPrehliadka.Nedostatky.Add(nedostatok)
                    Next
                End If

                ' Every imported inspection is marked as an official report, and its report number
                ' is copied from the cell, possibly empty.
                objPrehliadka.TypReviznejSpravy = TypReviznejSpravy.Uradne
                objPrehliadka.CisloRevSpravy = reviznaSprava

                ' For a decommissioned result, the equipment takes the inspection's status, and
                ' the fitness flag of the kind-specific equipment type chosen by DruhVtz is
                ' cleared.
                If text_Stav = "VYR" Then
                    objZariadenie.Stav = objPrehliadka.StavZariadenia

                    If objZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                        DirectCast(CObj(objZariadenie), tVtzZariadenieElektricke).VyhovujePrevadzke = False
                    ElseIf objZariadenie.DruhVtz = EnumDruhVTZ.Zdvíhacie Then
                        DirectCast(CObj(objZariadenie), tVtzZariadenieZdvihacie).VyhovujePrevadzke = False
                    ElseIf objZariadenie.DruhVtz = EnumDruhVTZ.Tlakové Then
                        DirectCast(CObj(objZariadenie), tVtzZariadenieTlakove).VyhovujePrevadzke = False
                    ElseIf objZariadenie.DruhVtz = EnumDruhVTZ.Plynové Then
                        DirectCast(CObj(objZariadenie), tVtzZariadeniePlynove).VyhovujePrevadzke = False
                    End If
                Else
                    ' Otherwise, a completed inspection of a type with a matching definition runs
                    ' PrehliadkaJedna on the equipment again.
                    If maDefiniciuPrehliadky AndAlso objPrehliadka.Dokoncene Then
                        DatoveFunkcieVtz.PrehliadkaJedna(objZariadenie, Nothing)
                    End If
                End If

                objPrehliadka.Save()
                objZariadenie.Save()
                ' Committing per inspection also stores the types, users and defects created
                ' during this iteration; the counter counts inspections, not rows.
                uow.CommitChanges()
                ' Clears the references so the next code starts with no inspection or equipment
                ' carried over.
                objPrehliadka = Nothing
                objZariadenie = Nothing
                pocitadloImport += 1
            Next 'v druhuPrehliadky z excel-bunky
        Next 'for riadky
        AplikaciaWin.SplashClose(False)

        ' The log file is written under a fixed name even when it is empty.
        Subory.StrToFile(Retazce.StringToByteArray(sLogText.ToString), "LogXlsNeimportovanePrehliadky.txt", False)

        CleanUp()
        KoniecLogSubor(-1, False)
        ukazLogovySubor()
        ' The reported count is the number of committed inspections, which can differ from the row
        ' count shown in the confirmation.
        Info.Oznam(String.Concat("Koniec importu, počet spracovaných záznamov = ", pocitadloImport.ToString))
    End Sub
End Class
