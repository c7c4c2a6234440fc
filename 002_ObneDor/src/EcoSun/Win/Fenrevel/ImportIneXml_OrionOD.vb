' Imports order messages from XML files in a chosen folder into order documents (tDokladODPFV).
' Missing customers, outlets and order lines are created along the way, and a text protocol is
' written and then opened in the shell. The import button runs Validator, then ImportSpusti, which
' calls ImportXML for each file. ImportXML builds the header through VytvorHlavickuXmlObjednavka,
' which uses VytvorOrganizaciu and VytvorPrevadzku, and builds each line through
' VytvorPolozkuXmlObjednavka, NajdiKartu and NastavUdajeKarty. The protocol writer, loaded
' XmlDocument and per-file unit of work live in form fields that the helpers read, so ImportSpusti
' must open the writer before any helper runs. Further routines build tDokladVE invoices from a
' fixed-width text file and tDokladPE documents from another XML layout.
Option Compare Text
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Ribbon
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Gen
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.TSP
Imports DevExpress.Utils.Extensions
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Because of Option Compare Text, every string comparison with = and every Select Case on strings
''' in this class ignores case. For example, a message_type of "orders" passes the ORDERS check, and
''' a VAT id starting with "sk" takes the domestic branch.
''' </summary>
Public Class ImportIneXml_OrionOD
    Inherits bXtraForm


#Region "Hlavicka - kod nahodou"



    ''' <summary>
    ''' Only builds the designer controls; InitValues is not called, so the lookups that the import
    ''' paths cast from EditValue stay unbound with this constructor.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds the document most recently loaded by ImportXML; VytvorHlavickuXmlFaktura reads its
    ''' BaseURI, so that value always refers to the last file loaded.
    ''' </summary>
    Private xmlDoc As Xml.XmlDocument
    ''' <summary>
    ''' Replaced with a fresh unit of work for every XML file in ImportXML, so each commit covers
    ''' only the objects built from that one file.
    ''' </summary>
    Private luow As UnitOfWorkEcoSun

    ''' <summary>
    ''' InitializeComponent must run before InitValues because InitValues binds data into the lookup
    ''' controls it creates; odkial and objektImportu are only stored in fields.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub
    Dim lSklad As String
    Dim lodkial As String
    Dim lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Recreated per file in ImportXML from the source path and a path in the backup folder whose
    ''' file name is the source name prefixed with "Sprac_".
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' Binds the warehouse lookup and three document-type lookups through a unit of work local to
    ''' this method. The objects the lookups hand back therefore belong to that session, which is
    ''' why the header builders reload the chosen type by Oid in their own unit of work.
    ''' </summary>
    Private Sub InitValues()
        Dim LOUW As New UnitOfWorkEcoSun(Me.AplikaciaData)
        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(LOUW, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")

        ' Types whose movement kind code is 400 fill BLookUpEditTypDokladu.
        ' VytvorHlavickuXmlObjednavka takes this one when the customer's VAT id is empty or starts
        ' with SK, and the invoice builders always take it.
        Dim lDokladTypZoSkladu As New XPCollectionSun(LOUW, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lDokladTypZoSkladu, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        ' Types whose movement kind code is 415 fill BLookUpEditTypDokladuEU, used for any other
        ' VAT id. NastavUdajeKarty checks for code 415 on the header type to switch to a
        ' zero-percent rate.
        Dim lDokladtypEU As New XPCollectionSun(LOUW, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 415"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lDokladtypEU, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        Dim lDokladTypEUmimo As New XPCollectionSun(LOUW, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 417"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", lDokladTypEUmimo, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        Dim skl As New XPCollectionSun(LOUW, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", skl, "Oid", {"Cislo", "Nazov"}, Nothing, 0)


    End Sub
    ''' <summary>
    ''' Both checks run before any file is touched. On failure the user sees a message, focus goes
    ''' back to the folder box for correction, and the import does not start.
    ''' </summary>
    Private Function Validator() As Boolean


        If ExtensionsString.IsEmpty(Me.BButtonEditAdresar.Text) Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Imports each *.xml file lying directly in pAdresar, one after another, and gathers the
    ''' messages of failed files in pTextNavrat. A failed file does not stop the loop. The result is
    ''' False when a folder check fails up front or when at least one file reported failure.
    ''' Example: five files where two fail returns False, with two messages followed by "Počet
    ''' naimportovaných súborov: 3."
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lResult As Boolean = True
        pTextNavrat = String.Empty

        Dim lTmpText As String = String.Empty
        Dim lPocetOK As Integer
        Dim lPoradoveCislo As Integer = 1

        ' nastavim temporalny adresar a textak pre import
        Dim archiveUserDirectoryInfo As IO.DirectoryInfo
        Dim tempUserDirectoryInfo As IO.DirectoryInfo = New IO.DirectoryInfo(pAdresar)
        ' The backup folder Zaloha sits inside the import folder; ImportXML uses it for the
        ' backup-file path and for the XMLHelper target path.
        archiveUserDirectoryInfo = New IO.DirectoryInfo(System.IO.Path.Combine(tempUserDirectoryInfo.FullName, "Zaloha"))
        If Not Subory.AdresarKontrola(tempUserDirectoryInfo.FullName) Then
            pTextNavrat = $"Adresár ""{tempUserDirectoryInfo.FullName}"" neexistuje!"
            Return False
        End If
        ' A failure here is returned before any file is read, with a message saying the backup
        ' folder cannot be created.
        If Not Subory.AdresarKontrolaVytvor(archiveUserDirectoryInfo.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{archiveUserDirectoryInfo.FullName}""!"
            Return False
        End If

        ' TopDirectoryOnly keeps files stored in the Zaloha subfolder from being picked up again
        ' on the next run.
        Dim lSuboryXML As IO.FileInfo() = tempUserDirectoryInfo.GetFiles("*.xml", IO.SearchOption.TopDirectoryOnly)
        ' An empty folder is reported as a failure, not as a run with zero imports, and no
        ' protocol file is created for it.
        If lSuboryXML.Count = 0 Then
            pTextNavrat = $"Adresár ""{tempUserDirectoryInfo.FullName}"" neobsahuje žiadne XML súbory!"
            Return False
        End If
        ' This unit of work only supplies the logged-in user's login name for the protocol
        ' heading; the documents themselves are built in the per-file unit of work of ImportXML.
        Dim lUowSpusti As New UnitOfWorkEcoSun(Me.AplikaciaData)


        tempUserDirectory = tempUserDirectoryInfo.FullName

        ' Month, day, hour and minute are zero-padded to two digits, so a run at 9:05 produces
        ' "_H09_Min05". Two runs in the same minute get the same name, and because the writer is
        ' opened with append False, the second run overwrites the first protocol.
        resultFileName = "ORION_protokol_R" + Now.Year.ToString + "_M" + Now.Month.ToString("00") + "_D" + Now.Day.ToString("00") + "_H" + Now.Hour.ToString("00") + "_Min" + Now.Minute.ToString("00") + ".txt"

        resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)

        ' The protocol is written as UTF-8 without a byte order mark and replaces any existing
        ' file with the same name.
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
        writerTXT.Write("Import došlých objednávok ORION : " + lUowSpusti.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()
        ' The progress display is started with the file count; inside the loop each file reports
        ' its ordinal, which starts at 1.
        AplikaciaWin.AktualizujProgress("ORION - OD", String.Empty, lSuboryXML.Count.ToString, -1, True, False)
        For Each SuborXML In lSuboryXML
            lTmpText = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor : " + SuborXML.FullName)
            writerTXT.WriteLine()
            AplikaciaWin.AktualizujProgress($"{lPoradoveCislo}/{lSuboryXML.Count}: {SuborXML.FullName}", String.Empty, String.Empty, lPoradoveCislo, False, False)

            ' A failed file contributes its own message plus a line break; lPocetOK counts only
            ' files for which ImportXML returned True.
            If Not ImportXML(SuborXML, tempUserDirectoryInfo, archiveUserDirectoryInfo, lTmpText) Then
                pTextNavrat = $"{pTextNavrat}{lTmpText}{vbCrLf}"
                lResult = False
            Else
                lPocetOK += 1
            End If
            lPoradoveCislo += 1
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        writerTXT.WriteLine()
        writerTXT.Write("Koniec. Dátum importu " + Now.Date.ToString + ".")
        ' The writer is closed before the shell opens the file, so the associated viewer sees the
        ' complete protocol including the closing line.
        writerTXT.Close()
        Dim proc As New System.Diagnostics.Process
        ' With UseShellExecute the protocol opens in whatever program the system associates with
        ' .txt files; Close only releases this Process object and does not end that program.
        proc.StartInfo.UseShellExecute = True
        proc.StartInfo.FileName = resultFileName
        proc.Start()
        proc.Close()


        writerTXT.Dispose()
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocetOK}."
        ' Trimming CR and LF from both ends means that, when no file failed, the message starts
        ' directly with the count line instead of an empty line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lResult
    End Function


    ''' <summary>
    ''' Folder of the current run, set by ImportSpusti and used as the location of the protocol
    ''' file.
    ''' </summary>
    Private tempUserDirectory As String
    ''' <summary>
    ''' Protocol writer shared by ImportXML and all the header, party and line helpers. They write
    ''' to it without checking it, so they depend on ImportSpusti having opened it first.
    ''' </summary>
    Dim writerTXT As IO.StreamWriter
    ''' <summary>
    ''' Passing False to UTF8Encoding suppresses the byte order mark at the start of the protocol.
    ''' </summary>
    Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
    Dim showAfterCreate As Boolean
    ''' <summary>
    ''' Accepts a file only when its root orion_message element has a header whose first
    ''' message_type is ORDERS, plus a body. The first doc_header's doc_number, compared with
    ''' VS_OBJ, decides whether the order already exists. A new order gets its header and lines and
    ''' is committed; an existing one is only logged and never changed. Both branches end by
    ''' deleting the source file and any same-named backup file, and both return True.
    ''' </summary>
    Private Function ImportXML(pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lResult As Boolean = True

        Dim zdroj As String = "abcd"
        pTextNavrat = String.Empty

        ' Same file name inside the backup folder; it is deleted at the end together with the
        ' source file.
        Dim zalohaFileSpec As New IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim importFileSpec As New IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        ' The file was just listed by ImportSpusti, so this only fails if it disappeared between
        ' the listing and this call.
        If Not importFileSpec.Exists Then
            pTextNavrat = $"Súbor ""{importFileSpec.FullName}"" neexistuje!"
            Return False
        End If
        Dim lNewFS As New IO.FileInfo(importFileSpec.FullName)

        lXml = New XMLHelper(importFileSpec.FullName, IO.Path.Combine(pZaloha.FullName, "Sprac_" + lNewFS.Name))
        Dim iPocetResult As Integer = 0
        Dim iPocetNAcitane As Integer = 3
        Dim iPocetZapisanych As Integer = 0
        Dim iPocetNaZapisanie As Integer = 3
        xmlDoc = New Xml.XmlDocument
        xmlDoc.Load(importFileSpec.FullName)
        Dim NovaFS As tDokladPE = Nothing
        Dim listDokladyOrion As Xml.XmlNodeList
        Dim listDokladyOrion1 As Xml.XmlNode
        ' A new unit of work for each file, so the CommitChanges below stores only this file's
        ' header, lines and any customers or outlets created for it.
        luow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Selecting from the document node returns the root element only when it carries this
        ' name. Otherwise the method returns False with an empty message, which the caller records
        ' as a blank line.
        listDokladyOrion = xmlDoc.SelectNodes("orion_message")
        If listDokladyOrion.Count = 0 Then
            Return False
        End If

        listDokladyOrion1 = listDokladyOrion.Item(0)
        'je to objednavka ?
        Dim listheader As Xml.XmlNodeList
        listheader = listDokladyOrion1.SelectNodes("header")
        If listheader.Count = 0 Then
            Return False
        End If

        Dim MessageType As String

        ' Only the first header and its first message_type are read. Any other type is logged to
        ' the protocol and returns early, so the file is left in the import folder.
        MessageType = listheader.Item(0).SelectNodes("message_type").Item(0).InnerText
        If MessageType = "ORDERS" Then
            'procedi
        Else
            writerTXT.Write("Nie je objednávka : " + importFileSpec.FullName)
            writerTXT.WriteLine()
            Return False

        End If

        Dim listbody As Xml.XmlNodeList
        listbody = listDokladyOrion1.SelectNodes("body")
        If listbody.Count = 0 Then
            Return False
        End If

        Dim listBody0 As Xml.XmlNode = listbody.Item(0)

        Dim listDocHeader As Xml.XmlNodeList = listBody0.SelectNodes("doc_header")
        Dim listBodyDocHeader0 As Xml.XmlNode = listDocHeader.Item(0)
        ' doc_number is the duplicate key; VytvorHlavickuXmlObjednavka repeats the same lookup, so
        ' the header is only created when this search found nothing.
        Dim lAktualnyDoklad1 As tDokladODPFV = luow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.VS_OBJ)}= ?", listBodyDocHeader0("doc_number").InnerText))


        Dim pole As tPolOPF

        If lAktualnyDoklad1 Is Nothing Then
            'hlavicka...
            lAktualnyDoklad1 = VytvorHlavickuXmlObjednavka(luow, listBodyDocHeader0)
            'ak hlavicka je vytvrorena tak polozka...
            If lAktualnyDoklad1 IsNot Nothing Then
                'nastav hlavicku
                lAktualnyDoklad1.Poznamka2 = importFileSpec.FullName

                ' Only the item elements of the first line_items element are read, in document
                ' order; a Nothing result for an item skips it without stopping the rest.
                Dim listLine As Xml.XmlNodeList = listBody0.SelectNodes("line_items")
                Dim listLineItems0 As Xml.XmlNode = listLine.Item(0)
                Dim listLineItems As Xml.XmlNodeList = listLineItems0.SelectNodes("item")
                Dim listLineItem As Xml.XmlNode
                Dim l1 As Integer = 0
                For l1 = 0 To listLineItems.Count - 1
                    listLineItem = listLineItems.Item(l1)
                    pole = VytvorPolozkuXmlObjednavka(luow, listLineItem, lAktualnyDoklad1)
                    If pole IsNot Nothing Then
                        lAktualnyDoklad1.Polozky.Add(pole)
                        ' Each protocol line shows the item's PoradieRiadku, the catalog number of
                        ' the matched card and the raw article_gtin text.
                        writerTXT.Write("Objednávka položka č." + pole.PoradieRiadku.ToString + " : " + pole.SkladKarta.Katalog.Cislo + " " + listLineItem("article_gtin").InnerText)
                        writerTXT.WriteLine()
                    End If

                Next 'l1
                ' Totals are recalculated before the protocol line and before the commit, so both
                ' the logged Celkom and the stored document reflect all added lines.
                lAktualnyDoklad1.Prepocet()
                lAktualnyDoklad1.SaldoPrepocet()
                writerTXT.Write("Objednávka zapísaná :" + lAktualnyDoklad1.VS_OBJ + " " + lAktualnyDoklad1.Celkom.ToString)
                writerTXT.WriteLine()
                luow.CommitChanges()


            End If
        Else

            ' An order whose doc_number is already present is left untouched; only its number and
            ' stored total go to the protocol, and the file is still deleted below.
            writerTXT.Write("Objednávka existuje :" + lAktualnyDoklad1.VS_OBJ + " " + lAktualnyDoklad1.Celkom.ToString)
            writerTXT.WriteLine()

        End If


        ' Deleting the backup copy and the source is the last step on both the new and
        ' existing-order paths.
        Subory.SuborVymaz(zalohaFileSpec.FullName)
        Subory.SuborVymaz(importFileSpec.FullName)


        Return lResult
    End Function

    ''' <summary>
    ''' Finds the order by doc_number or creates one with a new Oid, in which case CisloExternejOBJ
    ''' and VS_OBJ are both set from doc_number. The header's dates, flags, parties, delivery
    ''' address, type and account are then set, so a found order is overwritten with the XML values.
    ''' The type depends on the buyer's VAT id and is reloaded from louw by Oid.
    ''' </summary>
    Private Function VytvorHlavickuXmlObjednavka(louw As UnitOfWorkEcoSun, listBodyDocHeader0 As Xml.XmlNode) As tDokladODPFV
        Dim listParty0 As Xml.XmlNode

        Dim lAktualnyDoklad As tDokladODPFV = louw.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse($"{NameOf(tDokladODPFV.VS_OBJ)}= ? ", listBodyDocHeader0("doc_number").InnerText))
        If lAktualnyDoklad Is Nothing Then
            lAktualnyDoklad = New tDokladODPFV(louw)
            lAktualnyDoklad.Oid = Guid.NewGuid
            lAktualnyDoklad.CisloExternejOBJ = listBodyDocHeader0("doc_number").InnerText
            lAktualnyDoklad.VS_OBJ = listBodyDocHeader0("doc_number").InnerText
        End If
        lAktualnyDoklad.VS = lAktualnyDoklad.CisloExternejOBJ


        ' Only the first ten characters are parsed, so a value that carries a time part after
        ' "yyyy-MM-dd" still parses; a shorter value makes Substring throw.
        lAktualnyDoklad.Datum = Date.ParseExact(listBodyDocHeader0("doc_date_of_issue").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        lAktualnyDoklad.DatumDanPln = Date.ParseExact(listBodyDocHeader0("doc_date_of_issue").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        lAktualnyDoklad.DatumExpedicie = Date.ParseExact(listBodyDocHeader0("delivery_date").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        lAktualnyDoklad.OBJ = True
        lAktualnyDoklad.PF = False
        lAktualnyDoklad.Zdroj = eZdrojOBJD.Orion
        writerTXT.Write("Objednávku dopisujem :" + lAktualnyDoklad.VS_OBJ)
        writerTXT.WriteLine()

        ' BY sets the customer and the invoice address. DP, SN and UC all set Prevadzka, so the
        ' last of them in document order wins; the other listed qualifiers are ignored.
        ' VytvorPrevadzku matches and links outlets through the header's current Organizacia, so
        ' BY must come before them in the XML for the outlet to be tied to this buyer.
        Dim listParty As Xml.XmlNodeList = listBodyDocHeader0.SelectNodes("party")
        Dim l0 As Integer = 0
        For l0 = 0 To listParty.Count - 1
            listParty0 = listParty.Item(l0)

            Select Case listParty0("party_qualifier").InnerText
                Case "BY" 'ICO

                    lAktualnyDoklad.Organizacia = VytvorOrganizaciu(louw, listParty0)
                    lAktualnyDoklad.FakturacnaAdresa = lAktualnyDoklad.Organizacia.FakturacnaAdresa
                Case "OB"

                Case "DP"
                    lAktualnyDoklad.Prevadzka = VytvorPrevadzku(louw, listParty0, lAktualnyDoklad)

                Case "SN" ' ship to
                    lAktualnyDoklad.Prevadzka = VytvorPrevadzku(louw, listParty0, lAktualnyDoklad)

                Case "UC"
                    lAktualnyDoklad.Prevadzka = VytvorPrevadzku(louw, listParty0, lAktualnyDoklad)
                Case "IV"

                Case "SU"

                Case "SF"

            End Select
        Next 'l0

        ' Delivery goes to the outlet's invoice address when any outlet party was present,
        ' otherwise to the customer's own invoice address.
        lAktualnyDoklad.AdresaDorucenia = If(lAktualnyDoklad.Prevadzka Is Nothing, lAktualnyDoklad.Organizacia.FakturacnaAdresa, lAktualnyDoklad.Prevadzka.FakturacnaAdresa)
        lAktualnyDoklad.ICDPH = lAktualnyDoklad.Organizacia.ICDPH
        Dim lTypDL As Guid
        ' An empty VAT id or one starting with SK picks the BLookUpEditTypDokladu type, while any
        ' other prefix picks the BLookUpEditTypDokladuEU type. For example, an id starting with CZ
        ' takes the EU branch.
        If ExtensionsString.IsEmpty(lAktualnyDoklad.Organizacia.ICDPH) Then
            lTypDL = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

        ElseIf lAktualnyDoklad.Organizacia.ICDPH.Substring(0, 2) = "SK" Then
            lTypDL = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

        Else
            lTypDL = CType(Me.BLookUpEditTypDokladuEU.EditValue, tDokladTyp).Oid

        End If

        ' The lookup's object belongs to the session bound in InitValues, so the type is fetched
        ' again by Oid to get an instance from louw before it is assigned.
        lAktualnyDoklad.Typ = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", lTypDL))
        lAktualnyDoklad.Ucet = lAktualnyDoklad.Typ.Ucet


        Return lAktualnyDoklad

    End Function

    ''' <summary>
    ''' Searches by the first key element present. vat_id goes to ICDPH when it starts with SK or
    ''' CZ, otherwise to DIC; tax_id goes to ICDPH; party_ean goes to EAN. A miss on the chosen key
    ''' does not fall back to the next key. When nothing is found, a new organization is built from
    ''' the party fields, with an invoice address, optional phone, fax and email entries, and a
    ''' protocol line.
    ''' </summary>
    Private Function VytvorOrganizaciu(louw As UnitOfWorkEcoSun, listParty0 As Xml.XmlNode) As tOrganizacia
        'je organizacia pre realizaciu dodavky...

        'treba hladat podla typu / ICO / DIC / EUICDPH
        Dim lOrganizacia As tOrganizacia = Nothing
        If listParty0("vat_id") IsNot Nothing Then
            ' Or evaluates both sides, so the prefix is read twice; a vat_id shorter than two
            ' characters makes Substring throw.
            If listParty0("vat_id").InnerText.Substring(0, 2) = "SK" Or listParty0("vat_id").InnerText.Substring(0, 2) = "CZ" Then
                lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ?", listParty0("vat_id").InnerText))
            Else
                lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)} = ?", listParty0("vat_id").InnerText))
            End If
        Else
            If listParty0("tax_id") IsNot Nothing Then
                If listParty0("tax_id").InnerText.Substring(0, 2) = "SK" Or listParty0("tax_id").InnerText.Substring(0, 2) = "CZ" Then
                    lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ?", listParty0("tax_id").InnerText))
                Else
                    lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ?", listParty0("tax_id").InnerText))
                End If
            Else
                If listParty0("party_ean") IsNot Nothing Then
                    lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.EAN)} = ?", listParty0("party_ean").InnerText))
                End If

            End If
        End If
        ' Creating an organization requires the party_ean, party_name, company_id, street, place,
        ' postcode and country_code elements, while tax_id, vat_id and registration default to an
        ' empty string when missing.
        If lOrganizacia Is Nothing Then
            lOrganizacia = New tOrganizacia(louw)
            lOrganizacia.Oid = Guid.NewGuid
            lOrganizacia.EAN = listParty0("party_ean").InnerText
            lOrganizacia.Nazov = listParty0("party_name").InnerText
            lOrganizacia.DIC = If(listParty0("tax_id") Is Nothing, "", listParty0("tax_id").InnerText)
            lOrganizacia.ICDPH = If(listParty0("vat_id") Is Nothing, "", listParty0("vat_id").InnerText)
            lOrganizacia.IdOrganizacie = listParty0("company_id").InnerText

            Dim lAdresa As New tAdresa(louw)
            lAdresa.Oid = Guid.NewGuid
            lAdresa.Ulica = listParty0("street").InnerText
            lAdresa.Mesto = listParty0("place").InnerText
            lAdresa.PSC = listParty0("postcode").InnerText
            ' The country is matched on the two-letter Skratka2 field; when no tStat matches, the
            ' address is left without a country.
            Dim lStat As tStat = louw.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", listParty0("country_code").InnerText))

            lAdresa.Stat = lStat
            lOrganizacia.FakturacnaAdresa = lAdresa
            lOrganizacia.Adresy.Add(lAdresa)
            lOrganizacia.ObchodnyRegister = If(listParty0("registration") Is Nothing, "", listParty0("registration").InnerText)
            Dim lKontakt As tKomunikacneCislo
            ' Each present contact element produces its own tKomunikacneCislo, linked to the
            ' organization on both sides and labelled by its kind in Popis.
            If listParty0("contact_tel") IsNot Nothing Then
                lKontakt = New tKomunikacneCislo(louw)
                lKontakt.Oid = Guid.NewGuid
                lKontakt.Cislo = listParty0("contact_tel").InnerText
                lKontakt.Organizacia = lOrganizacia
                lKontakt.Popis = "telefon"
                lOrganizacia.KomunikacnyZoznam.Add(lKontakt)
            End If
            If listParty0("contact_fax") IsNot Nothing Then
                lKontakt = New tKomunikacneCislo(louw)
                lKontakt.Oid = Guid.NewGuid
                lKontakt.Cislo = listParty0("contact_fax").InnerText
                lKontakt.Organizacia = lOrganizacia
                lKontakt.Popis = "fax"
                lOrganizacia.KomunikacnyZoznam.Add(lKontakt)
            End If
            If listParty0("contact_email") IsNot Nothing Then
                lKontakt = New tKomunikacneCislo(louw)
                lKontakt.Oid = Guid.NewGuid
                lKontakt.Cislo = listParty0("contact_email").InnerText
                lKontakt.Organizacia = lOrganizacia
                lKontakt.Popis = "email"
                lOrganizacia.KomunikacnyZoznam.Add(lKontakt)
            End If
            writerTXT.Write("Objednávka má novú organizáciu :" + lOrganizacia.EAN + " " + lOrganizacia.Nazov)
            writerTXT.WriteLine()
        End If
        Return lOrganizacia
    End Function
    ''' <summary>
    ''' An outlet is matched on the header's current Organizacia together with party_ean, so the
    ''' same EAN under another customer yields a separate outlet. A new outlet receives name,
    ''' address, optional contacts and its customer, is added to that customer's Prevadzky, and is
    ''' logged.
    ''' </summary>
    Private Function VytvorPrevadzku(louw As UnitOfWorkEcoSun, listParty0 As Xml.XmlNode, pOasisHlavicka As tDokladODPFV) As tPrevadzka
        Dim lPrevadzka As tPrevadzka = louw.FindObject(Of tPrevadzka)(CriteriaOperator.Parse($"{NameOf(tPrevadzka.Organizacia)} = ? And {NameOf(tPrevadzka.EAN)} = ?", pOasisHlavicka.Organizacia, listParty0("party_ean").InnerText))
        If lPrevadzka Is Nothing Then
            lPrevadzka = New tPrevadzka(louw)
            lPrevadzka.Oid = Guid.NewGuid
            lPrevadzka.EAN = listParty0("party_ean").InnerText
            lPrevadzka.Nazov = listParty0("party_name").InnerText

            lPrevadzka.Organizacia = pOasisHlavicka.Organizacia

            Dim lAdresa As New tAdresa(louw)
            lAdresa.Oid = Guid.NewGuid
            lAdresa.Ulica = listParty0("street").InnerText
            lAdresa.Mesto = listParty0("place").InnerText
            lAdresa.PSC = listParty0("postcode").InnerText
            ' Country lookup works as in VytvorOrganizaciu; a code with no tStat leaves the outlet
            ' address without a country.
            Dim lStat As tStat = louw.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Skratka2)} = ?", listParty0("country_code").InnerText))
            lAdresa.Stat = lStat
            lPrevadzka.FakturacnaAdresa = lAdresa
            lPrevadzka.Adresy.Add(lAdresa)

            Dim lKomunikacne As tKomunikacneCislo

            If listParty0("contact_tel") IsNot Nothing Then
                lKomunikacne = New tKomunikacneCislo(louw)
                lKomunikacne.Oid = Guid.NewGuid
                lKomunikacne.Cislo = listParty0("contact_tel").InnerText
                lKomunikacne.Prevadzka = lPrevadzka
                lKomunikacne.Popis = "telefon"
                lPrevadzka.KomunikacnyZoznam.Add(lKomunikacne)

            End If
            If listParty0("contact_fax") IsNot Nothing Then
                lKomunikacne = New tKomunikacneCislo(louw)
                lKomunikacne.Oid = Guid.NewGuid
                lKomunikacne.Cislo = listParty0("contact_fax").InnerText
                lKomunikacne.Prevadzka = lPrevadzka
                lKomunikacne.Popis = "fax"
                lPrevadzka.KomunikacnyZoznam.Add(lKomunikacne)
            End If

            If listParty0("contact_email") IsNot Nothing Then
                lKomunikacne = New tKomunikacneCislo(louw)
                lKomunikacne.Oid = Guid.NewGuid
                lKomunikacne.Cislo = listParty0("contact_email").InnerText
                lKomunikacne.Prevadzka = lPrevadzka
                lKomunikacne.Popis = "email"
                lPrevadzka.KomunikacnyZoznam.Add(lKomunikacne)
            End If

            pOasisHlavicka.Organizacia.Prevadzky.Add(lPrevadzka)

            writerTXT.Write("Objednávka má novú prevádzku :" + lPrevadzka.EAN + " " + lPrevadzka.Nazov)
            writerTXT.WriteLine()

        End If
        Return lPrevadzka

    End Function
    ''' <summary>
    ''' Builds one order line. The warehouse comes from the lookup, reloaded in louw by Oid, with
    ''' warehouse number "07" as the fallback. NajdiKartu picks the stock card, and NastavUdajeKarty
    ''' fills quantity, prices and VAT. After that the dates, note and line number are read from the
    ''' item element.
    ''' </summary>
    Private Function VytvorPolozkuXmlObjednavka(louw As UnitOfWorkEcoSun, listLine0 As Xml.XmlNode, pOasisHlavicka As tDokladODPFV) As tPolOPF
        Dim article_id As String = ""
        Dim article_id_buyer As String = ""
        Dim article_id_supplier As String = ""
        Dim article_gtin As String = ""
        Dim lPolozkaID As Guid = CType(Me.BLookUpEditSklad.EditValue, tSklad).Oid

        Dim lSklad As tSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Oid)} = ?", lPolozkaID))
        If lSklad Is Nothing Then
            lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "07"))
        End If

        Dim lKarta As tKarta = Nothing
        Dim dopln As String = String.Empty
        Dim lNazov As String = String.Empty

        ' dopln and lNazov start empty, so NajdiKartu reads article_id_buyer and article_gtin from
        ' the item and hands them back through these ByRef variables.
        NajdiKartu(louw, listLine0, lSklad, lKarta, Nothing, dopln, lNazov)

        Dim lpolozka As New tPolOPF(louw)
        lpolozka.Oid = Guid.NewGuid
        ' When the match fell through to the card whose catalog number is ".", the buyer's article
        ' id is kept in Tag as "article_id_buyer=<value>"; every other card leaves Tag empty.
        If lKarta.Katalog.Cislo = "." Then
            lpolozka.Tag = $"article_id_buyer={dopln}"
        Else
            lpolozka.Tag = String.Empty
        End If

        ' False selects the mode that also reads quantity and net_price from the item.
        lpolozka = NastavUdajeKarty(louw, listLine0, pOasisHlavicka, lpolozka, lKarta, False)
        lpolozka.DatumExpedicie = Date.ParseExact(listLine0("delivery_date").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        lpolozka.DatumDodania = Date.ParseExact(listLine0("delivery_date").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)


        ' Missing article elements become empty strings, so the note always has four
        ' space-separated parts; for example, only a GTIN present gives "<gtin>" followed by three
        ' spaces.
        article_gtin = If(listLine0("article_gtin") Is Nothing, "", listLine0("article_gtin").InnerText)
        article_id_supplier = If(listLine0("article_id_supplier") Is Nothing, "", listLine0("article_id_supplier").InnerText)
        article_id_buyer = If(listLine0("article_id_buyer") Is Nothing, "", listLine0("article_id_buyer").InnerText)
        lNazov = If(listLine0("article_name") Is Nothing, "", listLine0("article_name").InnerText)
        lpolozka.Poznamka = Retazce.Text2Rtf(article_gtin + " " + article_id_supplier + " " + article_id_buyer + " " + lNazov)
        ' item_number becomes the line order and also appears in the protocol line that ImportXML
        ' writes for the item.
        lpolozka.PoradieRiadku = CType(listLine0("item_number").InnerText, Integer)
        Return lpolozka
    End Function

    ''' <summary>
    ''' Search order: if the buyer id is non-empty, its EAN record's catalog number is looked up in
    ''' the warehouse, then the "." card. If the buyer id is empty, the "." card is taken directly.
    ''' Any card found ends the search, so the GTIN lookup only runs when even the "." card is
    ''' missing. For example, an unknown buyer id with an existing "." card returns that card
    ''' without ever trying the GTIN.
    ''' </summary>
    Public Shared Sub NajdiKartu(luow As UnitOfWorkEcoSun, listLine0 As Xml.XmlNode, lSklad As tSklad, ByRef lKarta As tKarta, pol As tPolOPF, ByRef article_id_buyer As String, ByRef article_gtin As String)

        Dim lKatalogEAN As tEANKarty = Nothing
        ' Non-empty values passed in by the caller win over the XML, and ?. leaves the variable
        ' Nothing when the element is absent.
        If ExtensionsString.IsEmpty(article_id_buyer) AndAlso listLine0 IsNot Nothing Then article_id_buyer = listLine0("article_id_buyer")?.InnerText
        If ExtensionsString.IsEmpty(article_gtin) AndAlso listLine0 IsNot Nothing Then article_gtin = listLine0("article_gtin")?.InnerText


        ' When a line is passed without a warehouse, the warehouse of that line's current card is
        ' used instead.
        If pol IsNot Nothing AndAlso lSklad Is Nothing Then lSklad = pol.SkladKarta.Sklad


        If ExtensionsString.IsNotEmpty(article_id_buyer) Then
            lKatalogEAN = luow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ? ", article_id_buyer))
            If lKatalogEAN IsNot Nothing Then
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?  And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lKatalogEAN.Katalog.Cislo, lSklad.Cislo))
            End If
            If lKarta Is Nothing Then
                lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad.Cislo))
            End If
        Else
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad.Cislo))

        End If
        If lKarta IsNot Nothing Then Exit Sub

        lKatalogEAN = luow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ? ", article_gtin))
        If lKatalogEAN IsNot Nothing Then
            ' This GTIN branch matches on the catalog object itself instead of its number, then
            ' falls back to the "." card like the other branches.
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lKatalogEAN.Katalog, lSklad.Cislo))
            If lKarta IsNot Nothing Then Exit Sub
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad.Cislo))
        Else
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad.Cislo))
        End If
    End Sub

    ''' <summary>
    ''' Both modes assign card, catalog, unit and VAT. With lenAktualizujKartu False, quantity and
    ''' the net_price value (stored in CenaDph) are also read from the XML. With True, the line's
    ''' existing CenaDph is reused. For type code 415 the zero-percent rate applies and CenaBezDph
    ''' equals CenaDph. Otherwise it is CenaDph*100/(100+rate): CenaDph 120 at 20 % gives 100.
    ''' </summary>
    Public Shared Function NastavUdajeKarty(luow As UnitOfWorkEcoSun, listLine0 As Xml.XmlNode, pOasisHlavicka As tDokladODPFV, lPolOD As tPolOPF, lKarta As tKarta, lenAktualizujKartu As Boolean) As tPolOPF
        If lenAktualizujKartu Then
            lPolOD.SkladKarta = lKarta
            lPolOD.Katalog = lKarta.Katalog
            lPolOD.MJ = lKarta.Katalog.MJ

            If pOasisHlavicka.Typ.TypPohybu.Kod = 415 Then
                lPolOD.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0))
                lPolOD.CenaBezDph = lPolOD.CenaDph

            Else
                lPolOD.DphSadzba = lKarta.Katalog.DphSadzba
                lPolOD.CenaBezDph = (lPolOD.CenaDph * 100) / (100 + lPolOD.DphSadzba.Percento)

            End If
        Else
            lPolOD.SkladKarta = lKarta
            lPolOD.Katalog = lKarta.Katalog
            lPolOD.MJ = lKarta.Katalog.MJ
            ' The dot is turned into a comma before CType, which parses with the current culture;
            ' for example, "2.5" becomes "2,5" and then 2.5 under a comma-decimal culture.
            lPolOD.Vydaj = CType(Retazce.ChrTran(listLine0("quantity").InnerText, ".", ","), Decimal)
            lPolOD.Vydaj_mj = lPolOD.Vydaj
            lPolOD.CenaDph = CType(Retazce.ChrTran(listLine0("net_price").InnerText, ".", ","), Decimal)
            If pOasisHlavicka.Typ.TypPohybu.Kod = 415 Then
                lPolOD.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0))
                lPolOD.CenaBezDph = lPolOD.CenaDph

            Else
                lPolOD.DphSadzba = lKarta.Katalog.DphSadzba
                lPolOD.CenaBezDph = (lPolOD.CenaDph * 100) / (100 + lPolOD.DphSadzba.Percento)

            End If

        End If
        Return lPolOD

    End Function


    ''' <summary>
    ''' Builds a tDokladPE from another XML layout. The first TabDokladyZbozi gives the customer key
    ''' CisloOrg and optional MistoUrceni, which are resolved through TabCisOrg Polozka entries by
    ''' Klic. The document is matched or created by cisloDokladu as VS, filled with dates, flags,
    ''' currency and type, and gets one line per TabPohybyZbozi. Missing required sections return
    ''' Nothing.
    ''' </summary>
    Private Function VytvorHlavickuXmlFaktura(louw As UnitOfWorkEcoSun, listPohyboveDoklady0 As Xml.XmlNode, listReference0 As Xml.XmlNode) As tDokladPE

        Dim NovaFS As tDokladPE
        Dim l0 As Integer = 0

        Dim listPohybyZbozi As Xml.XmlNodeList = listPohyboveDoklady0.SelectNodes("TabDokladyZbozi")
        If listPohybyZbozi.Count = 0 Then
            Return Nothing
        End If
        Dim listPohybyZbozi0 As Xml.XmlNode = listPohybyZbozi.Item(0)
        Dim lodberatel As String = listPohybyZbozi0("CisloOrg").InnerText
        Dim lAdresovat As String = "aaa"

        If listPohybyZbozi0("MistoUrceni") IsNot Nothing Then
            lAdresovat = listPohybyZbozi0("MistoUrceni").InnerText
        End If

        Dim lStredisko As String = "1378"
        Dim lOrganizacia As tOrganizacia = Nothing
        Dim lSklad As tSklad = Nothing

        Dim listCiselnikOrganizacie As Xml.XmlNodeList = listReference0.SelectNodes("TabCisOrg")
        If listCiselnikOrganizacie.Count = 0 Then
            Return Nothing
        End If

        Dim listCiselnikOrganizacie0 As Xml.XmlNode = listCiselnikOrganizacie.Item(0)
        Dim listCiselnikOrganizacie01 As Xml.XmlNodeList = listCiselnikOrganizacie0.SelectNodes("Polozka")
        Dim listCiselnikOrganizacie011 As Xml.XmlNode
        ' Every Polozka is checked. A Klic equal to MistoUrceni sets lStredisko from its CisloOrg,
        ' with the last match winning. A Klic equal to the customer key loads the organization by
        ' the fixed IdOrganizacie literal and, if that is absent, logs it and returns Nothing.
        For l0 = 0 To listCiselnikOrganizacie01.Count - 1
            listCiselnikOrganizacie011 = listCiselnikOrganizacie01.Item(l0)
            If listCiselnikOrganizacie011("Klic").InnerText = lAdresovat Then
                lStredisko = listCiselnikOrganizacie011("CisloOrg").InnerText
            End If

            If listCiselnikOrganizacie011("Klic").InnerText = lodberatel Then

                lOrganizacia = louw.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.IdOrganizacie)} = ?", "6619841003"))
                If lOrganizacia Is Nothing Then
                    writerTXT.Write("Organizácia neexistuje : " + "6619841003")
                    writerTXT.WriteLine()

                    Return Nothing
                End If
            End If

        Next 'l0
        If lSklad Is Nothing Then
            ' The warehouse is chosen by its group name starting with lStredisko; if none matches,
            ' warehouse number "00" is used.
            lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"StartsWith({NameOf(tSklad.Skupina)}.{NameOf(tSklad.Nazov)},?)", lStredisko))
        End If

        If lSklad Is Nothing Then
            lSklad = louw.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
        End If
        NovaFS = louw.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{NameOf(tDokladPE.VS)}= ? ", listPohyboveDoklady0("cisloDokladu").InnerText))
        If NovaFS Is Nothing Then

            NovaFS = New tDokladPE(louw)
            NovaFS.Oid = Guid.NewGuid
            NovaFS.VS = listPohyboveDoklady0("cisloDokladu").InnerText
        End If

        NovaFS.Organizacia = lOrganizacia
        NovaFS.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
        NovaFS.AdresaDorucenia = lOrganizacia.FakturacnaAdresa
        NovaFS.ICDPH = lOrganizacia.ICDPH
        NovaFS.Poznamka = Retazce.Text2Rtf(listPohybyZbozi0.Item("CisloOrg").InnerText)
        ' BaseURI comes from the form field xmlDoc, that is, from whatever file was loaded last.
        NovaFS.Poznamka2 = xmlDoc.BaseURI

        NovaFS.HS = lSklad.HS

        ' The type lookup's object is reloaded by Oid so the reference assigned to the document
        ' belongs to louw.
        Dim lTypDL As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim lDokladTypy As tDokladTyp = louw.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", lTypDL))
        NovaFS.Typ = lDokladTypy
        NovaFS.Ucet = lDokladTypy.Ucet

        ' Each date is parsed from the first ten characters as yyyy-MM-dd; DatRealizace is
        ' optional, while the others must be present.
        NovaFS.DatumV = Date.ParseExact(listPohybyZbozi0.Item("DatPovinnostiFa").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        NovaFS.Datum = Date.ParseExact(listPohybyZbozi0.Item("DUZP").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        NovaFS.DatumDanPln = Date.ParseExact(listPohybyZbozi0.Item("DUZP").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)

        NovaFS.DatumSplatnosti = Date.ParseExact(listPohybyZbozi0.Item("Splatnost").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        If listPohybyZbozi0("DatRealizace") IsNot Nothing Then
            NovaFS.DatumDopravy = Date.ParseExact(listPohybyZbozi0.Item("DatRealizace").InnerText.Substring(0, 10), "yyyy-MM-dd", Nothing)
        End If
        NovaFS.FA = True
        NovaFS.DL = True

        ' For a non-EUR currency, the rate for the tax date is used for both amount and VAT, and
        ' entry in foreign currency is switched on.
        If NovaFS.Mena IsNot Nothing Then
            If NovaFS.Mena.KodMeny <> "EUR" Then
                NovaFS.Kurz = NovaFS.Mena.DajKurzPreDatum(NovaFS.DatumDanPln)
                NovaFS.KurzDph = NovaFS.Kurz
                NovaFS.ZadavatVCudzejMene = True

            End If
        End If

        Dim listPohyby As Xml.XmlNodeList = listPohyboveDoklady0.SelectNodes("TabPohybyZbozi")
        If listPohyby.Count = 0 Then
            Return Nothing
        End If
        Dim listPOhyby0 As Xml.XmlNode
        Dim lPolRow As tPolFS

        ' Each TabPohybyZbozi element becomes one line through VytvorPolozkuXmlFaktura, in
        ' document order.
        For l0 = 0 To listPohyby.Count - 1
            listPOhyby0 = listPohyby.Item(l0)
            lPolRow = VytvorPolozkuXmlFaktura(louw, listPOhyby0, NovaFS, lSklad)
            If lPolRow IsNot Nothing Then
                NovaFS.Polozky.Add(lPolRow)
            End If

        Next 'l0
        Return NovaFS

    End Function
    ''' <summary>
    ''' Card search: catalog KatalogoveCislo equal to RegCis in the warehouse, then catalog name
    ''' equal to Nazev1 (or "." when Nazev1 is missing). After that, either a new card via
    ''' ZalozKartuXML when CheckEditFajkaKatalog is ticked, or the "." card in warehouse "00". The
    ''' line then gets VAT, the fixed unit "t.l", a quantity and unit prices derived from the line
    ''' totals.
    ''' </summary>
    Private Function VytvorPolozkuXmlFaktura(luow As UnitOfWorkEcoSun, NListTabPohybyZbozi0 As System.Xml.XmlNode, lOasisHlavicka As tDokladFS, lSklad As tSklad) As tPolFS
        Dim lKarta As tKarta
        Dim lNazev As String = "bez názvu"

        ' When no warehouse is passed, "00" is both fetched and used as the number in the card
        ' queries; otherwise the passed warehouse's number is used.
        Dim lLegacySklad As String = "00"
        If lSklad Is Nothing Then
            lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", "00"))
        Else
            lLegacySklad = lSklad.Cislo

        End If
        Dim lPolozka As tPolFS
        lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", NListTabPohybyZbozi0("RegCis").InnerText, lLegacySklad))
        If lKarta Is Nothing Then
            lNazev = If(NListTabPohybyZbozi0("Nazev1") IsNot Nothing, NListTabPohybyZbozi0("Nazev1").InnerText.ToString, ".")
            lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Nazov)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lNazev, lLegacySklad))
            If lKarta Is Nothing Then
                If Me.CheckEditFajkaKatalog.Checked Then
                    lKarta = ZalozKartuXML(luow, lNazev, lSklad, NListTabPohybyZbozi0("RegCis").InnerText, 20, "t.l")
                Else
                    lKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", "00"))
                End If
            End If
        End If

        lPolozka = New tPolFS(luow)

        lPolozka.SetDokladFenrevel(lOasisHlavicka)

        lPolozka.SkladKarta = lKarta
        lPolozka.DphSadzba = lKarta.DphSadzba
        ' The card's own VAT rate takes precedence, and the catalog's rate is used only when the
        ' card has none.
        If lPolozka.DphSadzba Is Nothing Then lPolozka.DphSadzba = lKarta.Katalog.DphSadzba
        lPolozka.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", "t.l"))

        Dim isCostRefund As Boolean = False
        Dim isCharity As Boolean = False
        ' Quantities above 100 are divided by 1000 and smaller ones are kept, so 250 becomes 0.25
        ' while 80 stays 80.
        If Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ",")) > 100 Then
            lPolozka.Prijem = Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ",")) / 1000
        Else
            lPolozka.Prijem = Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("Mnozstvi").InnerText, ".", ","))
        End If
        ' Replacing zero with 1 keeps the divisions on the next lines from dividing by zero.
        If lPolozka.Prijem = 0 Then lPolozka.Prijem = 1
        lPolozka.Prijem_mj = lPolozka.Prijem
        ' Unit prices are the absolute line totals divided by the quantity; for example, a total
        ' of 50 with quantity 0.25 gives 200.
        lPolozka.CenaBezDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("CCbezDaniKcPoS").InnerText, ".", ","))) / lPolozka.Prijem
        lPolozka.CenaDph = Math.Abs(Convert.ToDecimal(Retazce.ChrTran(NListTabPohybyZbozi0("CCsDPHKcPoS").InnerText, ".", ","))) / lPolozka.Prijem
        If lPolozka.CenaBezDph < 0 Then
            lPolozka.Prijem = -1 * lPolozka.Prijem
            lPolozka.CenaBezDph = Math.Abs(lPolozka.CenaBezDph)
            lPolozka.CenaDph = Math.Abs(lPolozka.CenaDph)

        End If

        ' Nazev2 is required here, since its InnerText is read without a presence check, and
        ' becomes the line note as RTF.
        lPolozka.Poznamka = Retazce.Text2Rtf(NListTabPohybyZbozi0("Nazev2").InnerText)
        If NListTabPohybyZbozi0("Nazev3") IsNot Nothing Then

        End If
        Return lPolozka

    End Function
    ''' <summary>
    ''' Default name that ImportSpusti replaces with a time-stamped path inside the import folder
    ''' before opening the writer.
    ''' </summary>
    Private resultFileName As String = "ORION_protokol.txt"
#End Region

#Region "FENREVEL"

    ''' <summary>
    ''' Uses the same folder and backup-folder checks as ImportSpusti, then imports exactly one text
    ''' file through ImportTXT. The returned message therefore reports a count of 0 or 1, preceded
    ''' by ImportTXT's message when it failed.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim lResult As Boolean = True
        Dim lTmpText As String = String.Empty
        pTextNavrat = String.Empty

        Dim lSuborKum As New IO.FileInfo(pSubor)
        Dim lSuborPol As New IO.FileInfo(pSuborPol)

        Dim tempUserDirectoryInfo As IO.DirectoryInfo = New IO.DirectoryInfo(pAdresar)
        Dim archiveUserDirectoryInfo As IO.DirectoryInfo = New IO.DirectoryInfo(System.IO.Path.Combine(tempUserDirectoryInfo.FullName, "Zaloha"))
        If Not Subory.AdresarKontrola(tempUserDirectoryInfo.FullName) Then
            pTextNavrat = $"Adresár ""{tempUserDirectoryInfo.FullName}"" neexistuje!"
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(archiveUserDirectoryInfo.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{archiveUserDirectoryInfo.FullName}""!"
            Return False
        End If
        Dim louw As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lPocitadlo As Integer

        lTmpText = String.Empty

        If Not ImportTXT(lSuborKum, lSuborPol, tempUserDirectoryInfo, archiveUserDirectoryInfo, lTmpText) Then
            pTextNavrat = $"{pTextNavrat}{lTmpText}{vbCrLf}"
            lResult = False
        Else
            lPocitadlo += 1
        End If

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocitadlo}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lResult

    End Function
    ''' <summary>
    ''' Reads the whole file and turns each non-empty LF-separated row into one tDokladVE,
    ''' committing after each row. After the loop it deletes any same-named file in the backup
    ''' folder and moves the source there. An unreadable or empty file returns False before any
    ''' document is made, and a failed move returns False with a message.
    ''' </summary>
    Private Function ImportTXT(pSubor As IO.FileInfo, pSuborPol As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lResult As Boolean = True
        Dim zalohaFileSpec As IO.FileInfo, importFileSpec As IO.FileInfo
        Dim lObsahKumulativ As String
        Dim lRadkuCelkom As Integer
        Dim lRadok As Integer
        Dim ParovaciKodZak As Integer = 0
        Dim lDokladySeznam As New Generic.Dictionary(Of Integer, String)

        pTextNavrat = String.Empty

        zalohaFileSpec = New IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        importFileSpec = New IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not importFileSpec.Exists Then
            pTextNavrat = $"Súbor ""{importFileSpec.FullName}"" neexistuje!"
            Return False
        End If
        ' A read error is treated like empty content, so both cases produce the same "cannot be
        ' loaded or is empty" message.
        Try
            lObsahKumulativ = Subory.FileToStr(importFileSpec.FullName)
        Catch ex As Exception
            lObsahKumulativ = String.Empty
        End Try

        lRadok = 0
        If ExtensionsString.IsEmpty(lObsahKumulativ) Then
            pTextNavrat = $"Súbor ""{importFileSpec.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If
        ' The progress total counts CR characters; without any CR it counts LF minus one. For
        ' example, three LF-terminated rows with no CR give 2.
        lRadkuCelkom = Retazce.PocetVyskytov(lObsahKumulativ, vbCr)
        If lRadkuCelkom = 0 Then
            lRadkuCelkom = Retazce.PocetVyskytov(lObsahKumulativ, vbLf) - 1
        End If

        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lRadkuCelkom.ToString, -1, True, False)

        Dim UniOW As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lFakturaTxtRada As tDokladVE = Nothing

        Dim cisloFaktury As Integer = 0
        Dim polnetieDokladDetail As Integer = 0
        Dim lJeNovy As Boolean = False

        For Each ria As String In lObsahKumulativ.Split(Chr(10))
            ria = ria.Trim(Chr(10))
            lRadok += 1

            ' Empty pieces, such as the one after a final line feed, are skipped; lRadok still
            ' counts them.
            If ria = "" Then
                Continue For
            End If

            ' The first eight characters must be digits, since the row's invoice number is parsed
            ' from them and a non-numeric prefix throws.
            cisloFaktury = CType(ria.Substring(0, 8), Integer)


            AplikaciaWin.AktualizujProgress($"{ria.Split(";"c)(0)}: {lRadok}/{lRadkuCelkom}", String.Empty, String.Empty, lRadok, False, False)

            'Faktura hlavicka
            lFakturaTxtRada = VytvorHlavickuTxtFaktura(ria, UniOW)
            lFakturaTxtRada.Prepocet()
            UniOW.CommitChanges()
            lFakturaTxtRada.AplikacnaLogikaVypnuta = True
            If lFakturaTxtRada.Celkom < 0 Then
                lFakturaTxtRada.Dobropis = True
            End If
            lFakturaTxtRada.CisloFa = CType(ria.Substring(0, 8), Integer)
            ' CisloKV is "00" followed by the eight-character invoice number, giving ten
            ' characters.
            lFakturaTxtRada.CisloKV = "00" + ria.Substring(0, 8)
            lFakturaTxtRada.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)

            ' The account is looked up by its Ucet value "31110"; if none exists, Ucet is set to
            ' Nothing.
            Dim lUcet As tUcetAnalytika = UniOW.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)}= ? ", "31110"))
            lFakturaTxtRada.Ucet = lUcet
            lFakturaTxtRada.AplikacnaLogikaVypnuta = False
            lFakturaTxtRada.Prepocet()
            UniOW.CommitChanges()

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Deleting an older backup with the same name first lets MoveTo succeed, since it does not
        ' overwrite an existing file.
        Subory.SuborVymaz(zalohaFileSpec.FullName)

        Try
            importFileSpec.MoveTo(zalohaFileSpec.FullName)

        Catch ex As Exception
            pTextNavrat = $"Súbor ""{importFileSpec.FullName}"" nie je možné presunúť do ""{zalohaFileSpec.FullName}""!"
            lResult = False
        End Try

        Return lResult
    End Function

    ''' <summary>
    ''' Parses one fixed-width row. Columns 0-7 hold the invoice number, 8-37 the name, 38-67 the
    ''' street, 68-97 the city, 128-137 the ICO, 138-152 the DIC, and 205, 213 and 221 hold yyyyMMdd
    ''' dates. A row shorter than 229 characters makes Substring throw. The invoice is found by
    ''' CisloFa or created, and the customer is found by DIC, then ICO, or created.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ria As String, Uow As UnitOfWorkEcoSun) As tDokladVE
        Dim aktaulnyUzivatel As tUzivatel = Me.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim lDokl As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)}= ? ", CType(ria.Substring(0, 8), Integer)))

        If lDokl Is Nothing Then
            lDokl = New tDokladVE(Uow)
            lDokl.CisloFa = CType(ria.Substring(0, 8), Integer)
            lDokl.Oid = Guid.NewGuid
        End If
        'Org
        Dim lFaClient As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)}= ? ", ria.Substring(138, 15)))
        If lFaClient Is Nothing Then
            ' Spaces inside the ICO columns are removed before matching, so "12 345 678" is
            ' searched as "12345678".
            lFaClient = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)}= ? ", Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))
            If lFaClient Is Nothing Then
                lFaClient = New tOrganizacia(Uow)
                lFaClient.Nazov = ria.Substring(8, 30)
                Dim lFaAdresa As New tAdresa(Uow)
                lFaAdresa.Ulica = ria.Substring(38, 30)
                lFaAdresa.Mesto = ria.Substring(68, 30)
                lFaClient.FakturacnaAdresa = lFaAdresa
                lFaClient.Adresy.Add(lFaAdresa)
                lFaClient.DIC = ria.Substring(138, 15)
                lFaClient.ICO = Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
                ' SkratenyNazov receives the raw ICO columns, spaces included, unlike ICO itself.
                lFaClient.SkratenyNazov = ria.Substring(128, 10)
                lFaClient.EDIFakturacneMiesto = "import TXT"

            End If
        End If
        lDokl.Organizacia = lFaClient
        lDokl.FakturacnaAdresa = lFaClient.FakturacnaAdresa

        ' Both the document date and the tax date come from column 205, DatumV from 213 and the
        ' due date from 221.
        lDokl.Datum = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing).Date
        lDokl.DatumDanPln = DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing).Date
        lDokl.DatumSplatnosti = DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing).Date
        lDokl.DatumV = DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing).Date
        If lDokl.Mena IsNot Nothing Then
            lDokl.Kurz = lDokl.Mena.DajKurzPreDatum(lDokl.DatumDanPln)
            lDokl.KurzDph = lDokl.Kurz
        End If
        Dim lTypDL As Guid = CType(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim lTypDok As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Oid)} = ?", lTypDL))
        ' When the lookup's type cannot be found in this unit of work, the type with Kod "200-00"
        ' is used instead.
        If lTypDok Is Nothing Then
            lTypDok = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?", "200-00"))
        End If
        lDokl.Typ = lTypDok

        lDokl.FA = True
        lDokl.DL = False

        Return lDokl
    End Function


#End Region

    ''' <summary>
    ''' Works in its own unit of work, so the catalog and card are committed at once without
    ''' committing the caller's pending changes. The card is then fetched into the caller's Uow by
    ''' key. A catalog with the same name is reused, but a new tKartaSkladova is created on every
    ''' call. If anything throws, Finally disposes the private unit of work and the exception
    ''' propagates.
    ''' </summary>
    Private Function ZalozKartuXML(Uow As UnitOfWorkEcoSun, iNazov As String, contiSklad As tSklad, RegCis As String, Dph_Proc As Decimal, Tj As String) As tKarta

        Dim newOUW As New UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim newKatalog As tKatalog
        Dim karta As tKarta
        Dim KartaOid As Guid

        Try
            'najdi katalog podla nazvu
            newKatalog = newOUW.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Nazov)} = ? ", iNazov))
            If newKatalog Is Nothing Then
                'zaloz katalog s parametrami ...
                newKatalog = New tKatalog(newOUW)
                newKatalog.Cislo = RegCis
                newKatalog.Nazov = iNazov
                newKatalog.DphSadzba = newOUW.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Dph_Proc))
                ' The unit is looked up by Tj, or by "ks" when Tj is empty; the VAT rate is the
                ' one whose Percento equals Dph_Proc.
                newKatalog.MJ = newOUW.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", If(ExtensionsString.IsEmpty(Tj), "ks", Tj)))
                newKatalog.Poznamka = "Helios Katalog"
                newKatalog.KatalogoveCislo = RegCis
            End If
            karta = New tKartaSkladova(newOUW)

            karta.Katalog = newKatalog
            karta.Typ = eTypKarty.MaterialOv
            ' The warehouse passed in belongs to the caller's session, so it is brought into
            ' newOUW by Oid before it is assigned.
            karta.Sklad = newOUW.GetObjectByOid(contiSklad)
            karta.DphSadzba = newKatalog.DphSadzba
            newKatalog.Poznamka = "Helios Karta"
            newOUW.CommitChanges()
            KartaOid = karta.Oid
        Finally
            If newOUW IsNot Nothing Then newOUW.Dispose()
        End Try
        ' Loading by key gives the caller an instance that belongs to its own unit of work, which
        ' it can then assign to its line.
        Return Uow.GetObjectByKey(Of tKarta)(KartaOid)

    End Function

#Region "handle"
    ''' <summary>
    ''' The dialog opens at the folder already typed in the box and writes the choice back only when
    ''' the user confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim diag As New Windows.Forms.FolderBrowserDialog
        With diag
            .RootFolder = Environment.SpecialFolder.MyComputer
            .ShowNewFolderButton = True
            .Description = "Adresár pre import"
            .SelectedPath = Me.BButtonEditAdresar.Text

        End With
        If diag.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresar.Text = diag.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' On success the summary is shown and the form closes. Because ImportSpusti returns False as
    ''' soon as any file fails, a partly successful run shows the failure message with the success
    ''' count and leaves the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        ' kontrola
        If Not Validator() Then
            Exit Sub
        End If

        If ImportSpusti(Me.BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The chosen file is opened only to test that it can be read and is closed at once; on success
    ''' only the file name, not the full path, is placed in the box.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim diag As New Windows.Forms.OpenFileDialog
        Dim sPath As String
        Dim suborSpec As String
        Dim suborInfo As IO.FileInfo = Nothing

        If Me.BButtonEditAdresar.Text <> "" Then
            sPath = Me.BButtonEditAdresar.Text
        Else
            sPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        diag.InitialDirectory = sPath
        diag.Filter = "TXT súbor (*.txt)|*.txt"
        diag.FilterIndex = 1
        diag.RestoreDirectory = True
        diag.Multiselect = False


        If diag.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim lPocet As Integer = diag.FileNames.Length

            ' Multiselect is off, so a confirmed dialog always yields one file and this branch is
            ' taken.
            If lPocet = 1 Then

                Dim myStream As System.IO.Stream = Nothing
                Try
                    myStream = diag.OpenFile
                Catch
                    myStream = Nothing
                End Try
                If Not myStream Is Nothing Then
                    suborSpec = diag.FileName
                    suborInfo = New IO.FileInfo(suborSpec)

                    Me.BButtonEditSubor.Text = suborInfo.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same selection and read test as the BButtonEditSubor handler, filling BButtonEditSuborPol
    ''' with the chosen file's name.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim diag As New Windows.Forms.OpenFileDialog
        Dim sPath As String
        Dim suborSpec As String
        Dim suborInfo As IO.FileInfo = Nothing

        If Me.BButtonEditAdresar.Text <> "" Then
            sPath = Me.BButtonEditAdresar.Text
        Else
            sPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        diag.InitialDirectory = sPath
        diag.Filter = "TXT súbor (*.txt)|*.txt"
        diag.FilterIndex = 1
        diag.RestoreDirectory = True
        diag.Multiselect = False


        If diag.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim lPocet As Integer = diag.FileNames.Length

            If lPocet = 1 Then

                Dim myStream As System.IO.Stream = Nothing
                Try
                    myStream = diag.OpenFile
                Catch
                    myStream = Nothing
                End Try
                If Not myStream Is Nothing Then
                    suborSpec = diag.FileName
                    suborInfo = New IO.FileInfo(suborSpec)

                    Me.BButtonEditSuborPol.Text = suborInfo.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                    Exit Sub
                End If
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
