' Imports the invoices from one XML file chosen on the form as outgoing documents (tDokladVE),
' along with their partners, transport records and line items. The Import button runs Validator,
' then ImportSpusti1, which calls ImportXML. ImportXML calls VytvorInvoice for each Invoice node,
' and that method fills the document through VytvorDokladVe, VytvorOrganizaciu and VytvorPolFS.
' All objects go through the unit of work luow, which is created in the Load handler, so an import
' needs the form to have loaded first. zoznamFAK and pocetpol collect results for the summary
' message, and the processed file is moved into a Zaloha subfolder. Option Compare Text makes
' every string "=" here case-insensitive, including the node-name checks.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports System.Xml
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports System.IO

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneSeldaria

    ''' <summary>
    ''' Replaced on every ImportXML call by a helper built from the source path and a "Sprac_"
    ''' prefixed path in the same folder.
    ''' </summary>
    Public lXml As XMLHelper
    ''' <summary>
    ''' Shared by every creation method on the form. Each new invoice is committed through it
    ''' separately.
    ''' </summary>
    Dim luow As UnitOfWorkEcoSun


    Dim writerTXT As IO.StreamWriter
    Dim xmlDoc As XmlDocument
    Dim zoznamICO As String
    ''' <summary>
    ''' Holds the child count of the last processed root element, including children that are not
    ''' Invoice nodes. It is shown as "položky" in the summary.
    ''' </summary>
    Dim pocetpol As Integer
    ''' <summary>
    ''' Comma-terminated list of invoice numbers that already existed and were skipped, for example
    ''' "A1,A2,".
    ''' </summary>
    Dim zoznamFAK As String
    Dim Sped_aura As Integer
    Dim lodkial As String

    Dim lObjektImportu As XPObjectObneDor

#Region "Konštruktor"
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Stores the caller context and the optional import object, then resets the summary
    ''' accumulators so each form instance starts with empty lists.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu
        zoznamICO = ""
        zoznamFAK = ""
        pocetpol = 0
        ' Uses the main window's icon so the dialog matches the application.
        Icon = AplikaciaWin.MainForm.Icon

    End Sub
#End Region

    ''' <summary>
    ''' Checks only the directory. The file name field is not checked here, and a missing file is
    ''' reported later by ImportXML.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Checks that pAdresar exists and ensures its Zaloha subfolder exists, then imports the one
    ''' file. pTextNavrat receives any error text followed by a summary. pocetSub can only reach 1,
    ''' because a single file is processed.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean

        Dim retCode As Boolean = True
        Dim lText As String = String.Empty
        pTextNavrat = String.Empty

        Dim lSubor As IO.FileInfo = New IO.FileInfo(pSubor)
        Dim lAdresar As IO.DirectoryInfo = New IO.DirectoryInfo(pAdresar)
        ' The backup folder must exist before ImportXML runs, because ImportXML moves the
        ' processed file into it.
        Dim lZaloha As IO.DirectoryInfo = New IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        Dim pocetSub As Integer

        If ObneDor.Fw.Base.Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        lText = String.Empty

        ' Only pSubor's Name is used downstream, so the file must be located directly in pAdresar.
        If Not ImportXML(lSubor, lAdresar, lZaloha, lText) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lText, vbCrLf)
            retCode = False
        Else
            pocetSub = pocetSub + 1
        End If

        ' Chooses one of four summary texts depending on whether zoznamICO and zoznamFAK are
        ' empty. The item count appears only in the branches where zoznamICO is empty.
        If ExtensionsString.IsEmpty(zoznamICO) Then
            If ExtensionsString.IsEmpty(zoznamFAK) Then
                pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}, položky: {3} ", pTextNavrat, vbCrLf, pocetSub, pocetpol)
            Else
                pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}, položky: {3}{4}Opakovaný import: {5} ", pTextNavrat, vbCrLf, pocetSub, pocetpol, vbCrLf, zoznamFAK)
            End If
        Else
            If ExtensionsString.IsEmpty(zoznamFAK) Then
                pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}. Chýbajú organizácie: {3}", pTextNavrat, vbCrLf, pocetSub, zoznamICO)
            Else
                pTextNavrat = String.Format("{0}{1}Spracované súbory: {2}. Chýbajú organizácie: {3}{4}Opakovaný import: {5}", pTextNavrat, vbCrLf, pocetSub, zoznamICO, vbCrLf, zoznamFAK)
            End If

        End If

        ' Strips the leading line break added when there was no error text, along with any
        ' trailing ones.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return retCode

    End Function

    ''' <summary>
    ''' Loads the XML, creates documents from every Invoice child of the SeldariaOInvoice root, then
    ''' replaces any older backup copy and moves the file into pZaloha. Returns False only if the
    ''' file is missing or the move fails. Exceptions from loading or parsing escape this method and
    ''' leave the file where it is.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim retCode As Boolean = True

        pTextNavrat = String.Empty
        Dim lSuborZal As IO.FileInfo = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        ' The file is rebuilt from the directory and the name rather than taken from pSubor's own
        ' path.
        Dim lSubor As IO.FileInfo = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        Dim lSuborInfo As IO.FileInfo = New IO.FileInfo(lSubor.FullName)
        lXml = New XMLHelper(lSubor.FullName, IO.Path.Combine(lSuborInfo.DirectoryName, "Sprac_" & lSuborInfo.Name))

        Dim PocetInvoice As Integer = 3
        Dim IdxInvoice As Integer
        Dim PocetPolozieKonta As Integer = 3
        Dim IdxPolozkyKonta As Integer

        xmlDoc = New XmlDocument()
        xmlDoc.Load(lSubor.FullName)

        ' Create an XmlNamespaceManager for resolving namespaces.
        Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(xmlDoc.NameTable)
        nsmgr.AddNamespace("dat", "http://www.stormware.cz/schema/version_2/data.xsd")
        nsmgr.AddNamespace("inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
        nsmgr.AddNamespace("typ", "http://www.stormware.cz/schema/version_2/type.xsd")
        nsmgr.AddNamespace("adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
        nsmgr.AddNamespace("ord", "http://www.stormware.cz/schema/version_2/order.xsd")

        ' The path is relative to the document node, so only a root element named SeldariaOInvoice
        ' matches. Any other root gives zero invoices, and the file is still moved to Zaloha.
        Dim nodInvNodes As XmlNodeList = xmlDoc.SelectNodes("SeldariaOInvoice", nsmgr)
        Dim nodInvNode As XmlNode
        Dim polinvNode As XmlNode
        ' An XmlDocument has a single root element, so this count is 0 or 1.
        PocetInvoice = nodInvNodes.Count

        For IdxInvoice = 0 To PocetInvoice - 1

            nodInvNode = nodInvNodes.Item(IdxInvoice)

            PocetPolozieKonta = nodInvNode.ChildNodes.Count
            ' Overwritten rather than added to, so the summary reports the children of the last
            ' root only.
            pocetpol = PocetPolozieKonta

            AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, PocetPolozieKonta.ToString, -1, True, False)

            For IdxPolozkyKonta = 0 To PocetPolozieKonta - 1

                polinvNode = nodInvNode.ChildNodes.Item(IdxPolozkyKonta)

                '   hlavička
                If polinvNode.Name = "Invoice" Then
                    VytvorInvoice(polinvNode, nsmgr)
                End If

                '   trocha vizualizácie
                If IdxPolozkyKonta = 0 Then Continue For
                AplikaciaWin.AktualizujProgress($"Invoices {IdxPolozkyKonta}/{PocetPolozieKonta}", String.Empty, String.Empty, IdxPolozkyKonta, False, False)
            Next

            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        Next

        ' Removes an earlier backup of the same name, because MoveTo fails if the target file
        ' already exists.
        ObneDor.Fw.Base.Subory.SuborVymaz(lSuborZal.FullName)


        Try
            lSubor.MoveTo(lSuborZal.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZal.FullName)
            retCode = False
        End Try

        Return retCode
    End Function

    ''' <summary>
    ''' Skips an invoice whose number already exists as CisloOP and records it in zoznamFAK.
    ''' Otherwise it creates the document, commits, rewrites the due date, recalculates and commits
    ''' again. A number repeated within the same file is caught the second time, because the first
    ''' copy was already committed.
    ''' </summary>
    Private Sub VytvorInvoice(ByVal nodInvInvoice As XmlNode, ByVal NS As XmlNamespaceManager)

        Dim lInvoice As tDokladVE = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{tDoklad.FN_CisloOP}= ?", nodInvInvoice("InvoiceNo").InnerText))
        If Not lInvoice Is Nothing Then
            zoznamFAK = zoznamFAK & nodInvInvoice("InvoiceNo").InnerText & ","
            luow.CommitChanges()
            Exit Sub
        End If


        lInvoice = New tDokladVE(luow)
        ' The key is assigned explicitly so the object has its Oid before any commit.
        lInvoice.Oid = Guid.NewGuid

        lInvoice.FA = True
        lInvoice.DL = True

        VytvorDokladVe(nodInvInvoice, lInvoice, NS)

        luow.CommitChanges()

        ' After the first commit, the due date from InvoiceDueDate is assigned again while
        ' AplikacnaLogikaVypnuta is True. The flag is cleared before Prepocet runs.
        lInvoice.AplikacnaLogikaVypnuta = True
        lInvoice.DatumSplatnosti = Date.ParseExact(nodInvInvoice("InvoiceDueDate").InnerText, "yyyyMMdd", Nothing)
        lInvoice.AplikacnaLogikaVypnuta = False

        lInvoice.Prepocet()

        luow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Fills the header fields, document type, own bank account, partner, transport and lines from
    ''' one Invoice node. Every date is eight-digit year-month-day text. ParseExact throws on any
    ''' other shape, and the exception stops the whole import.
    ''' </summary>
    Private Sub VytvorDokladVe(ByVal hlavicka As XmlNode, ByVal lDokladVe As tDokladVE, ByVal NS As XmlNamespaceManager)

        lDokladVe.CisloOP = hlavicka("InvoiceNo").InnerText

        ' Datum is replaced later by DelNote/ServiceDate when a DelNote node exists.
        lDokladVe.Datum = Date.ParseExact(hlavicka("InvoiceDate").InnerText, "yyyyMMdd", Nothing)
        lDokladVe.DatumDanPln = Date.ParseExact(hlavicka("InvoiceDate").InnerText, "yyyyMMdd", Nothing)
        lDokladVe.DatumV = Date.ParseExact(hlavicka("InvoiceDate").InnerText, "yyyyMMdd", Nothing)
        lDokladVe.DatumSplatnosti = Date.ParseExact(hlavicka("InvoiceDueDate").InnerText, "yyyyMMdd", Nothing)

        Dim lTypKey As Guid = Guid.Empty
        ' With nothing selected, the key stays Guid.Empty, so the next lookup falls back to the
        ' type with code "200-00".
        If TypeOf BLookUpEditTypDokladu.EditValue Is tDokladTyp Then lTypKey = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim lTypDokladu As tDokladTyp = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.FN_Oid} = ?", lTypKey))
        If lTypDokladu Is Nothing Then
            lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.FN_Kod} = ?", "200-00"))
        End If
        lDokladVe.Typ = lTypDokladu

        ' Every invoice uses the own organization's main account. Without one, the method returns
        ' here before partner and lines are set, and VytvorInvoice still commits and recalculates
        ' the document with only its header filled.
        Dim lVlastnaOrganizacia As tOrganizacia = luow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia
        Dim lBU As tBankovyUcet = lVlastnaOrganizacia.HlavnyUcet
        If lBU Is Nothing Then
            Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
            Exit Sub
        End If

        lDokladVe.VlastnyBU = luow.GetObjectByKey(Of tBankovyUcet)(lBU.Oid)

        ' partner
        Dim partnerInfo As XmlNode = hlavicka.SelectSingleNode("Partner")

        Dim lOrg As tOrganizacia = Nothing
        If Not partnerInfo("CompanyID") Is Nothing Then
            ' Partners are matched by DIC against CompanyID. A new organization takes CompanyID as
            ' both DIC and IdOrganizacie.
            lOrg = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.FN_DIC}= ?", partnerInfo("CompanyID").InnerText))
            If lOrg Is Nothing Then
                lOrg = New tOrganizacia(luow)
                lOrg.DIC = partnerInfo("CompanyID").InnerText
                lOrg.IdOrganizacie = partnerInfo("CompanyID").InnerText
                lOrg.ICDPH = partnerInfo("VatRegNo").InnerText
                lOrg.Nazov = partnerInfo("CompanyName").InnerText
                VytvorOrganizaciu(lOrg, partnerInfo)
            Else
                ' An existing organization's PravnySubjekt is set only when ICDPH is not Nothing.
                ' No other field of the matched record is changed.
                If lOrg.ICDPH Is Nothing = False Then lOrg.PravnySubjekt = EnumPravnySubjekt.Fyzický
            End If
            '   priradím organizáciu
            lDokladVe.Organizacia = lOrg
            lDokladVe.OrganizaciaNazov = lOrg.Nazov
            lDokladVe.FakturacnaAdresa = lOrg.FakturacnaAdresa
            lDokladVe.ICDPH = lOrg.ICDPH
        End If
        ' partner

        ' dodací list
        Dim lDL As XmlNode = hlavicka("DelNote")
        Dim lDoprava As tDoprava = Nothing
        If Not lDL Is Nothing Then
            ' When a delivery note exists, its ServiceDate overrides the Datum taken from
            ' InvoiceDate. DatumDanPln and DatumV keep the InvoiceDate value.
            lDokladVe.Datum = Date.ParseExact(lDL("ServiceDate").InnerText, "yyyyMMdd", Nothing)
            Dim lDLItems As XmlNode = lDL("AdditionalInfo")
            If Not lDLItems Is Nothing Then
                Dim lItem As XmlNode = lDLItems.SelectSingleNode("MandatoryFields")
                ' Only the first MandatoryFields node is read, and it is used only when its
                ' FieldText is "ECV" in any letter case.
                If lItem("FieldText").InnerText = "ECV" Then
                    lDoprava = luow.FindObject(Of tDoprava)(CriteriaOperator.Parse($"{tDoprava.FN_Nazov}= ?", lItem("FieldValue").InnerText))
                    If lDoprava Is Nothing Then
                        lDoprava = New tDoprava(luow)
                        lDoprava.Nazov = lItem("FieldValue").InnerText
                        ' A new transport record is created under the name from FieldValue when no
                        ' record with that name exists. Later invoices with the same value then
                        ' reuse it.
                        lDoprava.DopravaIntrastat = luow.FindObject(Of tDopravaIntrastat)(CriteriaOperator.Parse($"{tDopravaIntrastat.FN_Kod}= ?", 3))
                    End If
                    lDokladVe.Doprava = lDoprava
                End If
            End If

            Dim lDLPolItems As XmlNode = lDL("Lines")
            ' Lines are created only when the Lines node has at least one Line child. Without a
            ' Lines node, this call throws.
            If lDLPolItems.SelectNodes("Line").Count > 0 Then
                ' polozky
                VytvorPolFS(lDLPolItems, lDokladVe, NS)
            End If
        End If
        ' dodací list

    End Sub

    ''' <summary>
    ''' Completes a newly created partner as a supplier. When AdressInfo is present, a single
    ''' address is created and used as the billing address, the postal address and the first entry
    ''' of Adresy.
    ''' </summary>
    Private Sub VytvorOrganizaciu(ByVal ChOrganizacia As tOrganizacia, ByVal partnerTyp As XmlNode)
        ChOrganizacia.SkratenyNazov = partnerTyp("CompanyName").InnerText
        If ChOrganizacia.ICDPH Is Nothing = False Then ChOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
        ChOrganizacia.TypPartnera = EnumTypPartnera.Dodavatel
        Dim lNode As XmlNode = partnerTyp("AdressInfo")
        If Not lNode Is Nothing Then
            Dim lAdresa As New tAdresa(luow)
            lAdresa.Ulica = lNode("Street").InnerText
            lAdresa.Mesto = lNode("City").InnerText
            lAdresa.PSC = lNode("ZipCode").InnerText
            ' The country is matched on the Skratka2 field using the text of Country. An unknown
            ' value leaves the address without a country instead of failing.
            Dim lStat As tStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{tStat.FN_Skratka2} = ?", lNode("Country").InnerText))
            If lStat Is Nothing Then
                lAdresa.Stat = Nothing
            Else
                lAdresa.Stat = lStat
            End If

            ChOrganizacia.FakturacnaAdresa = lAdresa
            ChOrganizacia.PostovaAdresa = lAdresa
            ChOrganizacia.Adresy.Add(lAdresa)
        End If
    End Sub

    ''' <summary>
    ''' Creates one tPolFS for each Line child and adds it to the document. Each line uses the
    ''' warehouse selected on the form, or warehouse "00" when none is selected.
    ''' </summary>
    Private Sub VytvorPolFS(ByVal polozky As XmlNode, ByVal ldokladVe As tDokladVE, ByVal NS As XmlNamespaceManager)

        Dim lPolozka As tPolFS
        Dim polVfItem As XmlNode

        Dim PocetPolozieKonta As Integer = 22
        Dim lSklKey As Guid = Guid.Empty
        If TypeOf BLookUpEditSklad.EditValue Is tSklad Then lSklKey = CType(BLookUpEditSklad.EditValue, tSklad).Oid
        Dim lSklad As tSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FN_Oid} = ?", lSklKey))
        If lSklad Is Nothing Then lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FN_Cislo} = ?", "00"))
        ' Stock card whose catalog number is "." in the chosen warehouse. It is used for any
        ' ItemNumber that has no card of its own.
        Dim lKartaNone As tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.FN_Katalog}.{tKatalog.FN_Cislo} = ? And ({tKarta.FN_Sklad}.{tSklad.FN_Cislo} = ?)", ".", lSklad.Cislo))

        ' The initial value 22 is never used, because the variable serves only as the loop index.
        For PocetPolozieKonta = 0 To polozky.ChildNodes.Count - 1

            polVfItem = polozky.ChildNodes.Item(PocetPolozieKonta)

            ' "And" evaluates both sides. Non-Line children, such as whitespace or comment nodes,
            ' are skipped.
            If Not polVfItem Is Nothing And polVfItem.Name = "Line" Then
                lPolozka = New tPolFS(luow)
                lPolozka.SetDokladFenrevel(ldokladVe)

                ' The card is looked up by ItemNumber together with the warehouse number, so the
                ' same catalog number in another warehouse is not matched.
                Dim lKarta As tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.FN_Katalog}.{tKatalog.FN_Cislo} = ? And ({tKarta.FN_Sklad}.{tSklad.FN_Cislo} = ?)", polVfItem("ItemNumber").InnerText, lSklad.Cislo))
                If Not lKarta Is Nothing Then
                    lPolozka.SkladKarta = lKarta
                Else
                    lPolozka.SkladKarta = lKartaNone
                End If

                ' If neither the card nor the fallback card exists, SkladKarta is Nothing and this
                ' line throws.
                lPolozka.Katalog = lPolozka.SkladKarta.Katalog
                lPolozka.MJ = lPolozka.SkladKarta.Katalog.MJ
                lPolozka.DphSadzba = lPolozka.SkladKarta.Katalog.DphSadzba

                lPolozka.Nazov = polVfItem("ItemDesc").InnerText
                ' ItemNumber and ItemName2 are joined with no separator before conversion to RTF.
                lPolozka.Poznamka = Retazce.Text2Rtf(polVfItem("ItemNumber").InnerText & polVfItem("ItemName2").InnerText)
                ' The dot is turned into a comma before Convert.ToDecimal parses the text with the
                ' current culture, so a culture that uses a comma as decimal separator reads "2.5"
                ' as 2.5. The value is stored negative, for example -2.5.
                lPolozka.Vydaj = Convert.ToDecimal(Retazce.ChrTran(polVfItem("Quantity").InnerText, ".", ",")) * -1
                lPolozka.Vydaj_mj = Convert.ToDecimal(Retazce.ChrTran(polVfItem("Quantity").InnerText, ".", ",")) * -1

                ' Unit price is the line amount divided by the quantity, with both signs flipped.
                ' LineAmount "12.00" and Quantity "3" give -12 / -3 = 4. A zero quantity raises a
                ' divide-by-zero error.
                lPolozka.CenaDph = Convert.ToDecimal(Retazce.ChrTran(polVfItem("LineAmount").InnerText, ".", ",")) * -1 / lPolozka.Vydaj_mj
                lPolozka.CenaBezDph = Convert.ToDecimal(Retazce.ChrTran(polVfItem("LineAmountExclTax").InnerText, ".", ",")) * -1 / lPolozka.Vydaj_mj

                ldokladVe.Polozky.Add(lPolozka)
            End If
        Next
    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim FBD As New System.Windows.Forms.FolderBrowserDialog

        FBD.RootFolder = Environment.SpecialFolder.MyComputer
        FBD.ShowNewFolderButton = True
        FBD.Description = "Adresár pre import"
        FBD.SelectedPath = BButtonEditAdresar.Text

        If FBD.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim pTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub


        ' The form closes only on success. On failure the message is shown and the chosen paths
        ' stay in place for a retry.
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, pTextNavrat) Then
            Info.Oznam(pTextNavrat)
            Close()
        Else
            Info.Zakaz(pTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim cestaSuboru As String
        Dim adresarNastav As String

        Dim lOpenFile As New System.Windows.Forms.OpenFileDialog

        ' adresár
        If BButtonEditAdresar.Text <> "" Then
            adresarNastav = BButtonEditAdresar.Text
        Else
            adresarNastav = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        lOpenFile.InitialDirectory = adresarNastav

        lOpenFile.Filter = "XML súbor (*.xml)|*.xml"
        lOpenFile.FilterIndex = 1
        lOpenFile.RestoreDirectory = True
        lOpenFile.Multiselect = False


        If lOpenFile.ShowDialog = DialogResult.OK Then
            Dim lastSuborInfo As IO.FileInfo = Nothing
            Dim PocetSuborov As Integer

            PocetSuborov = lOpenFile.FileNames.Length
            ' Multiselect is off, so a confirmed dialog returns one name.
            If PocetSuborov = 1 Then
                Dim s As IO.Stream
                ' Opening the file tests whether it can be read. An exception, for example when
                ' the file is locked, is reported as the file being open elsewhere.
                Try
                    s = lOpenFile.OpenFile()
                Catch
                    s = Nothing
                End Try

                If Not s Is Nothing Then
                    cestaSuboru = lOpenFile.FileName
                    lastSuborInfo = New IO.FileInfo(cestaSuboru)
                    ' Only the file name is kept, so a file picked outside the import directory is
                    ' looked up in that directory by ImportXML.
                    BButtonEditSubor.Text = lastSuborInfo.Name
                    s.Close()
                    s.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If

    End Sub

    Private Sub ImportInePohoda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Creates the unit of work that all later lookups and created objects use. The lookup
        ' collections below are bound to it.
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Offers only document types whose movement type code is 200.
        Dim lZoznamTypovDokladu As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, tDokladTyp.FN_Kod, lZoznamTypovDokladu, tDokladTyp.FN_Oid, {tDokladTyp.FN_Kod, tDokladTyp.FN_Nazov}, Nothing, 0)

        Dim zoznamSkladov As New XPCollectionSun(luow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, tSklad.FN_Cislo, zoznamSkladov, tSklad.FN_Oid, {tSklad.FN_Cislo, tSklad.FN_Nazov}, Nothing, 0)

        HodnotyNacitajVsetky()

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        ' Handles only RadioButton1's change event, but reads both buttons. When neither is
        ' checked, Sped_aura keeps its previous value.
        If RadioButton1.Checked = True Then
            Sped_aura = 1
        End If
        If RadioButton2.Checked = True Then
            Sped_aura = 2
        End If

    End Sub
End Class
End Namespace
