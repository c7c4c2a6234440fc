' Imports rows of an Excel sheet of unassigned technical equipment (equipment kind 70) into the
' database. Column identifiers and row limits come from configuration nodes in xDoc, and SetSheet
' must select the sheet before any row is read. For each row, the import finds or creates the
' customer organisation, operation, partner, location, environment influence and group, then
' creates a tVtzZariadenieNezaradene or adds missing links to an existing one. All rows share one
' unit of work, which is committed per row. With Option Compare Text, literal checks such as
' "EAN", "MeracSVnaohrev" and "VYR" ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System.Text
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data

Partial Public Class ImportExcelVTZ

    Inherits ImportExcel

#Region "vseobecne funkcie"

    ''' <summary>
    ''' Turns a cell text into a Decimal by keeping only the last part after separators. A comma
    ''' becomes a dot, then the text after the first "/" is kept, and after a second "/" if there is
    ''' one; the same is done for "x". For example, "10/20/30" becomes "30" and "2x3,5" becomes
    ''' "3.5". Only two cuts are made per separator, so "1/2/3/4" leaves "3/4". The final assignment
    ''' uses VB's implicit string-to-Decimal conversion, which throws on a non-numeric remainder.
    ''' </summary>
    Private Function ZTextuUrobCislo(ByVal lHodnota As String) As Decimal
        Dim result As Decimal = Nothing

        ' A single space is treated like an empty cell, and both give the Decimal default of 0.
        If String.IsNullOrEmpty(lHodnota) OrElse lHodnota = " " Then Return result

        lHodnota = lHodnota.Replace(",", ".")
        If lHodnota.Contains("/") Then
            lHodnota = lHodnota.Substring(lHodnota.IndexOf("/"c) + 1)
            If lHodnota.Contains("/") Then lHodnota = lHodnota.Substring(lHodnota.IndexOf("/"c) + 1)
        End If

        If lHodnota.Contains("x") Then
            lHodnota = lHodnota.Substring(lHodnota.IndexOf("x"c) + 1)
            If lHodnota.Contains("x") Then lHodnota = lHodnota.Substring(lHodnota.IndexOf("x"c) + 1)
        End If

        result = lHodnota

        Return result
    End Function

#End Region

#Region "Nezaradene"

    ''' <summary>
    ''' Runs the whole import for one chosen file: it reads the configuration, loops over the data
    ''' rows with a progress splash, and writes a text log at the end.
    ''' </summary>
    Private Sub ImportXlsZariadeniaNezaradene(ByVal openFileDialog As OpenFileDialog)
        Dim xPath As String = "ImportXLS/ZariadeniaNezaradene/"
        Dim xPathCol = $"{xPath}Stlpce/"

        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub

        'hlavny cyklus pre spracovanie zaznamov
        Dim lPocetRiadkov As Integer = SheetPocetRiadkov()
        ' When the sheet reports more than 1000 rows, the count is replaced by the configured
        ' MaxPocetZaznamov, whatever that value is.
        If lPocetRiadkov > 1000 Then lPocetRiadkov = CInt(GetNodeValue(xDoc, xPath, "MaxPocetZaznamov"))
        Dim PrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        ' Turns the sheet row count into a count of data rows. For example, 50 rows with
        ' PrvyRiadokDat 3 gives 48 rows, so the loop runs over rows 3 to 50.
        lPocetRiadkov -= (PrvyRiadokDat - 1)

        'nacitanie definicie stlpcov
        Dim e_NazovOrganizacie As String = GetNodeValue(xDoc, xPathCol, "NazovOrganizacie")
        ' Each of these values is a column identifier taken from configuration and later passed to
        ' GetCellValue together with the row number.
        Dim e_NazovPrevadzky As String = GetNodeValue(xDoc, xPathCol, "NazovPrevadzky")
        Dim e_EvidCislo As String = GetNodeValue(xDoc, xPathCol, "EvidCislo")
        Dim e_NazovZariadenia As String = GetNodeValue(xDoc, xPathCol, "NazovZariadenia")
        Dim e_VyrobneCislo As String = GetNodeValue(xDoc, xPathCol, "VyrobneCislo")
        Dim e_DatumZaradenia As String = GetNodeValue(xDoc, xPathCol, "DatumZaradenia")
        Dim e_DatumPoslednejPrehliadky As String = GetNodeValue(xDoc, xPathCol, "DatumPoslednejPrehliadky")
        Dim e_RokVyroby As String = GetNodeValue(xDoc, xPathCol, "RokVyroby")
        Dim e_Vyrobca As String = GetNodeValue(xDoc, xPathCol, "Vyrobca")
        Dim e_SkupinaVtz As String = GetNodeValue(xDoc, xPathCol, "SkupinaVtz")
        Dim e_Popis As String = GetNodeValue(xDoc, xPathCol, "Popis")
        Dim e_UmiestnenieObjekt As String = GetNodeValue(xDoc, xPathCol, "UmiestnenieObjekt")
        Dim e_Poznamka As String = GetNodeValue(xDoc, xPathCol, "Poznamka")
        Dim e_Partner As String = GetNodeValue(xDoc, xPathCol, "Partner")

        'priprava potrebnych zaznamov a premennych
        Dim Organizacia As String
        Dim Partner As String
        ' These lookup results, along with the dates and the production year, are declared outside
        ' the loop and are not reset at the start of each row. A row with an empty partner or
        ' operation cell therefore keeps the object found for an earlier row.
        Dim _Partner As tOrganizacia = Nothing
        Dim EvidCislo As String
        Dim NazovPrevadzky As String
        Dim _NazovPrevadzky As tPrevadzka = Nothing
        Dim NazovZar As String
        Dim VyrobneCislo As String
        Dim DatumZaradenia As Date
        Dim DatumPoslPrehliadky As Date
        Dim RokVyroby As Integer
        Dim Vyrobca As String
        Dim PopisPrvku, Umiestnenie As String
        Dim _Umiestnenie As tUmiestnenie = Nothing
        Dim KodVplyvuProstredia As String = String.Empty
        Dim _VplyvProstred As tVplyvProstredia = Nothing
        Dim Poznamka As String
        ' The status name is fixed to "OK" for every row and is never read from the sheet.
        Dim StavZar As String = "OK"

        ' One unit of work serves the whole import; lookups therefore also see objects created
        ' earlier in the same run.
        Dim UnitWork As New UnitOfWorkEcoSun(oAplikaciaData)
        UnitWork.WriteLog = True
        Dim _Organizacia As tOrganizacia = Nothing
        Dim logImport As New StringBuilder

        ' The splash progress range equals the number of data rows, and SplashUpdate later reports
        ' the sheet row index.
        AplikaciaWin.SplashInit(lPocetRiadkov, ml_string(2308, "Import dát z Excelu"), "Nezaradené zariadenia", String.Empty, True, False)
        For i = PrvyRiadokDat To lPocetRiadkov + PrvyRiadokDat - 1
            'Zákazník
            Organizacia = GetCellValue(sheet, i, e_NazovOrganizacie)
            ' An empty customer cell falls back to the organisation set as the application's own
            ' in the global settings.
            If String.IsNullOrEmpty(Organizacia) Then
                Dim lVlastnaOrganizacia = CType(UnitWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                ' If no own organisation is configured, _Organizacia keeps whatever it holds; it
                ' is Nothing after each processed row, so the check below then creates a new
                ' organisation.
                If lVlastnaOrganizacia IsNot Nothing Then
                    Organizacia = lVlastnaOrganizacia.Nazov
                    _Organizacia = lVlastnaOrganizacia
                End If
            Else
                Organizacia = Organizacia.Trim()
                _Organizacia = UnitWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", Organizacia))
            End If

            If _Organizacia Is Nothing Then
                _Organizacia = New tOrganizacia(UnitWork)
                With _Organizacia
                    ' The identifier is built from the row number, padded to six digits: row 7
                    ' gives "000007", and row 123 gives "00000123", which is cut to "000123".
                    .IdOrganizacie = Right($"00000{i.ToString}", 6)
                    .Nazov = Organizacia
                End With
            End If

            'prevádzka
            NazovPrevadzky = GetCellValue(sheet, i, e_NazovPrevadzky)
            ' The name is cut to the database length of tPrevadzka.Nazov, so that the lookup
            ' compares against what can be stored.
            NazovPrevadzky = Left(NazovPrevadzky, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), NameOf(tPrevadzka.Nazov), False))

            If Not String.IsNullOrEmpty(NazovPrevadzky) Then
                ' The operation is looked up by name alone, across all organisations; a new one is
                ' attached to the current row's organisation.
                _NazovPrevadzky = UnitWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"Nazov=?", NazovPrevadzky))
                If _NazovPrevadzky Is Nothing Then
                    _NazovPrevadzky = New tPrevadzka(UnitWork)
                    With _NazovPrevadzky
                        .Organizacia = _Organizacia
                        .Nazov = NazovPrevadzky
                    End With
                End If
            End If

            'partner
            Partner = GetCellValue(sheet, i, e_Partner)
            Partner = Left(Partner, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.Nazov), False))
            If Not String.IsNullOrEmpty(Partner) Then
                ' An unknown partner name is not created; _Partner then keeps its earlier value.
                _Partner = UnitWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"Nazov=?", Partner))
            End If

            NazovZar = GetCellValue(sheet, i, e_NazovZariadenia).Trim
            NazovZar = RemoveXtraSpaces(NazovZar)

            ' The serial number is appended to the device name as " (v.č. …)", so devices with the
            ' same name but different serial numbers get distinct names.
            If GetCellValue(sheet, i, e_VyrobneCislo) IsNot Nothing Then
                VyrobneCislo = GetCellValue(sheet, i, e_VyrobneCislo).Trim
                NazovZar &= " (v.č. " & VyrobneCislo & ")"
            Else
                VyrobneCislo = String.Empty
            End If

            ' Every row that reaches this point is logged, including rows skipped below for
            ' lacking an evidence number.
            logImport.AppendLine(Organizacia & ", " & NazovZar)

            'EAN, ak je v bunke evidencneho cisla EAN, tak vygenerovat
            EvidCislo = GetCellValue(sheet, i, e_EvidCislo)
            ' The literal "EAN" in the evidence cell makes DoplnEanOver generate a new number with
            ' prefix "70", checked against tZariadenie.EvidencneCislo.
            If Not String.IsNullOrEmpty(EvidCislo) AndAlso EvidCislo = "EAN" Then EvidCislo = DataSpolFun.DoplnEanOver(UnitWork, "70", Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})

            'ak neni EAN cislo, tak sa riadky preskakuju
            If String.IsNullOrEmpty(EvidCislo) Then Continue For

            'informacia pre pouzivatela
            AplikaciaWin.SplashUpdate($"Evidenčné číslo: {EvidCislo}", String.Empty, i, False)

            'umiestnenie
            Umiestnenie = GetCellValue(sheet, i, e_UmiestnenieObjekt)
            ' The location falls back from the object column to the group column, and then to
            ' "Budova".
            If String.IsNullOrEmpty(Umiestnenie) Then Umiestnenie = GetCellValue(sheet, i, e_SkupinaVtz)
            If String.IsNullOrEmpty(Umiestnenie) Then Umiestnenie = "Budova"

            ' The code is fixed, so the check below always passes; the AA5 record is found, or
            ' created with interval 60 and saved.
            KodVplyvuProstredia = "AA5"
            'kod bol zadany
            If Not String.IsNullOrEmpty(KodVplyvuProstredia) Then
                _VplyvProstred = UnitWork.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", KodVplyvuProstredia))
                'kod dosud neexistuje
                If _VplyvProstred Is Nothing Then
                    _VplyvProstred = New tVplyvProstredia(UnitWork)
                    With _VplyvProstred
                        .Kod = KodVplyvuProstredia
                        .Nazov = "normálne"
                        .Interval = 60
                        .Save()
                    End With
                End If
            End If

            If Not String.IsNullOrEmpty(Umiestnenie) Then
                ' A location matches only when organisation, description and environment influence
                ' are all equal; otherwise a new one is created for this organisation.
                _Umiestnenie = UnitWork.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse($"Organizacia = ? AND Popis = ? AND VplyvProstredia = ?", _Organizacia, Umiestnenie, _VplyvProstred))
                If _Umiestnenie Is Nothing Then
                    _Umiestnenie = New tUmiestnenie(UnitWork)

                    With _Umiestnenie
                        .Popis = Umiestnenie
                        .DruhVtz = 70
                        .Organizacia = _Organizacia

                        ' A new location copies the street, city, postal code and country of the
                        ' organisation's postal address when one exists.
                        If _Organizacia.PostovaAdresa IsNot Nothing Then
                            .Ulica = _Organizacia.PostovaAdresa.Ulica
                            .Mesto = _Organizacia.PostovaAdresa.Mesto
                            .PSC = _Organizacia.PostovaAdresa.PSC
                            .Stat = _Organizacia.PostovaAdresa.Stat
                        End If

                        'Zatial klasifikovat ako budovu
                        Const KodObjektu As String = "A"
                        ' Object kind "A" is found, or created with interval 60, and used for
                        ' every new location.
                        Dim DruhObjektu As tDruhObjektu = UnitWork.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", KodObjektu))

                        If DruhObjektu Is Nothing Then
                            DruhObjektu = New tDruhObjektu(UnitWork)
                            With DruhObjektu
                                .KodObjektu = KodObjektu
                                .Nazov = "Murovaná obytná a kancelárska budova"
                                .Interval = 60
                                .Save()
                            End With
                        End If

                        .DruhObjektu = DruhObjektu
                        .VplyvProstredia = _VplyvProstred
                        .ZdravotnickeZariadenie = False
                        .Save()
                    End With
                End If
            End If

            'Datum poslednej vykonanej prehliadky
            Dim poslPre = GetCellValue(sheet, i, e_DatumPoslednejPrehliadky)
            If String.IsNullOrEmpty(poslPre) Then
                ' An empty last-inspection cell uses the current date and time.
                DatumPoslPrehliadky = Now
            Else
                ' Parsing with the sk-SK culture reads dates in day-month-year order.
                DatumPoslPrehliadky = Date.Parse(poslPre, Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
            End If

            Dim txtDatum = GetCellValue(sheet, i, e_DatumZaradenia)
            ' When the commissioning date is empty, the production-year column is used instead.
            If String.IsNullOrEmpty(txtDatum) Then txtDatum = GetCellValue(sheet, i, e_RokVyroby)

            If Not String.IsNullOrEmpty(txtDatum) Then
                ' A four-character value, such as a bare year, gets "0101" appended.
                If txtDatum.Length = 4 Then txtDatum &= "0101"
                If Not String.IsNullOrEmpty(txtDatum) AndAlso txtDatum.Contains("/") Then
                    DatumZaradenia = CDate(txtDatum)
                Else
                    ' Text without "/" is not converted here; the date is read again from the
                    ' commissioning-date column through DajDatumZTextovejBunky.
                    DatumZaradenia = DajDatumZTextovejBunky(i, e_DatumZaradenia)
                End If
            End If

            ' A numeric production-year cell takes priority; otherwise the year comes from the
            ' commissioning date, when one was set.
            If Not String.IsNullOrEmpty(GetCellValue(sheet, i, e_RokVyroby)) AndAlso IsNumeric(GetCellValue(sheet, i, e_RokVyroby)) Then
                RokVyroby = CInt(GetCellValue(sheet, i, e_RokVyroby))
            Else
                If DatumZaradenia <> Nothing Then RokVyroby = DatumZaradenia.Year
            End If

            Vyrobca = GetCellValue(sheet, i, e_Vyrobca)

            PopisPrvku = GetCellValue(sheet, i, e_Popis)
            If Not String.IsNullOrEmpty(PopisPrvku) Then PopisPrvku = PopisPrvku.Trim()
            Poznamka = GetCellValue(sheet, i, e_Poznamka)

            ' Because the status name starts as "OK", this fallback applies only if StavZar is
            ' emptied elsewhere.
            If String.IsNullOrEmpty(StavZar) Then StavZar = "Schopné bezpečnej prevádzky"

            Dim strSkupinaVTZ = GetCellValue(sheet, i, e_SkupinaVtz)
            Dim skupinaKod As String

            If String.IsNullOrEmpty(strSkupinaVTZ) Then
                ' An empty group cell maps to the default code "MeracUK" with the display name
                ' "Merač UK".
                skupinaKod = "MeracUK"
                strSkupinaVTZ = "Merač UK"
            Else
                skupinaKod = RemoveDiacritics(strSkupinaVTZ)
                skupinaKod = RemoveXtraSpaces(skupinaKod)
                ' The group code is the group text after RemoveDiacritics and RemoveXtraSpaces,
                ' with all spaces then removed.
                skupinaKod = skupinaKod.Replace(" ", String.Empty)
            End If

            'skraT strSkupinuVTZ podla potreby na velkost v DB
            strSkupinaVTZ = Left(strSkupinaVTZ, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tSkupinaVtz), NameOf(tSkupinaVtz.SkupinaNazov), False))

            'interval merača podľa skupiny
            Dim merac_interval As Integer
            ' Only the group code "MeracSVnaohrev" gets a 72 interval; every other group,
            ' including the default, gets 48.
            If skupinaKod = "MeracSVnaohrev" Then
                merac_interval = 72
            Else
                merac_interval = 48
            End If
            ' The group is resolved for equipment kind 70 by its code, and the name and interval
            ' are passed along with it.
            Dim SkupinaVTZ As tSkupinaVtz = GetSkupinaVTZByKod(70, skupinaKod, strSkupinaVTZ, merac_interval, UnitWork, True)

            'nezaradene
            EvidCislo = Left(EvidCislo, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), False))
            Dim _VyhovujePrevadzke As tVtzZariadenieNezaradene

            ' The existing device is matched by evidence number, after the number has been cut to
            ' the column length.
            _VyhovujePrevadzke = UnitWork.FindObject(Of tVtzZariadenieNezaradene)(CriteriaOperator.Parse("EvidencneCislo=?", EvidCislo))
            NazovZar = Left(NazovZar, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.Nazov), False))

            ' A new device gets only kind, evidence number and name here; the rest is filled in
            ' the With block below.
            If _VyhovujePrevadzke Is Nothing Then
                _VyhovujePrevadzke = New tVtzZariadenieNezaradene(UnitWork)
                With _VyhovujePrevadzke
                    .DruhVtz = 70
                    .EvidencneCislo = EvidCislo
                    .Nazov = NazovZar
                End With

            Else
                'existujúce zariadenie sa len doplní o chýbajúce väzby
                If _VyhovujePrevadzke.Prevadzka Is Nothing AndAlso _NazovPrevadzky IsNot Nothing Then
                    _VyhovujePrevadzke.Prevadzka = _NazovPrevadzky
                End If
                If _VyhovujePrevadzke.UmiestnenieObjekt Is Nothing AndAlso _Umiestnenie IsNot Nothing Then
                    _VyhovujePrevadzke.UmiestnenieObjekt = _Umiestnenie
                End If
                If _VyhovujePrevadzke.Partner Is Nothing AndAlso _Partner IsNot Nothing Then
                    _VyhovujePrevadzke.Partner = _Partner
                End If
                UnitWork.CommitChanges()
                Continue For
            End If

            With _VyhovujePrevadzke

                .Organizacia = _Organizacia
                .Prevadzka = _NazovPrevadzky

                .UmiestnenieObjekt = _Umiestnenie
                .Partner = _Partner

                If SkupinaVTZ IsNot Nothing Then .Skupina = SkupinaVTZ
                .SerioveCislo = Left(VyrobneCislo, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.SerioveCislo), False))
                .DatumZaradenia = DatumZaradenia
                .RokVyroby = RokVyroby
                .Vyrobca = Left(Vyrobca, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.Vyrobca), False))
                ' The technician is the current application user, as resolved in this unit of
                ' work.
                .Technik = UnitWork.AplikaciaData.AktualnyUzivatelFromUnit(UnitWork)

                'nájdenie stavu zariadenia
                If Not String.IsNullOrEmpty(StavZar) Then
                    StavZar = Left(StavZar, UnitWork.AplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), NameOf(tStavZariadenia.Nazov), False))
                    ' The status is looked up by its name, truncated to the column length.
                    .Stav = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(StavZar, UnitWork, True)
                End If

                _VyhovujePrevadzke.VyhovujePrevadzke = True
                .Popis = PopisPrvku

                If Not String.IsNullOrEmpty(Poznamka) Then
                    ' The note is stored as RTF, so the plain text goes through a RichTextBox to
                    ' get its Rtf form.
                    Dim rtb As New System.Windows.Forms.RichTextBox
                    rtb.Text = Poznamka
                    .Poznamka = rtb.Rtf
                End If

                ' Adding the device to the organisation's collection links the two before
                ' inspections are computed.
                _Organizacia.Zariadenia.Add(_VyhovujePrevadzke)

                ' This loads the inspection definitions for kind 70 and the device's group;
                ' without any, the user is notified and no inspections are computed.
                Dim xlist As New XPCollectionSun(UnitWork, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ?", CType(70, EnumDruhVTZ), SkupinaVTZ))

                If xlist.Count > 0 Then
                    'ak je zariadenie vyradene, kalibracna doba dalsej prehliadky musi byt prepocitana v dosledku toho, ze riziko je ine
                    VypocetDefiniciiPrehliadokVTZ(UnitWork, xlist, _VyhovujePrevadzke, True)
                Else
                    Info.Oznam($"Chýba záznam v číselníku definícií prehliadok pre skupinu {SkupinaVTZ?.SkupinaKod?.ToString}")
                End If

                'podla doporuceni pre kalibraciu neexistuje vyraden, len mimo prevadzky
                If StavZar = "VYR" Or DatumZaradenia = Nothing Then
                    'uzivatelom bolo odsuhlasene zaradenie mimo prevadzky
                    _VyhovujePrevadzke.VyhovujePrevadzke = False
                    ' A device with no commissioning date is saved as not fit for operation and
                    ' committed, without rewriting its inspections.
                    _VyhovujePrevadzke.Save()
                    UnitWork.CommitChanges()
                    _VyhovujePrevadzke = Nothing
                    ' Clearing _Organizacia makes the next row look up or create its organisation
                    ' again instead of reusing this one.
                    _Organizacia = Nothing

                Else
                    ' The inspections created from the definitions are rewritten from the
                    ' last-inspection date with the current user; PrehliadkaJedna is applied
                    ' before the save and commit.
                    PrepisVytvorenePrehliadkyPodlaDatumuPoslednejPrehliadky(_VyhovujePrevadzke.Prehliadky, DatumPoslPrehliadky, UnitWork.AplikaciaData.AktualnyUzivatelFromUnit(UnitWork))

                    DatoveFunkcieVtz.PrehliadkaJedna(_VyhovujePrevadzke, Nothing)

                    _VyhovujePrevadzke.Save()
                    UnitWork.CommitChanges()
                    _VyhovujePrevadzke = Nothing
                    _Organizacia = Nothing

                End If
            End With
        Next
        ' The splash closes only after the loop; the log file and CleanUp follow it.
        AplikaciaWin.SplashClose(False)

        ' The log holds one line per row that was read, with organisation and device name, written
        ' to LogXlsNeimportovaneZariadenia.txt.
        Subory.StrToFile(StringToByteArray(logImport.ToString), "LogXlsNeimportovaneZariadenia.txt", False)

        CleanUp()
    End Sub

#End Region


End Class
