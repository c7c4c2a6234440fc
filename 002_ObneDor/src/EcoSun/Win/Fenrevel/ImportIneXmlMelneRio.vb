' Imports customer orders from XML files in a chosen folder as tDokladVE documents, each with its
' customer, contacts and items, and passes each saved document to SpolFunES.VytlacDokladVE when
' the settings hold a path. The import button validates the folder, ImportSpusti walks the
' top-level XML files, ImportXML walks the order elements of one file, and VytvorDokladXML builds
' and commits one document per order in its own unit of work. The three document-type lookups
' filled in InitValues supply the domestic, EU and non-EU types, and the date edit supplies every
' document date. A second path, ImportSpusti1 with ImportTXT and its helpers, turns fixed-width
' text lines into invoices. Option Compare Text makes every string = and Select Case comparison
' here ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form holding the import options: the folder and text-file edits, the warehouse lookup, three
''' document-type lookups and the date edit that every imported XML document takes its dates from.
''' </summary>
Public Class ImportIneXmlMelneRio
    Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Helper over the file being imported; ImportXML replaces it for each file, and
    ''' VytvorDokladXML reads every order field through it by path and order index.
    ''' </summary>
    Public lXml As Fw.Win.XMLHelper

    ''' <summary>
    ''' The loaded XML of the current file; VytvorDokladXML reads the item nodes and the document's
    ''' BaseURI from it.
    ''' </summary>
    Private xmlDoc As System.Xml.XmlDocument

    ''' <summary>
    ''' Unit of work of the order being built; VytvorDokladXML assigns a fresh one per order and
    ''' commits it only once the document is complete. InitValues declares a local of the same name
    ''' and does not use this field.
    ''' </summary>
    Dim luow As EcoSun.Data.UnitOfWorkEcoSun
    Dim lSklad As String
    Dim lodkial As String

    Dim lObjektImportu As Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Parameterless constructor used by the designer; it does not call InitValues, so the lookups
    ''' stay unbound.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().

    End Sub
    ''' <summary>
    ''' MyBase.New receives the application object as the first statement, as the language requires;
    ''' the lookups are bound only after InitializeComponent has created the controls, and the icon
    ''' is copied from the main form last.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin,
                   odkial As String,
                    Optional objektImportu As Fw.Data.XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        Me.lodkial = odkial
        Me.lObjektImportu = objektImportu

        InitValues()

        Icon = Fw.Win.AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' The lookups are bound to data read through a local unit of work. The three document-type
    ''' lists differ only by movement code: 200 feeds the domestic lookup, 215 the EU lookup and 217
    ''' the non-EU lookup. Because the listed objects belong to this local session, VytvorDokladXML
    ''' and VytvorHlavickuTxtFaktura take only the Oid from each selection and fetch the type again
    ''' in their own session.
    ''' </summary>
    Private Sub InitValues()

        Dim luow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", Fw.Data.DataSpolFun.GetView(Of EcoSun.Data.tSklad)(luow), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        Dim col = New Fw.Data.XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", col, "Oid", {"Kod", "Nazov"})

        Dim col1 = New Fw.Data.XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", col1, "Oid", {"Kod", "Nazov"})

        Dim col2 = New Fw.Data.XPCollectionSun(luow, GetType(EcoSun.Data.tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", col2, "Oid", {"Kod", "Nazov"})


    End Sub

    ''' <summary>
    ''' Returns False after showing a message and focusing the folder edit when the folder text is
    ''' empty or names no existing directory; only a True result lets the click handler start the
    ''' import. ImportSpusti checks the folder once more through the framework helper.
    ''' </summary>
    Private Function Validator() As Boolean

        If Fw.Base.ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then

            Fw.Win.Info.Zakaz({"Nie je zadaný adresár pre import!"})

            BButtonEditAdresar.Select()

            Return False

        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then

            Fw.Win.Info.Zakaz({"Zadaný adresár neexistuje!"})

            BButtonEditAdresar.Select()

            Return False

        End If


        Return True

    End Function


    ''' <summary>
    ''' Imports every *.xml file lying directly in pAdresar, subfolders not searched, and returns
    ''' True only if no file reported a failure. Error texts of failed files are joined one per line
    ''' into pTextNavrat, followed by the count of successful files; CR and LF characters are
    ''' trimmed from both ends, so a run without errors starts directly with the count line.
    ''' Example: three files, one gone when its turn comes, gives that file's error line, then the
    ''' count 2, and False.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim lSpravVytvorenie As Boolean

        Dim lVystup As String
        Dim lPocetDok As Integer

        Dim lText As String

        lText = String.Empty
        lVystup = String.Empty

        lSpravVytvorenie = True

        pTextNavrat = String.Empty

        Dim di = New IO.DirectoryInfo(pAdresar)
        ' The Zaloha subfolder is created up front; ImportXML deletes a same-named file from it
        ' and gives XMLHelper a path inside it.
        Dim zaloha = New IO.DirectoryInfo(IO.Path.Combine(di.FullName, "Zaloha"))

        If Not Fw.Base.Subory.AdresarKontrola(di.FullName) Then

            pTextNavrat = $"Adresár ""{di.FullName}"" neexistuje!"

            Return False

        End If

        If Not Fw.Base.Subory.AdresarKontrolaVytvor(zaloha.FullName) Then

            pTextNavrat = $"Nie je možné vytvoriť adresár ""{zaloha.FullName}""!"

            Return False

        End If

        ' A folder without XML files is reported as an error rather than as zero imported files.
        Dim lSubory = di.GetFiles("*.xml", IO.SearchOption.TopDirectoryOnly)
        If lSubory.Count = 0 Then

            pTextNavrat = $"Adresár ""{di.FullName}"" neobsahuje žiadne XML súbory!"

            Return False

        End If

        Dim Uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        For Each lSubor In lSubory

            lVystup = String.Empty

            ' Each file is imported on its own; a failure only records its message and clears the
            ' overall result, and the loop goes on with the next file.
            If Not ImportXML(lSubor, di, zaloha, lVystup) Then

                pTextNavrat = $"{pTextNavrat}{lVystup}{vbNewLine}"

                lSpravVytvorenie = False

            Else
                lPocetDok += 1
            End If

        Next

        pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {lPocetDok}."

        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return lSpravVytvorenie

    End Function


    ''' <summary>
    ''' Imports one XML file: loads it, runs VytvorDokladXML once per OBJEDNAVKA element under
    ''' OBJEDNAVKY, then deletes the source file and any same-named file in the backup folder. The
    ''' result is False only when the file no longer exists in the folder; orders skipped inside
    ''' VytvorDokladXML do not change it. An exception from loading or from an order ends the loop
    ''' and propagates to the caller, and the source file then stays in place because deletion comes
    ''' after the loop.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim lSpravVytvorenie As Boolean = True
        Dim VS_COBJ As String = "abcd"

        pTextNavrat = String.Empty

        Dim lSuborZaloha = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborAdresar = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lSuborAdresar.Exists Then

            pTextNavrat = $"Súbor ""{lSuborAdresar.FullName}"" neexistuje!"

            Return False

        End If

        Dim kno = New System.IO.FileInfo(lSuborAdresar.FullName)
        ' The helper gets the source path and a path in the backup folder prefixed with Sprac_,
        ' for example Zaloha\Sprac_orders.xml for orders.xml.
        lXml = New Fw.Win.XMLHelper(lSuborAdresar.FullName, IO.Path.Combine(pZaloha.FullName, "Sprac_" & kno.Name))

        Dim i As Integer = 0
        Dim pocet As Integer = 3
        xmlDoc = New System.Xml.XmlDocument()

        xmlDoc.Load(lSuborAdresar.FullName)

        ' The node count sets the progress total and the loop bound; the index i is then passed as
        ' the order position to every path lookup in VytvorDokladXML.
        Dim nodeListItemy As System.Xml.XmlNodeList = xmlDoc.SelectNodes("//OBJEDNAVKY/OBJEDNAVKA")
        pocet = nodeListItemy.Count
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, "", pocet.ToString, -1, True)

        For i = 0 To pocet - 1

            ' The first order gets no per-order progress update; from the second on the label
            ' reads 'MelneRio 1/3', then 'MelneRio 2/3' for a file with three orders.
            If i = 0 Then

            Else
                Fw.Win.AplikaciaWin.AktualizujProgress($"MelneRio {i}/{pocet}", "", "", i, )
            End If

            Dim iii As String

            iii = lXml.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA", i)
            If Fw.Base.ExtensionsString.IsEmpty(iii) Then

            End If

            ' Each order is built and committed separately, so orders processed before an
            ' exception stay saved.
            VytvorDokladXML(iii, lXml, i, xmlDoc)

        Next

        Fw.Win.AplikaciaWin.AktualizujProgress("", "", "", -3)

        ' The source file is deleted rather than moved into the backup folder, after any
        ' same-named backup file has been deleted.
        Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)
        Fw.Base.Subory.SuborVymaz(lSuborAdresar.FullName)

        Return lSpravVytvorenie

    End Function


    ''' <summary>
    ''' Builds, saves and hands off one tDokladVE from the order at position lPoradie. Steps: find
    ''' or create the customer from ODBERATEL, skip the order when it has no company name, no
    ''' VS_COBJ number or a document with that external number already exists, choose the document
    ''' type from the country name, add the items, then recalculate, number the document with the
    ''' external order number and commit. Nothing of the order is saved on the early returns,
    ''' because CommitChanges is reached only at the end.
    ''' </summary>
    Private Sub VytvorDokladXML(ByVal Invo As String, lXML As Fw.Win.XMLHelper, lPoradie As Integer, xmldoc As Xml.XmlDocument)

        ' A new unit of work per order, kept in the field, so the commit at the end saves exactly
        ' the objects of this order.
        luow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim isOK As Boolean
        Dim okbs As String = ""
        Dim ikodOK As String = ""
        Dim iICOOK As String = ""
        Dim iDICOOK As String = ""

        ' An order without a company name returns before anything is created.
        ikodOK = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/FIRMA", lPoradie)
        If Fw.Base.ExtensionsString.IsEmpty(ikodOK) Then
            Return

            'Nie je zadana organizacia
        End If

        okbs = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PR_UCET", lPoradie)
        Dim ulica As String

        ulica = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ULICA", lPoradie)
        Dim mesto As String
        mesto = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MESTO", lPoradie)

        ' The customer is matched on name plus street and city of the postal address, all three
        ' taken from the order; a customer whose stored address differs in either field is created
        ' again as a new organisation.
        Dim org = luow.FindObject(Of EcoSun.Data.tOrganizacia)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tOrganizacia.Nazov)}= ? And {NameOf(EcoSun.Data.tOrganizacia.PostovaAdresa)}.{NameOf(EcoSun.Data.tAdresa.Ulica)}= ? And {NameOf(EcoSun.Data.tOrganizacia.PostovaAdresa)}.{NameOf(EcoSun.Data.tAdresa.Mesto)}= ?", ikodOK, ulica, mesto))
        Dim adre As EcoSun.Data.tAdresa = Nothing
        Dim okres As EcoSun.Data.tStat = Nothing
        ' Only a newly created customer gets address, partner kind and contacts from the file; an
        ' existing one is used as found, and adre stays Nothing, so the EU branch below changes no
        ' address for it.
        If org Is Nothing Then

            ' Nie je zadana organizacia, treba ju vytvorit
            org = New EcoSun.Data.tOrganizacia(luow)
            org.IdOrganizacie = okbs
            org.Nazov = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/FIRMA", lPoradie)
            org.ICO = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/P_ICO", lPoradie)
            org.DIC = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/DIC", lPoradie)
            org.ICDPH = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ICDPH", lPoradie)
            org.TypPartnera = EcoSun.Data.EnumTypPartnera.Odberatel

            ' PRSUB 'F' marks a natural person and TYP_PART 'B' then narrows it to Fyzicka_Ziva;
            ' any other PRSUB value, empty included, gives Pravnicka. Under Option Compare Text
            ' 'f' and 'b' match as well.
            If (lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PRSUB", lPoradie)) = "F" Then
                org.PravnySubjekt = EcoSun.Data.EnumPravnySubjekt.Fyzicka
                If (lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TYP_PART", lPoradie)) = "B" Then
                    org.PravnySubjekt = EcoSun.Data.EnumPravnySubjekt.Fyzicka_Ziva
                Else

                End If
            Else
                org.PravnySubjekt = EcoSun.Data.EnumPravnySubjekt.Pravnicka
            End If

            adre = New EcoSun.Data.tAdresa(luow)
            adre.PSC = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/PSC", lPoradie)
            adre.Ulica = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/ULICA", lPoradie)
            adre.Mesto = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MESTO", lPoradie)
            ' The STAT text is looked up first as PlnyNazov and then as Stat; if neither matches,
            ' the address has no country.
            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.PlnyNazov)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)))

            If okres Is Nothing Then

                okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Stat)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)))
                If okres Is Nothing Then
                    adre.Stat = Nothing
                Else
                    adre.Stat = okres
                End If
            Else
                adre.Stat = okres
            End If


            ' The single new address serves as both billing and postal address, and its street and
            ' city are what the customer lookup above matches on for the next order from the same
            ' customer.
            org.FakturacnaAdresa = adre
            org.PostovaAdresa = adre

            org.Adresy.Add(adre)

            If Fw.Base.ExtensionsString.IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)) Then

            Else

                ' A contact person is searched by the whole KONT1 text in PriezviskoMenoTitul
                ' across all persons; only a newly created person, whose Priezvisko takes the
                ' whole text, is attached and made the main person, while a person found this way
                ' is not linked to the new customer.
                Dim PMT = luow.FindObject(Of EcoSun.Data.tOsoba)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tOsoba.PriezviskoMenoTitul)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)))
                If PMT Is Nothing Then

                    PMT = New EcoSun.Data.tOsoba(luow)
                    PMT.Priezvisko = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/KONT1", lPoradie)
                    org.Osoby.Add(PMT)
                    'Vytvorena pmt
                    org.HlavnaOsoba = PMT

                Else
                    'pmt ok

                End If

            End If

            If Fw.Base.ExtensionsString.IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)) Then

            Else

                ' Phone, mail and mobile follow one pattern: a tKomunikacneCislo whose Cislo
                ' equals the text is searched among all records, and only when none exists is one
                ' created, added to KomunikacnyZoznam and set as the customer's Telefon, Mail or
                ' Mobil.
                Dim otk = luow.FindObject(Of EcoSun.Data.tKomunikacneCislo)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKomunikacneCislo.Cislo)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)))
                If otk Is Nothing Then
                    'nema ho vytvor a oto k nemu
                    otk = New EcoSun.Data.tKomunikacneCislo(luow)
                    otk.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/TELEF1", lPoradie)
                    org.KomunikacnyZoznam.Add(otk)
                    org.Telefon = otk

                Else

                End If

            End If

            If Fw.Base.ExtensionsString.IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)) Then

            Else

                Dim okv = luow.FindObject(Of EcoSun.Data.tKomunikacneCislo)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKomunikacneCislo.Cislo)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)))
                If okv Is Nothing Then
                    'nema ho vytvor a oto k nemu
                    okv = New EcoSun.Data.tKomunikacneCislo(luow)
                    okv.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MAIL1", lPoradie)
                    org.KomunikacnyZoznam.Add(okv)
                    org.Mail = okv

                Else

                End If

            End If

            If Fw.Base.ExtensionsString.IsEmpty(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)) Then

            Else

                Dim okm = luow.FindObject(Of EcoSun.Data.tKomunikacneCislo)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKomunikacneCislo.Cislo)} = ?", lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)))
                If okm Is Nothing Then
                    'nema ho vytvor a oto k nemu
                    okm = New EcoSun.Data.tKomunikacneCislo(luow)
                    okm.Cislo = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/MOBIL1", lPoradie)
                    org.KomunikacnyZoznam.Add(okm)
                    org.Mobil = okm

                Else

                End If

            End If

        End If

        ' Kontrola, ze neexistuje predtym
        Dim ico As String = ""
        ' VS_COBJ is the external order number; it becomes the duplicate key and later the
        ' document's Cislo, CisloFa and VS, so an order without it returns here, leaving a
        ' customer created above uncommitted in this unit of work.
        ico = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/VS_COBJ", lPoradie)
        If Fw.Base.ExtensionsString.IsEmpty(ico) Then

            'neexistuje VS, co nastavit na VS ?
            Return

        End If

        Dim mb = ""
        Dim mena As EcoSun.Data.tMena = Nothing

        Dim celkomBezDPH As Decimal = 0
        Dim celkomSDPH As Decimal = 0

        ' With no MENA the order is treated as EUR and mena stays Nothing; a given code is looked
        ' up by KodMeny while mb keeps the raw text, which picks the price branch in the item
        ' loop.
        mb = lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/MENA", lPoradie)
        If Fw.Base.ExtensionsString.IsEmpty(mb) Then
            mb = "EUR"

        Else
            mena = luow.FindObject(Of EcoSun.Data.tMena)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tMena.KodMeny)} = ?", mb))

        End If

        ' Convert.ToDecimal parses with the current culture, so the text is first passed through
        ' ChrTran with '.' and ','; every amount and quantity below goes through the same
        ' conversion.
        celkomBezDPH = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/HLAVICKA/CENA_DPHZAH", lPoradie), ".", ","))

        ' Duplicate check: an existing document with the same external number makes the order a
        ' no-op, so running the same file again creates no second copy.
        Dim doklad As EcoSun.Data.tDokladVE = luow.FindObject(Of EcoSun.Data.tDokladVE)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladVE.CisloExternejOBJ)}= ?", ico))
        If doklad IsNot Nothing Then
            'nastala chyba, doklad uz existuje

            Return

        End If

        doklad = New EcoSun.Data.tDokladVE(luow)

        doklad.Oid = Guid.NewGuid

        doklad.Organizacia = org
        doklad.FakturacnaAdresa = org.FakturacnaAdresa

        doklad.CisloExternejOBJ = ico

        ' The document copies the customer's ICDPH, the same value the EU branch tests to decide
        ' on a country type.
        doklad.ICDPH = org.ICDPH

        doklad.Poznamka = Fw.Base.Retazce.Text2Rtf((lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/STAV", lPoradie)))
        ' A document loaded from a path has the file's URI as BaseURI, so Poznamka2 records which
        ' file the order came from.
        doklad.Poznamka2 = xmldoc.BaseURI

        ' Each of the three lookups must hold a selection before import, since Oid is read from
        ' the cast edit value; the type is fetched by that Oid in this order's session, and only
        ' when that fails is the code 200-00, 215-00 or 217-00 used.
        Dim DoklTypOid = CType(BLookUpEditTypDokladu.EditValue, EcoSun.Data.tDokladTyp).Oid

        Dim DoklTyp = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Oid)} = ?", DoklTypOid))
        If DoklTyp Is Nothing Then
            DoklTyp = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-00"))

        End If

        Dim DoklTypOidEU = CType(BLookUpEditTypDokladuEU.EditValue, EcoSun.Data.tDokladTyp).Oid

        Dim DoklTypEU = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Oid)} = ?", DoklTypOidEU))
        If DoklTypEU Is Nothing Then
            DoklTypEU = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "215-00"))

        End If

        Dim DoklTypOidEUmimo = CType(BLookUpEditTypDokladuEUmimo.EditValue, EcoSun.Data.tDokladTyp).Oid

        Dim DoklTypEUmimo = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Oid)} = ?", DoklTypOidEUmimo))
        If DoklTypEUmimo Is Nothing Then
            DoklTypEUmimo = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "217-00"))

        End If

        doklad.Typ = DoklTyp

        ' DoklTypNemecko stays Nothing unless the EU branch finds a country type for a customer
        ' without ICDPH; when set it also forces each item's VAT rate.
        Dim DoklTypNemecko As EcoSun.Data.tDokladTyp = Nothing

        ' The STAT text picks the type: 'Slovensko' keeps the domestic type, 'Veľká Británia'
        ' takes the non-EU type, each listed member-state name takes the EU type, and any other
        ' text, empty included, keeps the domestic type set just above. Names match exactly apart
        ' from case.
        Select Case lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)
            Case "Slovensko"
                doklad.Typ = DoklTyp
            Case "Veľká Británia"
                doklad.Typ = DoklTypEUmimo
            Case "Česká republika",
                 "Rakúsko",
                 "Maďarsko",
                 "Poľsko",
                 "Dánsko",
                 "Holandsko",
                 "Belgicko",
                 "Švédsko",
                 "Fínsko",
                 "Nemecko",
                 "Luxembursko",
                 "Írsko",
                 "Bulharsko",
                 "Cyprus",
                 "Estónsko",
                 "Francúzsko",
                 "Grécko",
                 "Španielsko",
                 "Chorvátsko",
                 "Taliansko",
                 "Litva",
                 "Lotyšsko",
                 "Malta",
                 "Portugalsko",
                 "Rumunsko",
                 "Slovinsko"
                ' Ak nie je zadany IC DPH pre aktualnu krajinu, vytvorime negenerick doklad, lebo tam treba vyplnit protiucet

                doklad.Typ = DoklTypEU

                ' Without an ICDPH the EU type gives way to a country type: the Czech Republic by
                ' code 219-CZ, each other listed state by Kod 219 together with the state's
                ' Skratka2. okres is reloaded as that state so that a newly created address can be
                ' re-pointed.
                If Fw.Base.ExtensionsString.IsEmpty(org.ICDPH) Then

                    Select Case lXML.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA/ODBERATEL/STAT", lPoradie)
                        Case "Česká republika"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "219-CZ"))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "CZ"))
                        Case "Rakúsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "AT", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "AT"))
                        Case "Maďarsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "HU", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "HU"))
                        Case "Poľsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "PL", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "PL"))
                        Case "Dánsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "DK", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DK"))
                        Case "Holandsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "NL", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "NL"))
                        Case "Belgicko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "BE", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "BE"))
                        Case "Švédsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "SE", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "SE"))
                        Case "Fínsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "FI", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FI"))
                        Case "Nemecko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "DE", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "DE"))
                        Case "Luxembursko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "LU", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "LU"))
                        Case "Írsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "IE", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IE"))
                        Case "Bulharsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "BG", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "BG"))
                        Case "Cyprus"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "CY", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "CY"))
                        Case "Estónsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "EE", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "EE"))
                        Case "Francúzsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "FR", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "FR"))
                        Case "Grécko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "GR", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "GR"))
                        Case "Španielsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "ES", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "ES"))
                        Case "Chorvátsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "HR", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "HR"))
                        Case "Taliansko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "IT", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "IT"))
                        Case "Litva"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "LT", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "LT"))
                        Case "Lotyšsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "LV", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "LV"))
                        Case "Malta"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "MT", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "MT"))
                        Case "Portugalsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "PT", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "PT"))
                        Case "Rumunsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "RO", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "RO"))
                        Case "Slovinsko"
                            DoklTypNemecko = luow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Stat)}.{NameOf(EcoSun.Data.tStat.Skratka2)} = ? And {NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "SI", 219))
                            okres = luow.FindObject(Of EcoSun.Data.tStat)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tStat.Skratka2)} = ?", "SI"))

                    End Select

                    ' Only when a country type was found are the currency assigned to the document
                    ' and, for a customer created in this call, the address country replaced by
                    ' the state found through Skratka2, which is Nothing if that lookup failed.
                    If DoklTypNemecko IsNot Nothing Then
                        doklad.Typ = DoklTypNemecko
                        doklad.Mena = mena
                        If adre IsNot Nothing Then
                            adre.Stat = okres

                        End If

                    End If

                End If

            Case Else

        End Select

        ' All four dates come from the date edit, not from the file; CDate parses with the current
        ' culture and throws on text it cannot read, which ends the import of the whole file.
        doklad.Datum = CDate(BTextEditDatumP.Text)

        doklad.DatumV = CDate(BTextEditDatumP.Text)
        doklad.DatumDanPln = CDate(BTextEditDatumP.Text)
        doklad.DatumDopravy = CDate(BTextEditDatumP.Text)

        ' An exchange rate is fetched only when the document has a currency; Kurz then drives the
        ' conversion of foreign prices in the item loop, where a rate of 0 or 1 leaves them
        ' unconverted.
        If doklad.Mena IsNot Nothing Then
            doklad.Kurz = doklad.Mena.DajKurzPreDatum(doklad.DatumDanPln)
            doklad.KurzDph = doklad.Kurz

            doklad.ZadavatVCudzejMene = True
        Else

        End If

        ' XML orders are marked both FA and DL, whereas the text import sets FA only.
        doklad.FA = True
        doklad.DL = True

        Dim i As Integer = 0

        Dim ean As String = ""
        Dim CMAT As String = ""
        Dim CENABezDPH As String = ""
        Dim CENASDPH As String = ""
        Dim CENASDPHup As Decimal = 0
        Dim MJ As String = ""
        Dim MNOZ As String = ""
        Dim pole As EcoSun.Data.tPolFS
        Dim sklad As EcoSun.Data.tSklad
        Dim karta As EcoSun.Data.tKarta
        Dim xmlNodeHlavicka As System.Xml.XmlNode
        Dim xmlNodeHlavickaDoklad As System.Xml.XmlNodeList

        Dim xmlNodePolozkyDoklad As System.Xml.XmlNodeList
        Dim xmlNodePolozky As System.Xml.XmlNode
        Dim xmlNodePolozkyPoloz As System.Xml.XmlNodeList
        Dim NeEvidovatSkladDoklad As System.Xml.XmlNodeList
        Dim NeEvidovatSklad As System.Xml.XmlNode

        ' A relative SelectNodes on the document returns the root element when it is named
        ' OBJEDNAVKY; each level then takes its first match with Item(0).
        xmlNodeHlavickaDoklad = xmldoc.SelectNodes("OBJEDNAVKY")

        If xmlNodeHlavickaDoklad.Count > 0 Then

            xmlNodeHlavicka = xmlNodeHlavickaDoklad.Item(0)
            xmlNodePolozkyDoklad = xmlNodeHlavicka.SelectNodes("OBJEDNAVKA")

            If xmlNodePolozkyDoklad.Count > 0 Then

                xmlNodePolozky = xmlNodePolozkyDoklad.Item(0)
                NeEvidovatSkladDoklad = xmlNodePolozky.SelectNodes("POLOZKY")

                NeEvidovatSklad = NeEvidovatSkladDoklad.Item(0)
                xmlNodePolozkyPoloz = NeEvidovatSklad.SelectNodes("POLOZKA")

                If xmlNodePolozkyPoloz.Count > 0 Then

                    For i = 0 To xmlNodePolozkyPoloz.Count - 1

                        Dim NsklItem As System.Xml.XmlNode = xmlNodePolozkyPoloz.Item(i)

                        ' Per item, SKLAD holds the warehouse number and CMAT the catalogue
                        ' number, kept in the variables CMAT and ean respectively; a missing
                        ' CENA_DPHZAH makes the gross price text equal the net one.
                        CMAT = NsklItem("SKLAD").InnerText

                        ean = NsklItem("CMAT").InnerText
                        CENABezDPH = NsklItem("CENA").InnerText
                        If NsklItem("CENA_DPHZAH") Is Nothing Then
                            CENASDPH = CENABezDPH
                        Else
                            CENASDPH = NsklItem("CENA_DPHZAH").InnerText
                        End If
                        MJ = NsklItem("MJ").InnerText
                        MNOZ = NsklItem("KUSY").InnerText


                        ' An unknown warehouse number switches to warehouse 00, and CMAT is reset
                        ' so the card searches below use 00 too.
                        sklad = luow.FindObject(Of EcoSun.Data.tSklad)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tSklad.Cislo)} = ?", CMAT))

                        If sklad Is Nothing Then
                            sklad = luow.FindObject(Of EcoSun.Data.tSklad)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tSklad.Cislo)} = ?", "00"))
                            CMAT = "00"
                        End If

                        ' Card search order: the item's catalogue number in its warehouse, then
                        ' catalogue '.' in that warehouse, then '.' in warehouse 00; if all three
                        ' fail the item is added without a card.
                        karta = luow.FindObject(Of EcoSun.Data.tKarta)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKarta.Katalog)}.{NameOf(EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(EcoSun.Data.tKarta.Sklad)}.{NameOf(EcoSun.Data.tSklad.Cislo)} = ?)", ean, CMAT))

                        If karta Is Nothing Then
                            karta = luow.FindObject(Of EcoSun.Data.tKarta)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKarta.Katalog)}.{NameOf(EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(EcoSun.Data.tKarta.Sklad)}.{NameOf(EcoSun.Data.tSklad.Cislo)} = ?)", ".", CMAT))

                        End If

                        If karta Is Nothing Then
                            karta = luow.FindObject(Of EcoSun.Data.tKarta)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKarta.Katalog)}.{NameOf(EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(EcoSun.Data.tKarta.Sklad)}.{NameOf(EcoSun.Data.tSklad.Cislo)} = ?)", ".", "00"))

                        End If

                        pole = New EcoSun.Data.tPolFS(luow)
                        pole.SetDokladFenrevel(doklad)

                        pole.SkladKarta = karta

                        ' The catalogue's rate is assigned after the card's, so the catalogue rate
                        ' is the one kept.
                        If pole.SkladKarta IsNot Nothing Then
                            pole.DphSadzba = pole.SkladKarta.DphSadzba
                            pole.DphSadzba = pole.SkladKarta.Katalog.DphSadzba
                        End If

                        ' Later overrides: a country type forces its DphSadzbaZakladna, and a
                        ' document typed as non-EU gets the 0 % rate; Is compares references, and
                        ' doklad.Typ was assigned from that same variable.
                        If DoklTypNemecko IsNot Nothing Then
                            pole.DphSadzba = DoklTypNemecko.DphSadzbaZakladna
                        End If

                        If doklad.Typ Is DoklTypEUmimo Then
                            pole.DphSadzba = luow.FindObject(Of EcoSun.Data.tDphSadzba)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDphSadzba.Percento)} = ?", 0))
                        End If

                        ' The item name joins the warehouse text and the catalogue number with a
                        ' space, for example '01 ABC123'.
                        pole.Nazov = NsklItem("SKLAD").InnerText & " " & ean
                        pole.Poznamka = Fw.Base.Retazce.Text2Rtf("")

                        pole.Vydaj = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(MNOZ, ".", ","))
                        pole.Vydaj_mj = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(MNOZ, ".", ","))

                        pole.MJ = luow.FindObject(Of EcoSun.Data.tMJ)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tMJ.Kod)} = ?", MJ))

                        pole.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(CENABezDPH, ".", ","))

                        ' In EUR a negative net price gets its gross from the rate, e.g. -10 at 20
                        ' % gives -10 * 120 / 100 = -12; otherwise the file's gross is used. In
                        ' another currency the file's gross is the foreign gross and its net is
                        ' derived, e.g. 120 at 20 % gives 120 * 100 / 120 = 100; with a rate such
                        ' as 25 both are divided and rounded to four places, 100 / 25 = 4 and 120
                        ' / 25 = 4.8. MENA 'eur' also takes the EUR branch under Option Compare
                        ' Text.
                        If mb = "EUR" Then
                            If pole.CenaBezDph < 0 Then
                                pole.CenaDph = pole.CenaBezDph * (100 + pole.DphSadzba.Percento) / 100

                            Else
                                pole.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(CENASDPH, ".", ","))
                            End If

                        Else
                            pole.CmCenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(CENASDPH, ".", ","))
                            pole.CmCenaBezDph = (pole.CmCenaDph * 100) / (100 + pole.DphSadzba.Percento)
                            pole.CenaDph = pole.CenaBezDph * (100 + pole.DphSadzba.Percento) / 100

                            If doklad.Kurz <> 0 And doklad.Kurz <> 1 Then
                                pole.CenaBezDph = Math.Round(pole.CmCenaBezDph / doklad.Kurz, 4)
                                pole.CenaDph = Math.Round(pole.CmCenaDph / doklad.Kurz, 4)
                            End If
                        End If

                        ' A negative net price marks a returned item: the quantity is negated and
                        ' every price made positive, e.g. quantity 2 at -10 becomes quantity -2 at
                        ' 10, so the line total keeps its negative sign.
                        If pole.CenaBezDph < 0 Then
                            pole.Vydaj = pole.Vydaj * (-1)
                            pole.Vydaj_mj = pole.Vydaj_mj * (-1)
                            pole.CenaDph = Math.Abs(pole.CenaDph)
                            pole.CenaBezDph = Math.Abs(pole.CenaBezDph)
                            pole.CmCenaBezDph = Math.Abs(pole.CmCenaBezDph)
                            pole.CmCenaDph = Math.Abs(pole.CmCenaDph)
                        End If
                        celkomSDPH = celkomSDPH + pole.CenaDph * pole.Vydaj
                        doklad.Polozky.Add(pole)


                    Next

                End If

            End If

        End If


        ' Prepocet runs first; AplikacnaLogikaVypnuta is then set before the number fields are
        ' overwritten with the external order number, and SaldoPrepocet runs before the commit.
        doklad.Prepocet()


        doklad.AplikacnaLogikaVypnuta = True

        doklad.CisloFa = doklad.CisloExternejOBJ
        doklad.Cislo = doklad.CisloExternejOBJ
        doklad.VS = doklad.CisloExternejOBJ
        doklad.SaldoPrepocet()
        ' The single commit of the order: customer, address, contacts, document and items are
        ' saved together.
        CType(luow, Fw.Data.UnitOfWorkSun).CommitChanges()


        ' After the commit a separate AplikaciaWinEcoSun is built from the document's session
        ' data, and a uPanelGridVe is set up on this unit of work; both go to VytlacDokladVE
        ' together with the document.
        Dim lderivedUow = CType(doklad.Session, EcoSun.Data.UnitOfWorkEcoSun)

        Dim apw As String = "bbb"
        Dim elWIn = New AplikaciaWinEcoSun(lderivedUow.AplikaciaDataEcoSun, New SpolocneAppWinEcoSun, Nothing)

        Dim ll = New uPanelGridVe
        ll.oAplikaciaWin = elWIn
        ll.oAplikaciaData = elWIn.AplikaciaData
        ll.Uow = luow
        ll.PomObjectType = GetType(EcoSun.Data.tDokladVE)

        ' The CestaPreGenerovaniePDF setting gates the hand-off: when it is Nothing the document
        ' stays saved but VytlacDokladVE is not called.
        Dim pap As String = CType(CType(luow, Fw.Data.UnitOfWorkSun).AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF

        If pap IsNot Nothing Then

            SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.Dopyt, ll, doklad, pap, False, False, 132)

        End If

    End Sub
    ''' <summary>
    ''' Single-file text import: checks the folder and its Zaloha subfolder as ImportSpusti does,
    ''' runs ImportTXT on pSubor and reports a count of 0 or 1. ImportTXT uses only the file name of
    ''' pSubor, so the file must lie directly in pAdresar.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByVal pSuborPol As String, ByRef pTextNavrat As String) As Boolean

        Dim lSpravVytvorenie As Boolean
        Dim lVystup As String
        Dim afi = New IO.FileInfo(pSubor)
        Dim pola = New IO.FileInfo(pSuborPol)
        Dim x As Integer

        lVystup = String.Empty

        lSpravVytvorenie = True

        pTextNavrat = String.Empty

        Dim di = New IO.DirectoryInfo(pAdresar)
        Dim zaloha = New IO.DirectoryInfo(IO.Path.Combine(di.FullName, "Zaloha"))

        If Not Fw.Base.Subory.AdresarKontrola(di.FullName) Then

            pTextNavrat = $"Adresár ""{di.FullName}"" neexistuje!"

            Return False

        End If

        If Not Fw.Base.Subory.AdresarKontrolaVytvor(zaloha.FullName) Then

            pTextNavrat = $"Nie je možné vytvoriť adresár ""{zaloha.FullName}""!"

            Return False

        End If

        Dim Uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        lVystup = String.Empty

        If Not ImportTXT(afi, pola, di, zaloha, lVystup) Then

            pTextNavrat = $"{pTextNavrat}{lVystup}{vbNewLine}"

            lSpravVytvorenie = False

        Else
            x += 1

        End If

        pTextNavrat = $"{pTextNavrat}{vbNewLine}Počet naimportovaných súborov: {x}."

        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)

        Return lSpravVytvorenie

    End Function

    ''' <summary>
    ''' Reads a text file of fixed-width invoice lines. For each non-empty line it creates or
    ''' updates an invoice through VytvorHlavickuTxtFaktura, recalculates and commits, then sets the
    ''' credit-note flag, numbers, due date and account with AplikacnaLogikaVypnuta set, clears the
    ''' flag, recalculates and commits again. Finally the file is moved into the backup folder; only
    ''' a missing, unreadable or empty file or a failed move yields False.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As IO.FileInfo, ByVal pSuborPol As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim lSpravVytvorenie As Boolean = True

        pTextNavrat = String.Empty

        Dim lSuborZaloha = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborAdresar = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not lSuborAdresar.Exists Then

            pTextNavrat = $"Súbor ""{lSuborAdresar.FullName}"" neexistuje!"

            Return False

        End If

        Dim lText As String

        ' A read error is turned into an empty text so that both cases end in the same message
        ' below.
        Try
            lText = Fw.Base.Subory.FileToStr(lSuborAdresar.FullName)

        Catch ex As Exception

            lText = String.Empty

        End Try

        Dim lRiadkov As Integer

        Dim lPocitadlo As Integer

        lPocitadlo = 0

        If Fw.Base.ExtensionsString.IsEmpty(lText) Then

            pTextNavrat = $"Súbor ""{lSuborAdresar.FullName}"" nie je možné načítať, alebo má nulový obsah!"

            Return False

        End If

        ' The progress total is the number of CR characters; for LF-only text it is the LF count
        ' minus one, e.g. three LF-terminated lines give 2.
        lRiadkov = Fw.Base.Retazce.PocetVyskytov(lText, vbCr)

        If lRiadkov = 0 Then
            lRiadkov = Fw.Base.Retazce.PocetVyskytov(lText, vbLf) - 1

        End If
        Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, "", lRiadkov.ToString, -1, True)

        Dim Uow = New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)

        Dim iOASfaktura As EcoSun.Data.tDokladVE = Nothing
        Dim lCisloFa As Integer = 0
        Dim lReportReady As Integer = 0

        Dim lPostpaid As Boolean = False

        ' Lines are split on LF and only LF is trimmed, so a CRLF line keeps its trailing CR; that
        ' does not touch the fixed positions read later, which need each non-empty line to be at
        ' least 229 characters long or Substring throws.
        For Each lRiadok As String In lText.Split(vbLf)
            lRiadok = lRiadok.Trim(vbLf)
            lPocitadlo += 1

            If lRiadok = "" Then
                Continue For
            End If

            ' The first eight characters must be digits; they are the invoice number used for
            ' lookup, CisloFa and CisloKV.
            lCisloFa = CInt(lRiadok.Substring(0, 8))

            Fw.Win.AplikaciaWin.AktualizujProgress($"{lRiadok.Split(";")(0)}: {lPocitadlo}/{lRiadkov}", "", "", lPocitadlo, )

            iOASfaktura = VytvorHlavickuTxtFaktura(lRiadok, Uow)
            CType(iOASfaktura, EcoSun.Data.tDokladPEVE).Prepocet()

            CType(Uow, Fw.Data.UnitOfWorkSun).CommitChanges()

            ' Celkom is read after the first recalculation and commit, so a negative total from
            ' that pass marks the invoice as Dobropis.
            iOASfaktura.AplikacnaLogikaVypnuta = True

            If iOASfaktura.Celkom < 0 Then
                iOASfaktura.Dobropis = True
            End If

            iOASfaktura.CisloFa = CInt(lRiadok.Substring(0, 8))
            ' CisloKV is the eight digits with 00 in front, e.g. 12345678 gives 0012345678.
            iOASfaktura.CisloKV = "00" & lRiadok.Substring(0, 8)

            iOASfaktura.DatumSplatnosti = Date.ParseExact(lRiadok.Substring(221, 8), "yyyyMMdd", Nothing)

            Dim lu As EcoSun.Data.tUcetAnalytika

            ' Every imported invoice gets the analytic account 31110; if no such account exists
            ' Ucet becomes Nothing.
            lu = Uow.FindObject(Of EcoSun.Data.tUcetAnalytika)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tUcetAnalytika.Ucet)}= ? ", "31110"))

            iOASfaktura.Ucet = lu
            iOASfaktura.AplikacnaLogikaVypnuta = False

            CType(iOASfaktura, EcoSun.Data.tDokladPEVE).Prepocet()

            CType(Uow, Fw.Data.UnitOfWorkSun).CommitChanges()

        Next

        Fw.Win.AplikaciaWin.AktualizujProgress("", "", "", -3)

        ' Any older backup of the same name is deleted first, since MoveTo throws when the target
        ' file already exists.
        Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)

        Try
            lSuborAdresar.MoveTo(lSuborZaloha.FullName)

        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborAdresar.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lSpravVytvorenie = False

        End Try

        Return lSpravVytvorenie

    End Function

    ''' <summary>
    ''' Finds the invoice by the number in the first eight characters or creates it with a new Oid,
    ''' so importing the same line again updates that invoice. The customer is matched by the
    ''' 15-character DIC field as read, then by the ICO field with spaces removed, and created from
    ''' the line only if both fail. Dates are yyyyMMdd at offset 205 for issue and tax date, 213 for
    ''' DatumV and 221 for the due date.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ByVal ria As String, Uow As EcoSun.Data.UnitOfWorkEcoSun) As EcoSun.Data.tDokladVE

        ' Kontrola, ze neexistuje predtym

        Dim vOsobaUzivatel As Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        Dim uzivatel As String = vOsobaUzivatel.LoginMeno

        Dim doklad As EcoSun.Data.tDokladVE = Uow.FindObject(Of EcoSun.Data.tDokladVE)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladVE.CisloFa)}= ? ", CInt(ria.Substring(0, 8))))
        If doklad IsNot Nothing Then
        Else
            doklad = New EcoSun.Data.tDokladVE(Uow)
            doklad.CisloFa = CLng(ria.Substring(0, 8))
            doklad.Oid = Guid.NewGuid

        End If


        ' DIC is compared untrimmed, padding included; a customer created below stores the same 15
        ' characters, so this lookup finds it on the next import.
        Dim org As EcoSun.Data.tOrganizacia = Uow.FindObject(Of EcoSun.Data.tOrganizacia)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tOrganizacia.DIC)}= ? ", ria.Substring(138, 15)))
        If org Is Nothing Then
            org = Uow.FindObject(Of EcoSun.Data.tOrganizacia)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tOrganizacia.ICO)}= ? ", Fw.Base.Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")))

            If org Is Nothing Then

                ' Nie je zadana organizacia, treba ju vytvorit

                org = New EcoSun.Data.tOrganizacia(Uow)

                org.Nazov = ria.Substring(8, 30)

                Dim adre = New EcoSun.Data.tAdresa(Uow)
                adre.Ulica = ria.Substring(38, 30)
                adre.Mesto = ria.Substring(68, 30)
                org.FakturacnaAdresa = adre
                org.Adresy.Add(adre)
                org.DIC = ria.Substring(138, 15)
                org.ICO = Fw.Base.Retazce.ChrTran(ria.Substring(128, 10).Trim, " ", "")
                ' SkratenyNazov gets the raw ten-character ICO field, padding included, unlike ICO
                ' itself.
                org.SkratenyNazov = ria.Substring(128, 10)

                org.EDIFakturacneMiesto = "import TXT"

            End If

        End If

        ' Organizacia is set through a cast to tDokladFenrevelShop; the billing address comes from
        ' the customer, which for a new customer is the address just built.
        CType(doklad, EcoSun.Data.tDokladFenrevelShop).Organizacia = org
        doklad.FakturacnaAdresa = org.FakturacnaAdresa

        doklad.Datum = CDate(Date.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing))
        doklad.DatumDanPln = CDate(Date.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing))
        doklad.DatumSplatnosti = CDate(Date.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing))
        doklad.DatumV = CDate(Date.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing))

        ' Kurz is set only when the document already carries a currency; this method assigns none
        ' itself.
        If doklad.Mena IsNot Nothing Then
            doklad.Kurz = doklad.Mena.DajKurzPreDatum(doklad.DatumDanPln)
            doklad.KurzDph = doklad.Kurz
        Else

        End If

        ' As in VytvorDokladXML, the domestic lookup must hold a selection; the type is reloaded
        ' by Oid in this session with 200-00 as fallback, and no EU type is applied to text
        ' invoices.
        Dim DoklTypOid = CType(BLookUpEditTypDokladu.EditValue, EcoSun.Data.tDokladTyp).Oid

        Dim DoklTyp = Uow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Oid)} = ?", DoklTypOid))
        If DoklTyp Is Nothing Then
            DoklTyp = Uow.FindObject(Of EcoSun.Data.tDokladTyp)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDokladTyp.Kod)} = ?", "200-00"))

        End If

        doklad.Typ = DoklTyp

        doklad.FA = True
        doklad.DL = False


        Return doklad

    End Function

    ''' <summary>
    ''' Builds one item line from fixed offsets: 8 for the 17-character catalogue number, 25 name,
    ''' 55 warehouse, 58 VAT percent, 60 quantity, 74 net price and 86 gross price, and adds it to
    ''' the invoice's Polozky. The line is dropped when the warehouse number is unknown.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(ByVal pRiadok As String, ByVal pOasisHlavicka As EcoSun.Data.tDokladVE)

        Dim uow = DirectCast(pOasisHlavicka, EcoSun.Data.XpoEcoSun).Uow

        Dim lpf As EcoSun.Data.tPolFS
        Dim lKarta As EcoSun.Data.tKarta
        Dim lNaz As String = ""

        lNaz = pRiadok.Substring(8, 17)
        ' Catalogue number 'Z', after trimming, becomes 'MZ'; any other value keeps its padding,
        ' so the card lookup compares all 17 characters.
        If lNaz.Trim = "Z" Then
            lNaz = "MZ"
        End If

        Dim SKL = uow.FindObject(Of EcoSun.Data.tSklad)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tSklad.Cislo)}= ? ", pRiadok.Substring(55, 2)))
        If SKL Is Nothing Then

            Return

        End If

        lpf = New EcoSun.Data.tPolFS(uow)
        lpf.SetDokladFenrevel(pOasisHlavicka)

        lKarta = uow.FindObject(Of EcoSun.Data.tKarta)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKarta.Katalog)}.{NameOf(EcoSun.Data.tKatalog.Cislo)} = ? And ({NameOf(EcoSun.Data.tKarta.Sklad)}.{NameOf(EcoSun.Data.tSklad.Cislo)} = ?)", lNaz, SKL.Cislo))
        If lKarta Is Nothing Then
            ' A missing card is created and committed in its own unit of work by ZalozKartu and
            ' returned as an object of this session.
            lKarta = ZalozKartu(pRiadok, uow, lNaz, SKL)

        Else
        End If

        lpf.Nazov = pRiadok.Substring(25, 30)
        lpf.SkladKarta = lKarta

        ' The HS record is found by 00 plus the warehouse number, e.g. warehouse 01 gives 0001;
        ' when none exists HsFaPol stays unset.
        Dim lHSnum = "00" & SKL.Cislo
        Dim lHS = uow.FindObject(Of EcoSun.Data.tHS)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tHS.Cislo)}= ? ", lHSnum))
        If lHS IsNot Nothing Then
            lpf.HsFaPol = lHS

        End If

        If lKarta IsNot Nothing Then
            lpf.DphSadzba = lpf.SkladKarta.Katalog.DphSadzba
            lpf.MJ = lpf.SkladKarta.Katalog.MJ

        Else
        End If

        Dim lSadzba As EcoSun.Data.tDphSadzba

        ' The rate from the line wins when a tDphSadzba with that percent exists, e.g. '20'
        ' selects the 20 % rate; otherwise the catalogue rate set above stays, and only an item
        ' without a card gets the basic rate of the application data.
        lSadzba = uow.FindObject(Of EcoSun.Data.tDphSadzba)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDphSadzba.Percento)}= ? ", Convert.ToDecimal(Fw.Base.Retazce.ChrTran(pRiadok.Substring(58, 2), ".", ","))))
        If lSadzba IsNot Nothing Then
            lpf.DphSadzba = lSadzba

        Else
            If lKarta Is Nothing Then
                lSadzba = uow.FindObject(Of EcoSun.Data.tDphSadzba)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDphSadzba.Percento)}= ? ", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                lpf.DphSadzba = lSadzba

            End If

        End If

        lpf.Vydaj = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(pRiadok.Substring(60, 11), ".", ","))
        lpf.CenaBezDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(pRiadok.Substring(74, 11), ".", ","))
        lpf.CenaDph = Convert.ToDecimal(Fw.Base.Retazce.ChrTran(pRiadok.Substring(86, 11), ".", ","))

        ' Same return-line rule as the XML import: a negative net price negates the quantity and
        ' makes both prices positive.
        If lpf.CenaBezDph < 0 Then
            lpf.Vydaj = lpf.Vydaj * (-1)
            lpf.CenaBezDph = Math.Abs(lpf.CenaBezDph)
            lpf.CenaDph = Math.Abs(lpf.CenaDph)

        End If

        CType(pOasisHlavicka, EcoSun.Data.tDokladFS).Polozky.Add(lpf)

    End Sub

    ''' <summary>
    ''' Creates a warehouse card for catalogue number iEAN in ContiSklad inside a separate unit of
    ''' work, creating the catalogue entry as well (name from offset 86, basic VAT rate, unit ks)
    ''' when none exists. That work is committed at once, apart from the caller's unit of work, and
    ''' the card is returned by its Oid from Uow so the caller can attach it to objects of its own
    ''' session. GetObjectByOid first brings the warehouse into the separate session, and Finally
    ''' disposes that session even when an exception propagates.
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As EcoSun.Data.UnitOfWorkEcoSun, iEAN As String, ContiSklad As EcoSun.Data.tSklad) As EcoSun.Data.tKarta
        Dim lOID As Guid

        Dim lUow = New EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)

        Try
            Dim lIt As EcoSun.Data.tKatalog
            Dim lKa As EcoSun.Data.tKarta

            lIt = lUow.FindObject(Of EcoSun.Data.tKatalog)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tKatalog.Cislo)} = ? ", iEAN))

            If lIt Is Nothing Then

                lIt = New EcoSun.Data.tKatalog(lUow)

                lIt.Cislo = iEAN
                lIt.Nazov = pRiadok.Substring(86, 45)
                lIt.DphSadzba = lUow.FindObject(Of EcoSun.Data.tDphSadzba)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                lIt.MJ = lUow.FindObject(Of EcoSun.Data.tMJ)(Fw.Data.CriteriaOperatorSun.Parse($"{NameOf(EcoSun.Data.tMJ.Kod)} = ?", "ks"))

            Else
            End If

            lKa = New EcoSun.Data.tKartaSkladova(lUow)
            lKa.Katalog = lIt
            lKa.Typ = EcoSun.Data.eTypKarty.Skladova
            lKa.Sklad = lUow.GetObjectByOid(Of EcoSun.Data.tSklad)(ContiSklad)
            lUow.CommitChanges()
            lOID = lKa.Oid

        Finally
            If lUow IsNot Nothing Then
                lUow.Dispose()
            End If
        End Try

        Return Uow.GetObjectByKey(Of EcoSun.Data.tKarta)(lOID)

    End Function

    ''' <summary>
    ''' Opens a folder dialog starting at the current edit text and writes the chosen path back only
    ''' on OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim dialog = New FolderBrowserDialog With {
            .RootFolder = System.Environment.SpecialFolder.MyComputer,
            .ShowNewFolderButton = True,
            .Description = "Adresár pre import",
            .SelectedPath = BButtonEditAdresar.Text
        }

        Dim lVysledok = dialog.ShowDialog()

        If lVysledok = DialogResult.OK Then

            BButtonEditAdresar.Text = dialog.SelectedPath

        End If

    End Sub

    ''' <summary>
    ''' Runs the XML folder import; on success shows the summary and closes the form, otherwise
    ''' shows the collected errors and keeps the form open so the folder can be changed.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim lVystup As String
        lVystup = String.Empty

        If Not Validator() Then Return

        If ImportSpusti(BButtonEditAdresar.Text, lVystup) Then

            Fw.Win.Info.Oznam({lVystup})

            Close()

        Else
            Fw.Win.Info.Zakaz({lVystup})

        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Close()

    End Sub

    ''' <summary>
    ''' Lets the user pick one .txt file and checks it can be opened by opening and closing a
    ''' stream; only the file name goes into the edit, so the folder edit supplies its location. A
    ''' file that cannot be opened shows a message and leaves the edit unchanged.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim fd = New OpenFileDialog()

        Dim fileToOpen As String
        Dim strRozsirenie As String
        Dim initialDir As String

        If BButtonEditAdresar.Text <> "" Then
            initialDir = BButtonEditAdresar.Text

        Else
            initialDir = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If

        fd.InitialDirectory = initialDir

        strRozsirenie = "TXT súbor (*.txt)|*.txt"
        fd.Filter = strRozsirenie
        fd.FilterIndex = 1
        fd.RestoreDirectory = True
        fd.Multiselect = False

        If fd.ShowDialog() = DialogResult.OK Then

            Dim Subor As IO.FileInfo = Nothing

            Dim pocetSuborov As Integer = fd.FileNames.Length

            If pocetSuborov = 1 Then

                Dim myStream As IO.Stream

                Try
                    myStream = fd.OpenFile()
                Catch
                    myStream = Nothing

                End Try

                If (Not (myStream Is Nothing)) Then

                    fileToOpen = fd.FileName

                    Subor = New System.IO.FileInfo(fileToOpen)

                    BButtonEditSubor.Text = Subor.Name

                    myStream.Close()
                    myStream.Dispose()

                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same selection and open check as the file edit above, writing the chosen name into the
    ''' second file edit.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick

        Dim fd = New OpenFileDialog()

        Dim fileToOpen As String
        Dim strRozsirenie As String
        Dim initialDir As String

        If BButtonEditAdresar.Text <> "" Then
            initialDir = BButtonEditAdresar.Text

        Else
            initialDir = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)

        End If

        fd.InitialDirectory = initialDir

        strRozsirenie = "TXT súbor (*.txt)|*.txt"
        fd.Filter = strRozsirenie
        fd.FilterIndex = 1
        fd.RestoreDirectory = True
        fd.Multiselect = False

        If fd.ShowDialog() = DialogResult.OK Then

            Dim Subor As IO.FileInfo = Nothing

            Dim pocetSuborov As Integer = fd.FileNames.Length

            If pocetSuborov = 1 Then

                Dim myStream As IO.Stream

                Try
                    myStream = fd.OpenFile()
                Catch
                    myStream = Nothing

                End Try

                If (Not (myStream Is Nothing)) Then

                    fileToOpen = fd.FileName

                    Subor = New System.IO.FileInfo(fileToOpen)

                    BButtonEditSuborPol.Text = Subor.Name

                    myStream.Close()
                    myStream.Dispose()

                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub

End Class
End Namespace
