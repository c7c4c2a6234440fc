' Imports two kinds of inspection data from an Excel sheet into the XPO data layer, with sheet
' layout such as the first data row, the row cap and column positions read from an XML
' configuration through xDoc. The UTZ routine goes row by row and, for each inspection code in a
' row, finds or creates the inspection kind, the technician, the inspection, its defects and
' defect kinds, then commits. The VTZ routine finds an existing inspection per row and attaches
' every file from the folder named in the row. Both rely on SetSheet filling sheet and xDoc before
' any cell is read, and both finish with CleanUp. Option Compare Text makes every = comparison and
' Select Case on strings case-insensitive, so "op" matches "OP".
Option Compare Text

Imports System.Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Esw


Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Shows two confirmations, reads the sheet and logs rows whose device cannot be found to a
    ''' text file once the loop ends; each inspection kind of a row is committed on its own, so rows
    ''' already committed stay stored if a later row throws.
    ''' </summary>
    Private Sub ImportXlsPrehliadkyUTZ(ByVal openFileDialog As OpenFileDialog)

        If (Not Info.Yn("Importovať prehliadky zo súboru:", openFileDialog.FileName)) Then Return

        Dim cPath As String = "ImportXLS/PrehliadkyRENNOLOR/"
        Dim cPathStlpce As String = $"{cPath}Stlpce/"

        If Not SetSheet(openFileDialog, cPath, False) Then Return

        Dim nPocetRiadkov As Integer = SheetPocetRiadkov()

        ' Sheets reporting more than 5000 rows are capped at the configured MaxPocetZaznamov
        ' value.
        If (nPocetRiadkov > 5000) Then
            nPocetRiadkov = GetNodeValue(xDoc, cPath, "MaxPocetZaznamov")
        End If

        Dim nPrvyRiadokDat As Integer = GetNodeValue(xDoc, cPath, "PrvyRiadokDat")

        ' Turns the last row number into a count of data rows, e.g. 120 rows with data from row 3
        ' gives 118, so the loop runs over rows 3 to 120.
        nPocetRiadkov -= (nPrvyRiadokDat - 1)

        Dim cDruhZariadenia As String = GetNodeValue(xDoc, cPathStlpce, "DruhZariadenia")
        Dim cEvidencneCislo As String = GetNodeValue(xDoc, cPathStlpce, "EvidencneCislo")
        Dim cDruhPrehliadky As String = GetNodeValue(xDoc, cPathStlpce, "DruhPrehliadky")
        Dim cPlanovanyTermin As String = GetNodeValue(xDoc, cPathStlpce, "PlanovanyTermin")
        Dim cSkutocnyTermin As String = GetNodeValue(xDoc, cPathStlpce, "SkutocnyTermin")
        Dim cReviznyTechnik As String = GetNodeValue(xDoc, cPathStlpce, "ReviznyTechnik")
        Dim cStav As String = GetNodeValue(xDoc, cPathStlpce, "Stav")
        Dim cNedostatky As String = GetNodeValue(xDoc, cPathStlpce, "Nedostatky")
        Dim cReviznaSprava As String = GetNodeValue(xDoc, cPathStlpce, "ReviznaSprava")

        Dim cDruhZariadeniaBunka As String

        Dim eDruh As EnumDruhUTZ

        Dim oDruhPrehliadky As tUtzDruhPrehliadky
        Dim cEvCislo As String 
        Dim cNazovDruhuPrehliadky As String
        Dim cNazovPrehliadky As String

        Dim cPlanovanyTerminBunka As String
        Dim tPlanovanyTermin As Date

        Dim cSkutocnyTerminBunka As String
        Dim tSkutocnyTermin As Date

        Dim cMeno As String
        Dim cPriezvisko As String
        Dim cCeleMeno As String
        Dim oTechnik As tUzivatel = Nothing

        Dim cStavBunka As String
        Dim cNedostatkyBunka As String
        Dim aNedostatky() As String
        Dim oNedostatok As tNedostatok
        Dim oDruhNedostatku As tDruhNedostatku
        Dim oZoznamNedostatkov As XPCollectionSun
        Dim cReviznaSpravaBunka As String = String.Empty
        Dim aPrehliadky() As String = Nothing
        
        Dim oPrehliadkaUTZ As tUtzPrehliadka = Nothing
        Dim oZariadenie As tZariadenie
        Dim lPrehliadkaVytvorena As Boolean = False
        Dim oDefPrehliadky As tUtzDefiniciaPrehliadky = Nothing
        Dim bDefinoval As Boolean = True
        Dim cZkratkaUTZ As String

        Dim unit As New UnitOfWorkEcoSun(oAplikaciaData)
        unit.WriteLog = True

        ' The device kind is read from the first data row only and applies to the whole file.
        cDruhZariadeniaBunka = GetCellValue(sheet, nPrvyRiadokDat, cDruhZariadenia)


        ' Text that is not one of the listed kinds falls back to electrical; the abbreviation set
        ' here becomes the prefix of new defect kind codes.
        Select Case cDruhZariadeniaBunka
            Case "Dopravné"
                eDruh = EnumDruhUTZ.Dopravné
                cZkratkaUTZ = "DZ"
            Case "Elektrické"
                eDruh = EnumDruhUTZ.Elektrické
                cZkratkaUTZ = "EZ"
            Case "Plynové"
                eDruh = EnumDruhUTZ.Plynové
                cZkratkaUTZ = "PZ"
            Case "Tlakové"
                eDruh = EnumDruhUTZ.Tlakové
                cZkratkaUTZ = "TZ"
            Case "Zdvíhacie"
                eDruh = EnumDruhUTZ.Zdvíhacie
                cZkratkaUTZ = "ZZ"
            Case Else
                eDruh = EnumDruhUTZ.Elektrické
                cZkratkaUTZ = "EZ"
        End Select

        ' Second confirmation shows the detected kind and the row count before anything is
        ' written.
        If (Not Info.Yn($"Importovať UTZ prehliadky pre '{eDruh.ToString}' zariadenia ({nPocetRiadkov.ToString} prehliadok) ?")) Then Return

        Dim sLog As New StringBuilder

        ' inicializácia SpashScreen
        AplikaciaWin.SplashInit(nPocetRiadkov, MLString.ml_string(2308, "Import dát z Excelu"), "Prehliadky UTZ", String.Empty, True, False)

        For nRiadok As Integer = nPrvyRiadokDat To nPrvyRiadokDat + nPocetRiadkov - 1

            cEvCislo = GetCellValue(sheet, nRiadok, cEvidencneCislo)
            ' Rows without an evidence number are skipped entirely.
            If String.IsNullOrEmpty(cEvCislo) Then Continue For

            cNazovDruhuPrehliadky = GetCellValue(sheet, nRiadok, cDruhPrehliadky)
            ' One cell can hold several inspection codes separated by commas, e.g. "OP, OS" gives
            ' two passes of the inner loop, each trimmed below.
            If Not String.IsNullOrEmpty(cNazovDruhuPrehliadky) Then aPrehliadky = cNazovDruhuPrehliadky.Split(CChar(","))

            For Each sDruhPrehliadky As String In aPrehliadky

                AplikaciaWin.SplashUpdate($"Evidenčné číslo: {cEvCislo}, prehliadka : {sDruhPrehliadky}", "", nRiadok, False)

                sDruhPrehliadky = sDruhPrehliadky.Trim()

                ' Maps the code to the inspection kind name; "US" and "ÚS" give the same name, and
                ' any unknown code becomes "Odborná prehliadka".
                Select Case sDruhPrehliadky
                    Case "PS"
                        cNazovPrehliadky = "Preberacia skúška"
                    Case "PR"
                        cNazovPrehliadky = "Prevádzková revízia"
                    Case "KZ"
                        cNazovPrehliadky = "Kontrola zariadenia"
                    Case "OPK"
                        cNazovPrehliadky = "Odborná prehliadka kotolne"
                    Case "OP"
                        cNazovPrehliadky = "Odborná prehliadka"
                    Case "OS"
                        cNazovPrehliadky = "Odborná skúška"
                    Case "POK"
                        cNazovPrehliadky = "Prehliadka oceľovej konštrukcie"
                    Case "RS"
                        cNazovPrehliadky = "Revízna skúška"
                    Case "US", "ÚS"
                        cNazovPrehliadky = "Úradná skúška"
                    Case "M"
                        cNazovPrehliadky = "Mazanie"
                    Case "MS"
                        cNazovPrehliadky = "Montážna skúška"
                    Case "VR"
                        cNazovPrehliadky = "Vnútorná revízia"
                    Case "VR3"
                        cNazovPrehliadky = "Tretia vnútorná revízia"
                    Case "TS"
                        cNazovPrehliadky = "Tlaková skúška"
                    Case "S"
                        cNazovPrehliadky = "Servis zariadenia"
                    Case "K"
                        cNazovPrehliadky = "Kalibrácia"
                    Case "ZP"
                        cNazovPrehliadky = "Zostrená prehliadka"
                    Case Else
                        cNazovPrehliadky = "Odborná prehliadka"
                End Select

                ' načítam, prípadne vytvorím druh prehliadky
                oDruhPrehliadky = unit.FindObject(Of tUtzDruhPrehliadky)(CriteriaOperator.Parse("DruhUtz = ? AND Nazov = ?", eDruh, cNazovPrehliadky))
                ' A missing kind for this device kind and name is created here and stored with the
                ' next CommitChanges of the unit.
                If oDruhPrehliadky Is Nothing Then
                    oDruhPrehliadky = New tUtzDruhPrehliadky(unit)
                    oDruhPrehliadky.Nazov = cNazovPrehliadky
                    oDruhPrehliadky.DruhUtz = eDruh
                    oDruhPrehliadky.Save()
                End If

                cPlanovanyTerminBunka = GetCellValue(sheet, nRiadok, cPlanovanyTermin)
                ' Text containing "/" is parsed by CDate under the current culture; other values
                ' go through DajDatumZTextovejBunky. A result equal to Nothing (the default Date)
                ' later means no date.
                If Not String.IsNullOrEmpty(cPlanovanyTerminBunka) AndAlso cPlanovanyTerminBunka.Contains("/") Then
                    tPlanovanyTermin = CDate(cPlanovanyTerminBunka)
                Else
                    tPlanovanyTermin = DajDatumZTextovejBunky(nRiadok, cPlanovanyTermin)
                End If

                cSkutocnyTerminBunka = GetCellValue(sheet, nRiadok, cSkutocnyTermin)
                If Not String.IsNullOrEmpty(cSkutocnyTerminBunka) AndAlso cSkutocnyTerminBunka.Contains("/") Then
                    tSkutocnyTermin = CDate(cSkutocnyTerminBunka)
                Else
                    tSkutocnyTermin = DajDatumZTextovejBunky(nRiadok, cSkutocnyTermin)
                End If

                'Vykonal
                cCeleMeno = GetCellValue(sheet, nRiadok, cReviznyTechnik)

                ' An empty name or one of the listed codes assigns the inspection to the current
                ' user.
                If String.IsNullOrEmpty(cCeleMeno) Or cCeleMeno = "T.I." Or cCeleMeno = "TI" Or cCeleMeno = "TISR" Then
                    oTechnik = oAplikaciaData.AktualnyUzivatelFromUnit(unit)
                Else
                    ' A leading "T." is replaced by a fixed first name before the name is split.
                    If cCeleMeno.StartsWith("T.") Then
                        cCeleMeno = "Tomáš " & cCeleMeno.Substring(2)
                    End If

                    cCeleMeno = cCeleMeno.Trim()
                    ' Splits at the first space: the first word is the first name and the rest the
                    ' surname, e.g. "A B C" gives first name "A" and surname "B C"; a single word
                    ' is searched by surname only.
                    If (cCeleMeno.Contains(" ")) Then
                        cMeno = cCeleMeno.Substring(0, cCeleMeno.IndexOf(CChar(" ")))
                        cPriezvisko = cCeleMeno.Substring(cCeleMeno.IndexOf(CChar(" "c)) + 1)
                        oTechnik = unit.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", cMeno, cPriezvisko))
                    Else
                        cMeno = String.Empty
                        cPriezvisko = cCeleMeno
                        oTechnik = unit.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Priezvisko = ?", cPriezvisko))
                    End If

                    ' An unknown technician is created as a new user: login is the first initial
                    ' plus surname, without diacritics and lower-cased, e.g. "Xy Záb" gives
                    ' "xzab"; the e-mail is built from that login.
                    If oTechnik Is Nothing Then
                        oTechnik = New tUzivatel(unit)

                        Dim cLoginName As String
                        If String.IsNullOrEmpty(cMeno) Then
                            cLoginName = cPriezvisko
                        Else
                            cLoginName = cMeno.Substring(0, 1) & cPriezvisko
                        End If
                        cLoginName = Retazce.RemoveDiacritics(cLoginName)
                        cLoginName = LCase(cLoginName)

                        oTechnik.LoginMeno = cLoginName
                        oTechnik.Meno = cMeno
                        oTechnik.Priezvisko = cPriezvisko
                        oTechnik.Mail = cLoginName & "@firma.example"
                        oTechnik.Save()
                    End If
                End If

                cStavBunka = GetCellValue(sheet, nRiadok, cStav)
                ' An empty status cell counts as "OK", so the status handling below always sees a
                ' value.
                If String.IsNullOrEmpty(cStavBunka) Then
                    cStavBunka = "OK"
                End If

                cNedostatkyBunka = GetCellValue(sheet, nRiadok, cNedostatky)

                cReviznaSpravaBunka = GetCellValue(sheet, nRiadok, cReviznaSprava)

                ' Cuts the evidence number to the stored column length so it compares equal to
                ' values saved in that column.
                cEvCislo = Left(cEvCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), False))

                ' With an actual date, a completed inspection of the same kind dated on or after
                ' it means this code is already covered, and the loop moves to the next code.
                If tSkutocnyTermin <> Nothing Then
                    oPrehliadkaUTZ = unit.FindObject(Of tUtzPrehliadka)(CriteriaOperator.Parse("DruhUtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 1 AND Datum >= ?",
                                                                                eDruh, cEvCislo, oDruhPrehliadky, tSkutocnyTermin))
                End If

                If oPrehliadkaUTZ IsNot Nothing Then
                    Continue For
                End If

                ' An open (not completed) inspection of the same kind and device is reused and
                ' filled in.
                oPrehliadkaUTZ = unit.FindObject(Of tUtzPrehliadka)(CriteriaOperator.Parse("DruhUtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 0",
                                                                                eDruh, cEvCislo, oDruhPrehliadky))


                ' With no open inspection, the device is loaded and a new inspection is created
                ' directly for the listed kind names or report cell values; otherwise
                ' PrehliadkaJedna is run for the device and the open inspection is searched again.
                If oPrehliadkaUTZ Is Nothing Then
                    oZariadenie = unit.FindObject(Of tZariadenie)(CriteriaOperator.Parse("EvidencneCislo=?", cEvCislo))
                    If oDruhPrehliadky IsNot Nothing AndAlso oDruhPrehliadky.Nazov.Equals("Certifikácia") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf eDruh = EnumDruhUTZ.Elektrické AndAlso oDruhPrehliadky IsNot Nothing AndAlso oDruhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf eDruh = EnumDruhUTZ.Tlakové AndAlso oZariadenie.Skupina IsNot Nothing AndAlso oZariadenie.Skupina.SkupinaKod = "B/b" AndAlso oDruhPrehliadky IsNot Nothing AndAlso oDruhPrehliadky.Nazov.Equals("Opakovaná úradná skúška") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf eDruh = EnumDruhUTZ.Zdvíhacie AndAlso oDruhPrehliadky IsNot Nothing AndAlso oDruhPrehliadky.Nazov.Equals("Odborná skúška elektrického zariadenia") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf Not String.IsNullOrEmpty(cReviznaSpravaBunka) AndAlso cReviznaSpravaBunka.Equals("Revízna správa") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf Not String.IsNullOrEmpty(cReviznaSpravaBunka) AndAlso cReviznaSpravaBunka.Equals("Passport TNS") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    ElseIf Not String.IsNullOrEmpty(cReviznaSpravaBunka) AndAlso cReviznaSpravaBunka.Equals("Denník výťahu") Then
                        oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    Else
                        DatoveFunkcieUTZ.PrehliadkaJedna(oZariadenie, Nothing)
                        oPrehliadkaUTZ = unit.FindObject(Of tUtzPrehliadka)(CriteriaOperator.Parse("DruhUtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 0",
                                                                        eDruh, cEvCislo, oDruhPrehliadky))
                    End If
                    lPrehliadkaVytvorena = True
                Else
                    oZariadenie = oPrehliadkaUTZ.Zariadenie
                    lPrehliadkaVytvorena = False
                End If

                ' If no inspection was found after that, one is created directly.
                If (oPrehliadkaUTZ Is Nothing) Then
                    oPrehliadkaUTZ = VytvorNovuPrehliadkuUTZ(unit, oZariadenie, oDruhPrehliadky)
                    lPrehliadkaVytvorena = True
                End If

                ' Without a matching device nothing is saved for this code; only a log line is
                ' written.
                If (oZariadenie Is Nothing) Then
                    sLog.AppendLine("Neexistuje zariadenie k prehliadke (najskôr je potrebné pridať zariadenie), Evidenčné číslo = " & cEvCislo)
                Else

                    ' Looks for an inspection definition for this device and kind name, with the
                    ' device column chosen by VratMenoStlpca from the device kind; the result only
                    ' sets bDefinoval, which decides later whether PrehliadkaJedna runs.
                    oDefPrehliadky = unit.FindObject(Of tUtzDefiniciaPrehliadky)(CriteriaOperator.Parse($"({DatoveFunkcieUTZ.VratMenoStlpca(oZariadenie.DruhUtz)} = ? )" & " And Definicia.DruhPrehliadky.Nazov = ?", oZariadenie, oDruhPrehliadky.Nazov))

                    If oDefPrehliadky Is Nothing Then
                        bDefinoval = False
                    Else
                        bDefinoval = True
                    End If

                    oPrehliadkaUTZ.DruhPrehliadky = oDruhPrehliadky
                    If tPlanovanyTermin <> Nothing Then oPrehliadkaUTZ.Termin = tPlanovanyTermin

                    ' Writing the actual date is what marks the inspection completed.
                    If tSkutocnyTermin <> Nothing Then
                        oPrehliadkaUTZ.Datum = tSkutocnyTermin
                        oPrehliadkaUTZ.Dokoncene = True
                    End If
                    oPrehliadkaUTZ.Vykonal = oTechnik

                    ' "OK" and "OK+N" pass, "NOK" fails, "VYR" fails and also marks the inspection
                    ' as discarded; any other text passes.
                    Select Case cStavBunka
                        Case "OK", "OK+N"
                            oPrehliadkaUTZ.VyhovujePrevadzke = True
                        Case "NOK"
                            oPrehliadkaUTZ.VyhovujePrevadzke = False
                        Case "VYR"
                            oPrehliadkaUTZ.VyhovujePrevadzke = False
                            oPrehliadkaUTZ.Vyradene = True
                        Case Else
                            oPrehliadkaUTZ.VyhovujePrevadzke = True
                    End Select


                    If Not String.IsNullOrEmpty(cStavBunka) Then
                        ' The status text is cut to the Nazov length of the status table and then
                        ' resolved to a status record by name.
                        cStavBunka = Left(cStavBunka, oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), "Nazov", False))
                        oPrehliadkaUTZ.StavZariadenia = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(cStavBunka, unit, True)
                    End If

                    If (Not String.IsNullOrEmpty(cNedostatkyBunka)) Then
                        ' Defects are separated by ";"; each is trimmed and empty parts are
                        ' skipped.
                        aNedostatky = cNedostatkyBunka.Split(";"c)
                        For Each cNedostatek As String In aNedostatky
                            cNedostatek = cNedostatek.Trim()
                            If String.IsNullOrEmpty(cNedostatek) Then Continue For

                            ' A defect with the same text on this inspection is reused instead of
                            ' created again.
                            oNedostatok = unit.FindObject(Of tNedostatok)(CriteriaOperator.Parse("Prehliadka = ? AND TextNedostatku = ?", oPrehliadkaUTZ, cNedostatek))

                            If oNedostatok Is Nothing Then
                                oNedostatok = New tNedostatok(unit)
                                ' Defect kinds are looked up by device kind and description; a new
                                ' kind is created only when none matches.
                                oDruhNedostatku = unit.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhUtz = ? AND PopisNedostatku = ?", eDruh, cNedostatek))
                                ' ak neexistuje druh nedostatku, tak druh založím - ak existoval, tak z tabuliek
                                If oDruhNedostatku Is Nothing Then
                                    oDruhNedostatku = New tDruhNedostatku(unit)
                                    oDruhNedostatku.DruhUtz = eDruh
                                    oZoznamNedostatkov = New XPCollectionSun(unit, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhUtz = ?", eDruh))
                                    ' The code is the abbreviation, "UTZ" and the count of defect
                                    ' kinds for this device kind plus one, padded to five digits,
                                    ' e.g. 12 existing electrical kinds give "EZ-UTZ-00013".
                                    oDruhNedostatku.KodNedostatku = $"{cZkratkaUTZ}-UTZ-{(oZoznamNedostatkov.Count + 1).ToString.PadLeft(5, "0"C)}"

                                    oDruhNedostatku.PopisNedostatku = cNedostatek
                                    oDruhNedostatku.TypTerminuOdstranenia = 2
                                    oDruhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.NajdolezitejsieMalo
                                    oDruhNedostatku.DniNaOdstranenie = 30

                                    ' The new defect kind is committed at once, before the rest of
                                    ' the row.
                                    oDruhNedostatku.SaveAndCommit()
                                End If

                                oNedostatok.DruhNedostatku = oDruhNedostatku
                                ' The defect number is the current count of defects on the
                                ' inspection plus one, as text, e.g. two defects give "3".
                                oNedostatok.Cislo = (oPrehliadkaUTZ.Nedostatky.Count + 1).ToString()
                                oNedostatok.PrehliadkaUTZ = oPrehliadkaUTZ
                                oNedostatok.TextNedostatku = cNedostatek

                                oNedostatok.SaveAndCommit()
                            End If

                            oPrehliadkaUTZ.Nedostatky.Add(oNedostatok)
                        Next
                    End If

                    ' A discarded device takes the inspection's status and is marked unfit on its
                    ' specific device subtype; each cast requires the device object to be of the
                    ' subtype its kind names.
                    If cStavBunka = "VYR" Then
                        oZariadenie.Stav = oPrehliadkaUTZ.StavZariadenia
                        If oZariadenie.DruhUtz = EnumDruhUTZ.Dopravné Then
                            CType(oZariadenie, tUtzZariadenieDopravne).VyhovujePrevadzke = False
                        ElseIf oZariadenie.DruhUtz = EnumDruhUTZ.Elektrické Then
                            CType(oZariadenie, tUtzZariadenieElektricke).VyhovujePrevadzke = False
                        ElseIf (oZariadenie.DruhUtz = EnumDruhUTZ.Zdvíhacie) Then
                            CType(oZariadenie, tUtzZariadenieZdvihacie).VyhovujePrevadzke = False
                        ElseIf (oZariadenie.DruhUtz = EnumDruhUTZ.Tlakové) Then
                            CType(oZariadenie, tUtzZariadenieTlakove).VyhovujePrevadzke = False
                        ElseIf oZariadenie.DruhUtz = EnumDruhUTZ.Plynové Then
                            CType(oZariadenie, tUtzZariadeniePlynove).VyhovujePrevadzke = False
                        End If
                    Else
                        ' For other statuses, PrehliadkaJedna runs for the device only when the
                        ' inspection is completed and a definition was found.
                        If oPrehliadkaUTZ.Dokoncene AndAlso bDefinoval Then
                            DatoveFunkcieUTZ.PrehliadkaJedna(oZariadenie, Nothing)
                        End If
                    End If

                    oPrehliadkaUTZ.Save()
                    oZariadenie.Save()

                    ' Each inspection code is committed separately, together with any kind or user
                    ' created for it.
                    unit.CommitChanges()

                    ' Cleared so the next code or row does not pick up this inspection or device.
                    oPrehliadkaUTZ = Nothing
                    oZariadenie = Nothing

                End If

            Next


        Next

        ' Closes the progress window, then writes the collected log lines to the named text file.
        AplikaciaWin.SplashClose(False)

        ' zápis logu z importu do súboru
        Subory.StrToFile(Retazce.StringToByteArray(sLog.ToString), "LogXlsNeimportovanePrehliadkyUTZ.txt", False)

        CleanUp()

    End Sub


    ''' <summary>
    ''' Attaches files to existing VTZ inspections: each row names an evidence number, an inspection
    ''' kind and a folder, and every file in that folder except "Thumbs.db" becomes an attachment of
    ''' the found inspection; progress is written to the log file opened by PripravLogSubor and
    ''' shown at the end.
    ''' </summary>
    Private Sub ImportXlsPrilohyPrehliadokVTZ(ByVal openFileDialog As OpenFileDialog)

        PripravLogSubor()

        Dim cPathAdresar As String = "ImportXLS/PrilohyPrehliadokVTZ/"
        Dim cPathStlpce As String = $"{cPathAdresar}Stlpce/"

        If Not SetSheet(openFileDialog, cPathAdresar, False) Then Return

        Dim nPocetRiadkov As Integer = SheetPocetRiadkov()

        If (nPocetRiadkov > 5000) Then
            nPocetRiadkov = GetNodeValue(xDoc, cPathAdresar, "MaxPocetZaznamov")
        End If

        Dim nPrvyRiadokDat As Integer = GetNodeValue(xDoc, cPathAdresar, "PrvyRiadokDat")
        ' Same row count as in the UTZ import: the last row number minus the rows before the first
        ' data row.
        nPocetRiadkov -= (nPrvyRiadokDat - 1)

        ' Columns are read as XmlParam values rather than plain strings and passed to the matching
        ' GetCellValue overload.
        Dim cDruhZariadenia As XmlParam = GetNodeXmlParam(xDoc, cPathStlpce, "DruhZariadenia")
        Dim cDruhPrehliadky As XmlParam = GetNodeXmlParam(xDoc, cPathStlpce, "DruhPrehliadky")
        Dim cEvidencneCislo As XmlParam = GetNodeXmlParam(xDoc, cPathStlpce, "EvidencneCislo")
        Dim cAdresar As XmlParam = GetNodeXmlParam(xDoc, cPathStlpce, "Adresar")

        Dim cDruhZariadeniaBunka As String

        Dim eDruh As EnumDruhVTZ

        Dim oDruhPrehliadky As tDruhPrehliadky
        Dim cEvCislo As String 'Ev. číslo
        Dim cNazovPrehliadky As String
        Dim cCestaKAdrerariu As String
        Dim oPrehliadka As tPrehliadka = Nothing

        Dim unit As New UnitOfWorkEcoSun(oAplikaciaData)
        unit.WriteLog = True

        Dim aPriloha As String()
        Dim oPriloha As tPriloha = Nothing
        Dim oFileInfo As IO.FileInfo

        Dim fOriginalFile As New IO.FileInfo(openFileDialog.FileName)

        ' The device kind again comes from the first data row only; there is no case for transport
        ' devices here, so they and any unknown text fall back to electrical.
        cDruhZariadeniaBunka = GetCellValue(sheet, nPrvyRiadokDat, cDruhZariadenia)

        Select Case cDruhZariadeniaBunka
            Case "Elektrické"
                eDruh = EnumDruhVTZ.Elektrické
            Case "Plynové"
                eDruh = EnumDruhVTZ.Plynové
            Case "Tlakové"
                eDruh = EnumDruhVTZ.Tlakové
            Case "Zdvíhacie"
                eDruh = EnumDruhVTZ.Zdvíhacie
            Case Else
                eDruh = EnumDruhVTZ.Elektrické
        End Select

        If (Not Info.Yn($"Importovať prílohy prehliadok pre '{eDruh.ToString}' zariadenia ({nPocetRiadkov.ToString} adresárov) ?")) Then Return

        ' inicializácia SpashScreen
        AplikaciaWin.SplashInit(nPocetRiadkov, MLString.ml_string(2308, "Import dát z Excelu"), "Prílohy prehliadok", String.Empty, True, False)

        For nRiadok As Integer = nPrvyRiadokDat To nPrvyRiadokDat + nPocetRiadkov - 1

            cEvCislo = GetCellValue(sheet, nRiadok, cEvidencneCislo)
            If String.IsNullOrEmpty(cEvCislo) Then Continue For

            cNazovPrehliadky = GetCellValue(sheet, nRiadok, cDruhPrehliadky)

            ' načítam, prípadne vytvorím druh prehliadky
            oDruhPrehliadky = unit.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", eDruh, cNazovPrehliadky))
            If oDruhPrehliadky Is Nothing Then
                oDruhPrehliadky = New tDruhPrehliadky(unit)
                oDruhPrehliadky.Nazov = cNazovPrehliadky
                oDruhPrehliadky.DruhVtz = eDruh
                oDruhPrehliadky.Save()
            End If

            AplikaciaWin.SplashUpdate($"Evidenčné číslo: {cEvCislo}, prehliadka : {cNazovPrehliadky}", "", nRiadok, False)

            ' Cut to the stored column length so the lookup compares against saved values.
            cEvCislo = Left(cEvCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), False))

            ' A completed inspection of this kind is preferred; only when none exists is an open
            ' one used. Rows matching neither are skipped.
            oPrehliadka = unit.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 1",
                                                                            eDruh, cEvCislo, oDruhPrehliadky))

            If oPrehliadka Is Nothing Then
                oPrehliadka = unit.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? AND Zariadenie.EvidencneCislo = ? AND DruhPrehliadky = ? AND Dokoncene = 0",
                                                                                eDruh, cEvCislo, oDruhPrehliadky))
            End If
            If oPrehliadka Is Nothing Then Continue For

            cCestaKAdrerariu = GetCellValue(sheet, nRiadok, cAdresar)
            If String.IsNullOrEmpty(cCestaKAdrerariu) Then Continue For

            ' The folder is resolved against the folder of the Excel file; if the cell holds an
            ' absolute path, Path.Combine returns that path unchanged.
            cCestaKAdrerariu = IO.Path.Combine(fOriginalFile.DirectoryName, cCestaKAdrerariu)

            ' Rows whose folder check returns False are skipped.
            If Not Subory.AdresarKontrolaVytvor(cCestaKAdrerariu, False) Then
                Continue For
            End If

            aPriloha = FastDirectoryEnumerator.GetFilesArray(cCestaKAdrerariu)
            For Each cPriloha As String In aPriloha

                oPriloha = New tPriloha(unit)
                oFileInfo = New IO.FileInfo(cPriloha)
                ' String.Equals ignores Option Compare Text, so only this exact spelling is
                ' skipped.
                If (oFileInfo.Name.Equals("Thumbs.db")) Then
                    Continue For
                End If

                ' Fills the attachment from the file with a fixed description and the current time
                ' as its date, then adds it to the inspection.
                PridajPrilohu.NaplnPrilohuZoSuboru(cPriloha, "Importovaná príloha", Now, False, oPriloha, oFileInfo, oAplikaciaData, False, False)
                oPrehliadka.Prilohy.Add(oPriloha)
            Next

            ' Each row is saved and committed on its own, so attachments of earlier rows remain if
            ' a later row fails.
            oPrehliadka.Save()
            unit.CommitChanges()

        Next

        AplikaciaWin.SplashClose(False)
        CleanUp()
        ' Closes the log started by PripravLogSubor and then shows it to the user.
        KoniecLogSubor(-1, False)
        ukazLogovySubor()
    End Sub

End Class
