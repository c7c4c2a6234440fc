' Imports invoices from a chosen directory into the ledger. Each XML invoice becomes a document
' with lines, plus an organization if its variable symbol is not yet known, and each invoice is
' committed in its own unit of work. ImportSpusti drives the run: it checks the directories and
' opens the protocol writer held in writerTXT. It then calls ImportXML for each file, which loads
' the file into xmlDoc and calls VytvorDokladXML once per invoice position, writing to that same
' protocol. A second path, ImportSpusti1 → ImportTXT → VytvorHlavickuTxtFaktura, builds document
' headers from fixed-width text lines, and VytvorPolozkuTxtFaktura with ZalozKartu builds item
' lines and missing stock cards from such lines. Option Compare Text makes the = and Select Case
' string comparisons here case-insensitive, so "creditNote" matches in any letter case.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Xml
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
Public Class ImportIneXml_ISPadmin
    Inherits bXtraForm

    ''' <summary>
    ''' Editor pre XML
    ''' </summary>
    Public lXml As XMLHelper

    Private xmlDoc As XmlDocument
    ''' <summary>
    ''' Replaced with a fresh unit of work for every invoice in VytvorDokladXML, so objects from one
    ''' invoice are never committed together with another invoice's objects.
    ''' </summary>
    Private luow As UnitOfWorkEcoSun
    Private lSklad As String
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Adresár pre uctovnú uzávierku
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' súbor pre protokol - ak chcem pisať nejaké info
    ''' </summary>
    Private writerTXT As StreamWriter
    ''' <summary>
    ''' Passing False to UTF8Encoding suppresses the byte order mark, so the protocol file starts
    ''' directly with text.
    ''' </summary>
    Private utf8WithoutBom As New System.Text.UTF8Encoding(False)
    Dim showAfterCreate As Boolean
    ''' <summary>
    ''' Holds only the default name until ImportSpusti replaces it with a timestamped full path
    ''' inside the import directory.
    ''' </summary>
    Dim resultFileName As String = "IspAdmin_protokol.txt"
    ''' <summary>
    ''' Running totals kept for the life of the form and never reset by ImportSpusti, so a second
    ''' import in the same open form continues the sum and count from the first.
    ''' </summary>
    Private celkomSpolu As Decimal = 0
    Private celkomPocet As Decimal = 0


    ''' <summary>
    ''' Designer constructor; it does not call InitValues, so the lookups stay unbound when the form
    ''' is built this way.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Windows Form Designer.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní metódy InitializeComponent().

    End Sub

    ''' <summary>
    ''' Runtime constructor: the base form receives the application object, then the lookups are
    ''' filled by InitValues and the icon is copied from the main form.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované Windows Form Designer.
        Me.InitializeComponent()

        Me.lodkial = odkial
        Me.lObjektImportu = objektImportu

        Me.InitValues()
        Me.Icon = Global.ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon

        ' Pridajte akýkoľvek inicializačný kód po volaní metódy InitializeComponent().

    End Sub


    ''' <summary>
    ''' Binds the warehouse lookup and the three document-type lookups, all from one local unit of
    ''' work that the bound collections keep using. The local luow hides the field of the same name.
    ''' The first two type lookups are filtered on movement-type code 200 and the third on 217.
    ''' </summary>
    Private Sub InitValues()
        Dim luow As UnitOfWorkEcoSun
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        SpolFun.BindXpoLookupView(Me.BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(luow), "Typ!", New String() {"Cislo", "Nazov"}, Nothing, 0)
        Dim vyraz As String


        Dim lKolekciaDokladov As XPCollectionSun
        vyraz = "TypPohybu.Kod = 200"
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse(vyraz)
        lKolekciaDokladov = New XPCollectionSun(luow, GetType(tDokladTyp), criteria)
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", lKolekciaDokladov, "Oid", New String() {"Kod", "Nazov"})

        Dim lKolekciaDokladovEU As XPCollectionSun
        vyraz = "TypPohybu.Kod = 200"
        criteria = CriteriaOperator.Parse(vyraz)
        lKolekciaDokladovEU = New XPCollectionSun(luow, GetType(tDokladTyp), criteria)
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, "Kod", lKolekciaDokladovEU, "Oid", New String() {"Kod", "Nazov"})

        Dim lKolekciaDokladovEUmimo As XPCollectionSun
        vyraz = "TypPohybu.Kod = 217"
        criteria = CriteriaOperator.Parse(vyraz)
        lKolekciaDokladovEUmimo = New XPCollectionSun(luow, GetType(tDokladTyp), criteria)
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEUmimo, "Kod", lKolekciaDokladovEUmimo, "Oid", New String() {"Kod", "Nazov"})

    End Sub


    ''' <summary>
    ''' Guards the import button: returns False and moves focus back to the directory editor when
    ''' the path is empty or does not exist, so ImportSpusti is called only with an existing
    ''' directory.
    ''' </summary>
    Private Function Validator() As Boolean
        If (Me.BButtonEditAdresar.Text.IsEmpty) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        If (Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text)) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the XML import over one directory and returns True only if every file's ImportXML call
    ''' succeeded. pTextNavrat collects one error line per failed file followed by the count of
    ''' successful files. The protocol writer is opened before the first file and closed after the
    ''' last, and VytvorDokladXML depends on it being open.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim tResult As Boolean = False
        Dim tChyba As String = String.Empty

        tResult = True
        pTextNavrat = String.Empty

        Dim lAdresar As New DirectoryInfo(pAdresar)
        ' The backup subdirectory "Zaloha" is created on demand inside the import directory;
        ' failure to create it stops the import before any file is touched.
        Dim lZaloha As New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        Dim i As Integer

        If (Not Subory.AdresarKontrola(lAdresar.FullName)) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If (Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True)) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        ' vyhľadaj XML súbory v adrsári
        Dim lSuboryXML() As FileInfo
        ' Only files directly in the directory are read. The protocol written there has a .txt
        ' extension, so it is never picked up as input.
        lSuboryXML = lAdresar.GetFiles("*.xml", SearchOption.TopDirectoryOnly)

        ' An empty directory is reported as a failure rather than as a successful import of zero
        ' files.
        If (lSuboryXML.Count = 0) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XML súbory!", lAdresar.FullName)
            Return False
        End If


        ' This local unit of work is used only to read the current user's login name for the
        ' protocol header.
        Dim luow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        tempUserDirectory = lAdresar.FullName

        ' Builds a name of the form IspAdmin_protokol_R<year>_M<MM>_D<DD>_H<HH>_Min<mm>.txt.
        ' Because the writer below opens with append set to False, two runs within the same minute
        ' overwrite one protocol.
        resultFileName = "IspAdmin_protokol_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") & "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"
        resultFileName = Path.Combine(tempUserDirectory, resultFileName)
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
        writerTXT.Write("Import vyúčtovacích faktúr : " & luow.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()

        ' Each file gets its own heading in the protocol. A failure only appends that file's
        ' message and clears tResult, so later files are still imported.
        For Each lSubor As FileInfo In lSuboryXML
            tChyba = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor : " & lSubor.FullName)
            writerTXT.WriteLine()

            ' ImportXML. 
            If (Not Me.ImportXML(lSubor, lAdresar, lZaloha, tChyba)) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, tChyba, vbCrLf)
                tResult = False
            Else
                i += 1
            End If
        Next

        writerTXT.WriteLine()
        ' The summary uses the form-level totals. For example, seven invoices written make the
        ' count print as "0007", with the sum shown to four decimal places.
        writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString & ". Celkom:" & celkomSpolu.ToString("0.0000") & "/" & celkomPocet.ToString("0000") & " dokladov")

        ' The writer must be closed before the shell opens the file, so that all buffered text is
        ' on disk.
        writerTXT.Close()

        ' UseShellExecute opens the protocol with whatever application the system associates with
        ' .txt files.
        Dim pohlady As New Process
        pohlady.StartInfo.UseShellExecute = True
        pohlady.StartInfo.FileName = resultFileName
        pohlady.Start()

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, i)
        ' Trimming the CR and LF characters removes the leading line break that the format above
        ' adds when no file failed, as well as any trailing break left by the last error line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return tResult
    End Function

    ''' <summary>
    ''' Imports one XML file: it loads the whole document, calls VytvorDokladXML once for each
    ''' invoice element by position, then deletes the file from the backup and working locations.
    ''' After the existence check, it returns True. An XML parse error from Load is not caught here
    ''' and leaves ImportSpusti through the same unhandled path.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim tResult As Boolean = True
        Dim tCisloFaHlavicky As String = "abcd"
        pTextNavrat = String.Empty


        Dim lZalohaSubor As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lPracovnySubor As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If (Not lPracovnySubor.Exists) Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lPracovnySubor.FullName)
            Return False
        End If

        Dim aXMLsuboor As FileInfo
        aXMLsuboor = New FileInfo(lPracovnySubor.FullName)
        ' The helper is given the working file and a "Sprac_"-prefixed path in the backup
        ' directory. Its values are read by position with the same index i used for xmlDoc.
        lXml = New XMLHelper(lPracovnySubor.FullName, Path.Combine(pZaloha.FullName, "Sprac_" & aXMLsuboor.Name))
        Dim i As Integer = 0
        Dim pocet As Integer = 3


        xmlDoc = New XmlDocument
        xmlDoc.Load(lPracovnySubor.FullName)

        Dim Invo As String


        ' The number of invoice elements under export/invoices fixes how many times
        ' VytvorDokladXML runs; a file without them imports nothing and is still deleted.
        Dim seznam As XmlNodeList = xmlDoc.SelectNodes("//export/invoices/invoice")
        pocet = seznam.Count

        ' The progress call with -1 and True is made once before the loop; each later iteration
        ' reports its position as "ISP-admin i/pocet", and the call with -3 follows the loop.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocet.ToString, -1, True)
        For i = 0 To pocet - 1
            If (i = 0) Then

            Else

                AplikaciaWin.AktualizujProgress(String.Format("ISP-admin {0}/{1}", i, pocet), String.Empty, String.Empty, i)


            End If

            Invo = lXml.GetElementValueByPath("//export/invoices/invoice", i)
            If (Invo.IsEmpty) Then
            End If
            VytvorDokladXML(Invo, lXml, i, xmlDoc)
        Next i

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        ' Deleting both the backup copy and the source file removes the processed XML from the
        ' import directory, so running the import again does not reimport it.
        Subory.SuborVymaz(lZalohaSubor.FullName)
        Subory.SuborVymaz(lPracovnySubor.FullName)

        Return tResult
    End Function

    ''' <summary>
    ''' Creates one document for the invoice at position lPoradie. The organization is matched by
    ''' variable symbol and created if missing. An invoice is skipped when its number already exists
    ''' as external order number or as document number. All changes are committed together at the
    ''' end, so every early Exit Sub leaves the fresh unit of work uncommitted, including any
    ''' organization built before it.
    ''' </summary>
    Private Sub VytvorDokladXML(ByVal Invo As String, ByVal lXmlHelper As XMLHelper, ByVal lPoradie As Integer, ByVal lXmlDocument As XmlDocument)
        luow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lpersonsHeaderId As String = ""
        Dim lpersonsHeadername As String = ""
        Dim lpersonsHeaderstreet As String = ""
        Dim lpersonsHeadercity As String = ""

        lpersonsHeaderId = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/symVariable", lPoradie)
        ' Without a variable symbol there is no key to find or create the organization, so the
        ' invoice is dropped without a protocol entry.
        If lpersonsHeaderId.IsEmpty Then
            Exit Sub
        End If

        lpersonsHeadername = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/name", lPoradie)
        lpersonsHeaderstreet = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/street", lPoradie)
        lpersonsHeadercity = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/city", lPoradie)
        Dim Organizacia As tOrganizacia
        Dim Adresa As tAdresa = Nothing
        Dim Stat As tStat = Nothing

        ' NameOf yields only "IdOrganizacie", so the criterion reads "IdOrganizacie= ?" with the
        ' variable symbol as its parameter.
        Organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(bvtOrganizacia.IdOrganizacie)), lpersonsHeaderId))

        ' Only a newly created organization receives name, IDs, address and e-mail from the XML; a
        ' matching existing organization is used unchanged.
        If (Organizacia Is Nothing) Then
            Organizacia = New tOrganizacia(luow)
            Organizacia.IdOrganizacie = lpersonsHeaderId
            Organizacia.Nazov = lpersonsHeadername
            ' Names shorter than 50 characters are kept whole; otherwise the first 45 are used. A
            ' 49-character name stays intact, while a 50- or 60-character name is cut to 45.
            Organizacia.SkratenyNazov = If(lpersonsHeadername.Length < 50, lpersonsHeadername, lpersonsHeadername.Substring(0, 45))
            Organizacia.ICO = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/companyId", lPoradie)
            Organizacia.ICDPH = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/companyVatId", lPoradie)
            Organizacia.DIC = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/vatId", lPoradie)
            Organizacia.TypPartnera = EnumTypPartnera.Firma
            ' PravnySubjekt becomes FO only when both companyId and vatId are empty; any one of
            ' them present gives PO.
            If (lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/companyId", lPoradie).IsEmpty AndAlso lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/vatId", lPoradie).IsEmpty) Then
                Organizacia.PravnySubjekt = EnumPravnySubjekt.FO
            Else
                Organizacia.PravnySubjekt = EnumPravnySubjekt.PO
            End If


            Adresa = New tAdresa(luow)
            Adresa.PSC = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/postcode", lPoradie)
            Adresa.Ulica = lpersonsHeaderstreet
            Adresa.Mesto = lpersonsHeadercity


            If lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/country", lPoradie).IsEmpty Then
                Stat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tStat.Skratka2)), "Sk", lPoradie))

            Else
                ' A non-empty country is matched against the state's full name; no match leaves
                ' the address without a state.
                Stat = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tStat.PlnyNazov)), lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/correspondenceAddress/country", lPoradie)))
                If (Stat Is Nothing) Then
                    Adresa.Stat = Nothing
                Else
                    Adresa.Stat = Stat
                End If

            End If

            ' The same address object serves as both billing and postal address and is also added
            ' to the organization's address list.
            Organizacia.FakturacnaAdresa = Adresa
            Organizacia.PostovaAdresa = Adresa
            Organizacia.Adresy.Add(Adresa)
            ' An e-mail is linked only when no communication record with that exact value exists
            ' yet; an existing record with the same value is not attached to the new organization.
            If lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/email", lPoradie).IsEmpty Then

            Else
                Dim tMail As tKomunikacneCislo
                tMail = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKomunikacneCislo.Cislo)), lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/email", lPoradie)))
                If (tMail Is Nothing) Then
                    tMail = New tKomunikacneCislo(luow)
                    tMail.Cislo = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/email", lPoradie)
                    Organizacia.KomunikacnyZoznam.Add(tMail)
                    Organizacia.Mail = tMail
                Else
                End If

            End If

        End If ' If (Organizacia Is Nothing) Then

        Dim lVS As String = ""
        lVS = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/invoiceNumber", lPoradie)

        If lVS.IsEmpty Then
            Exit Sub
        End If

        Dim tTypDokl As String = ""
        Dim lVSdobropisu As String = ""
        tTypDokl = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/invType", lPoradie)
        ' For credit notes, the referenced original invoice number is kept and later copied to
        ' every line as CisloPovodnejFA; for other types it stays empty.
        If (tTypDokl = "creditNote") Then
            lVSdobropisu = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/creditNoteForInvoiceNumber", lPoradie)
        End If

        Dim lMenaKod As String = ""
        Dim lMena As tMena = Nothing
        Dim lMnozstvoEur As Decimal = 0


        lMenaKod = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/client/currency", lPoradie)
        ' An empty currency element defaults the code to "EUR" and no currency object is looked
        ' up.
        If lMenaKod.IsEmpty Then
            lMenaKod = "EUR"
        Else
            lMena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMena.KodMeny)), lMenaKod))
        End If

        Dim newDoklad As tDokladVE
        ' First duplicate check: an invoice already imported under this external order number is
        ' skipped silently, with no protocol entry.
        newDoklad = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(bvtDokladVE.CisloExternejOBJ)), lVS))


        If (Not newDoklad Is Nothing) Then
            Exit Sub
        Else
            ' Second duplicate check against the numeric document number; such a hit is written to
            ' the protocol before skipping. CType to Long throws on an invoice number that is not
            ' numeric, which ends the whole import run.
            newDoklad = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(bvtDokladVE.CisloFa)), CType(lVS, Long)))
            If (Not newDoklad Is Nothing) Then
                writerTXT.Write("Faktúra existuje:" & lVS & newDoklad.Organizacia.Nazov & newDoklad.Celkom.ToString("0.0000") & ". Nezapisujem import:" & Organizacia.Nazov)
                writerTXT.WriteLine()

                Exit Sub
            End If
        End If

        ' The key is assigned explicitly with Guid.NewGuid before any other property is set.
        newDoklad = New tDokladVE(luow)
        newDoklad.Oid = Guid.NewGuid
        newDoklad.Organizacia = Organizacia
        newDoklad.FakturacnaAdresa = Organizacia.FakturacnaAdresa
        newDoklad.CisloExternejOBJ = lVS
        newDoklad.CisloFa = newDoklad.CisloExternejOBJ
        newDoklad.CisloKV = lVS
        newDoklad.ICDPH = Organizacia.ICDPH
        newDoklad.Poznamka = Retazce.Text2Rtf(lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceOtherInformation/addition", lPoradie))
        ' Poznamka2 stores the loaded XML document's base URI, tying the document to the source
        ' file.
        newDoklad.Poznamka2 = lXmlDocument.BaseURI


        ' Requires a document type selected in the lookup, because its Oid is read directly.
        ' NameOf(tDoklad.Oid) gives just "Oid", so the lookup runs on tDokladTyp's own key, with
        ' type code "200-00" as fallback.
        Dim lTypFaOID As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim lTypDokladu As tDokladTyp
        lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDoklad.Oid)), lTypFaOID))
        If (lTypDokladu Is Nothing) Then
            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"))
        End If

        ' The second lookup supplies the type used further down for documents whose total turns
        ' out negative.
        Dim lTypFaOIDeu As Guid = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid
        Dim lTypDokladuEu As tDokladTyp
        lTypDokladuEu = Nothing
        lTypDokladuEu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDoklad.Oid)), lTypFaOIDeu))
        If (lTypDokladuEu Is Nothing) Then
            lTypDokladuEu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"))
        End If

        Dim lTypDokladuEuMimo As tDokladTyp
        lTypDokladuEuMimo = Nothing

        newDoklad.Typ = lTypDokladu
        Dim lTypDokladuOss As tDokladTyp = Nothing

        newDoklad.CisloFa = newDoklad.CisloExternejOBJ

        newDoklad.CisloKV = lVS

        Dim je_dobropis As Boolean = False

        ' All four dates must be in yyyy-MM-dd form; ParseExact throws on any other format or on
        ' an empty element.
        newDoklad.DatumV = Date.ParseExact(lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/createDate", lPoradie), "yyyy-MM-dd", Nothing)
        newDoklad.Datum = Date.ParseExact(lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/issueDate", lPoradie), "yyyy-MM-dd", Nothing)
        newDoklad.DatumDanPln = Date.ParseExact(lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/taxableDate", lPoradie), "yyyy-MM-dd", Nothing)
        newDoklad.DatumSplatnosti = Date.ParseExact(lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/dueDate", lPoradie), "yyyy-MM-dd", Nothing)


        ' An exchange rate for the tax-point date is applied, and foreign-currency entry switched
        ' on, only when the document has a currency other than EUR.
        If (Not newDoklad.Mena Is Nothing AndAlso newDoklad.Mena.KodMeny <> "EUR") Then
            newDoklad.Kurz = newDoklad.Mena.DajKurzPreDatum(newDoklad.DatumDanPln)
            newDoklad.KurzDph = newDoklad.Kurz
            newDoklad.ZadavatVCudzejMene = True
        Else

        End If
        Dim lFormaUhradyString As String = lXmlHelper.GetElementValueByPath("//export/invoices/invoice/invoiceHeader/createDate", lPoradie)
        Dim lFormaUhrady As eFormaUhrady
        ' Exact text matches map to post-office order or bank transfer; every other value,
        ' including an empty one, becomes eFormaUhrady.ine.
        Select Case lFormaUhradyString
            Case "Poštový poukaz"
                lFormaUhrady = eFormaUhrady.Postova_poukazka

            Case "Bankový prevod"
                lFormaUhrady = eFormaUhrady.Bankovy_prevod

            Case Else
                lFormaUhrady = eFormaUhrady.ine
        End Select

        newDoklad.FormaUhrady = lFormaUhrady

        newDoklad.FA = True
        newDoklad.DL = False
        Dim nRiadok As Integer = 0
        Dim lKartaEAN As String = "."
        Dim aDescription As String = ""
        Dim aSklad As String = "00"
        Dim aKod As String = ""
        Dim aNazov As String = ""
        Dim aCena As Decimal = 0
        Dim aMjcode As String = ""
        Dim aQuantity As String = ""
        Dim aPriceEx As String = ""
        Dim aPriceInc As String = ""
        Dim aVatCode As String = ""


        ' Warehouse "00" is looked up with "00" also as its fallback, and aSklad keeps "00" for
        ' the card search below.
        Dim aContiSklad As tSklad
        aContiSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), aSklad))
        If (aContiSklad Is Nothing) Then
            aContiSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "00"))
            aSklad = "00"
        End If


        ' One card is found before the item loop and shared by all lines of this invoice. The
        ' three lookups fall back from the current lKartaEAN value, to catalog number "." in
        ' aSklad, to "." in warehouse "00". lKartaEAN is later overwritten per item only for the
        ' line note.
        Dim aKarta As tKarta

        aKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lKartaEAN, aSklad))
        If (aKarta Is Nothing) Then

            aKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", aSklad))
            If (aKarta Is Nothing) Then
                aKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), ".", "00"))
            End If

        End If

        Dim lInvoiceItems As XmlNodeList
        Dim lInvoiceItemsItem As XmlNode
        Dim lInvoiceItem As XmlNodeList
        Dim lInvoiceItemItem As XmlNode

        Dim lInvoicekPrices As XmlNodeList
        Dim lInvoicekPricesItem As XmlNode
        Dim lInvoicePrice As XmlNodeList
        Dim lInvoicePriceItem As XmlNode

        Dim newPol As tPolFS

        Dim prazdna As Boolean

        ' Navigates by position: the first export, its first invoices element, then the invoice at
        ' lPoradie, matching the index used with lXmlHelper. Missing levels simply produce no
        ' lines.
        lInvoiceItems = lXmlDocument.SelectNodes("export")

        If (lInvoiceItems.Count > 0) Then

            lInvoiceItemsItem = lInvoiceItems.Item(0)

            lInvoiceItem = lInvoiceItemsItem.SelectNodes("invoices")

            If (lInvoiceItem.Count > 0) Then
                lInvoiceItemItem = lInvoiceItem.Item(0)
                lInvoiceItem = lInvoiceItemItem.SelectNodes("invoice")
                If (lInvoiceItem.Count > 0) Then
                    lInvoiceItemItem = lInvoiceItem.Item(lPoradie)
                    lInvoicekPrices = lInvoiceItemItem.SelectNodes("invoiceItems")

                    If (lInvoicekPrices.Count > 0) Then
                        lInvoicekPricesItem = lInvoicekPrices.Item(0)

                        lInvoicePrice = lInvoicekPricesItem.SelectNodes("invoiceItem")

                        If (lInvoicePrice.Count > 0) Then

                            For nRiadok = 0 To lInvoicePrice.Count - 1
                                lInvoicePriceItem = lInvoicePrice.Item(nRiadok)

                                ' The XmlNode indexer returns Nothing when a child element is
                                ' missing, so an item lacking any of these seven elements throws
                                ' NullReferenceException on InnerText.
                                lKartaEAN = lInvoicePriceItem("itemId").InnerText
                                aQuantity = lInvoicePriceItem("quantity").InnerText
                                aDescription = lInvoicePriceItem("description").InnerText
                                aPriceInc = lInvoicePriceItem("priceInclVat").InnerText
                                aPriceEx = lInvoicePriceItem("priceExclVat").InnerText
                                aMjcode = lInvoicePriceItem("unit").InnerText
                                aVatCode = lInvoicePriceItem("vatRate").InnerText


                                newPol = New tPolFS(luow)
                                newPol.SetDokladFenrevel(newDoklad)
                                newPol.SkladKarta = aKarta
                                ' Dots are replaced with commas before Convert.ToDecimal, which
                                ' parses with the current culture. A rate of "20.00" becomes
                                ' "20,00" and reads as 20 under a comma-decimal culture.
                                newPol.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(Retazce.ChrTran(aVatCode, ".", ","))))
                                newPol.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), aMjcode))

                                ' The sign of the net price sets the issue direction. A net price
                                ' of -10.00 gives Vydaj -1 with CenaBezDph 10, so prices are
                                ' stored as absolute values and the sign lives in Vydaj.
                                If (Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")) < 0) Then
                                    newPol.Vydaj = -1
                                    newPol.Vydaj_mj = -1
                                Else
                                    newPol.Vydaj = 1
                                    newPol.Vydaj_mj = 1

                                End If

                                newPol.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")))
                                newPol.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(aPriceInc, ".", ",")))
                                newPol.Poznamka = Retazce.Text2Rtf(lKartaEAN & " " & aDescription)

                                newPol.CisloPovodnejFA = lVSdobropisu


                                ' Accumulates the gross amount with sign, CenaDph times Vydaj, so
                                ' a negative line lowers the running value.
                                lMnozstvoEur += (newPol.CenaDph * newPol.Vydaj)


                            Next

                        End If

                    End If
                    ' A non-zero rounding amount adds one extra line at 0% VAT in unit "ks", with
                    ' both prices set to the absolute rounding. For example, -0.02 gives Vydaj -1
                    ' and prices 0.02.
                    lInvoicekPrices = lInvoiceItemItem.SelectNodes("invoicePrices")

                    If (lInvoicekPrices.Count > 0) Then
                        lInvoicekPricesItem = lInvoicekPrices.Item(0)

                        aPriceEx = lInvoicekPricesItem("rounding").InnerText

                        If (Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")) <> 0) Then


                            newPol = New tPolFS(luow)
                            newPol.SetDokladFenrevel(newDoklad)
                            newPol.SkladKarta = aKarta

                            newPol.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), "0"))
                            newPol.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))

                            If (Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")) < 0) Then
                                newPol.Vydaj = -1
                                newPol.Vydaj_mj = -1
                            Else
                                newPol.Vydaj = 1
                                newPol.Vydaj_mj = 1

                            End If

                            newPol.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")))
                            newPol.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(aPriceEx, ".", ",")))
                            newPol.Poznamka = Retazce.Text2Rtf("Zaokruhlenie")

                            lMnozstvoEur += (newPol.CenaDph * newPol.Vydaj)
                            newDoklad.Polozky.Add(newPol)

                        End If
                    End If
                End If
            End If

        End If


        ' The recalculation runs first, then application logic is switched off and the four number
        ' fields are all set to the invoice number. This order makes the invoice number their
        ' final value regardless of what the recalculation assigned.
        newDoklad.Prepocet()
        newDoklad.AplikacnaLogikaVypnuta = True
        newDoklad.CisloFa = newDoklad.CisloExternejOBJ
        newDoklad.Cislo = newDoklad.CisloExternejOBJ
        newDoklad.VS = newDoklad.CisloExternejOBJ
        newDoklad.CisloKV = newDoklad.CisloExternejOBJ
        newDoklad.SaldoPrepocet()

        ' A negative total switches the document to the type chosen in the second lookup and marks
        ' it as a credit note.
        If (newDoklad.Celkom < 0) Then
            newDoklad.Typ = lTypDokladuEu
            newDoklad.Dobropis = True
        End If


        ' Commits the organization, address, e-mail, document and lines in one step; only
        ' committed invoices are added to the totals and logged as written.
        luow.CommitChanges()
        celkomSpolu += newDoklad.Celkom
        celkomPocet += 1
        writerTXT.Write("Faktúra zapísaná:" & newDoklad.CisloExternejOBJ & " Celkom:" & newDoklad.Celkom.ToString("0.0000") & " Doteraz:" & celkomSpolu.ToString("0.0000") & "/" & celkomPocet.ToString("0000"))
        writerTXT.WriteLine()

        Dim poznamka As Boolean = False
    End Sub


    ''' <summary>
    ''' Runs the text-file import for one chosen file, with the same directory and backup checks as
    ''' ImportSpusti. The returned message counts either zero or one imported file. pSuborPol is
    ''' converted to a FileInfo and passed on, but ImportTXT reads only pSubor.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByVal pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim tResult As Boolean = False
        Dim tChyba As String = String.Empty

        tResult = True
        pTextNavrat = String.Empty

        Dim lSubor As New FileInfo(pSubor)
        Dim lSuborPol As New FileInfo(pSuborPol)


        Dim lAdresar As New DirectoryInfo(pAdresar)
        Dim lZaloha As New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        Dim i As Integer


        If (Not Subory.AdresarKontrola(lAdresar.FullName)) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If (Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True)) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If


        Dim luow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        tChyba = String.Empty

        If (Not Me.ImportTXT(lSubor, lSuborPol, lAdresar, lZaloha, tChyba)) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, tChyba, vbCrLf)
            tResult = False
        Else
            i += 1
        End If


        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, i)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return tResult
    End Function


    ''' <summary>
    ''' Reads a fixed-width text file in which each non-empty LF-separated line is one document
    ''' header. For each line it creates or updates the header, commits, sets number, due date and
    ''' account with application logic switched off, then recalculates and commits again. Finally
    ''' the file is moved into the backup directory.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As FileInfo, ByVal pSuborPol As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim tResult As Boolean = True


        Dim tZalohaSubor As FileInfo

        Dim tPracovnySubor As FileInfo

        Dim txtFile As String

        Dim poc As Integer
        Dim i As Integer
        Dim j As Integer = 0
        Dim lPredkontacia As New Dictionary(Of Integer, String)
        Dim lPocetFaktur As Integer

        pTextNavrat = String.Empty

        tZalohaSubor = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))

        tPracovnySubor = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))


        If (Not tPracovnySubor.Exists) Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", tPracovnySubor.FullName)
            Return False
        End If

        Try
            ' Any read error is turned into an empty string, so an unreadable file and an empty
            ' file produce the same message.
            txtFile = Subory.FileToStr(tPracovnySubor.FullName)
        Catch ex As Exception
            txtFile = String.Empty
        End Try

        lPocetFaktur = 0

        If (txtFile.IsEmpty) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", tPracovnySubor.FullName)
            Return False
        End If

        ' Line count for progress: the number of CR characters, or, when there are none, LF
        ' characters minus one. A file with three LF-only lines gives 3 - 1 = 2.
        poc = Retazce.PocetVyskytov(txtFile, vbCr)
        If (poc = 0) Then poc = Retazce.PocetVyskytov(txtFile, vbLf) - 1


        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, poc.ToString, -1, True)

        Dim luow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)


        Dim newDoklad As tDokladVE = Nothing
        Dim Prvy As Integer = 0
        Dim lCisloFaKontr As Integer = 0
        Dim lScitadlo As Boolean = False


        ' Splitting on LF leaves any CR at the end of each line, because only LF is trimmed; the
        ' fixed positions read below all lie before the line end.
        Dim lLines() As String = txtFile.Split(vbLf)
        For Each line As String In lLines
            line = line.Trim(vbLf)
            i += 1


            If (line = "") Then Continue For

            ' Assigning the first eight characters to an Integer converts them implicitly, so a
            ' non-empty line shorter than eight characters, or with a non-numeric prefix, throws
            ' and stops the import.
            Prvy = line.Substring(0, 8)


            AplikaciaWin.AktualizujProgress(String.Format("{0}: {1}/{2}", line.Split(";"c)(0), i, poc), String.Empty, String.Empty, i)

            ' Reuses an existing document with the same number; each line therefore overwrites
            ' that header rather than adding a second one.
            newDoklad = VytvorHlavickuTxtFaktura(line, luow)


            newDoklad.Prepocet()
            luow.CommitChanges()

            ' Application logic stays off only for the credit-note flag, numbers, due date and
            ' account, and is turned back on before the second recalculation.
            newDoklad.AplikacnaLogikaVypnuta = True


            If (newDoklad.Celkom < 0) Then
                ' tuto fakturu uz neriesim
                newDoklad.Dobropis = True

            End If


            ' The number prefix "00001234" gives CisloFa 1234 and CisloKV "0000001234", the raw
            ' prefix preceded by "00".
            newDoklad.CisloFa = CInt(line.Substring(0, 8))


            newDoklad.CisloKV = "00" & line.Substring(0, 8)

            newDoklad.DatumSplatnosti = Date.ParseExact(line.Substring(221, 8), "yyyyMMdd", Nothing)


            ' NameOf gives "Ucet", so the criterion compares the Ucet property of tUcetAnalytika
            ' with "31110".
            Dim lUCO As tUcetAnalytika = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tDoklad.Ucet)), "31110"))

            newDoklad.Ucet = lUCO
            newDoklad.AplikacnaLogikaVypnuta = False

            newDoklad.Prepocet()
            luow.CommitChanges()

        Next


        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
        ' The old backup copy is deleted first so that MoveTo does not fail on an existing target;
        ' a failed move still reports the file as not imported.
        Subory.SuborVymaz(tZalohaSubor.FullName)
        Try
            tPracovnySubor.MoveTo(tZalohaSubor.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", tPracovnySubor.FullName, tZalohaSubor.FullName)
            tResult = False
        End Try


        Return tResult

    End Function


    ''' <summary>
    ''' Finds or creates the document header for one fixed-width line, keyed by the integer in the
    ''' first eight characters. The organization is matched by DIC at 138 (15 characters), then by
    ''' the space-stripped ICO at 128 (10 characters), and created only when both fail. Dates are
    ''' read from 205 (issue and tax point), 213 and 221, all in yyyyMMdd form, so lines shorter
    ''' than 229 characters throw.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ByVal ria As String, ByVal Uow As UnitOfWorkEcoSun) As tDokladVE
        Dim pTextNavrat As String = String.Empty


        Dim user As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

        Dim lHlavicka As tDokladVE


        lHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(bvtDokladFS.CisloFa)), CType(ria.Substring(0, 8), Integer)))


        If (lHlavicka Is Nothing) Then
            lHlavicka = New tDokladVE(Uow)
            lHlavicka.CisloFa = CType(ria.Substring(0, 8), Integer)
            lHlavicka.Oid = Guid.NewGuid
        Else

        End If


        Dim newOrg As tOrganizacia
        ' The DIC field is compared untrimmed, so its padding must match the stored value exactly.
        newOrg = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tOrganizacia.DIC)), ria.Substring(138, 15)))

        Dim adresa As tAdresa

        If (newOrg Is Nothing) Then
            newOrg = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(bvtOrganizacia.ICO)), Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))
            If (newOrg Is Nothing) Then
                newOrg = New tOrganizacia(Uow)
                ' A new organization takes its name from 8–37, street from 38–67 and city from
                ' 68–97, untrimmed; an existing one keeps its own data and billing address.
                newOrg.Nazov = ria.Substring(8, 30)
                adresa = New tAdresa(Uow)
                adresa.Ulica = ria.Substring(38, 30)
                adresa.Mesto = ria.Substring(68, 30)

                newOrg.FakturacnaAdresa = adresa

                newOrg.Adresy.Add(adresa)

                newOrg.DIC = ria.Substring(138, 15)
                newOrg.ICO = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
                newOrg.SkratenyNazov = ria.Substring(128, 10)
                newOrg.EDIFakturacneMiesto = "import TXT"


            Else

            End If
        End If 'If (newOrg Is Nothing) Then


        lHlavicka.Organizacia = newOrg


        lHlavicka.FakturacnaAdresa = newOrg.FakturacnaAdresa

        lHlavicka.Datum = Date.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)

        lHlavicka.DatumDanPln = Date.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)

        lHlavicka.DatumSplatnosti = Date.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)
        lHlavicka.DatumV = Date.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)
        ' A rate for the tax-point date is set only when the header already has a currency.
        If (lHlavicka.Mena Is Nothing) Then

        Else
            lHlavicka.Kurz = lHlavicka.Mena.DajKurzPreDatum(lHlavicka.DatumDanPln)
            lHlavicka.KurzDph = lHlavicka.Kurz


        End If



        ' Uses the same type selection and "200-00" fallback as VytvorDokladXML, with the same
        ' requirement that a type is selected in the lookup.
        Dim lTypFaOID As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid


        Dim typ As tDokladTyp
        typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDoklad.Oid)), lTypFaOID))
        If (typ Is Nothing) Then
            typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), "200-00"))
        End If


        lHlavicka.Typ = typ


        lHlavicka.FA = True
        lHlavicka.DL = False

        Return lHlavicka

    End Function

    ''' <summary>
    ''' Adds one item line to a header from a fixed-width line: EAN at 8–24, name at 25–54,
    ''' warehouse at 55–56, VAT rate at 58–59, quantity at 60–70, net price at 74–84 and gross price
    ''' at 86–96. A warehouse that cannot be found ends the method before any line is created.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladVE)

        Dim Uow As UnitOfWorkEcoSun = pOasisHlavicka.Uow


        Dim lKarta As tKarta
        Dim tHClenenie As tHS
        Dim vat As tDphSadzba
        Dim polozka As tPolFS


        Dim EAN As String = ""
        EAN = pRiadok.Substring(8, 17)


        ' A trimmed EAN of "Z" is stored and searched as "MZ".
        If (EAN.Trim = "Z") Then
            EAN = "MZ"

        End If


        Dim contiSklad As tSklad
        contiSklad = Uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tSklad.Cislo)), pRiadok.Substring(55, 2)))
        If (contiSklad Is Nothing) Then

            Return
        End If


        polozka = New tPolFS(Uow)
        polozka.SetDokladFenrevel(pOasisHlavicka)

        ' The card is looked up by catalog number and warehouse; a miss creates it through
        ' ZalozKartu.
        lKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), EAN, contiSklad.Cislo))
        If lKarta Is Nothing Then
            lKarta = ZalozKartu(pRiadok, Uow, EAN, contiSklad)
        Else

        End If


        polozka.Nazov = pRiadok.Substring(25, 30)
        polozka.SkladKarta = lKarta


        ' The item's classification is looked up as "00" followed by the warehouse number, so
        ' warehouse "01" looks for "0001".
        Dim sklad_clen As String = "00" & contiSklad.Cislo

        tHClenenie = Uow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tHS.Cislo)), sklad_clen))

        If (Not tHClenenie Is Nothing) Then
            polozka.HsFaPol = tHClenenie
        End If


        ' VAT rate and unit come first from the card's catalog. A rate from the line that matches
        ' an existing rate overrides it, and the default rate is used only when there is neither a
        ' match nor a card.
        If (Not lKarta Is Nothing) Then
            polozka.DphSadzba = polozka.SkladKarta.Katalog.DphSadzba
            polozka.MJ = polozka.SkladKarta.Katalog.MJ
        Else
        End If


        vat = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tDphSadzba.Percento)), Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(58, 2), ".", ","))))

        If (Not vat Is Nothing) Then
            polozka.DphSadzba = vat

        Else
            If (lKarta Is Nothing) Then
                vat = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", NameOf(tDphSadzba.Percento)), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                polozka.DphSadzba = vat
            End If

        End If


        polozka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(60, 11), ".", ","))
        polozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(74, 11), ".", ","))
        polozka.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Substring(86, 11), ".", ","))

        ' A negative net price flips the quantity's sign and stores both prices as absolute
        ' values: quantity 2 with net -5 becomes quantity -2 with net 5.
        If (polozka.CenaBezDph < 0) Then
            polozka.Vydaj = polozka.Vydaj * -1
            polozka.CenaBezDph = Math.Abs(polozka.CenaBezDph)
            polozka.CenaDph = Math.Abs(polozka.CenaDph)
        End If

        pOasisHlavicka.Polozky.Add(polozka)


    End Sub

    ''' <summary>
    ''' Creates the stock card in a separate unit of work that is committed at once, then loads it
    ''' into the caller's unit of work by key. The catalog entry is reused by EAN or created with a
    ''' name from 86–130, the default VAT rate and unit "ks".
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkEcoSun, ByVal iEAN As String, ByVal contiSklad As tSklad) As tKarta
        Dim nova_karta As tKarta
        Dim oid As Guid
        Using poleProdukt As New UnitOfWorkEcoSun(Uow.AplikaciaData)
            Dim pp As tKatalog
            pp = poleProdukt.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", NameOf(tKatalog.Cislo)), iEAN))

            If (pp Is Nothing) Then

                pp = New tKatalog(poleProdukt)
                pp.Cislo = iEAN

                pp.Nazov = pRiadok.Substring(86, 45)
                pp.DphSadzba = poleProdukt.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDphSadzba.Percento)), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                pp.MJ = poleProdukt.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tMJ.Kod)), "ks"))
            Else

            End If
            nova_karta = New tKartaSkladova(poleProdukt)
            nova_karta.Katalog = pp
            nova_karta.Typ = eTypKarty.Sklad
            ' XPO objects belong to one session, so the warehouse from the caller's unit of work
            ' is fetched again inside poleProdukt before it is assigned.
            nova_karta.Sklad = poleProdukt.GetObjectByOid(Of tSklad)(contiSklad)
            poleProdukt.CommitChanges()
            oid = nova_karta.Oid

        End Using

        ' The Oid is captured before the Using block disposes the separate unit of work, and the
        ' card is re-read in Uow so the caller gets an object of its own session.
        Return Uow.GetObjectByKey(Of tKarta)(oid)

    End Function


    ''' <summary>
    ''' Starts the folder dialog at the current editor text and writes the selection back only when
    ''' the dialog is confirmed with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFolderBrowser As New FolderBrowserDialog

        lFolderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        lFolderBrowser.ShowNewFolderButton = True
        lFolderBrowser.Description = "Adresár pre import"

        lFolderBrowser.SelectedPath = Me.BButtonEditAdresar.Text

        If (lFolderBrowser.ShowDialog = System.Windows.Forms.DialogResult.OK) Then Me.BButtonEditAdresar.Text = lFolderBrowser.SelectedPath

    End Sub

    ''' <summary>
    ''' After validation, runs the XML import; success shows the summary and closes the form, while
    ''' failure shows the collected error lines and keeps the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim nMessage As String = String.Empty

        If Not Me.Validator Then Exit Sub

        If (Me.ImportSpusti(Me.BButtonEditAdresar.Text, nMessage)) Then
            Info.Oznam(nMessage)
            Me.Close()
        Else
            Info.Zakaz(nMessage)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Lets the user pick one .txt file, starting in the import directory or in My Documents when
    ''' that is empty. The file is opened briefly to check that it can be read, and only its name
    ''' without a path is put in the editor; if it cannot be opened, a message says someone has it
    ''' open.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim lOpenFileDialog As New OpenFileDialog
        Dim subor As String
        Dim adresar As String

        If BButtonEditAdresar.Text <> "" Then
            adresar = BButtonEditAdresar.Text
        Else
            adresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If
        lOpenFileDialog.InitialDirectory = adresar
        lOpenFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        lOpenFileDialog.FilterIndex = 1
        lOpenFileDialog.RestoreDirectory = True
        lOpenFileDialog.Multiselect = False
        If (lOpenFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Dim aktfile As FileInfo = Nothing
            Dim somestream As IO.Stream
            Dim pocet As Integer
            pocet = lOpenFileDialog.FileNames.Length

            If (pocet = 1) Then
                Try
                    somestream = lOpenFileDialog.OpenFile()
                Catch
                    somestream = Nothing
                End Try

                If Not (somestream Is Nothing) Then
                    subor = lOpenFileDialog.FileName
                    aktfile = New FileInfo(subor)
                    BButtonEditSubor.Text = aktfile.Name
                    somestream.Close()
                    somestream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same picking and open-check behaviour as BButtonEditSubor_ButtonClick, writing the chosen
    ''' file name into BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim lOpenFileDialog As New OpenFileDialog
        Dim subor As String
        Dim adresar As String
        If BButtonEditAdresar.Text <> "" Then
            adresar = BButtonEditAdresar.Text
        Else
            adresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        lOpenFileDialog.InitialDirectory = adresar
        lOpenFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        lOpenFileDialog.FilterIndex = 1
        lOpenFileDialog.RestoreDirectory = True
        lOpenFileDialog.Multiselect = False


        If (lOpenFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Dim aktfile As FileInfo = Nothing
            Dim somestream As IO.Stream
            Dim pocet As Integer
            pocet = lOpenFileDialog.FileNames.Length

            If (pocet = 1) Then
                Try
                    somestream = lOpenFileDialog.OpenFile()
                Catch
                    somestream = Nothing
                End Try

                If Not (somestream Is Nothing) Then
                    subor = lOpenFileDialog.FileName
                    aktfile = New FileInfo(subor)
                    BButtonEditSuborPol.Text = aktfile.Name
                    somestream.Close()
                    somestream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub
End Class
End Namespace
