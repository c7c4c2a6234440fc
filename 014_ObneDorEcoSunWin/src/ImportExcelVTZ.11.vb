' Imports one Excel sheet as technical devices of a single chosen kind, one device record per row,
' and creates the organization units, locations, environment influences, object kinds and device
' groups that a row needs. An XML configuration section chosen by the kind gives the first data
' row and the column letter of each field. Every row is read, normalised and written through one
' UnitOfWork that is committed after each row. With Option Compare Text, VB string = and Select
' Case comparisons ignore letter case, while .NET Equals, Contains, Replace and StartsWith do not.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Runs the whole import for one device kind: confirm, pick the configuration section, read the
    ''' column map, then loop over the rows. The loop fills one device per row and commits it, and
    ''' the read rows are logged to a text file at the end. The kind decides which typed record
    ''' class is created and which group of kind-specific columns is read; columns of the other
    ''' kinds stay empty and are never used.
    ''' </summary>
    Private Sub ImportXlsZariadeniaUTZ(ByVal openFileDialog As OpenFileDialog, ByVal druhUtz As EnumDruhUTZ)
        Dim NacitanaXmlKonfiguraciaSectionCesta As String

        ' Asks the user to confirm with the chosen kind and file name; answering no leaves before
        ' any configuration is read or any database work starts.
        If Info.Yn("Importovať " & druhUtz.ToString & " zariadenia zo súboru:", openFileDialog.FileName) = False Then
            Exit Sub
        End If

        ' Picks the configuration section path for the kind. The Else branch uses the same section
        ' as the gas kind, so an unexpected enum value reads the gas layout.
        Select Case druhUtz
            Case EnumDruhUTZ.Dopravné
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaDopravneUTZ/"
            Case EnumDruhUTZ.Elektrické
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaElektrickeUTZ/"
            Case EnumDruhUTZ.Plynové
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaPlynoveRENNOLOR/"
            Case EnumDruhUTZ.Tlakové
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaTlakoveRENNOLOR/"
            Case EnumDruhUTZ.Zdvíhacie
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaZdvihacieRENNOLOR/"
            Case Else
                NacitanaXmlKonfiguraciaSectionCesta = "ImportXLS/ZariadeniaPlynoveRENNOLOR/"
        End Select

        ' Column letters live in a "Stlpce/" child of the chosen section, so every GetNodeValue
        ' call below takes this path and a field name and returns a column letter for
        ' GetCellValue.
        Dim cestaKonfiguracieStlpcov As String = $"{NacitanaXmlKonfiguraciaSectionCesta}Stlpce/" 'Konfiguracia stlpcov je rovnaka pre UTZZ aj UTZZS

        ' Opens the sheet of the chosen file for this section; when it returns False the method
        ' leaves before the splash window or the UnitOfWork is created, so nothing needs cleaning
        ' up.
        If SetSheet(openFileDialog, NacitanaXmlKonfiguraciaSectionCesta, False) = False Then
            Exit Sub
        End If

        ' Zistíme počet platných riadkov v exceli
        Dim pocetRiadkovExcel As Integer = SheetPocetRiadkov()
        ' CInt needs a numeric PrvyRiadokDat node in the section. Example: if SheetPocetRiadkov
        ' returns 120 and the first data row is 5, the count becomes 116. The loop then runs from
        ' row 5 to row 121 and the splash maximum is 116.
        Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, NacitanaXmlKonfiguraciaSectionCesta, "PrvyRiadokDat"))
        ' Odratať počet riadkov, ktoré sú prázdne (hlavička apod.)-čiže od prvého riadku, kde už sú dáta
        pocetRiadkovExcel = pocetRiadkovExcel - (prvyRiadokDat - 1)

        ' 1. Nodes 

        Dim stlpecNazovOrganizacie As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "NazovOrganizacie")
        ' Organization unit column; an empty cell leaves the row without a unit unless an earlier
        ' row set one, because the variable lives outside the loop.
        Dim stlpecNazovPrevadzky As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "NazovPrevadzky")

        ' Registration number column. It decides whether a row is imported at all, and its first
        ' characters select an extra access group.
        Dim stlpecEvidencneCislo As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "EvidencneCislo")
        Dim stlpecNazovZariadenia As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "NazovZariadenia")
        Dim stlpecVyrobneCislo As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "VyrobneCislo")
        ' Initial inspection date column; when its cell is empty the date falls back to the A1
        ' layout's column R or to the year-of-manufacture column.
        Dim stlpecVychodiskovaRevizia As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "VychodiskovaRevizia")
        Dim stlpecRokVyroby As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "RokVyroby")
        Dim stlpecVyrobca As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Vyrobca")
        Dim stlpecSkupinaUtz As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "SkupinaUtz")
        Dim stlpecTyp As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Typ")

        ' Location column, combined below with the organization and a fixed environment influence
        ' to find or create the location record.
        Dim stlpecUmiestnenieObjekt As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "UmiestnenieObjekt")
        Dim stlpecPoznamka As String = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Poznamka")

        ' Kind-specific column letters start empty and only the Select Case below fills the group
        ' for the chosen kind, so the other groups are never read from the configuration.
        Dim stlpecDruhElektrickehoZariadenia As String = String.Empty
        Dim stlpecMenoviteNapatie As String = String.Empty
        Dim stlpecMenovityPrud As String = String.Empty
        Dim stlpecMenovityPrikonVykon As String = String.Empty
        Dim stlpecKrytie As String = String.Empty
        Dim stlpecTriedaOchrany As String = String.Empty
        Dim stlpecSkupinaCYREZA As String = String.Empty

        Dim stlpecDruhPlynu As String = String.Empty
        Dim stlpecNajvyssiPracovnyTlak As String = String.Empty
        Dim stlpecPrietokPlynu As String = String.Empty
        Dim stlpecDlzka As String = String.Empty
        Dim stlpecVykon As String = String.Empty
        Dim stlpecObsahChladiva As String = String.Empty

        Dim stlpecSkusobnyTlak As String = String.Empty
        Dim stlpecPracovnaTeplota As String = String.Empty
        Dim stlpecVnutornyObjem As String = String.Empty
        Dim stlpecBezpecnostnePrislusenstvo As String = String.Empty

        Dim stlpecNosnost As String = String.Empty
        Dim stlpecZdvih As String = String.Empty
        Dim stlpecMenovitaRychlost As String = String.Empty
        Dim stlpecRozpatieVylozenie As String = String.Empty
        Dim stlpecOvladanie As String = String.Empty
        Dim stlpecDruhPohonu As String = String.Empty

        ' Reads only the columns that exist for this kind. Transport and lifting share one column
        ' set and also share the parsing of load, lift, speed, span, control and drive below.
        Select Case druhUtz

            Case EnumDruhUTZ.Elektrické

                stlpecDruhElektrickehoZariadenia = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "DruhElektrickehoZariadenia")
                stlpecMenoviteNapatie = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "MenoviteNapatie")
                stlpecMenovityPrud = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "MenovityPrud")
                stlpecMenovityPrikonVykon = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "MenovityPrikonVykon")
                stlpecKrytie = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Krytie")
                stlpecTriedaOchrany = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "TriedaOchrany")
                stlpecSkupinaCYREZA = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "SkupinaCYREZA")

            Case EnumDruhUTZ.Plynové

                stlpecDruhPlynu = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "DruhPlynu")
                stlpecNajvyssiPracovnyTlak = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "NajvyssiPracovnyTlak")
                stlpecPrietokPlynu = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "PrietokPlynu")
                stlpecDlzka = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Dlzka")
                stlpecVykon = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Vykon")
                stlpecObsahChladiva = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "ObsahChladiva")

            Case EnumDruhUTZ.Tlakové

                ' The pressure kind reuses the stlpecNajvyssiPracovnyTlak variable that the gas
                ' kind also fills; only one branch runs per call, so the two never clash.
                stlpecNajvyssiPracovnyTlak = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "NajvyssiPracovnyTlak")
                stlpecSkusobnyTlak = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "SkusobnyTlak")
                stlpecPracovnaTeplota = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "PracovnaTeplota")
                stlpecVnutornyObjem = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "VnutornyObjem")
                stlpecBezpecnostnePrislusenstvo = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "BezpecnostnePrislusenstvo")

            Case EnumDruhUTZ.Dopravné, EnumDruhUTZ.Zdvíhacie

                stlpecNosnost = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Nosnost")
                stlpecZdvih = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Zdvih")
                stlpecMenovitaRychlost = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "MenovitaRychlost")
                stlpecRozpatieVylozenie = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "RozpatieVylozenie")
                stlpecOvladanie = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "Ovladanie")
                stlpecDruhPohonu = GetNodeValue(xDoc, cestaKonfiguracieStlpcov, "DruhPohonu")

        End Select
        ' 2. otvoríme databázový objekt 
        Dim nacitavanaOrganizacia As tOrganizacia
        ' Row state declared outside the loop keeps its value between rows. The organization unit,
        ' location and date below are therefore carried over from an earlier row whenever the
        ' current row does not set them.
        Dim nacitavanaPrevadzka As tPrevadzka
        Dim nacitavaneZariadenie As tZariadenie

        'Pre jedno nacitavane zariadenie=len jeden objekt.Inak sa opakuje import objektu vo velkom pocte
        ' a dlho bude import trvat.
        'Ak budu nazvy poloziek s rovnakym objektom ale velkost inde alebo neboli to iste,tak sa importuje mnohokrat
        ' rovnaky objekt a zabere to uplne dlhy cas.
        Dim nacitavanyObjektumiestnenie As tUmiestnenie
        Dim nacitavanyDruhObjektu As tDruhObjektu
        Dim nacitavanyVplyvProstredia As tVplyvProstredia
        Dim nacitavanaSkupinaUtz As tSkupinaUtz
        ' Stays at the Date default until a row supplies a date, and is not reset per row, so a
        ' row without any date text gets the date of the last row that had one.
        Dim DatumZaradenia As Date

        Dim nacitavanaUtzZariadenieDopravne As tUtzZariadenieDopravne
        Dim nacitavanaUtzZariadenieElektricke As tUtzZariadenieElektricke
        Dim nacitavanaUtzZariadeniePlynove As tUtzZariadeniePlynove
        Dim nacitavanaUtzZariadenieTlakove As tUtzZariadenieTlakove
        Dim nacitavanaUtzZariadenieZdvihacie As tUtzZariadenieZdvihacie

        ' One UnitOfWork serves the whole import; each row ends with CommitChanges on it, so
        ' records created in one row are committed before the next row looks them up by key.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
        uow.WriteLog = True        'log zaznamu sa pri vsetkych zapisoch vytvara autmaticky 

        ' 3. Načítame hodnoty buniek z 1 riadku

        Dim PoleNacitanychDat As New StringBuilder
        ' The splash maximum is the data row count, while SplashUpdate below reports the sheet row
        ' number as the position.
        AplikaciaWin.SplashInit(pocetRiadkovExcel, MLString.ml_string(2308, "Import dát z Excelu"), $"{druhUtz.ToString} zariadenia", String.Empty, True, False)
        For riadok = prvyRiadokDat To (pocetRiadkovExcel + prvyRiadokDat)
            Dim NazovOrganizacie As String = GetCellValue(sheet, riadok, stlpecNazovOrganizacie)
            ' An empty organization cell falls back to the global own-organization name, so the
            ' lookup below searches by that name.
            If String.IsNullOrEmpty(NazovOrganizacie) Then
                Dim vlastnaOrganizacia As tOrganizacia = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                If vlastnaOrganizacia IsNot Nothing Then
                    NazovOrganizacie = vlastnaOrganizacia.Nazov
                    nacitavanaOrganizacia = vlastnaOrganizacia
                End If
            Else
                NazovOrganizacie = NazovOrganizacie.Trim
            End If

            ' This lookup runs for every row and replaces whatever the empty-cell branch above
            ' assigned, so the organization always comes from a search by name in this UnitOfWork
            ' and is Nothing when no record has that name.
            nacitavanaOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", NazovOrganizacie))

            Dim NazovPrevadzky As String = GetCellValue(sheet, riadok, stlpecNazovPrevadzky)
            ' The organization unit name is cut to the stored column width before the lookup, so a
            ' long cell text matches a stored, equally cut name. The lookup is by name only, not
            ' by organization.
            NazovPrevadzky = Microsoft.VisualBasic.Left(NazovPrevadzky, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tPrevadzka), "Nazov", False))
            If Not String.IsNullOrEmpty(NazovPrevadzky) Then
                nacitavanaPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Nazov=?", NazovPrevadzky))
                ' A missing unit is created under the row's organization. It is not saved
                ' explicitly here and is written by the row's CommitChanges.
                If nacitavanaPrevadzka Is Nothing Then
                    nacitavanaPrevadzka = New tPrevadzka(uow)
                    nacitavanaPrevadzka.Organizacia = nacitavanaOrganizacia
                    nacitavanaPrevadzka.Nazov = NazovPrevadzky
                End If
            End If

            Dim nazovZariadenia As String = GetCellValue(sheet, riadok, stlpecNazovZariadenia).Trim
            nazovZariadenia = ObneDor.Fw.Base.Retazce.RemoveXtraSpaces(nazovZariadenia)
            ' Every row that gets this far is logged as "organization, device name", including
            ' rows skipped later for a missing or existing registration number. The log therefore
            ' lists all rows read, not only rejected ones.
            PoleNacitanychDat.AppendLine($"{NazovOrganizacie}, {nazovZariadenia}")

            Dim evidencneCislo As String = GetCellValue(sheet, riadok, stlpecEvidencneCislo)
            ' Under Option Compare Text the cell text "EAN", in any letter case, asks for a
            ' generated number instead of a literal one.
            If Not String.IsNullOrEmpty(evidencneCislo) AndAlso evidencneCislo = "EAN" Then
                ' The tuple gives the type and property that the generated number is checked
                ' against for duplicates, here the registration number of every device.
                Dim duplicitnaKontrolaEanKriteria = New Tuple(Of Type, String)(GetType(ObneDor.EcoSun.Data.tZariadenie), NameOf(ObneDor.EcoSun.Data.tZariadenie.EvidencneCislo))
                Select Case druhUtz
                    Case EnumDruhUTZ.Dopravné
                        ' Each kind passes its own two-character prefix ("10" transport, "20"
                        ' electrical, "30" gas, "40" pressure, "50" lifting); the Else branch
                        ' reuses the gas prefix.
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "10", Nothing, duplicitnaKontrolaEanKriteria)
                    Case EnumDruhUTZ.Elektrické
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "20", Nothing, duplicitnaKontrolaEanKriteria)
                    Case EnumDruhUTZ.Plynové
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "30", Nothing, duplicitnaKontrolaEanKriteria)
                    Case EnumDruhUTZ.Tlakové
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "40", Nothing, duplicitnaKontrolaEanKriteria)
                    Case EnumDruhUTZ.Zdvíhacie
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "50", Nothing, duplicitnaKontrolaEanKriteria)
                    Case Else
                        evidencneCislo = DataSpolFun.DoplnEanOver(uow, "30", Nothing, duplicitnaKontrolaEanKriteria)
                End Select

            End If

            ' A row without a registration number is skipped. Any organization unit created above
            ' for it stays pending in the UnitOfWork and is written by a later row's commit.
            If String.IsNullOrEmpty(evidencneCislo) Then
                Continue For
            Else
                AplikaciaWin.SplashUpdate($"Evidenčné číslo: {evidencneCislo}", String.Empty, riadok, False)
            End If

            Dim NazovUmiestnenie As String = GetCellValue(sheet, riadok, stlpecUmiestnenieObjekt)
            ' The location text is cut before the layout suffix is appended; the existing comment
            ' below covers the suffix rules.
            NazovUmiestnenie = Microsoft.VisualBasic.Left(NazovUmiestnenie, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tUmiestnenie), "Popis", False))
            ' The layout is recognised by the text in cell A1. Equals is an ordinal,
            ' case-sensitive comparison that Option Compare Text does not affect, so "obvafen"
            ' matches neither branch. Example: "Hala" with I=2 and J=15 becomes "Hala/2/15".
            ' The length cap above applies to the base text only, not to the appended parts.
            If GetCellValue(sheet, 1, "A").Equals("OBVAFEN") Then
                NazovUmiestnenie &= $"/{GetCellValue(sheet, riadok, "I")}/{GetCellValue(sheet, riadok, "J")}"
            ElseIf GetCellValue(sheet, 1, "A").Equals("OBVAFEN BA") Then
                NazovUmiestnenie &= $"/{GetCellValue(sheet, riadok, "V")}/{GetCellValue(sheet, riadok, "W")}"
            End If

            ' Every location uses the same environment influence code; when missing it is created
            ' with its name and an Interval of 60 and saved. The per-row commit then lets later
            ' rows find it instead of creating another.
            Dim kodVplyvProstredia As String = "AA5"
            If Not String.IsNullOrEmpty(kodVplyvProstredia) Then
                nacitavanyVplyvProstredia = uow.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", kodVplyvProstredia))
                If nacitavanyVplyvProstredia Is Nothing Then
                    nacitavanyVplyvProstredia = New tVplyvProstredia(uow)
                    nacitavanyVplyvProstredia.Kod = kodVplyvProstredia
                    nacitavanyVplyvProstredia.Nazov = "normálne"
                    nacitavanyVplyvProstredia.Interval = 60
                    nacitavanyVplyvProstredia.Save()
                End If
            End If

            If Not String.IsNullOrEmpty(NazovUmiestnenie) Then
                ' A location is matched on organization, description and environment influence
                ' together, so the same text under another organization yields a separate
                ' location. An empty location cell keeps the previous row's location.
                nacitavanyObjektumiestnenie = uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia = ? AND Popis = ? AND VplyvProstredia = ?", nacitavanaOrganizacia, NazovUmiestnenie, nacitavanyVplyvProstredia))
                If nacitavanyObjektumiestnenie Is Nothing Then
                    nacitavanyObjektumiestnenie = New tUmiestnenie(uow)
                    nacitavanyObjektumiestnenie.Popis = NazovUmiestnenie
                    nacitavanyObjektumiestnenie.Organizacia = nacitavanaOrganizacia

                    ' A new location takes street, city, postcode and country from the
                    ' organization's postal address when one exists, and otherwise leaves them
                    ' unset.
                    If nacitavanaOrganizacia.PostovaAdresa IsNot Nothing Then
                        nacitavanyObjektumiestnenie.Ulica = nacitavanaOrganizacia.PostovaAdresa.Ulica
                        nacitavanyObjektumiestnenie.Mesto = nacitavanaOrganizacia.PostovaAdresa.Mesto
                        nacitavanyObjektumiestnenie.PSC = nacitavanaOrganizacia.PostovaAdresa.PSC
                        nacitavanyObjektumiestnenie.Stat = nacitavanaOrganizacia.PostovaAdresa.Stat
                    End If
                    ' New locations always get the object kind with code "A", created once with
                    ' its name and an Interval of 60 if it does not exist yet.
                    Dim kodDruhObjektu As String = "A"
                    nacitavanyDruhObjektu = uow.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", kodDruhObjektu))
                    If nacitavanyDruhObjektu Is Nothing Then
                        nacitavanyDruhObjektu = New tDruhObjektu(uow)
                        nacitavanyDruhObjektu.KodObjektu = kodDruhObjektu
                        nacitavanyDruhObjektu.Nazov = "Murovaná obytná a kancelárska budova"
                        nacitavanyDruhObjektu.Interval = 60
                        nacitavanyDruhObjektu.Save()
                    End If
                    nacitavanyObjektumiestnenie.DruhObjektu = nacitavanyDruhObjektu
                    nacitavanyObjektumiestnenie.VplyvProstredia = nacitavanyVplyvProstredia
                    nacitavanyObjektumiestnenie.ZdravotnickeZariadenie = False

                    ' The location is saved before the device, so the device can reference it
                    ' within the same commit.
                    nacitavanyObjektumiestnenie.Save()

                End If

            End If

            Dim sSerioveCislo As String
            ' IsNothing guards the Trim call; a missing serial number becomes an empty string
            ' rather than Nothing.
            If Not IsNothing(GetCellValue(sheet, riadok, stlpecVyrobneCislo)) Then
                sSerioveCislo = GetCellValue(sheet, riadok, stlpecVyrobneCislo).Trim()
            Else
                sSerioveCislo = String.Empty
            End If

            Dim sVychodiskovaRevizia As String = GetCellValue(sheet, riadok, stlpecVychodiskovaRevizia)
            ' Fallback order for the date text: the configured initial inspection column, then
            ' column R for the first A1 layout, otherwise the year-of-manufacture column.
            If String.IsNullOrEmpty(sVychodiskovaRevizia) Then
                If GetCellValue(sheet, 1, "A").Equals("OBVAFEN") Then
                    sVychodiskovaRevizia = GetCellValue(sheet, riadok, "R")  'Datum vychodiskovej prehliadky (vyrobneho cisla je vratane prehliadky a man.-to moze byt datum od zaciatku zivotnosti do konca zivotnosti)
                Else
                    sVychodiskovaRevizia = GetCellValue(sheet, riadok, stlpecRokVyroby)
                End If
            End If

            If Not String.IsNullOrEmpty(sVychodiskovaRevizia) Then
                ' A bare year gets "0101" appended, e.g. "2015" becomes "20150101", which suits
                ' the exact yyyyMMdd parse used in the next branch.
                If sVychodiskovaRevizia.Length = 4 Then sVychodiskovaRevizia &= "0101"

                ' Organizations whose name starts with a fixed prefix get the padded text parsed
                ' exactly as yyyyMMdd, and any other shape throws. StartsWith here is a .NET call,
                ' so Option Compare Text does not apply to it.
                If NazovOrganizacie.StartsWith("Rennolor") Then
                    DatumZaradenia = DateTime.ParseExact(sVychodiskovaRevizia, "yyyyMMdd", Nothing)
                Else
                    'doplni 0101,ak dat nebol doplneny , len ak v riadku nebol pouzity rok vyroby
                    If GetCellValue(sheet, 1, "A").Equals("OBVAFEN") Then
                        If String.IsNullOrEmpty(GetCellValue(sheet, riadok, stlpecVychodiskovaRevizia)) Then
                            DatumZaradenia = DajDatumZTextovejBunky(riadok, "R")   'Datum vychodiskovej prehliadky (vyrobneho cisla je vratane prehliadky a man.-to moze byt datum od zaciatku zivotnosti do konca zivotnosti)
                        Else
                            DatumZaradenia = DajDatumZTextovejBunky(riadok, stlpecVychodiskovaRevizia)   'Datum vychodiskovej prehliadky (vyrobneho cisla je vratane prehliadky a man.-to moze byt datum od zaciatku zivotnosti do konca zivotnosti)
                        End If
                    Else
                        DatumZaradenia = DajDatumZTextovejBunky(riadok, stlpecVychodiskovaRevizia)   'Datum vychodiskovej prehliadky (vyrobneho cisla je vratane prehliadky a man.-to moze byt datum od zaciatku zivotnosti do konca zivotnosti)
                    End If
                End If

            End If

            'nacitanie roku vyroby ,ak je vyplneny.Ak nie je vypocita sa od vychodiskovej revizie
            Dim RokVyrobyKonverzia As Integer
            ' A numeric year cell wins. Otherwise the year comes from the date, e.g. 15 March 2014
            ' gives 2014. With no date at all the variable keeps its value from the previous row,
            ' because it is declared inside the loop without an initializer.
            If Not String.IsNullOrEmpty(GetCellValue(sheet, riadok, stlpecRokVyroby)) AndAlso IsNumeric(GetCellValue(sheet, riadok, stlpecRokVyroby)) Then
                RokVyrobyKonverzia = CInt(GetCellValue(sheet, riadok, stlpecRokVyroby))
            Else
                ' Comparing with Nothing compares against the Date default, so only a date
                ' actually set by this or an earlier row yields a year.
                If DatumZaradenia <> Nothing Then
                    RokVyrobyKonverzia = DatumZaradenia.Year
                End If
            End If
            Dim sVyrobca As String = GetCellValue(sheet, riadok, stlpecVyrobca)

            Dim sTypoveOznacenie As String = GetCellValue(sheet, riadok, stlpecTyp)
            If Not String.IsNullOrEmpty(sTypoveOznacenie) Then
                sTypoveOznacenie = sTypoveOznacenie.Trim
            End If
            Dim sPoznamka As String = GetCellValue(sheet, riadok, stlpecPoznamka)

            ' The status name is the fixed text "OK", so the empty-check fallback below does not
            ' take effect with this value.
            Dim stavZariadenia As String = "OK"
            If String.IsNullOrEmpty(stavZariadenia) Then stavZariadenia = "Schopné bezpečnej prevádzky"

            Dim nazovSkupinaUtz As String = GetCellValue(sheet, riadok, stlpecSkupinaUtz)
            Dim kodSkupinaUtz As String
            ' Under Option Compare Text, "e/b" also matches. An empty cell or E/b maps to code
            ' E2/Eb, and E/c maps to code E2/Ec, each with a fixed descriptive name replacing the
            ' cell text.
            If String.IsNullOrEmpty(nazovSkupinaUtz) Or nazovSkupinaUtz = "E/b" Then
                kodSkupinaUtz = "E2/Eb"
                nazovSkupinaUtz = "Spotrebič používaný pri administratívnej činnosti - prenosný"
            ElseIf nazovSkupinaUtz = "E/c" Then
                kodSkupinaUtz = "E2/Ec"
                nazovSkupinaUtz = "Spotrebič používaný pri administratívnej činnosti - neprenosný a pripevnený"
            Else
                ' Any other group name becomes its own code by removing diacritics, collapsing
                ' repeated spaces and then deleting all spaces. For example "Ručné  náradie" gives
                ' "Rucnenaradie".
                kodSkupinaUtz = ObneDor.Fw.Base.Retazce.RemoveDiacritics(nazovSkupinaUtz)
                kodSkupinaUtz = ObneDor.Fw.Base.Retazce.RemoveXtraSpaces(kodSkupinaUtz)
                kodSkupinaUtz = kodSkupinaUtz.Replace(" ", String.Empty)
            End If

            ' The name is cut to the stored width only after the code was built from the full
            ' text, so two long names that differ past the cut keep different codes.
            nazovSkupinaUtz = Microsoft.VisualBasic.Left(nazovSkupinaUtz, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tSkupinaUtz), "SkupinaNazov", False))
            ' Every group is requested for the electrical kind, whatever kind is being imported;
            ' code E2/Ec passes 60 and every other code passes 24 as the interval argument.
            If kodSkupinaUtz = "E2/Ec" Then
                nacitavanaSkupinaUtz = GetSkupinaUTZByKod(EnumDruhUTZ.Elektrické, kodSkupinaUtz, nazovSkupinaUtz, 60, uow, True)
            Else
                nacitavanaSkupinaUtz = GetSkupinaUTZByKod(EnumDruhUTZ.Elektrické, kodSkupinaUtz, nazovSkupinaUtz, 24, uow, True)
            End If

            ' DATA ŠPECIFICKÉ PRE DRUHU UTZ
            Dim DruhElektrickehoZariadeniaText As String = String.Empty
            Dim MenoviteNapatieText As String = String.Empty
            Dim MenovityPrudText As String = String.Empty
            Dim MenovityPrikonVykonText As String = String.Empty
            Dim KrytieText As String = String.Empty
            Dim TriedaOchranyText As String = String.Empty
            Dim SkupinaCYREZAText As String = String.Empty

            Dim DruhPlynuText As String = String.Empty
            Dim MaxPrevTlakText As String = String.Empty
            Dim PrietokPlynuText As String = String.Empty
            Dim DlzkaPlynovoduText As String = String.Empty
            Dim VykonTepenehoSystemuText As String = String.Empty
            Dim obsahChladivaKotlaText As String = String.Empty

            Dim PretlakMinusText As String = String.Empty
            Dim PretlakPlusText As String = String.Empty
            Dim PracTeplotaNajnizsiaText As String = String.Empty
            Dim PracTeplotaNajvyssiaText As String = String.Empty
            Dim ObjemText As String = String.Empty
            Dim DanieJerabyBezpecnostnePrislText As String = String.Empty

            Dim NosnostText As String = String.Empty
            Dim ZdvihText As String = String.Empty
            Dim VyskaZdvihuText As String = String.Empty
            Dim ZdvihRychlostText As String = String.Empty
            Dim RozpatieVylozenieText As String = String.Empty
            Dim OvladanieText As String = String.Empty
            Dim DruhPohonuText As String = String.Empty


            ' Reads the same column groups that the configuration step filled for this kind;
            ' columns of other kinds stay empty strings.
            Select Case druhUtz
                Case EnumDruhUTZ.Elektrické

                    DruhElektrickehoZariadeniaText = GetCellValue(sheet, riadok, stlpecDruhElektrickehoZariadenia)
                    MenoviteNapatieText = GetCellValue(sheet, riadok, stlpecMenoviteNapatie)
                    MenovityPrudText = GetCellValue(sheet, riadok, stlpecMenovityPrud)
                    MenovityPrikonVykonText = GetCellValue(sheet, riadok, stlpecMenovityPrikonVykon)
                    KrytieText = GetCellValue(sheet, riadok, stlpecKrytie)
                    TriedaOchranyText = GetCellValue(sheet, riadok, stlpecTriedaOchrany)
                    SkupinaCYREZAText = GetCellValue(sheet, riadok, stlpecSkupinaCYREZA)

                Case EnumDruhUTZ.Plynové

                    DruhPlynuText = GetCellValue(sheet, riadok, stlpecDruhPlynu)
                    MaxPrevTlakText = GetCellValue(sheet, riadok, stlpecNajvyssiPracovnyTlak)
                    PrietokPlynuText = GetCellValue(sheet, riadok, stlpecPrietokPlynu)
                    DlzkaPlynovoduText = GetCellValue(sheet, riadok, stlpecDlzka)
                    VykonTepenehoSystemuText = GetCellValue(sheet, riadok, stlpecVykon)
                    obsahChladivaKotlaText = GetCellValue(sheet, riadok, stlpecObsahChladiva)

                Case EnumDruhUTZ.Tlakové

                    MaxPrevTlakText = GetCellValue(sheet, riadok, stlpecNajvyssiPracovnyTlak)
                    PretlakPlusText = GetCellValue(sheet, riadok, stlpecSkusobnyTlak)
                    PracTeplotaNajvyssiaText = GetCellValue(sheet, riadok, stlpecPracovnaTeplota)
                    ObjemText = GetCellValue(sheet, riadok, stlpecVnutornyObjem)
                    DanieJerabyBezpecnostnePrislText = GetCellValue(sheet, riadok, stlpecBezpecnostnePrislusenstvo)

                Case EnumDruhUTZ.Dopravné, EnumDruhUTZ.Zdvíhacie

                    NosnostText = GetCellValue(sheet, riadok, stlpecNosnost)
                    ZdvihText = GetCellValue(sheet, riadok, stlpecZdvih)
                    ZdvihRychlostText = GetCellValue(sheet, riadok, stlpecMenovitaRychlost)
                    RozpatieVylozenieText = GetCellValue(sheet, riadok, stlpecRozpatieVylozenie)
                    OvladanieText = GetCellValue(sheet, riadok, stlpecOvladanie)
                    DruhPohonuText = GetCellValue(sheet, riadok, stlpecDruhPohonu)

            End Select

            ' Ak je definovaný EAN, pokus si načítať existujúci záznam
            evidencneCislo = Microsoft.VisualBasic.Left(evidencneCislo, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tZariadenie), "EvidencneCislo", False))
            Select Case druhUtz
                Case EnumDruhUTZ.Dopravné
                    ' Duplicates are checked within the typed record class of the chosen kind. An
                    ' existing number skips the whole row, so an existing device is never updated,
                    ' while a location created for the row stays pending until a later commit.
                    nacitavanaUtzZariadenieDopravne = uow.FindObject(Of tUtzZariadenieDopravne)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))

                    If nacitavanaUtzZariadenieDopravne Is Nothing Then
                        ' Vytvor záznam a napĺňaj ho
                        nacitavanaUtzZariadenieDopravne = New tUtzZariadenieDopravne(uow)
                        nacitavanaUtzZariadenieDopravne.DruhUtz = druhUtz
                        nacitavanaUtzZariadenieDopravne.EvidencneCislo = evidencneCislo

                    Else
                        ' Ignoruj, ak položka je 
                        Continue For
                    End If

                    ' nacitavaneZariadenie points at the same object as the typed variable, so
                    ' common fields set through it and kind-specific fields set through the typed
                    ' variable land on one record.
                    nacitavaneZariadenie = nacitavanaUtzZariadenieDopravne

                Case EnumDruhUTZ.Elektrické
                    nacitavanaUtzZariadenieElektricke = uow.FindObject(Of tUtzZariadenieElektricke)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))

                    If nacitavanaUtzZariadenieElektricke Is Nothing Then
                        ' Vytvor záznam a napĺňaj ho
                        nacitavanaUtzZariadenieElektricke = New tUtzZariadenieElektricke(uow)
                        nacitavanaUtzZariadenieElektricke.DruhUtz = druhUtz
                        nacitavanaUtzZariadenieElektricke.EvidencneCislo = evidencneCislo

                    Else
                        ' Ignoruj, ak položka je 
                        Continue For
                    End If

                    nacitavaneZariadenie = nacitavanaUtzZariadenieElektricke

                Case EnumDruhUTZ.Plynové
                    nacitavanaUtzZariadeniePlynove = uow.FindObject(Of tUtzZariadeniePlynove)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))

                    If nacitavanaUtzZariadeniePlynove Is Nothing Then
                        ' Vytvor záznam a napĺňaj ho
                        nacitavanaUtzZariadeniePlynove = New tUtzZariadeniePlynove(uow)
                        nacitavanaUtzZariadeniePlynove.DruhUtz = druhUtz
                        nacitavanaUtzZariadeniePlynove.EvidencneCislo = evidencneCislo

                    Else
                        ' Ignoruj, ak položka je 
                        Continue For
                    End If

                    nacitavaneZariadenie = nacitavanaUtzZariadeniePlynove
                Case EnumDruhUTZ.Tlakové
                    nacitavanaUtzZariadenieTlakove = uow.FindObject(Of tUtzZariadenieTlakove)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))

                    If nacitavanaUtzZariadenieTlakove Is Nothing Then
                        ' Vytvor záznam a napĺňaj ho
                        nacitavanaUtzZariadenieTlakove = New tUtzZariadenieTlakove(uow)
                        nacitavanaUtzZariadenieTlakove.DruhUtz = druhUtz
                        nacitavanaUtzZariadenieTlakove.EvidencneCislo = evidencneCislo

                    Else
                        ' Ignoruj, ak položka je 
                        Continue For
                    End If

                    nacitavaneZariadenie = nacitavanaUtzZariadenieTlakove
                Case EnumDruhUTZ.Zdvíhacie
                    nacitavanaUtzZariadenieZdvihacie = uow.FindObject(Of tUtzZariadenieZdvihacie)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))

                    If nacitavanaUtzZariadenieZdvihacie Is Nothing Then
                        ' Vytvor záznam a napĺňaj ho
                        nacitavanaUtzZariadenieZdvihacie = New tUtzZariadenieZdvihacie(uow)
                        nacitavanaUtzZariadenieZdvihacie.DruhUtz = druhUtz
                        nacitavanaUtzZariadenieZdvihacie.EvidencneCislo = evidencneCislo

                    Else
                        ' Ignoruj, ak položka je 
                        Continue For
                    End If

                    nacitavaneZariadenie = nacitavanaUtzZariadenieZdvihacie
            End Select

            Dim pridaneopravn As tUzivatelSkupina = Nothing
            ' NadriadeneSkupiny is shared class state and is cleared for every row before an extra
            ' group may be added.
            NadriadeneSkupiny = String.Empty
            ' Requiring more than three characters lets the first three be taken and also keeps
            ' the four-character check in the EXI branch in range.
            If Not String.IsNullOrEmpty(evidencneCislo) AndAlso evidencneCislo.Length > 3 Then
                Dim EvidencneCisloPred As String = evidencneCislo.Substring(0, 3)
                ' The first three characters choose one reader group by login name; under Option
                ' Compare Text "sx-" matches as well, and an unknown prefix adds no group.
                Select Case EvidencneCisloPred
                    Case "SX-"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))
                    Case "BX-"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))
                    Case "PX-"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))
                    Case "AX-"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))
                    Case "VX-"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))
                    Case "EX-", "EX1"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                    Case "EX2"
                        pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                    Case "EXI"
                        ' "EXI" covers both "EXII…" numbers, which get the second engine group,
                        ' and every other "EXI…" number, which gets the first engine group.
                        If evidencneCislo.Substring(0, 4) = "EXII" Then
                            pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                        Else
                            pridaneopravn = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                        End If
                End Select
            End If
            ' A group is added only when it exists in the database; a missing login name adds
            ' nothing and raises no error.
            If pridaneopravn IsNot Nothing Then
                PridajSkupinyDoPristupovychPrav(nacitavaneZariadenie, pridaneopravn)
            End If

            ' Naplň položku
            nacitavaneZariadenie.Organizacia = nacitavanaOrganizacia
            nacitavaneZariadenie.Prevadzka = nacitavanaPrevadzka
            ' The name stored is the trimmed, space-collapsed device name cut to the stored width.
            nacitavaneZariadenie.Nazov = Microsoft.VisualBasic.Left(nazovZariadenia, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tZariadenie), "Nazov", False))
            ' A missing device group leaves the device's group unchanged instead of clearing it.
            If nacitavanaSkupinaUtz IsNot Nothing Then nacitavaneZariadenie.SkupinaUtz = nacitavanaSkupinaUtz

            Select Case druhUtz

                Case EnumDruhUTZ.Dopravné

                    nacitavanaUtzZariadenieDopravne.UmiestnenieObjekt = nacitavanyObjektumiestnenie
                    nacitavanaUtzZariadenieDopravne.VyhovujePrevadzke = True

                    'Nosnost .tUtzZariadenieDopravne.Nosnost ako Nosnost AS Decimal
                    If Not String.IsNullOrEmpty(NosnostText) Then
                        ' Only one rule applies, checked in this order: keep the part before "/",
                        ' else the part after "x", else the part after "+". For example "2/5"
                        ' gives "2", "2x500" gives "500" and "1000+500" gives "500". Contains is
                        ' case-sensitive, so "X" is not split.
                        If NosnostText.Contains("/") Then
                            NosnostText = NosnostText.Substring(0, NosnostText.IndexOf("/"c))
                        ElseIf NosnostText.Contains("x") Then
                            NosnostText = NosnostText.Substring(NosnostText.IndexOf("x"c) + 1)
                        ElseIf NosnostText.Contains("+") Then
                            NosnostText = NosnostText.Substring(NosnostText.IndexOf("+"c) + 1)
                        End If
                        nacitavanaUtzZariadenieDopravne.Nosnost = CDec(NosnostText)
                    End If
                    'Zdvih .tUtzZariadenieDopravne.Zdvih ako Zdvih AS Decimal
                    If Not String.IsNullOrEmpty(ZdvihText) Then
                        ' A decimal comma is turned into a point before CDec, e.g. "3,5" becomes
                        ' "3.5".
                        ZdvihText = ZdvihText.Replace(",", ".")
                        nacitavanaUtzZariadenieDopravne.Zdvih = CDec(ZdvihText)
                    End If
                    'MenovitaRychlost .tUtzZariadenieDopravne.MenovitaRychlost ako MenovitaRychlost AS Decimal
                    If Not String.IsNullOrEmpty(ZdvihRychlostText) Then
                        ZdvihRychlostText = ZdvihRychlostText.Replace(",", ".")
                        nacitavanaUtzZariadenieDopravne.MenovitaRychlost = CDec(ZdvihRychlostText)
                    End If
                    'RozpatieVylozenie .tUtzZariadenieDopravne.RozpatieVylozenie ako RozpatieVylozenie AS Decimal
                    If Not String.IsNullOrEmpty(RozpatieVylozenieText) Then
                        ' The span keeps the part after "x" or "+", then drops every lowercase "m"
                        ' and turns commas into points. For example "2x12,5m" gives "12,5m", then
                        ' "12.5".
                        If RozpatieVylozenieText.Contains("x") Then
                            RozpatieVylozenieText = RozpatieVylozenieText.Substring(RozpatieVylozenieText.IndexOf("x"c) + 1)
                        ElseIf RozpatieVylozenieText.Contains("+") Then
                            RozpatieVylozenieText = RozpatieVylozenieText.Substring(RozpatieVylozenieText.IndexOf("+"c) + 1)
                        End If
                        RozpatieVylozenieText = RozpatieVylozenieText.Replace("m", String.Empty)
                        RozpatieVylozenieText = RozpatieVylozenieText.Replace(",", ".")
                        nacitavanaUtzZariadenieDopravne.RozpatieVylozenie = CDec(RozpatieVylozenieText)
                    End If
                    'Ovladanie .tUtzZariadenieDopravne.Ovladanie

                    nacitavanaUtzZariadenieDopravne.Ovladanie = OvladanieText
                    'DruhPohonu 
                    nacitavanaUtzZariadenieDopravne.DruhPohonu = Microsoft.VisualBasic.Left(DruhPohonuText, oAplikaciaData.GetMaxPropertySize(GetType(tUtzZariadenieDopravne), "ZdvihPohon", False))

                Case EnumDruhUTZ.Elektrické
                    nacitavanaUtzZariadenieElektricke.UmiestnenieObjekt = nacitavanyObjektumiestnenie
                    nacitavanaUtzZariadenieElektricke.VyhovujePrevadzke = True

                    ' Codes are compared case-insensitively under Option Compare Text; "PS" and
                    ' "NaPS" give a fixed connection, "RN" a switchboard, "zvar" an inverter
                    ' welder, and anything else, including empty, a fixed connection.
                    Select Case DruhElektrickehoZariadeniaText
                        Case "PS", "NaPS"
                            nacitavanaUtzZariadenieElektricke.DruhElektrickehoZariadenia = EnumDruhElektrickehoZariadeniaUtz.Pevna_Pripojka
                        Case "RN"
                            nacitavanaUtzZariadenieElektricke.DruhElektrickehoZariadenia = EnumDruhElektrickehoZariadeniaUtz.Rozvadzac
                        Case "zvar"
                            nacitavanaUtzZariadenieElektricke.DruhElektrickehoZariadenia = EnumDruhElektrickehoZariadeniaUtz.InverterovyZvaraciAgregat
                        Case Else
                            nacitavanaUtzZariadenieElektricke.DruhElektrickehoZariadenia = EnumDruhElektrickehoZariadeniaUtz.Pevna_Pripojka
                    End Select

                    If Not String.IsNullOrEmpty(MenoviteNapatieText) Then
                        ' Only an uppercase "V" is removed, because Replace is case-sensitive;
                        ' "230 V" becomes "230" after Trim.
                        MenoviteNapatieText = MenoviteNapatieText.Replace("V", String.Empty)
                        nacitavanaUtzZariadenieElektricke.MenoviteNapatie = CDec(MenoviteNapatieText.Trim)
                    End If

                    If Not String.IsNullOrEmpty(MenovityPrudText) Then
                        ' "mA" is tested before "A" because it also contains "A"; "500 mA" gives
                        ' 0.5 and "16A" gives 16. Text with neither unit leaves the current unset.
                        If MenovityPrudText.Contains("mA") Then
                            MenovityPrudText = MenovityPrudText.Replace("mA", String.Empty)
                            nacitavanaUtzZariadenieElektricke.Prud = CDec(MenovityPrudText.Trim) / 1000
                        ElseIf MenovityPrudText.Contains("A") Then
                            MenovityPrudText = MenovityPrudText.Replace("A", String.Empty)
                            nacitavanaUtzZariadenieElektricke.Prud = CDec(MenovityPrudText.Trim)
                        End If
                    End If

                    If Not String.IsNullOrEmpty(MenovityPrikonVykonText) Then
                        ' "kW" is tested before "W" for the same reason, so the stored value is in
                        ' kilowatts: "2kW" gives 2 and "500 W" gives 0.5. Text with neither unit
                        ' stores nothing.
                        If MenovityPrikonVykonText.Contains("kW") Then
                            MenovityPrikonVykonText = MenovityPrikonVykonText.Replace("kW", String.Empty)
                            nacitavanaUtzZariadenieElektricke.PrikonVykon = CDec(MenovityPrikonVykonText.Trim)
                        ElseIf MenovityPrikonVykonText.Contains("W") Then
                            MenovityPrikonVykonText = MenovityPrikonVykonText.Replace("W", String.Empty)
                            nacitavanaUtzZariadenieElektricke.PrikonVykon = CDec(MenovityPrikonVykonText.Trim) / 1000
                        End If
                    End If

                    nacitavanaUtzZariadenieElektricke.Krytie = KrytieText
                    nacitavanaUtzZariadenieElektricke.TriedaOchrany = TriedaOchranyText
                    nacitavanaUtzZariadenieElektricke.SkupinaCYREZA = SkupinaCYREZAText

                Case EnumDruhUTZ.Plynové
                    nacitavanaUtzZariadeniePlynove.UmiestnenieObjekt = nacitavanyObjektumiestnenie
                    nacitavanaUtzZariadeniePlynove.VyhovujePrevadzke = True
                    nacitavanaUtzZariadeniePlynove.DruhPlynu = DruhPlynuText
                    ' Gas values go straight to CDec with no unit or separator cleanup, so each
                    ' cell must already be a plain number.
                    If Not String.IsNullOrEmpty(MaxPrevTlakText) Then nacitavanaUtzZariadeniePlynove.MaxPrevTlak = CDec(MaxPrevTlakText)
                    If Not String.IsNullOrEmpty(PrietokPlynuText) Then nacitavanaUtzZariadeniePlynove.PrietokPlynu = CDec(PrietokPlynuText)
                    If Not String.IsNullOrEmpty(DlzkaPlynovoduText) Then nacitavanaUtzZariadeniePlynove.DlzkaPlynovodu = CDec(DlzkaPlynovoduText)
                    If Not String.IsNullOrEmpty(VykonTepenehoSystemuText) Then nacitavanaUtzZariadeniePlynove.Vykon = CDec(VykonTepenehoSystemuText)
                    If Not String.IsNullOrEmpty(obsahChladivaKotlaText) Then nacitavanaUtzZariadeniePlynove.ObsahChladiva = CDec(obsahChladivaKotlaText)

                Case EnumDruhUTZ.Tlakové
                    nacitavanaUtzZariadenieTlakove.UmiestnenieObjekt = nacitavanyObjektumiestnenie
                    nacitavanaUtzZariadenieTlakove.VyhovujePrevadzke = True

                    If Not String.IsNullOrEmpty(MaxPrevTlakText) Then
                        ' Commas become points before CDec, as for the transport values.
                        MaxPrevTlakText = MaxPrevTlakText.Replace(",", ".")
                        nacitavanaUtzZariadenieTlakove.NajvyssiPracovnyTlak = CDec(MaxPrevTlakText)
                    End If

                    If Not String.IsNullOrEmpty(PretlakPlusText) Then
                        PretlakPlusText = PretlakPlusText.Replace(",", ".")
                        nacitavanaUtzZariadenieTlakove.SkusobnyTlak = CDec(PretlakPlusText)
                    End If
                    ' Teplota
                    If Not String.IsNullOrEmpty(PracTeplotaNajvyssiaText) Then
                        Dim Teplota As String
                        ' Spaces are removed first so "-10 / +120" becomes "-10/+120". The part
                        ' before "/" is the lowest and the part after is the highest temperature,
                        ' giving -10 and 120. Without "/" the whole text is the highest
                        ' temperature and the lowest stays unset.
                        PracTeplotaNajvyssiaText = PracTeplotaNajvyssiaText.Replace(" ", String.Empty)
                        If PracTeplotaNajvyssiaText.Contains("/") Then
                            PracTeplotaNajnizsiaText = PracTeplotaNajvyssiaText.Substring(0, PracTeplotaNajvyssiaText.IndexOf("/"c))
                            Teplota = PracTeplotaNajvyssiaText.Substring(PracTeplotaNajvyssiaText.IndexOf("/"c) + 1)
                            If Not String.IsNullOrEmpty(Teplota) Then
                                Teplota = Teplota.Replace("+", String.Empty)
                                Teplota = Teplota.Replace(",", ".")
                                nacitavanaUtzZariadenieTlakove.PracTeplotaNajvyssia = CDec(Teplota)
                            End If
                        Else
                            Teplota = PracTeplotaNajvyssiaText.Replace("+", String.Empty)
                            Teplota = Teplota.Replace(",", ".")
                            nacitavanaUtzZariadenieTlakove.PracTeplotaNajvyssia = CDec(Teplota)
                        End If


                        ' The lowest temperature is set only when a "/" split produced a non-empty
                        ' part before the slash.
                        If Not String.IsNullOrEmpty(PracTeplotaNajnizsiaText) Then
                            PracTeplotaNajnizsiaText = PracTeplotaNajnizsiaText.Replace("+", String.Empty)
                            PracTeplotaNajnizsiaText = PracTeplotaNajnizsiaText.Replace(",", ".")
                            nacitavanaUtzZariadenieTlakove.PracTeplotaNajnizsia = CDec(PracTeplotaNajnizsiaText)
                        End If
                    End If

                    If Not String.IsNullOrEmpty(ObjemText) Then
                        ObjemText = ObjemText.Replace(",", ".")
                        nacitavanaUtzZariadenieTlakove.Objem = CDec(ObjemText)
                    End If

                    If Not String.IsNullOrEmpty(DanieJerabyBezpecnostnePrislText) Then
                        ' A RichTextBox turns the plain cell text into RTF, because the accessory
                        ' field stores RTF rather than plain text.
                        Dim DanieJerabyBezpecnostnePrisl As New System.Windows.Forms.RichTextBox
                        DanieJerabyBezpecnostnePrisl.Text = DanieJerabyBezpecnostnePrislText
                        nacitavanaUtzZariadenieTlakove.BezpecnostnePrislusenstvo = DanieJerabyBezpecnostnePrisl.Rtf
                    End If

                ' Lifting devices get the same load, lift, speed, span, control and drive parsing
                ' as transport devices, so a change to one branch usually belongs in both.
                Case EnumDruhUTZ.Zdvíhacie

                    nacitavanaUtzZariadenieZdvihacie.UmiestnenieObjekt = nacitavanyObjektumiestnenie
                    nacitavanaUtzZariadenieZdvihacie.VyhovujePrevadzke = True


                    'Nosnost .tUtzZariadenieZdvihacie.Nosnost ako Nosnost AS Decimal
                    If Not String.IsNullOrEmpty(NosnostText) Then
                        If NosnostText.Contains("/") Then
                            NosnostText = NosnostText.Substring(0, NosnostText.IndexOf("/"c))
                        ElseIf NosnostText.Contains("x") Then
                            NosnostText = NosnostText.Substring(NosnostText.IndexOf("x"c) + 1)
                        ElseIf NosnostText.Contains("+") Then
                            NosnostText = NosnostText.Substring(NosnostText.IndexOf("+"c) + 1)
                        End If
                        nacitavanaUtzZariadenieZdvihacie.Nosnost = CDec(NosnostText)
                    End If
                    'Zdvih .tUtzZariadenieZdvihacie.Zdvih ako Zdvih AS Decimal
                    If Not String.IsNullOrEmpty(ZdvihText) Then
                        ZdvihText = ZdvihText.Replace(",", ".")
                        nacitavanaUtzZariadenieZdvihacie.Zdvih = CDec(ZdvihText)
                    End If
                    'MenovitaRychlost .tUtzZariadenieZdvihacie.MenovitaRychlost ako MenovitaRychlost AS Decimal
                    If Not String.IsNullOrEmpty(ZdvihRychlostText) Then
                        ZdvihRychlostText = ZdvihRychlostText.Replace(",", ".")
                        nacitavanaUtzZariadenieZdvihacie.MenovitaRychlost = CDec(ZdvihRychlostText)
                    End If
                    'RozpatieVylozenie .tUtzZariadenieZdvihacie.RozpatieVylozenie ako RozpatieVylozenie AS Decimal
                    If Not String.IsNullOrEmpty(RozpatieVylozenieText) Then
                        If RozpatieVylozenieText.Contains("x") Then
                            RozpatieVylozenieText = RozpatieVylozenieText.Substring(RozpatieVylozenieText.IndexOf("x"c) + 1)
                        ElseIf RozpatieVylozenieText.Contains("+") Then
                            RozpatieVylozenieText = RozpatieVylozenieText.Substring(RozpatieVylozenieText.IndexOf("+"c) + 1)
                        End If
                        RozpatieVylozenieText = RozpatieVylozenieText.Replace("m", String.Empty)
                        RozpatieVylozenieText = RozpatieVylozenieText.Replace(",", ".")
                        nacitavanaUtzZariadenieZdvihacie.RozpatieVylozenie = CDec(RozpatieVylozenieText)
                    End If
                    'Ovladanie .tUtzZariadenieZdvihacie.Ovladanie

                    nacitavanaUtzZariadenieZdvihacie.Ovladanie = OvladanieText
                    'DruhPohonu 
                    nacitavanaUtzZariadenieZdvihacie.DruhPohonu = Microsoft.VisualBasic.Left(DruhPohonuText, oAplikaciaData.GetMaxPropertySize(GetType(tUtzZariadenieZdvihacie), "ZdvihPohon", False))

            End Select

            ' The serial number and manufacturer are cut to their stored widths like the other
            ' text fields.
            nacitavaneZariadenie.SerioveCislo = Microsoft.VisualBasic.Left(sSerioveCislo, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tZariadenie), "SerioveCislo", False))
            ' The date and year come from the fallbacks above and may carry values from an earlier
            ' row.
            nacitavaneZariadenie.DatumZaradenia = DatumZaradenia
            nacitavaneZariadenie.RokVyroby = RokVyrobyKonverzia
            nacitavaneZariadenie.Vyrobca = Microsoft.VisualBasic.Left(sVyrobca, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tZariadenie), "Vyrobca", False))

            ' The technician is the current user resolved in this UnitOfWork, so the reference
            ' belongs to the same session as the device.
            nacitavaneZariadenie.Technik = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
            If Not String.IsNullOrEmpty(stavZariadenia) Then
                stavZariadenia = Microsoft.VisualBasic.Left(stavZariadenia, oAplikaciaData.GetMaxPropertySize(GetType(ObneDor.EcoSun.Data.tStavZariadenia), "Nazov", False))
                ' The status is resolved by its name; since the name is always "OK", every
                ' imported device gets the same status.
                nacitavaneZariadenie.Stav = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(stavZariadenia, uow, True)
            End If
            nacitavaneZariadenie.TypoveOznacenie = sTypoveOznacenie
            If Not String.IsNullOrEmpty(sPoznamka) Then
                ' The note is stored as RTF, converted through a RichTextBox like the safety
                ' accessories text.
                Dim Poznamka As New System.Windows.Forms.RichTextBox
                Poznamka.Text = sPoznamka
                nacitavaneZariadenie.Poznamka = Poznamka.Rtf
            End If

            ' Adds the device to the organization's device collection so both sides of the link
            ' agree before saving.
            nacitavanaOrganizacia.Zariadenia.Add(nacitavaneZariadenie)

            'naplnenie definicie prehliadok podla skupiny a pridanie dospodku do objektu prehliadok
            Dim definicieprehliadok As New XPCollectionSun(uow, GetType(tUtzCisDefiniciaPrehliadky), CriteriaOperator.Parse("DruhUtz = ? AND SkupinaUtz = ?", druhUtz, nacitavanaSkupinaUtz))
            ' With at least one definition the typed device is handed to
            ' VypocetDefiniciiPrehliadokUTZ; the False argument is passed unchanged for every
            ' kind.
            If definicieprehliadok.Count > 0 Then
                Select Case druhUtz
                    Case EnumDruhUTZ.Dopravné
                        'prida definiciu prehliadky podla skupiny zariadenia
                        VypocetDefiniciiPrehliadokUTZ(uow, definicieprehliadok, nacitavanaUtzZariadenieDopravne, False)
                    Case EnumDruhUTZ.Elektrické
                        'prida definiciu prehliadky podla skupiny zariadenia
                        VypocetDefiniciiPrehliadokUTZ(uow, definicieprehliadok, nacitavanaUtzZariadenieElektricke, False)
                    Case EnumDruhUTZ.Plynové
                        'prida definiciu prehliadky podla skupiny zariadenia
                        VypocetDefiniciiPrehliadokUTZ(uow, definicieprehliadok, nacitavanaUtzZariadeniePlynove, False)
                    Case EnumDruhUTZ.Tlakové
                        'prida definiciu prehliadky podla skupiny zariadenia
                        VypocetDefiniciiPrehliadokUTZ(uow, definicieprehliadok, nacitavanaUtzZariadenieTlakove, False)
                    Case EnumDruhUTZ.Zdvíhacie
                        'prida definiciu prehliadky podla skupiny zariadenia
                        VypocetDefiniciiPrehliadokUTZ(uow, definicieprehliadok, nacitavanaUtzZariadenieZdvihacie, False)
                End Select

            Else
                ' Without a matching definition the user gets a notice for that row, naming the
                ' group code, and the device is still saved below.
                Info.Oznam($"Chýba záznam v číselníku definícií prehliadok pre skupinu {nacitavanaSkupinaUtz.SkupinaKod.ToString}")
            End If

            ' Saving through the typed variable stores the same object that the common fields were
            ' written to.
            Select Case druhUtz
                Case EnumDruhUTZ.Dopravné
                    nacitavanaUtzZariadenieDopravne.Save()
                Case EnumDruhUTZ.Elektrické
                    nacitavanaUtzZariadenieElektricke.Save()
                Case EnumDruhUTZ.Plynové
                    nacitavanaUtzZariadeniePlynove.Save()
                Case EnumDruhUTZ.Tlakové
                    nacitavanaUtzZariadenieTlakove.Save()
                Case EnumDruhUTZ.Zdvíhacie
                    nacitavanaUtzZariadenieZdvihacie.Save()
            End Select

            ' Committing per row makes every created record visible to the key lookups of later
            ' rows.
            uow.CommitChanges()

            ' Only some typed variables are cleared here; each is assigned again whenever its
            ' kind's branch runs on the next row. Clearing the organization forces the next row to
            ' look it up afresh.
            nacitavanaUtzZariadeniePlynove = Nothing
            nacitavanaUtzZariadenieTlakove = Nothing
            nacitavanaUtzZariadenieZdvihacie = Nothing

            nacitavanaOrganizacia = Nothing

        Next
        ' After the last row the splash window closes and the collected "organization, device
        ' name" lines are written to LogXlsNeimportovaneZariadenia.txt.
        AplikaciaWin.SplashClose(False)
        ObneDor.Fw.Base.Subory.StrToFile(ObneDor.Fw.Base.Retazce.StringToByteArray(PoleNacitanychDat.ToString), "LogXlsNeimportovaneZariadenia.txt", False)
        ' CleanUp runs only when the loop finishes; an exception in any row leaves the method
        ' before it.
        CleanUp()

    End Sub

End Class
