' Imports customer orders from XML files in a chosen folder into XPO documents, with lookup tables
' read beforehand from up to three optional xlsx workbooks in the same folder. The import button
' runs Validator, then NaplnDataZExceluDoListovObjektov, which unzips workbook parts into a shared
' temp folder and fills the four Excel lists, and then SpustitImportObjednavky, which deserializes
' each XML file and maps every order to a tDokladODPFV with tPolOPF lines. All lookups and new
' objects go through the single Uow field, which is committed once per file. The Excel lists must
' be filled before the order mapping runs, because organization, branch, person, transport and
' footer-text lookups read them. Option Compare Text makes every VB string = and Select Case
' comparison here case-insensitive, such as the sheet name check against "kontakty" and the "-"
' checks in Validator.
Option Compare Text

Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports System.IO.Compression
Imports System.Xml

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog form that holds the order import state: the import unit of work and the Excel-derived
''' lookup lists that the order mapping reads.
''' </summary>
Public Class ImportIneXML_TELRITIA
    Inherits bXtraForm

    ''' <summary>
    ''' Designer-only constructor: it binds no lookups and sets no icon, because InitValues is
    ''' called only by the other constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private lodkial As String

    Private lObjektImportu As XPObjectObneDor

    ''' <summary>
    ''' Runtime constructor: it passes the application object to the base form, keeps the caller's
    ''' arguments, binds the lookups and copies the main form's icon.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)

        ' The InitializeComponent() call is required for Windows Form Designer support.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu

        ' Must come after InitializeComponent, because InitValues binds the lookup controls that
        ' it creates.
        InitValues()
        Me.Icon = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, XtraForm).Icon
    End Sub



    ''' <summary>
    ''' Field initializers run after MyBase.New, so AplikaciaData is read only after the base form
    ''' exists. Every order, line, address, person and branch created during an import belongs to
    ''' this one session and stays pending until CommitChanges.
    ''' </summary>
    Private Uow As New UnitOfWorkEcoSun(AplikaciaData)

    Public lXml As ObneDor.Fw.Win.XMLHelper
    Private xmlDoc As XmlDocument
    Private xmlDoc1 As XmlDocument
    Private rtfConverter As New RichTextBox
    ''' <summary>
    ''' Binds the two lookups through their own session, lUow, so the objects they return belong to
    ''' a different session than Uow; the import later fetches them again by key before assigning
    ''' them.
    ''' </summary>
    Private Sub InitValues()
        Dim lUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim xpCollection As XPCollectionSun

        ' Only document types whose movement type has Kod 400 are offered.
        xpCollection = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpCollection, "Oid", {"Kod", "Nazov"}, Nothing, 0)

        ' Every warehouse is offered, with no filter.
        xpCollection = New XPCollectionSun(lUow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", xpCollection, "Oid", {"Cislo", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks the inputs in order and stops at the first failure, showing a blocking message; the
    ''' directory checks also put focus back on the folder editor. A lookup showing "-" counts as
    ''' nothing selected.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Validator = False
            Exit Function
        ElseIf Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Validator = False
            Exit Function
        ElseIf BLookUpEditSklad.Text.IsEmpty Or BLookUpEditSklad.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný sklad!")
            Validator = False
            Exit Function
        ElseIf BLookUpEditTypDokladu.Text.IsEmpty Or BLookUpEditTypDokladu.Text = "-" Then
            Info.Zakaz("Súbory nie je možné načítať, nie je zadaný typ dokladu!")
            Validator = False
            Exit Function
        End If

        Validator = True
    End Function

    Private Function spracujExcely() As Boolean


        spracujExcely = True
    End Function

    ' Ziskanie nazvu suboru listu z workbook.xml.
    Public Function ExtractSheetXML(ByVal filePath As String, ByVal sheetName As String) As String
        ' ExtractSheetXML, GetSheetNames, LoadSharedStrings and ExtractSharedStringsData all share
        ' this temp folder and overwrite files in it with the same names, so these calls must run
        ' one after another.
        Dim tempDir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ExcelExtract")
        If Not Directory.Exists(tempDir) Then Directory.CreateDirectory(tempDir)
        Dim workbookXmlPath = Path.Combine(tempDir, "workbook.xml")

        ' Extract workbook.xml.
        Using archive As ZipArchive = ZipFile.OpenRead(filePath)
            ' Only the workbook part is needed, because it lists each sheet's name and sheetId.
            Dim entry As ZipArchiveEntry = archive.GetEntry("xl/workbook.xml")
            If entry IsNot Nothing Then
                entry.ExtractToFile(workbookXmlPath, True)
            End If
        End Using

        ' Nacitanie XML do dokumentu a namespace-manag.
        Dim xmlDoc As New XmlDocument()
        Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
        Dim nsUri As String = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
        nsMgr.AddNamespace("x", nsUri)
        xmlDoc.Load(workbookXmlPath)

        ' Najde sheet Node.
        Dim sheets As XmlNodeList = xmlDoc.SelectNodes("//x:sheets/x:sheet", nsMgr)
        For Each sheet As XmlNode In sheets
            ' Only the stored name is trimmed; both sides are lowered with the invariant culture.
            ' For example, a stored name "Kontakty " with sheetId 2 matches sheetName "kontakty"
            ' and returns "2.xml".
            If sheet.Attributes("name").Value.Trim().ToLowerInvariant() = sheetName.ToLowerInvariant() Then
                Return sheet.Attributes("sheetId").Value & ".xml"
            End If
        Next

        ' A missing sheet is reported to the caller as an exception, not as an empty result.
        Throw New Exception($"Sheet '{sheetName}' not found")
    End Function

    ''' <summary>
    ''' Imports every top-level *.xml file in Cesta and turns the per-file results into one message
    ''' in pChyba, which carries the success text as well as the error text.
    ''' </summary>
    Private Function SpustitImportObjednavky(ByVal Cesta As String, ByRef pChyba As String) As Boolean
        Dim Ret As Boolean = False
        Dim lAdresar As DirectoryInfo
        Dim JeSubor = False
        Dim Uspesne = 0

        lAdresar = New DirectoryInfo(Cesta)

        ' Subfolders are not searched; each file is processed even if an earlier one failed.
        For Each lSubor As FileInfo In lAdresar.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
            JeSubor = True
            ' Each call may set pChyba, but the summary below overwrites it whenever at least one
            ' file was found.
            Ret = SpustitImportObjednavka(pChyba, lSubor)
            If Ret Then
                Uspesne += 1
            End If
        Next

        ' JeSubor separates an empty folder from a folder whose files all failed.
        If Not JeSubor Then
            pChyba = "Neexistuje žiadny súbor na import"
            SpustitImportObjednavky = False
            Exit Function
        End If

        ' The plural form follows the count: 1 gives "súbor", 2 to 4 give "súbory", and 5 or more
        ' give "súborov". For example, three successful files produce "Importované 3 súbory.".
        Select Case Uspesne
            Case 0
                ' Any file count with zero successes ends here, and this message is shown whatever
                ' the individual failure reasons were.
                pChyba = "Importovaná objednávka alebo objednávky už existujú."
                SpustitImportObjednavky = False
                Exit Function
            Case 1
                pChyba = "Importovaný 1 súbor."
            Case 2 To 4
                pChyba = "Importované " & Uspesne.ToString() & " súbory."
            Case Else
                pChyba = "Importovaných " & Uspesne.ToString() & " súborov."
        End Select

        SpustitImportObjednavky = True
    End Function

    Function ReadExcelXML(xmlFilePath As String, sharedStrings As Dictionary(Of Integer, String)) As List(Of Object)
        Dim resultList As New List(Of Object)
        Dim xmlDoc As New XmlDocument()
        xmlDoc.Load(xmlFilePath)

        ' Namespace manager for Excel XML
        Dim nsManager As New XmlNamespaceManager(xmlDoc.NameTable)

        ' Select all Row nodes
        Dim rows As XmlNodeList = xmlDoc.SelectNodes("//ss:sheetData/ss:row", nsManager)

        For Each row As XmlNode In rows
            ' Select all Cell nodes in the current row
            Dim cells As XmlNodeList = row.SelectNodes("ss:c")

            ' Skip the row if there are less than 3 cells
            If cells.Count < 3 Then Continue For

            resultList.Add(cells)
        Next

        Return resultList
    End Function

    ''' <summary>
    ''' Deserializes one XML file into Objednavky and, for each order, builds a document header and
    ''' its item lines in Uow. It returns False at the first order whose number already exists or
    ''' when the XML has no order list, and otherwise commits and returns True.
    ''' </summary>
    Private Function SpustitImportObjednavka(ByRef pChyba As String, ByVal pSubor As FileInfo) As Boolean

        Dim CisloObj As String
        Dim lorders As Objednavky
        Dim order As Objednavka
        Dim lOpek As tDokladODPFV
        Dim lPolOBJD As tPolOPF
        Dim CharSet As System.Text.Encoding
        Dim karta As tKarta


        CharSet = System.Text.Encoding.UTF8
        Dim xmlSerializer = New XmlSerializer(GetType(Objednavky))

        ' The file is opened read-only, and IgnoreWhitespace drops whitespace nodes before
        ' XmlSerializer reads the elements.
        Using streamReader = New System.IO.FileStream(pSubor.FullName, FileMode.Open, FileAccess.Read)
            ' Vytvorime XmlReader s nastavenim ignoreWhitespace
            Dim xmlSettings = New XmlReaderSettings With {
                    .IgnoreWhitespace = True
                }

            ' Deserializacia pomocou XmlReader
            Using xmlReader As XmlReader = XmlReader.Create(streamReader, xmlSettings)
                lorders = TryCast(xmlSerializer.Deserialize(xmlReader), Objednavky)
            End Using
        End Using

        ' A missing root content or an absent list of objednavka elements is reported as a format
        ' error.
        If lorders?.ObjednavkyList Is Nothing Then
            pChyba = "Chybný XML formát."
            SpustitImportObjednavka = False
            Exit Function
        Else

            For Each order In lorders.ObjednavkyList
                Dim dodav As tOrganizacia
                Dim ulica As String
                Dim mesto As String
                Dim psc As String
                Dim statTemp As String

                CisloObj = order.CisloObj


                ' Overujeme existenciu objednávky podľa vnútorného kódu firmy tzn. čísla objednávky dodávateľa
                lOpek = Uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladODPFV.VS_OBJ)), CisloObj))

                If lOpek IsNot Nothing Then
                    pChyba = $"Objednávka č. {CisloObj} už existuje."
                    SpustitImportObjednavka = False
                    ' Returning here skips the CommitChanges call at the end of this method for
                    ' this file.
                    Exit Function
                End If

                ' The supplier organization found by the mandant ICO provides the street, city,
                ' PSC and state code used later for the billing address; without an ICO, fixed
                ' values are used instead.
                If lorders?.Mandant.ICO IsNot Nothing Then
                    dodav = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.ICO)), lorders?.Mandant.ICO))
                    ulica = dodav.FakturacnaAdresa.Ulica
                    mesto = dodav.FakturacnaAdresa.Mesto
                    psc = dodav.FakturacnaAdresa.PSC
                    statTemp = dodav.FakturacnaAdresa.Stat.Skratka2
                Else
                    ulica = "Vzorová 1"
                    mesto = "Vzorovo"
                    psc = "000 00"
                    statTemp = "SK"

                End If


                ' Preklopíme údaje z XML objednávky do objektu tDOklad
                lOpek = New tDokladODPFV(Uow)

                ' OBJ and Zdroj mark the document as an order that came from this XML source.
                With lOpek
                    .VS_OBJ = CisloObj
                    .OBJ = True
                    .Zdroj = eZdrojOBJD.IneXML


                    .ICDPH = order.IntICDPH

                    ' The order status is looked up by its description text taken from the stav
                    ' attribute.
                    .StavOD = DataSpolFun.GetObject(Of tStavOD)(NameOf(tStavOD.Popis), order.Stav, Uow, True)

                    If order.Datum.IsNotEmpty Then
                        ' VB passes the property with copy-in/copy-out, so whatever TryParse
                        ' writes is stored back into Datum: the date parsed with the current
                        ' culture, or Date.MinValue when parsing fails.
                        Date.TryParse(order.Datum, lOpek.Datum)
                    End If

                    ' Nastavenie typu dokladu
                    Dim newtyp As tDokladTyp = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp)
                    .Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), newtyp.Kod))

                    ' Nastavenie odberateľa
                    .Organizacia = SpustitImportObjednavkaVratOrganizaciu(order, lorders?.Mandant)

                    ' The VAT ID from the XML takes precedence; the organization's VAT ID fills it
                    ' only when the XML value is empty.
                    If lOpek.ICDPH.IsEmpty AndAlso lOpek.Organizacia IsNot Nothing Then
                        lOpek.ICDPH = lOpek.Organizacia.ICDPH
                    End If

                    ' Nastavenie prevadzky
                    .Prevadzka = SpustitImportObjednavkaVratPrevadzku(order, lOpek.Organizacia)

                    ' The creator's personal number is matched against the contacts workbook; only
                    ' a matching row supplies the surname, first name and email.
                    If order.Vytvoril IsNot Nothing Then
                        Dim Osoba = ListKontakty.FirstOrDefault(Function(k) k.OsobneCislo = order.Vytvoril)
                        .Osoba = SpustitImportObjednavkaVratOsobu(lOpek.Organizacia, Osoba)
                    End If

                    ' The address values taken from the mandant's organization, or the fixed
                    ' values, are searched among the order organization's addresses and added
                    ' there when missing.
                    .FakturacnaAdresa = SpustitImportObjednavkaVratFaktAdresu(lOpek.Organizacia, ulica, mesto, psc, statTemp)

                    ' Delivery goes to the branch's billing address when a branch was resolved,
                    ' and otherwise to the document's billing address.
                    If lOpek.Prevadzka IsNot Nothing Then
                        .AdresaDorucenia = lOpek.Prevadzka.FakturacnaAdresa
                    Else
                        .AdresaDorucenia = .FakturacnaAdresa
                    End If

                    ' Reads the third objednavka_vuep element, so every order needs at least three
                    ' of them. Its vuep_hod value is matched to a Skratka in the Id kontakty list,
                    ' and that entry's name becomes the footer text converted to RTF.
                    Dim novy = ListIDKontakty.FirstOrDefault(Function(k) k.Skratka = order.VuepList(2).VuepHod)
                    If novy IsNot Nothing Then
                        .TextSpodny = novy.Nazov.Text2Rtf
                    End If

                    ' MandantId is 0 when the mandant_id attribute is absent, which skips the
                    ' transport lookup. Otherwise the ID as text, for example 12 as "12", is
                    ' matched to a transport row's Kod, and a tDoprava named after that row's
                    ' NazovSpolu is found or created.
                    If lorders.Mandant.MandantId <> 0 Then

                        Dim eoDoprava = ListDruhDopravy.FirstOrDefault(Function(d) d.Kod = lorders.Mandant.MandantId.ToString)

                        If eoDoprava IsNot Nothing Then
                            .Doprava = Uow.FindObject(Of tDoprava)(CriteriaOperator.Parse($"{NameOf(tDoprava.Nazov)} = ?", eoDoprava.NazovSpolu))
                            If .Doprava Is Nothing Then
                                .Doprava = New tDoprava(Uow)
                                .Doprava.Nazov = eoDoprava.NazovSpolu
                            End If
                        End If

                    End If

                End With

                'sklad
                Dim sklad As tSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"Cislo= ? ", BLookUpEditSklad.Text))

                ' The VAT calculation mode is captured before any line is attached and written
                ' back after each line, so the document keeps the mode it had before its lines
                ' were added.
                Dim DphVypocet As eDphVypocet
                DphVypocet = lOpek.DphVypocet

                ' The stock card is searched in three steps within the chosen warehouse: by the
                ' catalog's KatalogoveCislo equal to dod_kod, then by catalog Cislo equal to
                ' dod_kod, then the warehouse's card whose catalog number is ".". A line with none
                ' of these is skipped without any message.
                For Each ln As RiadokObj In order.Riadky

                    karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ln.DodKod, sklad.Cislo))

                    If karta Is Nothing Then
                        karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ln.DodKod, sklad.Cislo))
                    End If
                    If karta Is Nothing Then
                        karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?)", sklad.Cislo, "."))
                        If karta Is Nothing Then
                            Continue For
                        End If
                    End If

                    ' A non-empty group reference marks a card whose line is named by NazovPLU and
                    ' can receive an extra length-difference line below.
                    Dim idSkupinaPLU = karta.Katalog.SkupinovaOid


                    lPolOBJD = New tPolOPF(Uow)
                    With lPolOBJD
                        ' SetDokladFenrevel links the new line to the document header.
                        .SetDokladFenrevel(lOpek)
                        .SkladKarta = karta


                        If Not String.IsNullOrEmpty(ln.Mnozstvo) Then
                            Dim vydaj As Decimal

                            ' NumberStyles.Any with the invariant culture accepts "2.5" as 2.5,
                            ' but treats a comma as a thousands separator, so "2,5" becomes 25.
                            ' When parsing fails, Vydaj is left unset.
                            If Decimal.TryParse(ln.Mnozstvo, Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, vydaj) Then
                                .Vydaj = vydaj
                                .Vydaj_mj = vydaj
                            End If
                        End If


                        ' The unit comes from the card's catalog, and the kod_mj value from the
                        ' XML is used only when the catalog has none.
                        .MJ = karta.Katalog.MJ
                        If .MJ Is Nothing Then
                            .MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("({0} = ?)", NameOf(tMJ.Kod)), ln.KodMj))
                        End If
                        lOpek.DphVypocet = DphVypocet

                        ' Naming rules: a line with a product name uses the card's NazovPLU for
                        ' grouped cards and the XML name otherwise. A line without a product name
                        ' uses dod_kod for the "." fallback card and the catalog name otherwise.
                        If Not ln.ProduktNazov.IsEmpty Then
                            If Not idSkupinaPLU.IsEmpty Then
                                .Nazov = karta.NazovPLU
                            Else
                                .Nazov = ln.ProduktNazov
                            End If
                        Else
                            If .SkladKarta.Katalog.Cislo = "." Then
                                .Nazov = ln.DodKod
                            Else
                                .Nazov = .SkladKarta.Katalog.Nazov
                            End If
                        End If


                    End With

                    ' For grouped cards, the length named in the ordered product is compared with
                    ' the card's length. For example, NazovPLU "Profil 2,5 m" and produkt_nazov
                    ' "Profil 3,2 m" give 3.2 - 2.5 = 0.7, which Ceiling turns into an extra line
                    ' of 1. A shorter order, 1.2 against 2.5, gives -1.3 and a quantity of -1.
                    If Not idSkupinaPLU.IsEmpty Then
                        Dim ordinal1 As Double = ExtractLengthAsDouble(karta.NazovPLU)
                        Dim ordinal2 As Double = ExtractLengthAsDouble(ln.ProduktNazov)

                        ' Subtract ordinal1 from ordinal2
                        Dim difference As Double = ordinal2 - ordinal1

                        ' Round the difference up and convert to integer
                        Dim lien As Integer = CInt(Math.Ceiling(difference))


                        ' A zero difference, including the case where neither name contains a
                        ' length, adds no extra line.
                        If lien <> 0 Then

                            lPolOBJD = New tPolOPF(Uow)
                            With lPolOBJD
                                .SetDokladFenrevel(lOpek)
                                ' The extra line uses the card whose catalog is the group
                                ' reference, in the same warehouse as the matched card.
                                .SkladKarta = Uow.FindObject(Of tKarta) _
                              (CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)} = ? AND {NameOf(tKarta.Sklad)} = ?",
                            karta.Katalog.SkupinovaOid, karta.Sklad))

                                .Vydaj = lien
                                .Vydaj_mj = lien

                                .MJ = karta.Katalog.MJ
                                If .MJ Is Nothing Then
                                    .MJ = Uow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("({0} = ?)", NameOf(tMJ.Kod)), ln.KodMj))
                                End If
                                lOpek.DphVypocet = DphVypocet

                                If Not ln.ProduktNazov.IsEmpty Then
                                    ' This branch runs only when idSkupinaPLU is non-empty, so a
                                    ' line with a product name is always named by the group card's
                                    ' NazovPLU.
                                    If Not idSkupinaPLU.IsEmpty Then
                                        .Nazov = .SkladKarta.NazovPLU
                                    Else
                                        .Nazov = ln.ProduktNazov
                                    End If
                                Else
                                    If .SkladKarta.Katalog.Cislo = "." Then
                                        .Nazov = ln.DodKod
                                    Else
                                        .Nazov = .SkladKarta.Katalog.Nazov
                                    End If
                                End If


                            End With

                        End If
                    End If


                Next
            Next order

            ' All orders and lines of one file are saved together, after every order in it has
            ' been mapped.
            Uow.CommitChanges()
        End If

        ' True is returned even if some lines were skipped because no card was found.
        SpustitImportObjednavka = True

    End Function


    ''' <summary>
    ''' Returns the first length found in a text, written as digits with an optional decimal comma,
    ''' then an optional single whitespace, then "m" in either case. For example, "Profil 12,5 m"
    ''' gives "12,5 m", which becomes "12.5" and then 12.5. "300mm" matches as "300m" and gives 300.
    ''' Null, empty or unmatched text gives 0.
    ''' </summary>
    Private Function ExtractLengthAsDouble(input As String) As Double
        If String.IsNullOrEmpty(input) Then
            Return 0
        End If

        ' Find the numeric part with optional decimal comma, followed by 'm' (case insensitive)
        Dim match As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(input, "\d+(,\d+)?\s?m", System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        ' Check if the match is successful
        If match.Success Then
            ' Extract the length part (remove spaces, "m", and convert to Double)
            Dim lengthStr As String = match.Value.ToLower().Replace("m", "").Trim()

            ' Replace comma with dot (for culture-invariant conversion)
            lengthStr = lengthStr.Replace(",", ".")

            ' Parse the length string to Double using invariant culture
            Return Convert.ToDouble(lengthStr, System.Globalization.CultureInfo.InvariantCulture)
        Else
            ' Return 0 if no valid length found
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Splits on commas, trims each part and drops empty parts. For example, "Shop A, Town North,"
    ''' gives "Shop A" and "Town North". The input must not be Nothing.
    ''' </summary>
    Function SplitString(inputStr As String) As List(Of String)

        Dim parts As String() = inputStr.Split(","c)

        Dim trimmedParts As IEnumerable(Of String) = parts.Select(Function(s) s.Trim())

        Dim nonEmptyParts As IEnumerable(Of String) = trimmedParts.Where(Function(s) Not String.IsNullOrEmpty(s))

        ' Convert the result to a List
        Dim resultList As List(Of String) = nonEmptyParts.ToList()


        Return resultList
    End Function


    ''' <summary>
    ''' Resolves the order's branch. When an unloading row matches int_kod_odb, its Prevadzka text
    ''' is tried as "name, town" and then as a whole name, and a new branch is created if neither
    ''' matches. Without such a row, int_kod_dod is used as the branch ID within the organization.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzku(pOrder As Objednavka, pOrganizacia As tOrganizacia) As tPrevadzka
        If pOrganizacia Is Nothing Then
            Return Nothing
        End If


        Dim pVykladka = ListVykladky.FirstOrDefault(Function(v) v.InternyKod = pOrder.IntKodOdb)

        Dim NewPrevadzky As List(Of tPrevadzka) = Nothing

        Dim kod As String

        Dim vraty As tPrevadzka = Nothing

        ' For example, "Shop 5, Horne Mesto" gives portion "Shop 5" and "Horne Mesto", and addbit
        ' "Horne" and "Mesto". A branch then matches when its name equals or contains "Shop 5" and
        ' its city equals "Horne" or contains both "Horne" and "Mesto".
        If pVykladka IsNot Nothing Then
            Dim portion As List(Of String) = SplitString(pVykladka.Prevadzka)
            If portion.Count > 1 Then
                Dim addbit As List(Of String) = portion(1).Split(" "c).ToList
                If addbit.Count > 1 Then
                    NewPrevadzky = Uow.Query(Of tPrevadzka).Where(Function(item) (item.Nazov = portion(0) OrElse item.Nazov.Contains(portion(0))) And
                                  (item.FakturacnaAdresa.Mesto = addbit(0) OrElse (item.FakturacnaAdresa.Mesto.Contains(addbit(0)) AndAlso item.FakturacnaAdresa.Mesto.Contains(addbit(1))))
                                  ).ToList
                Else
                    NewPrevadzky = Uow.Query(Of tPrevadzka).Where(Function(item) (item.Nazov = portion(0) OrElse item.Nazov.Contains(portion(0))) And
                                  (item.FakturacnaAdresa.Mesto = addbit(0) OrElse item.FakturacnaAdresa.Mesto.Contains(addbit(0)))
                                  ).ToList

                End If
            End If

            ' Only an unambiguous result is accepted; zero or several matches, or a Prevadzka text
            ' without a comma, fall through to the exact-name lookup.
            If NewPrevadzky IsNot Nothing AndAlso NewPrevadzky.Count = 1 Then

                vraty = NewPrevadzky(0)
                Return vraty

            End If
            ' The exact-name lookup is not limited to pOrganizacia, so a branch of another
            ' organization with the same name is returned as it is.
            vraty = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.Nazov)} = ?", pVykladka.Prevadzka))

            If vraty Is Nothing Then

                vraty = SpustitImportObjednavkaVratPrevadzkuNovu(pOrganizacia, pVykladka.Prevadzka)

            End If

            Return vraty

        Else
            kod = pOrder.IntKodDod
        End If

        kod = pOrder.IntKodDod

        ' Without an unloading row or a branch ID, the document gets no branch.
        If kod.IsEmpty Then
            Return Nothing
        End If

        If kod.IsNotEmpty Then
            ' The branch ID lookup is limited to the order's organization; a miss creates a branch
            ' with that ID through the overload that copies data from any earlier branch with the
            ' same ID.
            vraty = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)} = ? and Organizacia.Oid = ?", kod, pOrganizacia.Oid))
        End If

        If vraty Is Nothing Then
            vraty = SpustitImportObjednavkaVratPrevadzkuNovu(kod, pOrganizacia)
            Return vraty
        End If
        Return vraty

    End Function

    ''' <summary>
    ''' Finds a person among the branch's people by surname only (case-insensitive under Option
    ''' Compare Text), or creates one from the Excel row and adds it to the branch.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pPrevadzka As tPrevadzka, osoba As ExcelOsoba) As tOsoba
        If osoba Is Nothing Then
            Return Nothing
        End If

        Dim pOsoba As tOsoba

        pOsoba = pPrevadzka.Osoby.OfType(Of tOsoba).Where(Function(oso) oso.Priezvisko = osoba.Priezvisko).FirstOrDefault

        If pOsoba Is Nothing Then
            pOsoba = SpustitImportObjednavkaVratOsobuNovu(osoba)
            pPrevadzka.Osoby.Add(pOsoba)

        End If

        Return pOsoba
    End Function

    ''' <summary>
    ''' Organization variant of the person lookup: it matches by surname among the organization's
    ''' people and otherwise creates a person and adds it to the organization's collection.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobu(pOrganizacia As tOrganizacia, Osoba As ExcelOsoba) As tOsoba
        Dim pOsoba As tOsoba = Nothing

        If Osoba IsNot Nothing Then
            pOsoba = pOrganizacia.Osoby.OfType(Of tOsoba).Where(Function(oso) oso.Priezvisko = Osoba.Priezvisko).FirstOrDefault
        End If

        If pOsoba Is Nothing Then
            pOsoba = SpustitImportObjednavkaVratOsobuNovu(Osoba)
            pOrganizacia.Osoby.Add(pOsoba)
        End If

        Return pOsoba
    End Function

    ''' <summary>
    ''' Builds a person from a contacts workbook row, copying the surname and first name and adding
    ''' the row's email as a Mail-type contact.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOsobuNovu(osoba As ExcelOsoba) As tOsoba

        Dim vraty As tOsoba = New tOsoba(Uow)

        If osoba IsNot Nothing Then
            vraty.Priezvisko = osoba.Priezvisko
            vraty.Meno = osoba.Meno


            ' The email is stored as a new communication entry even when it is empty.
            vraty.Maily.Add(SpustitImportObjednavkaVratKontaktNovy(osoba.Email, eTypCisla1.Mail))
        Else
            Return Nothing
        End If


        Return vraty

    End Function


    ''' <summary>
    ''' Creates a branch named Nazov under the organization and returns Nothing when the name is
    ''' empty.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(pOrganizacia As tOrganizacia, Nazov As String) As tPrevadzka

        Dim vraty As tPrevadzka = New tPrevadzka(Uow)
        vraty.Organizacia = pOrganizacia

        If Not String.IsNullOrEmpty(Nazov) Then
            vraty.Nazov = Nazov
        Else
            SpustitImportObjednavkaVratPrevadzkuNovu = Nothing
            Exit Function
        End If

        Return vraty

    End Function

    ''' <summary>
    ''' Creates a branch with the given ID under pOrganizacia. When any branch with the same ID and
    ''' a billing address already exists, in any organization, its address and name are reused;
    ''' otherwise the ID also becomes the name.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratPrevadzkuNovu(ICO As String, pOrganizacia As tOrganizacia) As tPrevadzka
        Dim vraty As tPrevadzka = Nothing


        Dim predosla = Uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)} = ? AND {NameOf(tPrevadzka.FakturacnaAdresa)} IS NOT NULL ", ICO))

        vraty = New tPrevadzka(Uow)
        vraty.Organizacia = pOrganizacia

        If predosla IsNot Nothing Then
            vraty.FakturacnaAdresa = predosla.FakturacnaAdresa
            vraty.Nazov = predosla.Nazov
        Else
            vraty.Nazov = ICO
        End If

        vraty.IdPrevadzky = ICO

        Return vraty

    End Function

    ''' <summary>
    ''' Communication type codes; each member's numeric value is looked up as tTypCisla.TypID, so
    ''' Mail finds the type whose TypID is 4.
    ''' </summary>
    Public Enum eTypCisla1
        Telefón = 1
        Mobil = 2
        Fax = 3
        Mail = 4
        Skype = 5
        Messenger = 6
        ICQ = 7
        Ine = 8
    End Enum

    ''' <summary>
    ''' Returns the organization's current billing address when street, city and PSC are all empty.
    ''' Otherwise it reuses an address from the organization's Adresy collection with the same
    ''' street, city and PSC, or creates one and makes it the billing address if the organization
    ''' had none.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratFaktAdresu(pOrganizacia As tOrganizaciaBase, pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa

        If pUlica.IsEmpty And pMesto.IsEmpty And pPSC.IsEmpty Then
            Return pOrganizacia.FakturacnaAdresa
        End If

        Dim vraty As tAdresa

        ' The organization is read through the member name "Adresy", so it must expose that
        ' collection as an XPCollectionSun. The state code takes no part in matching.
        vraty = CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).OfType(Of tAdresa).Where(Function(adr) adr.Ulica = pUlica And adr.Mesto = pMesto And adr.PSC = pPSC).FirstOrDefault

        If vraty Is Nothing Then
            vraty = SpustitImportObjednavkaVratAdresuNovu(pUlica, pMesto, pPSC, pStat)
            CType(pOrganizacia.GetMemberValue("Adresy"), XPCollectionSun).Add(vraty)

            If pOrganizacia.FakturacnaAdresa Is Nothing Then
                pOrganizacia.FakturacnaAdresa = vraty
            End If
        End If

        Return vraty

    End Function

    Private Function SpustitImportObjednavkaVratAdresuNovu(pUlica As String, pMesto As String, pPSC As String, pStat As String) As tAdresa
        Dim vraty As New tAdresa(Uow)

        vraty.Ulica = pUlica
        vraty.Mesto = pMesto
        vraty.PSC = pPSC
        ' The state is found by its Stat field, for example a code such as "SK"; an unknown code
        ' leaves Stat empty.
        vraty.Stat = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tStat.Stat)), pStat))

        Return vraty
    End Function

    ''' <summary>
    ''' Finds the order's organization by VAT ID, then by ICO, then by name, and creates one when
    ''' all three searches miss. The initial fixed values are replaced by int_kod_dod and the
    ''' mandant ICO whenever an order is passed, while the name search always uses the fixed name.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratOrganizaciu(pOrder As Objednavka, mandant As Mandant) As tOrganizacia
        Dim vraty As tOrganizacia = Nothing
        Dim icodph As String

        icodph = "SK2020096496"
        Dim ico As String
        ico = "36621102"
        Dim meno As String
        meno = "Telritia"

        If pOrder IsNot Nothing OrElse mandant.ICO IsNot Nothing Then
            icodph = pOrder.IntKodDod
            ico = mandant.ICO
        End If

        If icodph.IsNotEmpty Then
            vraty = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.ICDPH)), icodph))
        End If

        If vraty Is Nothing AndAlso ico.IsNotEmpty Then
            vraty = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.ICO)), ico))
        End If

        If vraty Is Nothing AndAlso meno.IsNotEmpty Then
            vraty = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.Nazov)), meno))
        End If

        If vraty Is Nothing Then
            ' A newly created organization gets an empty name, and its VAT ID is used to derive
            ' the tax number.
            vraty = SpustitImportObjednavkaVratOrganizaciuNovu(icodph, ico, "")
        End If

        Return vraty
    End Function

    ''' <summary>
    ''' Finds a communication entry of the given type and value in the organization's
    ''' KomunikacnyZoznam, or creates one and adds it to that list.
    ''' </summary>
    Private Function SpustitImportObjednavkaVratKontakt(pOrganizacia As tOrganizaciaBase, pKontakt As String, pTyp As eTypCisla1) As tKomunikacneCislo

        Dim vraty As tKomunikacneCislo = Nothing

        For Each lKontakt As tKomunikacneCislo In CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun)
            If lKontakt.TypCisla IsNot Nothing AndAlso
            lKontakt.TypCisla.TypID = pTyp AndAlso
            lKontakt.Cislo = pKontakt Then
                vraty = lKontakt
                Exit For
            End If
        Next

        If vraty Is Nothing Then
            vraty = SpustitImportObjednavkaVratKontaktNovy(pKontakt, pTyp)
            CType(pOrganizacia.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun).Add(vraty)
        End If

        Return vraty

    End Function

    Private Function SpustitImportObjednavkaVratKontaktNovy(pKontakt As String, pTyp As eTypCisla1) As tKomunikacneCislo
        Dim vraty As New tKomunikacneCislo(Uow)

        vraty.Cislo = pKontakt
        ' The enum's numeric value selects the tTypCisla record.
        vraty.TypCisla = Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tTypCisla.TypID)), pTyp))

        Return vraty
    End Function

    ''' <summary>
    ''' Compares an email with each of the organization's mail entries after trimming and
    ''' lower-casing both sides; Nothing, an empty email or no match gives False.
    ''' </summary>
    Private Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean

        If vrat Is Nothing Then
            Return False
        End If

        If mail1.IsEmpty Then
            Return False
        End If

        For Each lik As tKomunikacneCislo In vrat.Maily
            If lik.Cislo?.Trim.ToLower = mail1.Trim.ToLower Then
                Return True
            End If
        Next

        Return False
    End Function

    Private Function SpustitImportObjednavkaVratOrganizaciuNovu(icoDPH As String, ico As String, Nazov As String) As tOrganizacia
        Dim vraty As New tOrganizacia(Uow)
        vraty.Nazov = Nazov
        vraty.ICO = ico
        vraty.ICDPH = icoDPH
        ' Drops the first two characters of the VAT ID, so "SK1234567890" gives "1234567890"; the
        ' VAT ID needs at least two characters.
        vraty.DIC = icoDPH.Substring(2)

        ' With the Kaktus setting on, a new organization marked as a natural person is switched to
        ' a legal entity.
        If CType(Uow, UnitOfWorkSun).AplikaciaData.SpolocneAppData.Kaktus = True Then

            If vraty.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                vraty.PravnySubjekt = EnumPravnySubjekt.PravnickaOsoba
            End If
        End If
        Return vraty
    End Function

    ''' <summary>
    ''' Opens the folder picker at the folder currently typed in and writes the chosen path back
    ''' only on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fbd As New FolderBrowserDialog()

        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.ShowNewFolderButton = True
        fbd.Description = "Adresár pre import"
        fbd.SelectedPath = BButtonEditAdresar.Text

        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = fbd.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Maps each trimmed sheet name to a worksheet part path built from its sheetId; for example,
    ''' sheetId 3 gives "xl/worksheets/sheet3.xml". A later sheet with the same trimmed name
    ''' replaces the earlier entry.
    ''' </summary>
    Public Function GetSheetNames(ByVal filePath As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)()
        ' The temp folder is not created here; each caller runs LoadSharedStrings first, and that
        ' call creates it.
        Dim tempDir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ExcelExtract")

        ' Define the path for the extracted workbook.xml
        Dim workbookXmlPath = System.IO.Path.Combine(tempDir, "workbook.xml")

        ' Extract workbook.xml from the Excel file
        Using archive As ZipArchive = ZipFile.OpenRead(filePath)
            Dim entry As ZipArchiveEntry = archive.GetEntry("xl/workbook.xml")
            If entry IsNot Nothing Then
                entry.ExtractToFile(workbookXmlPath, True)
            End If
        End Using

        Dim xmlDoc As New XmlDocument()
        xmlDoc.Load(workbookXmlPath)

        Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
        nsMgr.AddNamespace("x", "http://schemas.openxmlformats.org/spreadsheetml/2006/main")

        Dim sheets As XmlNodeList = xmlDoc.SelectNodes("//x:sheets/x:sheet", nsMgr)

        For Each sheet As XmlNode In sheets
            Dim name As String = sheet.Attributes("name").Value.Trim()
            Dim sheetId As String = sheet.Attributes("sheetId").Value
            result(name) = $"xl/worksheets/sheet{sheetId}.xml"
        Next

        Return result
    End Function
    ''' <summary>
    ''' Runs validation, fills the lookup lists and imports. On success it shows the summary and
    ''' closes; on failure it shows the message and leaves the form open for another try.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim pChyba As String = String.Empty

        If Not Validator() Then Exit Sub

        ' Must run before the import, because order mapping reads the lists filled here.
        NaplnDataZExceluDoListovObjektov()

        If SpustitImportObjednavky(BButtonEditAdresar.Text, pChyba) Then
            Info.Oznam(pChyba)
            Me.Close()
        Else
            Info.Zakaz(pChyba)
        End If

    End Sub

    ''' <summary>
    ''' Each workbook is optional; a missing file leaves its list empty, and the lookups that use it
    ''' then find nothing. Paths are built by appending a backslash and a fixed file name to the
    ''' folder text.
    ''' </summary>
    Private Sub NaplnDataZExceluDoListovObjektov()

        If System.IO.File.Exists(BButtonEditAdresar.Text & "\údaje pre QUATAVIA.xlsx") Then

            NaplnKontaktyADruhDopravy()
        End If

        If System.IO.File.Exists(BButtonEditAdresar.Text & "\Id vykládok.xlsx") Then
            NaplnIDVykladok()
        End If

        If System.IO.File.Exists(BButtonEditAdresar.Text & "\Id kontakty.xlsx") Then
            NaplnIDKontakty()
        End If

    End Sub
    ''' <summary>
    ''' Filled from the workbooks and read while orders are mapped; the code only ever appends to
    ''' these lists.
    ''' </summary>
    Private ListKontakty As New List(Of ExcelOsoba)()
    Private ListDruhDopravy As New List(Of ExcelDoprava)()
    Private ListVykladky As New List(Of ExcelVykladka)()
    Private ListIDKontakty As New List(Of ExcelIdKontakty)()

    ''' <summary>
    ''' Reads every sheet of the contacts-and-transport workbook. The sheet named "kontakty" becomes
    ''' ExcelOsoba rows from cells 1 to 4 (cell 0 is skipped), and every other sheet becomes
    ''' ExcelDoprava rows from cells 0 to 2. Every row, a header row included, becomes an object.
    ''' </summary>
    Private Sub NaplnKontaktyADruhDopravy()

        ' Load shared strings
        Dim sharedStrings = LoadSharedStrings(BButtonEditAdresar.Text & "\údaje pre QUATAVIA.xlsx")
        Dim sheetNames = GetSheetNames(BButtonEditAdresar.Text & "\údaje pre QUATAVIA.xlsx")
        For Each kvp In sheetNames
            Dim sheetName As String = kvp.Key
            Dim sheetXmlPath As String = kvp.Value

            Dim data = ExtractSharedStringsData(BButtonEditAdresar.Text & "\údaje pre QUATAVIA.xlsx", sheetXmlPath, sharedStrings)

            Console.WriteLine($"Sheet: {sheetName}")
            If sheetName = "kontakty" Then
                For Each row In data
                    Dim i As Integer = 0
                    ' Create a new ExcelOsoba object for each row
                    Dim excelPerson As New ExcelOsoba()

                    ' Iterate through the row to assign values to the object properties
                    For Each r In row
                        ' i counts the c elements present in the row, not column letters, so a
                        ' cell with no c element in the sheet XML moves the later values to lower
                        ' positions.
                        Select Case i
                            Case 1
                                excelPerson.OsobneCislo = r

                            Case 2
                                excelPerson.Priezvisko = r

                            Case 3
                                excelPerson.Meno = r

                            Case 4
                                excelPerson.Email = r

                        End Select
                        i = i + 1
                    Next
                    ListKontakty.Add(excelPerson)
                Next
            Else
                For Each row In data
                    Dim i As Integer = 0
                    Dim doprava As New ExcelDoprava

                    For Each item In row
                        Select Case i
                            Case 0
                                doprava.Nazov = item
                            Case 1
                                doprava.NazovSpolu = item
                            Case 2
                                doprava.Kod = item
                        End Select
                        i = i + 1
                    Next
                    i = i + 1
                    ListDruhDopravy.Add(doprava)
                Next

            End If

        Next
    End Sub

    ''' <summary>
    ''' Reads the unloading-ID workbook, first writing each row's cells to the console, then
    ''' building records. One row can hold two side-by-side records: cells 0 to 3 and cells 5 to 8.
    ''' </summary>
    Private Sub NaplnIDVykladok()

        ' Load shared strings
        Dim sharedStrings = LoadSharedStrings(BButtonEditAdresar.Text & "\Id vykládok.xlsx")
        Dim sheetNames = GetSheetNames(BButtonEditAdresar.Text & "\Id vykládok.xlsx")
        For Each kvp In sheetNames
            Dim sheetName As String = kvp.Key
            Dim sheetXmlPath As String = kvp.Value

            Dim data = ExtractSharedStringsData(BButtonEditAdresar.Text & "\Id vykládok.xlsx", sheetXmlPath, sharedStrings)

            Console.WriteLine($"Sheet: {sheetName}")

            For Each row In data
                Dim i As Integer = 0
                For Each cell In row
                    Console.Write(i.ToString & " ")
                    Console.WriteLine(String.Join("", cell))
                    i = i + 1
                Next
                Console.WriteLine()
            Next

            For Each row In data
                Dim i As Integer = 0
                Dim vykladka As New ExcelVykladka

                For Each cell In row
                    Select Case i
                        Case 0
                            vykladka.InternyKod = cell

                        Case 1
                            vykladka.Sklad = cell

                        Case 2
                            vykladka.Prevadzka = cell

                        Case 3
                            vykladka.Cislo = cell

                        ' Reaching cell 5 stores the first record and starts the second; the final
                        ' record is stored after the cell loop. A 9-cell row therefore yields two
                        ' entries, a 4-cell row yields one, and cell 4 is ignored.
                        Case 5
                            ListVykladky.Add(vykladka)
                            vykladka = New ExcelVykladka
                            vykladka.InternyKod = cell
                        Case 6
                            vykladka.Sklad = cell

                        Case 7
                            vykladka.Prevadzka = cell

                        Case 8
                            vykladka.Cislo = cell
                    End Select
                    i = i + 1
                Next
                ListVykladky.Add(vykladka)
            Next

        Next
    End Sub

    ''' <summary>
    ''' Reads the contact-ID workbook: cells 0 to 3 of each row become abbreviation, name, parent
    ''' abbreviation and parent name.
    ''' </summary>
    Private Sub NaplnIDKontakty()


        ' Load shared strings
        Dim sharedStrings = LoadSharedStrings(BButtonEditAdresar.Text & "\Id kontakty.xlsx")
        Dim sheetNames = GetSheetNames(BButtonEditAdresar.Text & "\Id kontakty.xlsx")
        For Each kvp In sheetNames
            Dim sheetName As String = kvp.Key
            Dim sheetXmlPath As String = kvp.Value

            Dim data = ExtractSharedStringsData(BButtonEditAdresar.Text & "\Id kontakty.xlsx", sheetXmlPath, sharedStrings)

            Console.WriteLine($"Sheet: {sheetName}")


            For Each row In data
                Dim i As Integer = 0
                Dim kontakty As New ExcelIdKontakty()

                For Each cell In row
                    Select Case i
                        Case 0
                            kontakty.Skratka = cell
                        Case 1
                            kontakty.Nazov = cell
                        Case 2
                            kontakty.RodicSkratka = cell
                        Case 3
                            kontakty.RodicNazov = cell
                    End Select
                    i = i + 1
                Next

                ' Only add if the object has at least one non-empty property
                If Not String.IsNullOrEmpty(kontakty.Skratka) OrElse Not String.IsNullOrEmpty(kontakty.Nazov) Then
                    ListIDKontakty.Add(kontakty)
                End If
            Next

        Next
    End Sub


    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a text file and shows only its name; the file is opened once just to
    ''' check that it can be opened and is then closed.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim lCesta, Adresar As String

        If BButtonEditAdresar.Text <> "" Then
            Adresar = BButtonEditAdresar.Text
        Else
            Adresar = My.Computer.FileSystem.SpecialDirectories.MyDocuments.AddBs
        End If

        OpenFileDialog1.InitialDirectory = Adresar
        OpenFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fs As System.IO.Stream
            Dim lSubor As FileInfo = Nothing
            Dim x = OpenFileDialog1.FileNames.Length

            ' With Multiselect off, a confirmed dialog returns exactly one file, so only case 1
            ' does any work.
            Select Case x
                Case 0

                Case 1

                    Try
                        ' OpenFile opens the file read-only; any failure, such as a lock by
                        ' another program, is reported as the file being open elsewhere.
                        fs = OpenFileDialog1.OpenFile()
                    Catch A As Exception
                        fs = Nothing
                    End Try
                    If fs IsNot Nothing Then
                        lCesta = OpenFileDialog1.FileName
                        lSubor = New IO.FileInfo(lCesta)
                        BButtonEditSubor.Text = lSubor.Name
                        fs.Close()
                        fs.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                        Exit Sub
                    End If
            End Select


        End If
    End Sub
    ''' <summary>
    ''' Builds the shared-string table of an xlsx file, keyed by each si element's position. A
    ''' workbook without a sharedStrings part gives an empty table, so string cells then keep their
    ''' raw index text.
    ''' </summary>
    Public Function LoadSharedStrings(ByVal filePath As String) As Dictionary(Of Integer, String)
        Dim sharedStrings As New Dictionary(Of Integer, String)()
        Dim tempDir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ExcelExtract")
        ' Creates the temp folder that GetSheetNames and ExtractSharedStringsData later write
        ' into.
        If Not Directory.Exists(tempDir) Then Directory.CreateDirectory(tempDir)
        Dim sharedStringsXmlPath = Path.Combine(tempDir, "sharedStrings.xml")

        ' Extract the sharedStrings.xml from the Excel file
        Using archive As ZipArchive = ZipFile.OpenRead(filePath)
            Dim entry As ZipArchiveEntry = archive.GetEntry("xl/sharedStrings.xml")
            If entry IsNot Nothing Then
                entry.ExtractToFile(sharedStringsXmlPath, True)
            Else
                Return sharedStrings
            End If
        End Using

        ' Load the XML document
        Dim xmlDoc As New XmlDocument()
        xmlDoc.Load(sharedStringsXmlPath)

        ' Setup namespace manager
        Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
        nsMgr.AddNamespace("x", "http://schemas.openxmlformats.org/spreadsheetml/2006/main")

        ' Select all <si> nodes
        Dim sharedStringNodes As XmlNodeList = xmlDoc.SelectNodes("//x:sst/x:si", nsMgr)

        ' Loop through each shared string node
        For i As Integer = 0 To sharedStringNodes.Count - 1
            Dim si As XmlNode = sharedStringNodes(i)

            ' Combine all <t> nodes within the <si> node
            Dim tNodes As XmlNodeList = si.SelectNodes("x:t | x:r/x:t", nsMgr)
            Dim combinedText As String = ""

            For Each tNode As XmlNode In tNodes
                combinedText &= tNode.InnerText
            Next

            sharedStrings(i) = combinedText.Trim()
        Next

        Return sharedStrings
    End Function

    ''' <summary>
    ''' Extracts one worksheet part to the temp folder under its own file name and returns each
    ''' row's cell values as strings, with shared-string indexes resolved.
    ''' </summary>
    Function ExtractSharedStringsData(ByVal filePath As String, ByVal sheetXmlPath As String, ByVal sharedStrings As Dictionary(Of Integer, String)) As List(Of List(Of String))
        Dim extractedData As New List(Of List(Of String))()

        ' Extract the sheet XML from the Excel file
        Dim tempDir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "ExcelExtract")
        Dim sheetXmlFilePath = System.IO.Path.Combine(tempDir, System.IO.Path.GetFileName(sheetXmlPath))

        Using archive As ZipArchive = ZipFile.OpenRead(filePath)
            Dim entry As ZipArchiveEntry = archive.GetEntry(sheetXmlPath)
            If entry IsNot Nothing Then
                entry.ExtractToFile(sheetXmlFilePath, True)
            End If
        End Using

        ' Load the sheet XML
        Dim xmlDoc As New XmlDocument()
        xmlDoc.Load(sheetXmlFilePath)

        ' Setup namespace manager
        Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
        nsMgr.AddNamespace("x", "http://schemas.openxmlformats.org/spreadsheetml/2006/main")

        ' Select all rows
        Dim rows As XmlNodeList = xmlDoc.SelectNodes("//x:sheetData/x:row", nsMgr)

        For Each row As XmlNode In rows
            ' Select all cells in the current row
            Dim cells As XmlNodeList = row.SelectNodes("x:c", nsMgr)
            Dim rowData As New List(Of String)()

            For Each cell As XmlNode In cells
                Dim value As String = GetCellValue(cell, sharedStrings, nsMgr)
                rowData.Add(value)
            Next

            ' Only add non-empty rows
            If rowData.Count > 0 Then
                extractedData.Add(rowData)
            End If
        Next

        Return extractedData
    End Function

    ''' <summary>
    ''' Returns the text of a cell's v element, or "" when there is none. When the t attribute is
    ''' "s", the value is read as a shared-string index; an index that does not parse or is missing
    ''' from the table keeps the raw text. Inline strings carry no v element and therefore give "".
    ''' </summary>
    Function GetCellValue(ByVal cell As XmlNode, ByVal sharedStrings As Dictionary(Of Integer, String), ByVal namespaceMgr As XmlNamespaceManager) As String
        Dim vNode As XmlNode = cell.SelectSingleNode("x:v", namespaceMgr)
        If vNode Is Nothing Then
            Return ""
        End If

        Dim value As String = vNode.InnerText
        If cell.Attributes("t") IsNot Nothing AndAlso cell.Attributes("t").Value = "s" Then
            Dim index As Integer
            If Integer.TryParse(value, index) AndAlso sharedStrings.ContainsKey(index) Then
                value = sharedStrings(index)
            End If
        End If

        Return value
    End Function

    ''' <summary>
    ''' Same picker as BButtonEditSubor, but it writes the chosen file name into
    ''' BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim lCesta, Adresar As String

        If BButtonEditAdresar.Text <> "" Then
            Adresar = BButtonEditAdresar.Text
        Else
            Adresar = My.Computer.FileSystem.SpecialDirectories.MyDocuments.AddBs
        End If

        OpenFileDialog1.InitialDirectory = Adresar
        OpenFileDialog1.Filter = "TXT súbor (*.txt)|*.txt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fs As System.IO.Stream
            Dim lSubor As FileInfo = Nothing
            Dim x = OpenFileDialog1.FileNames.Length

            Select Case x
                Case 0

                Case 1

                    Try
                        fs = OpenFileDialog1.OpenFile()
                    Catch A As Exception
                        fs = Nothing
                    End Try
                    If fs IsNot Nothing Then
                        lCesta = OpenFileDialog1.FileName
                        lSubor = New IO.FileInfo(lCesta)
                        BButtonEditSuborPol.Text = lSubor.Name
                        fs.Close()
                        fs.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                        Exit Sub
                    End If
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Serialization model of an order file: a root objednavky element with one mandant element and
    ''' repeated objednavka elements, all mapped straight into the list without a wrapper element.
    ''' </summary>
    <XmlRoot("objednavky")>
    Public Class Objednavky
        <XmlElement("mandant")>
        Public Property Mandant As Mandant

        <XmlElement("objednavka")>
        Public Property ObjednavkyList As List(Of Objednavka)
    End Class

    ''' <summary>
    ''' Header of the sending party. Its ICO selects the supplier organization, and MandantId
    ''' selects the transport row; MandantId stays 0 when the attribute is absent.
    ''' </summary>
    Public Class Mandant
        <XmlAttribute("mandant_id")>
        Public Property MandantId As Integer

        <XmlAttribute("int_kod")>
        Public Property IntKod As String

        <XmlAttribute("ico")>
        Public Property ICO As String

    End Class

    ''' <summary>
    ''' One order. Every attribute is kept as text and converted only where the import uses it, such
    ''' as datum, which is parsed into the document date.
    ''' </summary>
    Public Class Objednavka
        <XmlAttribute("cislo_obj")>
        Public Property CisloObj As String

        <XmlAttribute("typ_dokladu")>
        Public Property TypDokladu As String

        <XmlAttribute("kod_dd")>
        Public Property KodDd As String

        <XmlAttribute("int_kod_dod")>
        Public Property IntKodDod As String

        <XmlAttribute("datum")>
        Public Property Datum As String

        <XmlAttribute("datum_plnenia")>
        Public Property DatumPlnenia As String

        <XmlAttribute("sklad")>
        Public Property Sklad As String

        <XmlAttribute("mena")>
        Public Property Mena As String

        <XmlAttribute("inticdph")>
        Public Property IntICDPH As String

        <XmlAttribute("exticdph")>
        Public Property ExtICDPH As String

        <XmlAttribute("stat")>
        Public Property Stat As String

        <XmlAttribute("rabat")>
        Public Property Rabat As String

        <XmlAttribute("rabat2")>
        Public Property Rabat2 As String

        <XmlAttribute("doprava")>
        Public Property Doprava As String

        <XmlAttribute("vytvoril")>
        Public Property Vytvoril As String

        <XmlAttribute("stav")>
        Public Property Stav As String

        <XmlAttribute("int_kod_odb")>
        Public Property IntKodOdb As String

        ''' <summary>
        ''' Repeated extra-value elements; the import reads the third one's vuep_hod as the key for
        ''' the footer text.
        ''' </summary>
        <XmlElement("objednavka_vuep")>
        Public Property VuepList As List(Of ObjednavkaVuep)

        <XmlElement("riadok_obj")>
        Public Property Riadky As List(Of RiadokObj)
    End Class

    Public Class ObjednavkaVuep
        <XmlAttribute("vuep_kod")>
        Public Property VuepKod As String

        <XmlAttribute("vuep_hod")>
        Public Property VuepHod As String
    End Class

    ''' <summary>
    ''' One order line. dod_kod selects the stock card, mnozstvo gives the quantity, produkt_nazov
    ''' gives the name and length, and kod_mj gives the fallback unit.
    ''' </summary>
    Public Class RiadokObj
        <XmlAttribute("produkt")>
        Public Property Produkt As String

        <XmlAttribute("mnozstvo")>
        Public Property Mnozstvo As String

        <XmlAttribute("mnozstvo2")>
        Public Property Mnozstvo2 As String

        <XmlAttribute("cena")>
        Public Property Cena As String

        <XmlAttribute("kod_us")>
        Public Property KodUs As String

        <XmlAttribute("datum_plnenia")>
        Public Property DatumPlnenia As String

        <XmlAttribute("rabat")>
        Public Property Rabat As String

        <XmlAttribute("rabat2")>
        Public Property Rabat2 As String

        <XmlAttribute("typrabatu")>
        Public Property TypRabatu As String

        <XmlAttribute("typrabatu2")>
        Public Property TypRabatu2 As String

        <XmlAttribute("poradie")>
        Public Property Poradie As String

        <XmlAttribute("stav")>
        Public Property Stav As String

        <XmlAttribute("dod_kod")>
        Public Property DodKod As String

        <XmlAttribute("produkt_nazov")>
        Public Property ProduktNazov As String

        <XmlAttribute("kod_mj")>
        Public Property KodMj As String

        <XmlElement("riadok_obj_vuep")>
        Public Property VuepList As List(Of RiadokObjVuep)
    End Class

    Public Class RiadokObjVuep
        <XmlAttribute("vuep_kod")>
        Public Property VuepKod As String

        <XmlAttribute("vuep_hod")>
        Public Property VuepHod As String
    End Class

    ''' <summary>
    ''' Transport row from the contacts-and-transport workbook; Kod is matched to the mandant ID as
    ''' text, and NazovSpolu names the tDoprava.
    ''' </summary>
    Public Class ExcelDoprava
        Public Property Nazov As String
        Public Property NazovSpolu As String
        Public Property Kod As String

        ' Constructor for initializing ExcelDoprava object
        Public Sub New(Nazov As String, NazovSpolu As String, kod As String)
            Me.Nazov = Nazov
            Me.NazovSpolu = NazovSpolu
            Me.Kod = kod
        End Sub

        ' Default constructor
        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Contact row; OsobneCislo is matched against an order's vytvoril attribute, and the remaining
    ''' fields build a new person.
    ''' </summary>
    Public Class ExcelOsoba
        Public Property Email As String
        Public Property Meno As String
        Public Property Priezvisko As String
        Public Property OsobneCislo As String

        ' Default constructor
        Public Sub New()
        End Sub

        ' Constructor for initializing ExcelOsoba object
        Public Sub New(email As String, meno As String, priezvisko As String, osobneCislo As String)
            Me.Email = email
            Me.Meno = meno
            Me.Priezvisko = priezvisko
            Me.OsobneCislo = osobneCislo
        End Sub
    End Class

    ''' <summary>
    ''' Unloading row; InternyKod is matched against int_kod_odb, and Prevadzka gives the branch
    ''' text that is split into name and town.
    ''' </summary>
    Public Class ExcelVykladka
        Public Property InternyKod As String
        Public Property Sklad As String
        Public Property Prevadzka As String
        Public Property Cislo As String

        ' Default constructor
        Public Sub New()
        End Sub

        ' Constructor for initializing ExcelVykladka object
        Public Sub New(internyKod As String, sklad As String, prevadzka As String, cislo As String)
            Me.InternyKod = internyKod
            Me.Sklad = sklad
            Me.Prevadzka = prevadzka
            Me.Cislo = cislo
        End Sub
    End Class

    ''' <summary>
    ''' Contact-ID row; Skratka is matched against the order's third extra value, and Nazov becomes
    ''' the document's footer text.
    ''' </summary>
    Public Class ExcelIdKontakty
        Public Property Skratka As String
        Public Property Nazov As String
        Public Property RodicSkratka As String
        Public Property RodicNazov As String

        ' Default constructor
        Public Sub New()
        End Sub

        ' Constructor for initializing ExcelIdKontakty object
        Public Sub New(skratka As String, nazov As String, rodicSkratka As String, rodicNazov As String)
            Me.Skratka = skratka
            Me.Nazov = nazov
            Me.RodicSkratka = rodicSkratka
            Me.RodicNazov = rodicNazov
        End Sub
    End Class


End Class
End Namespace
