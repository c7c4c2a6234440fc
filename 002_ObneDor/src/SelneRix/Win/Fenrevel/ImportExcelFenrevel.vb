' Imports the rows of an Excel sheet as items of the document held in objekt. The sheet layout
' comes from an XML configuration section, which is chosen by the document type and the import
' type. After Otazocka and SetSheet succeed, that section gives the first data row, the row count
' and the column of each field. Each row has its stock card looked up by EAN, card number or
' catalogue number within the row's warehouse. It is then validated, turned into an item of the
' matching kind and filled with quantity, unit, price, VAT, batch and other values. Faulty rows
' are written to the log opened by PripravLogSubor and get no item, while the other rows carry on.
' Option Compare Text makes the plain = and <> string tests case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Friend Class ImportExcelFenrevel
    Inherits ImportExcel
    ''' <summary>
    ''' Works on the document already held in objekt and on the sheet and XML settings shared
    ''' through the base class. lTypExcelImportu must fit the document's type. If it does not,
    ''' lXmlSekcia stays empty and the configuration path becomes "ImportXLS//". For a tDokladOPF,
    ''' tDokladCPCD or tDokladInventura, the import types are told apart only within that document
    ''' type.
    ''' </summary>
    Private Sub XlsImportPoloziekNaDokladMain(ByVal openFileDialog As OpenFileDialog, ByVal lTypExcelImportu As ObneDor.EcoSun.Data.TypExcelImportu)
        ' Without a document nothing is asked, logged or shown.
        If objekt Is Nothing Then Exit Sub
        Dim lItemObj As tDoklad = Nothing
        Dim lXmlSekcia As String = ""
        ' Several import types share one configuration section. For example, both VE and VI items
        ' read DOKLADVEPOL, and on a tDokladCPCD a CP import also reads DOKLADVEPOL while a CD
        ' import reads DOKLADPEPOL. The document variable is filled by any matching document type,
        ' even when the import type matches none of the branches.
        If TypeOf objekt Is tDokladFS Then
            lItemObj = CType(objekt, tDokladFS)
            If lTypExcelImportu = TypExcelImportu.XlsImportDokladVEPol Or lTypExcelImportu = TypExcelImportu.XlsImportDokladVIPol Then
                lXmlSekcia = "DOKLADVEPOL"
            ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                lXmlSekcia = "DOKLADVIPOLZameny"
            ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladPEPol Or lTypExcelImportu = TypExcelImportu.XlsImportDokladPIPol Then
                lXmlSekcia = "DOKLADPEPOL"
                ' Runs once, before any row is read, and only for the two PE/PI import types on a
                ' tDokladFS.
                CType(lItemObj, tDokladFenrevelShop).NastavCenyNaKarte()
            End If
        ElseIf TypeOf objekt Is tDokladOPF Then
            lItemObj = CType(objekt, tDokladOPF)
            If lTypExcelImportu = TypExcelImportu.XlsImportDokladODPol Then
                lXmlSekcia = "DOKLADVEPOL"
            ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladOVPol Then
                lXmlSekcia = "DOKLADPEPOL"
            End If
        ElseIf TypeOf objekt Is tDokladCPCD Then
            lItemObj = CType(objekt, tDokladCPCD)
            If lTypExcelImportu = TypExcelImportu.XlsImportDokladCPPol Then
                lXmlSekcia = "DOKLADVEPOL"
            ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladCDPol Then
                lXmlSekcia = "DOKLADPEPOL"
            End If
        ElseIf TypeOf objekt Is tDokladInventura Then
            lItemObj = CType(objekt, tDokladInventura)
            ' Inventory documents accept only the inventory item import; any other import type
            ' leaves the section empty.
            If lTypExcelImportu = TypExcelImportu.XlsImportDokladInventuraPol Then lXmlSekcia = "DOKLADINVPOL"
        End If
        ' Counts the rows that reach the end of the loop body. Rows left through Continue For are
        ' not counted, but rows that only log "card not found" are counted. The total is passed to
        ' KoniecLogSubor.
        Dim lPocetVypocet As Integer
        ' Each of these holds a column reference read from the XML settings, not a cell value. An
        ' empty one means the column is not configured, and the later per-row reads are skipped
        ' for it.
        Dim lCisloKarty, lEan, lPopis, lNazov, lSkladPozicia, lKusyVydaj, lKusyPrijem, lNajdeneMnozstvo, lCenaBez_, lCenaSDPH_,
            lCmCenaBez_, lCmCenaSDPH_, lKatCislo, lMJ, lZmenitCenuPodlaPrirazky, lDPH_, lCisloZakazky, lTagNum1, lText,
            lSarza, lExspiracia, lDatumVyroby As String
        ' The warehouse column is read as an XmlParam and is the only column that is mandatory
        ' apart from the three identifiers.
        Dim lSklad As XmlParam
        Dim lDatumExpedicie As String
        ' The counter-card ("Proti") columns are read only for the exchange import type; for every
        ' other type they stay Nothing.
        Dim lStlpecCisloProti As String = Nothing, lStlpecSkladProti As String = Nothing, lStlpecMJProti As String = Nothing,
            lStlpecKusyPrijemProti As String = Nothing, lstlpecSkladovaPoziciaProti As String = Nothing
        Dim lOtazka As Boolean
        ' Everything below, including the log, depends on Otazocka returning True for this
        ' section.
        If Otazocka(openFileDialog, lXmlSekcia) Then
            PripravLogSubor()
            lPocetVypocet = 0
            ' Example: with lXmlSekcia "DOKLADVEPOL" the section path is "ImportXLS/DOKLADVEPOL/"
            ' and the column nodes sit under "ImportXLS/DOKLADVEPOL/Stlpce/".
            Dim lXML = String.Format("ImportXLS/{0}/", lXmlSekcia)
            Dim lXMLStlpce = String.Format("{0}Stlpce/", lXML)
            ' If SetSheet returns False, the method leaves here after the log was prepared,
            ' without running KoniecLogSubor or ukazLogovySubor.
            If Not SetSheet(openFileDialog, lXML, False) Then Exit Sub
            ' Both nodes must hold whole numbers, because CInt throws InvalidCastException on text
            ' that is not numeric, including an empty string.
            Dim lMaxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, lXML, "MaxPocetZaznamov"))
            Dim lPrvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, lXML, "PrvyRiadokDat"))
            lCisloKarty = GetNodeValue(xDoc, lXMLStlpce, "CisloKarty")
            lEan = GetNodeValue(xDoc, lXMLStlpce, "EAN")
            lPopis = GetNodeValue(xDoc, lXMLStlpce, "Popis")
            lNazov = GetNodeValue(xDoc, lXMLStlpce, "Nazov")
            lSkladPozicia = GetNodeValue(xDoc, lXMLStlpce, "SkladovaPozicia")
            lSklad = GetNodeXmlParam(xDoc, lXMLStlpce, "Sklad")
            lKusyVydaj = GetNodeValue(xDoc, lXMLStlpce, "KusyVydaj")
            lKusyPrijem = GetNodeValue(xDoc, lXMLStlpce, "KusyPrijem")
            lNajdeneMnozstvo = GetNodeValue(xDoc, lXMLStlpce, "NajdeneMnozstvo")
            lCenaBez_ = GetNodeValue(xDoc, lXMLStlpce, "CenaBez")
            lCenaSDPH_ = GetNodeValue(xDoc, lXMLStlpce, "CenaSDPH")
            lCmCenaBez_ = GetNodeValue(xDoc, lXMLStlpce, "CmCenaBezDph")
            lCmCenaSDPH_ = GetNodeValue(xDoc, lXMLStlpce, "CmCenaSDPH")
            lKatCislo = GetNodeValue(xDoc, lXMLStlpce, "KatalogoveCislo")
            lMJ = GetNodeValue(xDoc, lXMLStlpce, "MJ")
            lZmenitCenuPodlaPrirazky = GetNodeValue(xDoc, lXMLStlpce, "ZmenitCenuPodlaPrirazky")
            lDPH_ = GetNodeValue(xDoc, lXMLStlpce, "DPH")
            lCisloZakazky = GetNodeValue(xDoc, lXMLStlpce, "CisloZakazky")
            lTagNum1 = GetNodeValue(xDoc, lXMLStlpce, "TagNum1")
            lText = GetNodeValue(xDoc, lXMLStlpce, "Text")
            lSarza = GetNodeValue(xDoc, lXMLStlpce, "Sarza")
            lExspiracia = GetNodeValue(xDoc, lXMLStlpce, "Exspiracia")
            lDatumVyroby = GetNodeValue(xDoc, lXMLStlpce, "DatumVyroby")
            ' Starts as valid; either of the two column checks below can clear it.
            lOtazka = True
            lDatumExpedicie = GetNodeValue(xDoc, lXMLStlpce, "DatumExpedicie")
            If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                lStlpecCisloProti = GetNodeValue(xDoc, lXMLStlpce, "CisloKartyProti")
                lStlpecSkladProti = GetNodeValue(xDoc, lXMLStlpce, "SkladProti")
                lStlpecMJProti = GetNodeValue(xDoc, lXMLStlpce, "MJProti")
                lStlpecKusyPrijemProti = GetNodeValue(xDoc, lXMLStlpce, "KusyPrijemProti")
                lstlpecSkladovaPoziciaProti = GetNodeValue(xDoc, lXMLStlpce, "SkladovaPoziciaProti")
            End If
            ' A sheet needs at least one way to identify a card. If none of the three identifier
            ' columns is configured, no row is imported at all, but the log is still closed and
            ' shown.
            If lCisloKarty.IsEmpty And lEan.IsEmpty And lKatCislo.IsEmpty Then
                zapisLogovyRiadok("&C Aspoň jeden zo stĺpcov musí byť zadaný: číslo karty, EAN, katalógové číslo")
                lOtazka = False
            End If
            ' Every card lookup below also filters on the warehouse number, so without this column
            ' no card could be found.
            If lSklad.IsEmpty Then
                zapisLogovyRiadok("&C Chýba stĺpec číslo skladu")
                lOtazka = False
            End If
            If lOtazka Then
                Dim lCisloKartyStr As String = String.Empty
                Dim lEanKod As String = String.Empty
                Dim lKatCislo_Str As String = String.Empty
                ' All queries and all newly created objects use the document's own unit of work,
                ' so the new items and storage positions belong to the same session as the
                ' document.
                Dim lItemUoWLogSpec As UnitOfWorkSelneRix = CType(objekt.Uow, UnitOfWorkSelneRix)
                lItemUoWLogSpec.WriteLog = False 'Aby neplnil tabulku NZLOG
                Dim lItemKartaZaznam As tKarta = Nothing 'sem sa priradí objekt karty podla prvého úspešného hľadania podla čísla karty, eanu alebo kat. čísla.
                Dim lItemKartaProti As tKarta = Nothing

                ' The progress window is sized by the configured maximum record count, not by the
                ' number of rows actually filled.
                AplikaciaWin.SplashInit(lMaxPocetZaznamov, "Import dát z Excelu", "položky dokladu", "", True, False)
                ' These lengths cut the name and description cells. The Popis column is stored in
                ' the item's note and the Nazov column in the item's name. Each is cut to the
                ' maximum length of the item property it ends up in. For example, with a limit of
                ' 50, a 60-character cell keeps its first 50 characters.
                Dim lMaxDlzkaPopisu As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tPol), "Popis", False)
                Dim lMaxDlzkaNazvu As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tPol), "Nazov", False)
                Dim lItemUpol As tPol = Nothing
                Dim lZapisChybovyDialog As String = String.Empty
                Dim criteria As CriteriaOperator = Nothing
                ' The global settings decide below whether a row without a unit cell is converted
                ' to the card's alternative unit.
                Dim lGlobalNast As tNastaveniaOasisGlobal = CType(lItemUoWLogSpec.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis
                ' These hold cell values of the current row. They are declared outside the loop
                ' but assigned again at the start of each row.
                Dim lSkladCislo, lNazovKarty, lPopisStr, lSkladovaPoziciaStr, lstrMj, lNajdeneSDphStr, lZmenitCenuStr, lCurrPolId As String
                Dim lProtiMeno As String = Nothing
                Dim lSkladCisloProti As String = Nothing
                Dim lstrMjProti, lKusyPrijemProtiStr, lSkladovaPoziciaProtiStr As String
                Dim lDatumExpedicieStr, lSarzaStr, lExspiracia_Str, lDatumVyroby_Str As String
                ' The loop covers rows from PrvyRiadokDat up to PrvyRiadokDat + MaxPocetZaznamov,
                ' both ends included. For example, 2 and 100 give rows 2 to 102.
                For i As Integer = lPrvyRiadokDat To lMaxPocetZaznamov + lPrvyRiadokDat
                    ' All amounts restart at zero for each row. Later steps treat zero as "not
                    ' given", so a quantity or price of 0 in a cell is never written to the item.
                    Dim lPocetVydaneho As Decimal = 0, lPocetPrijmemoAleboSkutocnehoPrijateho As Decimal = 0, lPocetPrijemProti As Decimal = 0, lPocetNajdenehoMnozstva As Decimal = 0
                    Dim lCenaBezDph1 As Decimal = 0, lCenaDph1 As Decimal = 0, lCmCenaBezDph1 As Decimal = 0, lCmCenaDph1 As Decimal = 0
                    ' Date = Nothing gives DateTime.MinValue, which marks a date that was not
                    ' supplied.
                    Dim lDatumExspiracieDate As Date = Nothing, lDatumVyrobyDate As Date = Nothing

                    lSkladCislo = GetCellValue(sheet, i, lSklad)
                    lNazovKarty = GetCellValue(sheet, i, lPopis)
                    lNazovKarty = Strings.Left(lNazovKarty, lMaxDlzkaPopisu)
                    lPopisStr = GetCellValue(sheet, i, lNazov)
                    lPopisStr = Strings.Left(lPopisStr, lMaxDlzkaNazvu)
                    lSkladovaPoziciaStr = GetCellValue(sheet, i, lSkladPozicia)
                    lstrMj = GetCellValue(sheet, i, lMJ)
                    lNajdeneSDphStr = GetCellValue(sheet, i, lDPH_) 'DPH
                    lZmenitCenuStr = GetCellValue(sheet, i, lZmenitCenuPodlaPrirazky) 'ZmenitCenuPodlaPrirazky
                    ' The found card is cleared for each row, so a row whose lookups all fail
                    ' cannot reuse the card of the previous row.
                    lItemKartaZaznam = Nothing
                    lCurrPolId = String.Empty
                    If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                        lProtiMeno = GetCellValue(sheet, i, lStlpecCisloProti) 'cislo karty
                        lSkladCisloProti = GetCellValue(sheet, i, lStlpecSkladProti)
                        lstrMjProti = GetCellValue(sheet, i, lStlpecMJProti)
                        lKusyPrijemProtiStr = GetCellValue(sheet, i, lStlpecKusyPrijemProti)
                        lSkladovaPoziciaProtiStr = GetCellValue(sheet, i, lstlpecSkladovaPoziciaProti)
                    End If
                    lDatumExpedicieStr = GetCellValue(sheet, i, lDatumExpedicie)
                    lSarzaStr = GetCellValue(sheet, i, lSarza)
                    lExspiracia_Str = GetCellValue(sheet, i, lExspiracia)
                    lDatumVyroby_Str = GetCellValue(sheet, i, lDatumVyroby)
                    '------vyhľadanie karty z DB podla eanu------
                    If Not lEan.IsEmpty Then
                        ' Lookup priority: the EAN is tried first, then the card number, then the
                        ' catalogue number. Each later step runs only while no card has been
                        ' found.
                        lEanKod = GetCellValue(sheet, i, lEan)
                        ' Without an EAN or warehouse cell this step finds nothing, and the next
                        ' identifier is tried.
                        If String.IsNullOrEmpty(lEanKod) Or String.IsNullOrEmpty(lSkladCislo) Then
                            'prazdne bunky z excelu nespracovavame
                        Else
                            ' The EAN table can tie one code to several catalogue entries. Each
                            ' match is checked for a card in the row's warehouse, and the count
                            ' tells a unique hit from an ambiguous one. Example: two catalogue
                            ' entries with this EAN, each with a card in warehouse 1, give a count
                            ' of 2 and the row is rejected.
                            Dim lEanKarty As List(Of tEANKarty) = New XPQuery(Of tEANKarty)(lItemUoWLogSpec).Where(Function(EAN) EAN.Ean = lEanKod).ToList
                            Dim lCountKartyPodlaEAN As Integer = 0 'pocet kariet s rovnakym hladanym EANom v rovnakom sklade
                            For Each itemRule As tEANKarty In lEanKarty
                                Dim lKarta As tKarta = lItemUoWLogSpec.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog = ? AND Sklad.Cislo = ?", itemRule.Katalog, lSkladCislo))
                                If Not lKarta Is Nothing Then
                                    lCountKartyPodlaEAN = lCountKartyPodlaEAN + 1
                                    lItemKartaZaznam = lKarta
                                End If
                            Next
                            ' The fallback searches the EAN stored directly on the catalogue
                            ' entry; it is used only when the EAN table gave no card in this
                            ' warehouse.
                            If lCountKartyPodlaEAN = 0 Then
                                criteria = CriteriaOperator.Parse("Katalog.EAN = ? and Sklad.Cislo = ?", lEanKod, lSkladCislo)
                                lItemKartaZaznam = lItemUoWLogSpec.FindObject(Of tKarta)(criteria)
                            End If
                            ' An ambiguous EAN skips the row entirely, so no other identifier is
                            ' tried and the row is not counted.
                            If lCountKartyPodlaEAN > 1 Then
                                lZapisChybovyDialog = $"Záznam {i} - EAN {lEanKod} je v sklade {lSkladCislo} viazaný na viac kariet."
                                zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                Continue For
                            End If
                            ' With Pelmevex the matched EAN is remembered and written into the
                            ' item's Tag at 559.
                            If Not lItemKartaZaznam Is Nothing AndAlso lItemKartaZaznam.AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Pelmevex Then lCurrPolId = lEanKod
                        End If
                    End If
                    '------vyhľadanie karty z DB podla čísla karty------
                    If Not lCisloKarty.IsEmpty Then
                        lCisloKartyStr = GetCellValue(sheet, i, lCisloKarty)
                        If String.IsNullOrEmpty(lCisloKartyStr) Or String.IsNullOrEmpty(lSkladCislo) Then
                            'prazdne bunky z excelu nespracovavame
                        Else
                            ' The card number is used only when the EAN step has not already found
                            ' a card.
                            If lItemKartaZaznam Is Nothing Then
                                criteria = CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo = ?", lCisloKartyStr, lSkladCislo)
                                lItemKartaZaznam = lItemUoWLogSpec.FindObject(Of tKarta)(criteria)
                            End If
                        End If
                    End If
                    '------vyhľadanie karty z DB podla katalógového čísla------
                    If Not lKatCislo.IsEmpty Then
                        lKatCislo_Str = GetCellValue(sheet, i, lKatCislo)
                        If String.IsNullOrEmpty(lKatCislo_Str) Or String.IsNullOrEmpty(lSkladCislo) Then
                            'prazdne bunky z excelu nespracovavame
                        Else
                            ' The cast here needs objekt to be a tDokladFenrevelShop; for any
                            ' other document type CType throws InvalidCastException as soon as a
                            ' catalogue number cell is filled. The organisation is the document's
                            ' partner, used to find supplier catalogue numbers.
                            Dim lItemOrganizacia As tOrganizacia = CType(objekt, tDokladFenrevelShop).Organizacia
                            If lItemKartaZaznam Is Nothing Then
                                If Not lItemOrganizacia Is Nothing Then
                                    ' The catalogue number is taken as the partner's own number.
                                    ' The relation leads to the catalogue entry, and that entry's
                                    ' card in the row's warehouse is used.
                                    Dim lItemUndefKat = lItemUoWLogSpec.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse("KatalogoveCislo = ? and Organizacia = ?", lKatCislo_Str, lItemOrganizacia.Oid))
                                    If Not lItemUndefKat?.Katalog Is Nothing Then lItemKartaZaznam = lItemUoWLogSpec.FindObject(Of tKarta)(CriteriaOperator.Parse("(Katalog = ?) And (Sklad.Cislo = ?)", lItemUndefKat.Katalog.Oid, lSkladCislo))
                                End If
                            End If
                            ' With Tormero the catalogue number is matched only against the
                            ' document's supplier, and a miss is logged here. That row then also
                            ' gets the general "not found" line at 257, because lItemKartaZaznam
                            ' stays Nothing.
                            If oAplikaciaData.SpolocneAppData.Tormero Then
                                If lItemKartaZaznam Is Nothing Then
                                    If lItemOrganizacia Is Nothing Then
                                        lZapisChybovyDialog = $"Záznam {i} - prázdna organizácia dokladu"
                                        zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    Else
                                        lZapisChybovyDialog = $"Záznam {i} - nenašla sa karta s kat. číslom '{lKatCislo_Str}' na dodávateľa '{lItemOrganizacia.Nazov}'"
                                        zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    End If
                                End If
                            Else
                                If lItemKartaZaznam Is Nothing Then
                                    criteria = CriteriaOperator.Parse("Katalog.KatalogoveCislo = ? and Sklad.Cislo = ?", lKatCislo_Str, lSkladCislo)
                                    lItemKartaZaznam = lItemUoWLogSpec.FindObject(Of tKarta)(criteria)
                                End If
                                ' Without Tormero, the catalogue number of the catalogue card is
                                ' tried first. After that the first supplier relation with this
                                ' number is used, whichever organisation it belongs to.
                                If lItemKartaZaznam Is Nothing Then
                                    Dim lItemUndefKat = lItemUoWLogSpec.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse("KatalogoveCislo = ?", lKatCislo_Str))
                                    If Not lItemUndefKat?.Katalog Is Nothing Then
                                        criteria = CriteriaOperator.Parse("(Katalog = ?) And (Sklad.Cislo = ?)", lItemUndefKat.Katalog.Oid, lSkladCislo)
                                        lItemKartaZaznam = lItemUoWLogSpec.FindObject(Of tKarta)(criteria)
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The counter-card is searched by card number and the counter warehouse only,
                    ' and only when both the counter card-number column and the counter unit
                    ' column are configured.
                    If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                        If lStlpecCisloProti.IsNotEmpty AndAlso lStlpecMJProti.IsNotEmpty Then
                            criteria = CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo = ?", lProtiMeno, lSkladCisloProti)
                            lItemKartaProti = lItemUoWLogSpec.FindObject(Of tKarta)(criteria)
                        End If
                    End If

                    ' The two attach flags mark rows that may become items without a stock card.
                    ' One uses a name with no catalogue number, the other uses a catalogue entry
                    ' found by the supplier's catalogue number.
                    Dim lImportPodlaEAN As Boolean = False 'premenna v ktorej sa dohodne ci pohyb je exportovany z attachu (podla ean-u bez nazvu karty)
                    Dim lImportPodlaKatCislaPredajcu As Boolean = False
                    Dim lImportNakatKatAttach As tKatalog = Nothing  'attachovaný katalóg ak je zapnute attachovanie na pre vybraného predajcu
                    ' And binds tighter than Or, so this test is true when the warehouse cell is
                    ' empty and at least one of the three identifier strings is empty. An
                    ' identifier column that is not configured leaves its string empty, and then
                    ' an empty warehouse cell alone is enough. Every lookup above needs a
                    ' warehouse, so no card is set inside this branch. For every import type other
                    ' than CP, such a row is skipped without a log line.
                    If lCisloKartyStr.IsEmpty And lSkladCislo.IsEmpty Or lEanKod.IsEmpty And lSkladCislo.IsEmpty Or lKatCislo_Str.IsEmpty And lSkladCislo.IsEmpty Then
                        'POS - Ak nie je vyplneny EAN aj ked su vyplnene ine hodnoty napr.: Cislo Karty, posunie sa hned na dalsi pohyb dokladu
                        'VPO – Ak nie je vyplneny EAN, alebo kat.cislo predajcu aj ked  je vyplnene Cislo Karty, posunie sa hned na dalsi pohyb dokladu a neattachuje sa
                        If lTypExcelImportu = TypExcelImportu.XlsImportDokladCPPol AndAlso lItemKartaZaznam Is Nothing AndAlso lKatCislo_Str.IsEmpty AndAlso lPopisStr.IsNotEmpty Then
                            'attachovanie podla Eanu
                            lImportPodlaEAN = True
                        ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladCPPol AndAlso lItemKartaZaznam Is Nothing AndAlso lKatCislo_Str.IsNotEmpty Then
                            lImportPodlaKatCislaPredajcu = True
                            ' The supplier catalogue number is matched against the catalogue
                            ' entry's Cislo. If nothing matches, the row is skipped silently.
                            Dim criteria4 As CriteriaOperator = CriteriaOperator.Parse("Cislo=?", lKatCislo_Str)
                            lImportNakatKatAttach = lItemUoWLogSpec.FindObject(Of tKatalog)(criteria4)
                            If lImportNakatKatAttach Is Nothing Then
                                Continue For
                            End If
                        Else
                            Continue For
                        End If
                    End If
                    ' A row without a card, and without an attach mode, is logged and gets no
                    ' item, but it still reaches the counter at the end of the loop.
                    If lItemKartaZaznam Is Nothing AndAlso lImportPodlaEAN = False AndAlso lImportPodlaKatCislaPredajcu = False Then 'POS
                        lZapisChybovyDialog = $"Záznam {i} - nenašla sa karta číslo '{lCisloKartyStr}', alebo EAN '{lEanKod}', alebo katalógové číslo '{lKatCislo_Str}' v sklade '{lSkladCislo}'!"
                        zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                    ElseIf lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol AndAlso lItemKartaProti Is Nothing Then
                        lZapisChybovyDialog = String.Format("Záznam {0} - nenašla sa karta číslo '{1}' v sklade '{2}'!", i, lProtiMeno, lSkladCisloProti)
                        zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                    Else
                        ' Batch rules apply only to tDokladFS documents. An expiry or production
                        ' date needs a batch, a batch needs batch tracking on the card's catalogue
                        ' entry, and every given date must parse.
                        If TypeOf objekt Is tDokladFS AndAlso lSarzaStr.IsEmpty AndAlso (lExspiracia_Str.IsNotEmpty OrElse lDatumVyroby_Str.IsNotEmpty) Then
                            lZapisChybovyDialog = $"Záznam {i} - exspiráciu alebo dátum výroby nie je možné importovať bez šarže."
                            zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                            Continue For
                        ElseIf TypeOf objekt Is tDokladFS AndAlso lSarzaStr.IsNotEmpty Then
                            If Not lItemKartaZaznam.Katalog.MaSarze Then
                                lZapisChybovyDialog = $"Záznam {i} - karta {lItemKartaZaznam.Katalog.Cislo} nemá zapnutú evidenciu šarží."
                                zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                Continue For
                            End If
                            If lExspiracia_Str.IsNotEmpty Then
                                ' A parse result equal to CDate(Nothing), which is
                                ' DateTime.MinValue, is taken as a value that cannot be read as a
                                ' date.
                                lDatumExspiracieDate = GetCDate(lExspiracia_Str)
                                If lDatumExspiracieDate = CDate(Nothing) Then
                                    lZapisChybovyDialog = $"Záznam {i} - hodnotu '{lExspiracia_Str}' nemožno zapísať ako dátum exspirácie."
                                    zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    Continue For
                                End If
                            End If
                            If lDatumVyroby_Str.IsNotEmpty Then
                                lDatumVyrobyDate = GetCDate(lDatumVyroby_Str)
                                If lDatumVyrobyDate = CDate(Nothing) Then
                                    lZapisChybovyDialog = $"Záznam {i} - hodnotu '{lDatumVyroby_Str}' nemožno zapísať ako dátum výroby."
                                    zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    Continue For
                                End If
                            End If
                        End If
                        ' The progress text shows the best label available: the card, then the
                        ' catalogue number, then the name. When none exists, the progress is not
                        ' updated for this row.
                        If Not lItemKartaZaznam Is Nothing Then
                            AplikaciaWin.SplashUpdate($"Karta: {lItemKartaZaznam.Katalog.Cislo}, sklad: {lSkladCislo}", String.Empty, i, False)
                        ElseIf lKatCislo_Str.IsNotEmpty Then
                            AplikaciaWin.SplashUpdate($"Karta: {lKatCislo_Str}", String.Empty, i, False)
                        ElseIf lPopisStr.IsNotEmpty Then
                            AplikaciaWin.SplashUpdate($"Karta: {lPopisStr}", String.Empty, i, False)
                        End If
                        ' Only one quantity column is used, chosen by configuration and not by
                        ' which cell is filled. Priority is issue, then receipt, then found
                        ' quantity. For example, with both issue and receipt columns configured,
                        ' the receipt cell is ignored even when the issue cell is empty.
                        If Not lKusyVydaj.IsEmpty Then
                            Dim lStrLpoV As String = GetCellValue(sheet, i, lKusyVydaj)
                            lPocetVydaneho = GetCDec(lStrLpoV)
                            ' The counter receipt quantity is read only together with the issue
                            ' quantity, so an exchange sheet must configure the issue column for
                            ' the counter side to get a quantity.
                            If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol AndAlso Not lStlpecKusyPrijemProti.IsEmpty Then
                                lKusyPrijemProtiStr = GetCellValue(sheet, i, lStlpecKusyPrijemProti)
                                lPocetPrijemProti = GetCDec(lKusyPrijemProtiStr)
                            End If
                        ElseIf Not lKusyPrijem.IsEmpty Then
                            Dim lStrLpp As String = GetCellValue(sheet, i, lKusyPrijem)
                            lPocetPrijmemoAleboSkutocnehoPrijateho = GetCDec(lStrLpp)
                        ElseIf Not lNajdeneMnozstvo.IsEmpty Then
                            Dim lNajdeneMnozstvoStr As String = GetCellValue(sheet, i, lNajdeneMnozstvo)
                            lPocetNajdenehoMnozstva = GetCDec(lNajdeneMnozstvoStr)
                        End If
                        ' Price columns follow the same rule: only the first configured one of the
                        ' four is read.
                        If Not lCenaBez_.IsEmpty Then
                            Dim lStrLcb As String = GetCellValue(sheet, i, lCenaBez_)
                            lCenaBezDph1 = GetCDec(lStrLcb)
                        ElseIf Not lCenaSDPH_.IsEmpty Then
                            Dim lStrLcd As String = GetCellValue(sheet, i, lCenaSDPH_)
                            lCenaDph1 = GetCDec(lStrLcd)
                        ElseIf lCmCenaBez_.IsNotEmpty Then
                            Dim lStrLcbb As String = GetCellValue(sheet, i, lCmCenaBez_)
                            lCmCenaBezDph1 = GetCDec(lStrLcbb)
                        ElseIf lCmCenaSDPH_.IsNotEmpty Then
                            Dim lStrLcdd As String = GetCellValue(sheet, i, lCmCenaSDPH_)
                            lCmCenaDph1 = GetCDec(lStrLcdd)
                        Else
                            ' When no price column is configured, a CenyNaKarte object is attached
                            ' to the unit of work once and left there for later rows.
                            If lItemUoWLogSpec.PomocnyObjekt Is Nothing Then lItemUoWLogSpec.PomocnyObjekt = New CenyNaKarte(False)
                        End If
                        ' Without a recognised document no item is created, yet the row is still
                        ' counted.
                        If Not lItemObj Is Nothing Then
                            If TypeOf objekt Is tDokladFS Then
                                ' Each document type gets its own item class. The item points to
                                ' its document and is also added to the document's collection, so
                                ' both sides of the link are set before any values are filled.
                                lItemUpol = New tPolFS(lItemUoWLogSpec)
                                CType(lItemUpol, tPolFS).DokladFS = CType(lItemObj, tDokladFS)
                                CType(lItemObj, tDokladFS).Polozky.Add(lItemUpol)
                            ElseIf TypeOf objekt Is tDokladOPF Then
                                lItemUpol = New tPolOPF(lItemUoWLogSpec)
                                CType(lItemUpol, tPolOPF).DokladOPF = CType(lItemObj, tDokladOPF)
                                CType(lItemObj, tDokladOPF).Polozky.Add(lItemUpol)
                            ElseIf TypeOf objekt Is tDokladCPCD Then
                                lItemUpol = New tPolCPCD(lItemUoWLogSpec)
                                CType(lItemUpol, tPolCPCD).DokladCPCD = CType(lItemObj, tDokladCPCD)
                                CType(lItemObj, tDokladCPCD).Polozky.Add(lItemUpol)
                            ElseIf TypeOf objekt Is tDokladInventura Then
                                lItemUpol = New tPolInv(lItemUoWLogSpec)
                                CType(lItemUpol, tPolInv).DokladInventura = CType(lItemObj, tDokladInventura)
                                CType(lItemObj, tDokladInventura).PolozkyInv.Add(lItemUpol)
                            End If
                            ' In the attach modes this stays Nothing; a row matched by supplier
                            ' catalogue number gets the catalogue entry directly instead.
                            lItemUpol.SkladKarta = lItemKartaZaznam
                            If lImportPodlaKatCislaPredajcu Then lItemUpol.Katalog = lImportNakatKatAttach
                            ' The note holds the Popis cell in RTF form; a configured Text column
                            ' replaces it later.
                            lItemUpol.Poznamka = Retazce.Text2Rtf(lNazovKarty)
                            If lPopisStr IsNot String.Empty Then
                                lItemUpol.Nazov = lPopisStr
                            End If
                            ' The found quantity of an inventory row is stored as a receipt. The
                            ' unit quantity starts equal to the base quantity, and the unit
                            ' conversion below can change it.
                            If lPocetVydaneho <> 0 Then
                                lItemUpol.Vydaj = lPocetVydaneho
                                lItemUpol.Vydaj_mj = lItemUpol.Vydaj
                            ElseIf lPocetPrijmemoAleboSkutocnehoPrijateho <> 0 Then
                                lItemUpol.Prijem = lPocetPrijmemoAleboSkutocnehoPrijateho
                                lItemUpol.Prijem_mj = lItemUpol.Prijem
                            ElseIf lPocetNajdenehoMnozstva <> 0 Then
                                lItemUpol.Prijem = lPocetNajdenehoMnozstva
                                lItemUpol.Prijem_mj = lItemUpol.Prijem
                            End If
                            ' Rows tied to a card take the unit of the card's catalogue entry. If
                            ' that entry has no unit, the new item is taken out of the document's
                            ' collection, deleted and the row skipped. Removing it before Delete
                            ' keeps the document from holding a deleted item.
                            If lImportPodlaEAN = False AndAlso lImportPodlaKatCislaPredajcu = False Then
                                Dim lItemMJ As tMJ = lItemUpol.SkladKarta.Katalog.MJ
                                If lItemMJ Is Nothing Then
                                    lZapisChybovyDialog = $"Záznam {i} - Exportovaná položka nemá na katalógovej karte {lItemUpol.Katalog.Cislo} nastavenú MJ."
                                    zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    CType(lItemObj.PolozkyBase, XPCollection).Remove(lItemUpol)
                                    lItemUpol.Delete()
                                    Continue For
                                End If
                                lItemUpol.MJ = lItemMJ
                            End If
                            If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                                ' Both counter receipt fields receive the same quantity; the unit
                                ' conversion below may change the unit-based one.
                                CType(lItemUpol, tPolFS).SkladKartaProti = lItemKartaProti
                                CType(lItemUpol, tPolFS).PrijemProti = lPocetPrijemProti
                                CType(lItemUpol, tPolFS).Prijem_mjProti = lPocetPrijemProti
                                ' The counter unit comes from the counter-card's catalogue entry
                                ' and must exist, otherwise the item is removed and deleted like
                                ' above.
                                Dim lItemMJProti As tMJ = CType(lItemUpol, tPolFS).SkladKartaProti.Katalog.MJ
                                If lItemMJProti Is Nothing Then
                                    lZapisChybovyDialog = $"Záznam {i} - Exportovaná položka nemá na katalógovej karte {CType(lItemUpol, tPolFS).SkladKartaProti.Katalog.Cislo} nastavenú MJ."
                                    zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                    CType(lItemObj.PolozkyBase, XPCollection).Remove(lItemUpol)
                                    lItemUpol.Delete()
                                    Continue For
                                End If
                                CType(lItemUpol, tPolFS).MJProti = lItemMJProti
                                ' When the row's unit cell is filled and differs from the counter
                                ' unit code, a unit with that code is searched among all units of
                                ' the item's catalogue entry. Without a match the item is dropped.
                                If lstrMj.IsNotEmpty AndAlso CType(lItemUpol, tPolFS).MJProti.Kod <> lstrMj Then
                                    Dim lMJPVProti As tMjPV = Nothing
                                    lMJPVProti = lItemUpol.SkladKarta.Katalog.VsetkyMJ.Select(Function(m) m).Where(Function(m) m.MJ?.Kod = lstrMj).FirstOrDefault
                                    If lMJPVProti Is Nothing Then
                                        lZapisChybovyDialog = $"Záznam {i} - Exportovaná MJProti sa nezhoduje s hlavnou MJ ani s žiadnou s vedľajších MJ na karte {CType(lItemUpol, tPolFS).Katalog.Cislo}."
                                        zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                        CType(lItemObj.PolozkyBase, XPCollection).Remove(lItemUpol)
                                        lItemUpol.Delete()
                                        Continue For
                                    End If
                                    CType(lItemUpol, tPolFS).MJPVProti = lMJPVProti
                                    CType(lItemUpol, tPolFS).MJProti = lMJPVProti.MJ
                                    If lItemUpol.MJPV IsNot Nothing Then CType(lItemUpol, tPolFS).Prijem_mjProti = CType(lItemUpol, tPolFS).MJPVProti.PrepocitajMJ(CType(lItemUpol, tPolFS).PrijemProti, False)
                                End If
                                ' When the Baz flag is set, the counter storage position is found
                                ' by name or created in the unit of work when no position has that
                                ' name.
                                If oAplikaciaData.SpolocneAppDataSelneRix.Baz Then
                                    If lSkladovaPoziciaProtiStr.IsNotEmpty Then
                                        Dim lSkladovaPoziciaPROTI As tSkladovaPozicia = New XPQuery(Of tSkladovaPozicia)(lItemUoWLogSpec).Where(Function(m) m.Nazov = lSkladovaPoziciaProtiStr).FirstOrDefault
                                        If lSkladovaPoziciaPROTI Is Nothing Then
                                            lSkladovaPoziciaPROTI = New tSkladovaPozicia(lItemUoWLogSpec) With {.Nazov = lSkladovaPoziciaProtiStr}
                                        End If
                                        CType(lItemUpol, tPolFS).SetMemberValue("SkladPozicieProti", lSkladovaPoziciaPROTI)
                                    End If
                                End If
                            End If

                            If lImportPodlaEAN = False AndAlso lImportPodlaKatCislaPredajcu = False Then
                                ' Without a unit cell the card's main unit stays, unless the
                                ' global setting asks VratPolozkuvMJPV for a converted item, whose
                                ' result replaces the item reference.
                                If lstrMj.IsEmpty Then
                                    If lGlobalNast.ImportovatZExceluVMJPV Then lItemUpol = VratPolozkuvMJPV(lPocetVydaneho, lPocetPrijmemoAleboSkutocnehoPrijateho, lItemUpol)
                                Else
                                    ' Under Option Compare Text a cell "KS" equals the code "ks",
                                    ' so no conversion happens. A cell "bal" on a card whose main
                                    ' unit is "ks" looks up the alternative unit "bal" among the
                                    ' card's units. It then sets that unit and recalculates the
                                    ' quantities through PrepocetMJ.
                                    If lItemUpol.MJ.Kod <> lstrMj Then
                                        Dim lMJPV As tMjPV = Nothing
                                        lMJPV = lItemUpol.SkladKarta.Katalog.VsetkyMJ.Select(Function(m) m).Where(Function(m) m.MJ?.Kod = lstrMj).FirstOrDefault
                                        If lMJPV Is Nothing Then
                                            lZapisChybovyDialog = $"Záznam {i} - Exportovaná MJ sa nezhoduje s hlavnou MJ ani s žiadnou s vedľajších MJ na karte {lItemUpol.Katalog.Cislo}."
                                            zapisLogovyRiadok("&C" & lZapisChybovyDialog)
                                            CType(lItemObj.PolozkyBase, XPCollection).Remove(lItemUpol)
                                            lItemUpol.Delete()
                                            Continue For
                                        End If

                                        lItemUpol.MJPV = lMJPV
                                        lItemUpol.MJ = lMJPV.MJ

                                        If lItemUpol.MJPV IsNot Nothing Then
                                            lItemUpol.MJ = lItemUpol.MJPV.MJ
                                            lItemUpol.PrepocetMJ(False)
                                        End If
                                    End If
                                End If
                            ElseIf lImportPodlaEAN Then
                                ' Attach-by-EAN rows have no card. The unit code defaults to "ks",
                                ' and if no unit has that code, the unit stays Nothing. The VAT
                                ' rate is the standard-type rate with the latest PlatnostDo.
                                If lstrMj.IsEmpty Then lstrMj = "ks"
                                Dim lIenMJ As tMJ = New XPQuery(Of tMJ)(lItemUoWLogSpec).Where(Function(x) x.Kod = lstrMj).FirstOrDefault
                                lItemUpol.MJ = lIenMJ
                                lItemUpol.DphSadzba = lItemUoWLogSpec.Query(Of tDphSadzba)().OrderByDescending(Function(s) s.PlatnostDo).Where(Function(s) s.TypDph = eDphTyp.Základná).Select(Function(s) s).FirstOrDefault
                            ElseIf lImportPodlaKatCislaPredajcu Then
                                ' A unit matching the cell code among the catalogue entry's units
                                ' is used. Otherwise the entry's main unit is used, and MJPV is
                                ' then Nothing.
                                Dim lRovnakeMJ As tMjPV = lImportNakatKatAttach.VsetkyMJ.Select(Function(m) m).Where(Function(m) m.MJ?.Kod = lstrMj).FirstOrDefault
                                Dim lImportovanaMJ As tMJ
                                If lRovnakeMJ Is Nothing Then
                                    lImportovanaMJ = lItemUpol.Katalog.MJ
                                Else
                                    lImportovanaMJ = lRovnakeMJ.MJ
                                End If
                                lItemUpol.MJPV = lRovnakeMJ
                                lItemUpol.MJ = lImportovanaMJ
                                lItemUpol.PrepocetMJ(False)
                            End If

                            ' The first non-zero price is written, in the same order in which the
                            ' price columns were chosen, so a price of 0 leaves the item's price
                            ' untouched.
                            If lCenaBezDph1 <> 0 Then
                                lItemUpol.CenaBezDph = lCenaBezDph1
                            ElseIf lCenaDph1 <> 0 Then
                                lItemUpol.CenaDph = lCenaDph1
                            ElseIf lCmCenaBezDph1 <> 0 Then
                                lItemUpol.CmCenaBezDph = lCmCenaBezDph1
                            ElseIf lCmCenaDph1 <> 0 Then
                                lItemUpol.CmCenaDph = lCmCenaDph1
                            End If
                            ' The DPH cell is compared with the rate's Percento. An unknown
                            ' percentage leaves the rate the item already has.
                            If lNajdeneSDphStr.IsNotEmpty Then
                                Dim lItemPercentoDph As tDphSadzba
                                lItemPercentoDph = lItemUoWLogSpec.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", lNajdeneSDphStr))
                                If Not lItemPercentoDph Is Nothing Then
                                    lItemUpol.DphSadzba = lItemPercentoDph
                                End If
                            Else
                                If lNajdeneSDphStr = "0" Then
                                    Dim lItemPercentoDph As tDphSadzba
                                    lItemPercentoDph = lItemUoWLogSpec.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento = ?", 0))
                                    lItemUpol.DphSadzba = lItemPercentoDph
                                End If
                            End If
                            ' The quantity conversion is run again after prices and VAT are set,
                            ' whenever an alternative unit is in use.
                            If Not lItemUpol.MJPV Is Nothing Then
                                lItemUpol.PrepocetMJ(False)
                            End If
                            lItemUpol.PrepocetHmotnostiObjemu()
                            'generovanie obalovych sad
                            If Not lImportPodlaKatCislaPredajcu AndAlso Not lImportPodlaEAN AndAlso lItemUpol.SkladKarta.Neskladova Then
                                If lItemUpol.SkladKarta.Typ = eTypKarty.Sada Then
                                    If CType(lItemObj, tDokladFenrevelShop).TpohVydaj Then
                                        If Not lItemUpol.GenerujSady() Then
                                            zapisLogovyRiadok("&C" & String.Format("Záznam {0} - {1}", i, lItemUpol.TxtChybajuObaly))
                                        End If
                                    ElseIf CType(lItemObj, tDokladFenrevelShop).TpohPrijem Then
                                        RozlozSadu(lItemUpol, lItemUoWLogSpec)
                                        lItemUpol.CenaBezDph = 0
                                        lItemUpol.CmCenaBezDph = 0
                                    End If
                                End If
                            End If

                            ' For exchange rows the main storage position is found by name or
                            ' created. It is linked through a tPolFsSkladovaPozicia that carries
                            ' the item's issue quantity.
                            If lTypExcelImportu = TypExcelImportu.XlsImportDokladVIZamenaPol Then
                                If lSkladovaPoziciaStr.IsNotEmpty Then
                                    Dim lSkladovaPozicia As tSkladovaPozicia = New XPQuery(Of tSkladovaPozicia)(lItemUoWLogSpec).Where(Function(m) m.Nazov = lSkladovaPoziciaStr).FirstOrDefault
                                    If lSkladovaPozicia Is Nothing Then
                                        lSkladovaPozicia = New tSkladovaPozicia(lItemUoWLogSpec) With {.Nazov = lSkladovaPoziciaStr}
                                    End If
                                    Dim lPolfsSkladovaPozicia As New tPolFsSkladovaPozicia(lItemUoWLogSpec)
                                    lPolfsSkladovaPozicia.PolFS = CType(lItemUpol, tPolFS)
                                    lPolfsSkladovaPozicia.SkladovaPozicia = lSkladovaPozicia
                                    lPolfsSkladovaPozicia.Vydaj_mj = lItemUpol.Vydaj_mj
                                    CType(lItemUpol, tPolFS).SkladovePozicie.Add(lPolfsSkladovaPozicia)
                                End If
                            End If
                            'zmena predajnych Cien na Karte
                            If TypeOf objekt Is tDokladPE Then
                                ' -1 means the sheet gave no value. "false"/"0" become 0 and
                                ' "true"/"1" become 1, after lower-casing and trimming, so " TRUE
                                ' " gives 1. Any other text stays -1.
                                lItemUpol.TempImportXlsPeZmenitPredajnuCenu = -1
                                If Not lZmenitCenuStr Is Nothing Then
                                    If lZmenitCenuStr.IsNotEmpty Then
                                        Try
                                            Dim lStrZmenitCenuPrirazky As String = lZmenitCenuStr.ToLower.Trim
                                            If lStrZmenitCenuPrirazky = "false" Or lStrZmenitCenuPrirazky = "0" Then
                                                lItemUpol.TempImportXlsPeZmenitPredajnuCenu = 0
                                            ElseIf lStrZmenitCenuPrirazky = "true" Or lStrZmenitCenuPrirazky = "1" Then
                                                lItemUpol.TempImportXlsPeZmenitPredajnuCenu = 1
                                            End If
                                        Catch ex As Exception
                                            zapisLogovyRiadok("&C" & String.Format("Záznam {0} - Hodnotu {1} nemožno zapísať ako logickú hodnotu", i, lZmenitCenuStr))
                                        End Try
                                    End If
                                End If
                            End If
                            ' The catalogue entry's own flag wins over the sheet. For example,
                            ' with the flag set, a cell "false" gives 0 here but the item is still
                            ' marked for changing the sales prices on the card.
                            If (TypeOf objekt Is tDokladPE) AndAlso (lItemUpol.SkladKarta.Katalog.ImportXlsPeZmenitPredajnuCenu Or lItemUpol.TempImportXlsPeZmenitPredajnuCenu = 1) Then
                                CType(lItemUpol, tPolFS).ZmenaPredajnychCienNaKarte = True
                            End If
                            If Not lCisloZakazky.IsEmpty Then
                                ' The order is found by its number; an unknown number leaves the
                                ' item without an order and writes no log line.
                                Dim lCisloZakazkyStr As String = GetCellValue(sheet, i, lCisloZakazky)
                                Dim lZakazka = (From m In New XPQuery(Of tPripad)(lItemUoWLogSpec) Select m).Where(Function(x) x.Cislo = lCisloZakazkyStr).FirstOrDefault
                                If Not lZakazka Is Nothing Then lItemUpol.Zakazka = lZakazka
                            End If
                            If Not lTagNum1.IsEmpty Then
                                Dim lStrTagNum1 As String = GetCellValue(sheet, i, lTagNum1)
                                lItemUpol.TagNum1 = GetCDec(lStrTagNum1)
                            End If
                            If Not lText.IsEmpty Then
                                Dim lPercentoStrText As String = GetCellValue(sheet, i, lText)
                                lItemUpol.Poznamka = Retazce.Text2Rtf(lPercentoStrText)
                            End If
                            'import sarze
                            If TypeOf lItemUpol Is tPolFS AndAlso lSarzaStr.IsNotEmpty Then
                                Dim lItemPolFs = CType(lItemUpol, tPolFS)
                                Dim lPolFSarza As tPolFsSarza = New tPolFsSarza(lItemUoWLogSpec)
                                lPolFSarza.PolFS = lItemPolFs
                                lPolFSarza.Sarza = lSarzaStr
                                lPolFSarza.Exspiracia = lDatumExspiracieDate.Date
                                lPolFSarza.DatumVyroby = lDatumVyrobyDate.Date

                                If CType(lItemObj, tDokladFenrevelShop).TpohPrijem Then
                                    lPolFSarza.Prijem_mj = lItemPolFs.Prijem_mj
                                ElseIf CType(lItemObj, tDokladFenrevelShop).TpohVydaj Then
                                    lPolFSarza.Vydaj_mj = lItemPolFs.Vydaj_mj
                                End If
                            End If

                            ' Marks the item as created by import; for tDokladFS items the
                            ' purchase price is then set from the price list, after the sheet's
                            ' own price has been written.
                            If Not lItemUpol Is Nothing Then lItemUpol.VytvorenaImportom = True
                            If TypeOf lItemUpol Is tPolFS Then
                                CType(lItemUpol, tPolFS).NastavNakupnaCenaZCennika()
                            End If
                            ' This stays empty unless a card was found by EAN with the Pelmevex
                            ' flag set.
                            If lCurrPolId.IsNotEmpty Then lItemUpol.Tag = lCurrPolId

                            If TypeOf lItemUpol Is tPolOPF Then
                                Dim lItemPolOpf As tPolOPF = CType(lItemUpol, tPolOPF)
                                ' The expedition date is read for every tPolOPF row, even when the
                                ' DatumExpedicie column is not configured.
                                lItemPolOpf.DatumExpedicie = GetCDate(lDatumExpedicieStr)
                            End If
                        End If
                    End If
                    lPocetVypocet += 1
                Next
                ' The document-wide steps run once after all rows. The document is flagged when
                ' BolaChybaNejaka is above zero. VAT is set only when the document type has a
                ' movement code, and the totals are recalculated.
                If Not lItemObj Is Nothing Then
                    If BolaChybaNejaka > 0 Then lItemObj.NemozemUlozitDoklad = 1
                    If Not lItemObj.Typ?.TypPohybu?.Kod Is Nothing Then NastavDphPoloziek(lItemObj.PolozkyBase, lItemObj.Typ.TypPohybu.Kod, lItemUoWLogSpec)
                    lItemObj.Prepocet()
                    ' With no price column configured, item prices are taken from the cards:
                    ' purchase prices for receipt documents and no price level otherwise.
                    If String.IsNullOrEmpty(lCenaBez_) AndAlso String.IsNullOrEmpty(lCenaSDPH_) AndAlso String.IsNullOrEmpty(lCmCenaBez_) AndAlso String.IsNullOrEmpty(lCmCenaSDPH_) Then
                        lItemObj.AktualizujCenyPoloziek(If(CType(lItemObj, tDokladFenrevelShop).TpohPrijem, eCenoveHladiny.Nákupná_cena, eCenoveHladiny.Žiadna_cena), Nothing)
                    End If
                End If
            End If
            ' The log is closed and shown whenever Otazocka returned True and SetSheet succeeded,
            ' including when the column checks stopped the import, so the user sees the reasons.
            KoniecLogSubor(lPocetVypocet, False)
            ukazLogovySubor()
        End If
    End Sub
End Class
End Namespace
