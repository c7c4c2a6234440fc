' Imports issued invoices from Oberon XML exports into EcoSun as tDokladVE documents, with one
' document per invoice record. The user picks a folder, a document type, a warehouse and
' optionally a non-stock catalog card. The import button validates the folder, then ImportSpusti
' passes each top-level *.xml file to ImportXML, which deserializes it through LoadOberon into the
' nested OBERON classes. For each invoice, ImportXML skips numbers already imported, finds or
' creates the customer, branch, addresses, contacts and bank account, adds either one line per XML
' item or one summary line per VAT band, and commits. The luow field is shared: InitValues binds
' the lookups to one unit of work, and ImportXML replaces it with a new one for each file, so
' lookup selections are re-read by key. Option Compare Text makes = and <> on strings in this file
' case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Xml.Serialization

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form that hosts the import; the OBERON classes nested at the end of it only describe the XML
''' shape that LoadOberon reads.
''' </summary>
Public Class ImportIneXMLOberon
    Inherits bXtraForm
    ''' <summary>
    ''' Parameterless constructor for the forms designer; it does not call InitValues, so the
    ''' lookups stay unbound and luow stays Nothing until an import creates one.
    ''' </summary>
    Sub New()

        '// Toto vola navrhar formularov a je nutne ho tu mat.
        InitializeComponent()

        '// Pridaj kod inicializacie tu.

    End Sub

    ''' <summary>
    ''' Runtime constructor. It passes the application to the base form, stores the two optional
    ''' arguments, binds the lookups and takes the main form's icon. InitializeComponent must run
    ''' before InitValues because InitValues binds controls that InitializeComponent creates.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        '// Toto vola navrhar formularov a je nutne ho tu mat.
        InitializeComponent()
        lodkial = odkial
        Me.lObjektImportu = objektImportu
        '// Pridaj kod inicializacie tu.
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub

    ''' <summary>
    ''' The lookups in InitValues first own this unit of work; ImportXML then overwrites it with a
    ''' fresh one for every file. Objects selected in the lookups therefore belong to a different
    ''' session than the documents being imported.
    ''' </summary>
    Dim luow As UnitOfWorkEcoSun

    ''' <summary>
    ''' Caller tag handed to the runtime constructor; only that constructor sets it.
    ''' </summary>
    Dim lodkial As String
    ''' <summary>
    ''' Optional object handed to the runtime constructor; it is Nothing when the caller omits it.
    ''' </summary>
    Dim lObjektImportu As XPObjectObneDor


    ''' <summary>
    ''' Creates the lookup unit of work and binds the warehouse, non-stock card and document type
    ''' lookups that ImportXML later reads for its defaults.
    ''' </summary>
    Private Sub InitValues()

        luow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Limits the catalog lookup to entries whose Charakter is NeskladovaPolozka, so only
        ' non-stock catalog items can be chosen as the fallback card.
        Dim kriteriumKarta As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=?", tKatalog.GetPropertyName(Function(p) p.Charakter)), eCharakterKarty.NeskladovaPolozka)


        ' The warehouse lookup displays Cislo and lists Cislo and Nazov. ImportXML later matches
        ' its EditValue against tSklad.Oid.
        SpolFun.BindXpoLookupView(BLookUpEditSklad, tSklad.GetPropertyName(Function(f) f.Cislo), DataSpolFun.GetView(Of tSklad)(luow, Nothing, Nothing), "Typ!", {tSklad.GetPropertyName(Function(f) f.Cislo), tSklad.GetPropertyName(Function(f) f.Nazov)}, , , "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditXpcNeskladovaKarta, tKatalog.GetPropertyName(Function(f) f.Nazov), DataSpolFun.GetView(Of tKatalog)(luow, kriteriumKarta, Nothing), "Karta!", {tKatalog.GetPropertyName(Function(f) f.Nazov), tKatalog.GetPropertyName(Function(f) f.Cislo)}, , , "EditValueObject")


        ' Offers only document types whose movement type has Kod 200. ImportXML reads the chosen
        ' type's Kod rather than the object itself.
        Dim lTypDokladu = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse($"{tDokladTyp.GetPropertyName(Function(f) f.TypPohybu)}.{tTypPohybu.GetPropertyName(Function(f) f.Kod)} = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, tDokladTyp.GetPropertyName(Function(f) f.Kod), lTypDokladu, tDokladTyp.GetPropertyName(Function(f) f.Oid), {tDokladTyp.GetPropertyName(Function(f) f.Kod), tDokladTyp.GetPropertyName(Function(f) f.Nazov)})


    End Sub

    ''' <summary>
    ''' Returns False and moves focus back to the folder box when the path is empty or does not
    ''' exist. This way ImportSpusti is only reached with an existing folder.
    ''' </summary>
    Private Function Validator() As Boolean
        If (BButtonEditAdresar.Text).IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        ElseIf Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs the import for one folder and returns a user message through pTextNavrat. It returns
    ''' False only from the early checks: a missing folder, a Zaloha subfolder that cannot be
    ''' created, or no *.xml files. Otherwise the message carries the number of files for which
    ''' ImportXML returned True.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lChyba As String = String.Empty
        Dim lOK As Boolean = True
        Dim lDirInfo As DirectoryInfo
        pTextNavrat = String.Empty

        lDirInfo = New DirectoryInfo(pAdresar)
        ' Zaloha subfolder under the import folder. It is resolved to a full path before the
        ' existence checks so that the error messages can show it.
        Dim lDirInfoSpracovane = New DirectoryInfo(Path.Combine(lDirInfo.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(lDirInfo.FullName) Then
            pTextNavrat = $"Adresár ""{lDirInfo.FullName}"" neexistuje!"
            Return False
        End If
        ' If the Zaloha subfolder cannot be created or confirmed, the run stops before any file is
        ' read.
        If Not Subory.AdresarKontrolaVytvor(lDirInfoSpracovane.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lDirInfoSpracovane.FullName}""!"
            Return False
        End If


        ' TopDirectoryOnly keeps Zaloha and any other subfolders out of the scan.
        Dim lSubory As FileInfo() = lDirInfo.GetFiles("*.xml", SearchOption.TopDirectoryOnly)

        ' A folder with no matching files ends with a message and False, so the click handler
        ' leaves the form open.
        If lSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lDirInfo.FullName}"" neobsahuje žiadne TXT súbory!"
            Return False
        End If
        Dim luow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lImportovane As Integer
        For Each lSubor As FileInfo In lSubory
            ' Reset for each file so that one file's message does not carry over to the next. Only
            ' files for which ImportXML returns True are counted.
            lChyba = String.Empty

            If ImportXML(lSubor, lDirInfo, lDirInfoSpracovane, lChyba) Then lImportovane += 1
        Next

        ' pTextNavrat is still empty at this point, so the result is a CRLF followed by the count
        ' sentence. For example, with two imported files the Trim below strips the leading CRLF
        ' and leaves "Počet naimportovaných súborov: 2.".
        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lImportovane}."
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())

        Return lOK
    End Function


    ''' <summary>
    ''' Deserializes the whole file into the OBERON object graph. XmlSerializer throws on malformed
    ''' XML or on a value that does not fit a typed property, such as text in an Integer element.
    ''' The Using block closes the file even when Return or an exception leaves it.
    ''' </summary>
    Private Function LoadOberon(ByVal file As FileInfo) As OBERON
        Dim serializer As XmlSerializer = New XmlSerializer(GetType(OBERON))

        Using fileStream As FileStream = file.OpenRead()
            Return CType(serializer.Deserialize(fileStream), OBERON)
        End Using
    End Function

    ''' <summary>
    ''' Imports every invoice record of one deserialized file into a fresh unit of work and commits
    ''' after each invoice, so each invoice is saved on its own. pSubor supplies the data and the
    ''' progress caption; pChyba receives the last skip message.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pChyba As String) As Boolean
        Dim oberonImport As OBERON = LoadOberon(pSubor)

        If oberonImport Is Nothing Then
            pChyba = "Chybný XML formát."
            Return False
        End If
        pChyba = String.Empty

        ' Replaces the shared field. Everything created for this file lives in this session until
        ' the CommitChanges call inside the loop.
        luow = New UnitOfWorkEcoSun(AplikaciaData)


        Dim lExpertImport As tDokladVE
        Dim lPocetSumar As Integer
        Dim lPocetImportuSumar As Integer
        Dim lPocetImportuSk As String
        ' Total for the progress display. The running index below also counts the records that get
        ' skipped as duplicates.
        lPocetSumar = oberonImport.Data.InvoicesIssued.Records.Count
        lPocetImportuSumar = 0
        lPocetImportuSk = ""
        ' Opening progress call with the file name and total. Each invoice then reports its
        ' running index, and the closing call after the loop passes -3.
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetSumar.ToString, -1, True, False)

        For Each invoice In oberonImport.Data.InvoicesIssued.Records
            Dim lOrganizacia As tOrganizacia
            Dim lPobocka As Branch
            lPocetImportuSumar += 1

            ' Slovak plural for the progress text, based on item count: 1 gives "položka", 5 or
            ' more give "položiek", and 0, 2, 3 or 4 give "položky". For example, an invoice with
            ' 3 items shows "…/3 položky nová".
            lPocetImportuSk = If(invoice.Items.ItemList.Count = 1, "položka", If(invoice.Items.ItemList.Count > 4, "položiek", "položky"))

            ' Duplicate check on the invoice number against CisloExternejOBJ of existing
            ' tDokladVE. Every earlier invoice has been committed before the next one is checked,
            ' so a number repeated later in the same file is also found and skipped.
            lExpertImport = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0} = ?", tDokladVE.GetPropertyName(Function(f) f.CisloExternejOBJ)), invoice.Number))
            If lExpertImport IsNot Nothing Then
                ' Only the last duplicate message survives, because each skip overwrites pChyba.
                pChyba = $"Objednávka č. {invoice.Number} už existuje."
                AplikaciaWin.AktualizujProgress($"Oberon {lPocetImportuSumar}/{lPocetSumar}: FV :{invoice.Number}/{invoice.Items.ItemList.Count} {lPocetImportuSk} existuje", String.Empty, String.Empty, lPocetImportuSumar, False, False)
                Continue For
            End If

            AplikaciaWin.AktualizujProgress($"Oberon {lPocetImportuSumar}/{lPocetSumar}: FV :{invoice.Number}/{invoice.Items.ItemList.Count} {lPocetImportuSk} nová", String.Empty, String.Empty, lPocetImportuSumar, False, False)
            Dim lStreet As String = invoice.BusinessPartner.AddressResidence.Street
            Dim lCity As String = invoice.BusinessPartner.AddressResidence.City
            Dim lPostalCode As String = invoice.BusinessPartner.AddressResidence.PostalCode
            Dim lCoutry As String = invoice.BusinessPartner.AddressResidence.Country

            Dim lObchodneMeno As String = invoice.BusinessPartner.Name
            Dim lPartnerAdresa As tAdresa

            lExpertImport = New tDokladVE(luow)
            ' Matches an organization on exact name plus the postal address's street and city. A
            ' customer with the same name at another street yields a new organization.
            lOrganizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? And {1}.{2}= ? And {3}.{4}= ?", tOrganizacia.GetPropertyName(Function(f) f.Nazov), tOrganizacia.GetPropertyName(Function(f) f.PostovaAdresa), tAdresa.GetPropertyName(Function(f) f.Ulica), tOrganizacia.GetPropertyName(Function(f) f.PostovaAdresa), tAdresa.GetPropertyName(Function(f) f.Mesto)), lObchodneMeno, lStreet, lCity))
            Dim lPrevadzka As BusinessPartner = invoice.BusinessPartner
            lPobocka = invoice.BusinessPartner.Branch

            Dim lRegister As Transportation = invoice.Transportation

            ' New customer: the identification numbers are copied from the partner, it is typed as
            ' Odberatel, and one new address serves as both billing and postal address.
            If lOrganizacia Is Nothing Then
                lOrganizacia = New tOrganizacia(luow)
                lOrganizacia.Nazov = lObchodneMeno
                lOrganizacia.ICO = lPrevadzka.IdentificationNumber
                lOrganizacia.DIC = lPrevadzka.IdentificationNumberTax
                lOrganizacia.ICDPH = lPrevadzka.IdentificationNumberVAT
                lOrganizacia.TypPartnera = EnumTypPartnera.Odberatel
                lPartnerAdresa = Nothing
                lPartnerAdresa = New tAdresa(luow)
                lPartnerAdresa.PSC = lPostalCode
                lPartnerAdresa.Ulica = lStreet
                lPartnerAdresa.Mesto = lCity
                ' Country is matched by the full name given in the XML. When Country is missing
                ' the address gets no Stat, and when the name matches no tStat the lookup result
                ' is Nothing as well.
                Dim lPartnerStat As tStat = luow.FindObject(Of tStat)(CriteriaOperator.Parse($"{tStat.GetPropertyName(Function(eS) eS.PlnyNazov)} = ?", lCoutry))
                If lCoutry Is Nothing Then
                    lPartnerAdresa.Stat = Nothing
                Else
                    lPartnerAdresa.Stat = lPartnerStat
                End If
                lOrganizacia.FakturacnaAdresa = lPartnerAdresa
                lOrganizacia.PostovaAdresa = lPartnerAdresa
                lOrganizacia.Adresy.Add(lPartnerAdresa)

                ' Phone numbers are searched among all tKomunikacneCislo records by value. Only a
                ' value not found anywhere is created, attached and set as Telefon; when it
                ' already exists, the new organization gets no Telefon link. The e-mail below
                ' follows the same rule for Mail.
                Dim lKomunikacneCislo As tKomunikacneCislo = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{tKomunikacneCislo.GetPropertyName(Function(k) k.Cislo)} = ?", lPrevadzka.PhoneNumber))
                If lKomunikacneCislo Is Nothing Then
                    lKomunikacneCislo = New tKomunikacneCislo(luow)
                    lKomunikacneCislo.Cislo = lPrevadzka.PhoneNumber
                    lOrganizacia.KomunikacnyZoznam.Add(lKomunikacneCislo)
                    lOrganizacia.Telefon = lKomunikacneCislo
                End If

                Dim lKomunikacneCisloM As tKomunikacneCislo = luow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse($"{tKomunikacneCislo.GetPropertyName(Function(k) k.Cislo)} = ?", lPrevadzka.Email))
                If lKomunikacneCisloM Is Nothing Then
                    lKomunikacneCisloM = New tKomunikacneCislo(luow)
                    lKomunikacneCisloM.Cislo = lPrevadzka.Email
                    lOrganizacia.KomunikacnyZoznam.Add(lKomunikacneCisloM)
                    lOrganizacia.Mail = lKomunikacneCisloM
                End If
            End If

            lExpertImport.Organizacia = lOrganizacia


            lExpertImport.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
            ' A partner branch without a name means goods go to the billing address. Otherwise a
            ' matching branch and address are reused or created.
            If (lPobocka.Name).IsEmpty Then
                lExpertImport.AdresaDorucenia = lOrganizacia.FakturacnaAdresa
            Else

                Dim lPrevadzky As XPQuery(Of tPrevadzka) = New XPQuery(Of tPrevadzka)(luow)
                ' An existing branch is reused only when it belongs to this organization and its
                ' name and billing-address PSC, Ulica and Mesto all equal the XML branch values.
                Dim lPrevadzkyMin As tPrevadzka = (From p As tPrevadzka In lPrevadzky Where p.Organizacia.Oid = lOrganizacia.Oid AndAlso p.Nazov = lPobocka.Name AndAlso p.FakturacnaAdresa.PSC = lPobocka.AddressResidence.PostalCode AndAlso p.FakturacnaAdresa.Ulica = lPobocka.AddressResidence.Street AndAlso p.FakturacnaAdresa.Mesto = lPobocka.AddressResidence.City Select p).FirstOrDefault
                If lPrevadzkyMin Is Nothing Then

                    lPrevadzkyMin = New tPrevadzka(luow)
                    lPrevadzkyMin.Organizacia = lOrganizacia
                    If lPobocka.Name.IsEmpty Then
                        lPrevadzkyMin.IdPrevadzky = If((lOrganizacia.Nazov).Length > 20, (lOrganizacia.Nazov).Substring(0, 20), lOrganizacia.Nazov)
                    Else

                        ' A new branch takes its Nazov from the XML branch name.
                        lPrevadzkyMin.Nazov = lPobocka.Name
                    End If

                    ' The new branch gets its own address copied from the branch's XML address.
                    Dim lPrevadzkyAdresa As tAdresa = New tAdresa(luow)
                    lPrevadzkyAdresa.Ulica = lPobocka.AddressResidence.Street
                    lPrevadzkyAdresa.Mesto = lPobocka.AddressResidence.City
                    lPrevadzkyAdresa.PSC = lPobocka.AddressResidence.PostalCode
                    lPrevadzkyMin.Adresy.Add(lPrevadzkyAdresa)


                    lOrganizacia.Prevadzky.Add(lPrevadzkyMin)
                End If
                Dim lAdresy As XPQuery(Of tAdresa) = New XPQuery(Of tAdresa)(luow)
                ' The delivery address is searched among the organization's addresses with the
                ' same PSC, street and city as the XML branch. If none is found, a new one is
                ' created and attached to the branch.
                Dim lAdresyMin As tAdresa = (From p As tAdresa In lAdresy Where p.Organizacia.Oid = lOrganizacia.Oid AndAlso p.PSC = lPobocka.AddressResidence.PostalCode AndAlso p.Ulica = lPobocka.AddressResidence.Street AndAlso p.Mesto = lPobocka.AddressResidence.City Select p).FirstOrDefault
                If lAdresyMin Is Nothing Then
                    lAdresyMin = New tAdresa(luow)
                    lAdresyMin.Ulica = lPobocka.AddressResidence.Street
                    lAdresyMin.Mesto = lPobocka.AddressResidence.City
                    lAdresyMin.PSC = lPobocka.AddressResidence.PostalCode
                    lPrevadzkyMin.Adresy.Add(lAdresyMin)
                End If


                lExpertImport.AdresaDorucenia = lAdresyMin

            End If


            ' The invoice number stored here is the key that the duplicate check at the top of the
            ' loop searches for.
            lExpertImport.CisloExternejOBJ = invoice.Number
            lExpertImport.ICDPH = lOrganizacia.ICDPH


            ' The partner's Notice becomes the document note, converted to RTF.
            lExpertImport.Poznamka = Retazce.Text2Rtf(lPrevadzka.Notice)

            Dim lTyp As tDokladTyp
            lTyp = Nothing

            ' The selected type belongs to the lookup's unit of work, so it is re-read by Kod
            ' inside luow before assignment. With no selection or no match, the type with Kod
            ' "200-00" is used.
            lTyp = BLookUpEditTypDokladu.EditValue

            Dim lTypDokladu As tDokladTyp = Nothing


            If lTyp IsNot Nothing Then
                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", tDokladTyp.GetPropertyName(Function(e) e.Kod)), lTyp.Kod))
            End If

            If lTypDokladu Is Nothing Then
                lTypDokladu = luow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", tDokladTyp.GetPropertyName(Function(e) e.Kod)), "200-00"))
            End If



            lExpertImport.Typ = lTypDokladu


            Dim lBodKsNazov As tDokladTyp = Nothing

            ' Document and issue dates both come from DateDocument, the tax date from DateVAT and
            ' the delivery date from DateDelivery; the XML keeps all of them as strings.
            lExpertImport.Datum = invoice.DateDocument.ToDate(, True)
            lExpertImport.DatumV = invoice.DateDocument.ToDate(, True)
            lExpertImport.DatumDanPln = invoice.DateVAT.ToDate(, True)

            lExpertImport.DatumDopravy = invoice.DateDelivery.ToDate(, True)


            ' Credit-note marking. Because of Option Compare Text, any letter case of "Dobropis"
            ' matches. CisloPovodnejFA takes the XML NumberDeliveryNote, and each line branch
            ' below repeats this for its lines.
            If invoice.DocumentType = "Dobropis" Then
                lExpertImport.Dobropis = True
                lExpertImport.CisloPovodnejFA = invoice.NumberDeliveryNote
            End If

            ' The currency is always the one with KodMeny "EUR", whatever the XML CurrencyCode
            ' says. The rate is taken for DatumDanPln, so the tax date must be set before this
            ' block.
            lExpertImport.Mena = luow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0} = ?", tMena.GetPropertyName(Function(e) e.KodMeny)), "EUR"))
            If lExpertImport.Mena IsNot Nothing Then
                lExpertImport.Kurz = lExpertImport.Mena.DajKurzPreDatum(lExpertImport.DatumDanPln)
                lExpertImport.KurzDph = lExpertImport.Kurz
                lExpertImport.ZadavatVCudzejMene = True
            End If

            lExpertImport.FA = True
            lExpertImport.DL = True
            lExpertImport.Zdroj = eZdrojOBJD.OberonImport
            ' The bank account is matched by IBAN equal to the XML Bank_Account and created when
            ' missing.
            Dim lBankovyUcet As tBankovyUcet = luow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0} = ?", tBankovyUcet.GetPropertyName(Function(e) e.IBAN)), invoice.BankAccount))
            If lBankovyUcet Is Nothing Then
                lBankovyUcet = New tBankovyUcet(luow)
                lBankovyUcet.IBAN = invoice.BankAccount
            End If

            lExpertImport.BankovyUcet = lBankovyUcet

            lExpertImport.VS = invoice.SymbolVariable
            lExpertImport.KS = invoice.SymbolConstant
            ' The warehouse lookup's EditValue is compared with tSklad.Oid. When nothing matches,
            ' the warehouse numbered "00" is used. lSkladCislo keeps the number that the card
            ' search needs.
            Dim lSklad As tSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", tSklad.GetPropertyName(Function(f) f.Oid)), BLookUpEditSklad.EditValue))
            Dim lSkladCislo As String
            If lSklad Is Nothing Then
                lSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", tSklad.GetPropertyName(Function(f) f.Cislo)), "00"))
                lSkladCislo = "00"
            Else
                lSkladCislo = lSklad.Cislo
            End If


            ' Chooses the stock card that every line of this invoice will use. The first query
            ' looks in warehouse lSkladCislo; if it finds nothing, the selected non-stock catalog
            ' is used, or without a selection the card whose catalog number is "." in that
            ' warehouse.
            Dim lKartaDefault As tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", tKarta.GetPropertyName(Function(f) f.Katalog), tKatalog.GetPropertyName(Function(f) f.Cislo), tKarta.GetPropertyName(Function(f) f.Sklad), tSklad.GetPropertyName(Function(f) f.Cislo)), lSkladCislo))
            If lKartaDefault Is Nothing Then

                If BLookUpEditXpcNeskladovaKarta.EditValue IsNot Nothing Then
                    lKartaDefault = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", tKarta.GetPropertyName(Function(f) f.Katalog)), BLookUpEditXpcNeskladovaKarta.EditValue))
                Else
                    lKartaDefault = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0}.{1} = ?) And ({2}.{3} = ?)", tKarta.GetPropertyName(Function(f) f.Sklad), tSklad.GetPropertyName(Function(f) f.Cislo), tKarta.GetPropertyName(Function(f) f.Katalog), tKatalog.GetPropertyName(Function(f) f.Cislo)), lSkladCislo, "."))
                End If
                ' Without any card, the invoice gets no lines and the loop moves on to the next
                ' record.
                If lKartaDefault Is Nothing Then Continue For
            End If

            Dim line As tPolFS

            ' The checkbox chooses detailed import with one line per XML item. Unchecked, the code
            ' builds up to three summary lines from the VAT totals.
            If CheckEditFajkaKatalog.Checked Then
                For Each itemm In invoice.Items.ItemList
                    line = New tPolFS(luow)

                    ' Links the line to the document before the other fields are filled. All lines
                    ' of the invoice share the same default card.
                    line.SetDokladFenrevel(lExpertImport)
                    line.SkladKarta = lKartaDefault
                    line.Nazov = itemm.Name
                    line.Poznamka = Retazce.Text2Rtf("")

                    ' Both quantity fields take the XML Amount_Unit, and the unit is matched by
                    ' Kod to the XML Unit.
                    line.Vydaj = itemm.AmountUnit
                    line.Vydaj_mj = itemm.AmountUnit
                    line.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", tMJ.GetPropertyName(Function(f) f.Kod)), itemm.Unit))
                    line.CenaBezDph = itemm.PriceWithoutVATUnit
                    line.CenaDph = itemm.PriceWithVATUnit

                    If invoice.DocumentType = "Dobropis" Then
                        lExpertImport.Dobropis = True
                        lExpertImport.CisloPovodnejFA = invoice.NumberDeliveryNote
                        line.CisloPovodnejFA = invoice.NumberDeliveryNote
                    End If
                    ' A negative net unit price flips the sign of the quantity and of every price
                    ' field. For example, quantity 2 at -10.00 net and -12.00 gross becomes
                    ' quantity -2 at 10.00 and 12.00, so prices stay positive and the sign sits on
                    ' the quantity.
                    If line.CenaBezDph < 0 Then line.Vydaj = line.Vydaj * -1 : line.Vydaj_mj = line.Vydaj_mj * -1 : line.CenaDph = line.CenaDph * -1 : line.CenaBezDph = line.CenaBezDph * -1 : line.CmCenaBezDph = line.CmCenaBezDph * -1 : line.CmCenaDph = line.CmCenaDph * -1
                    ' A zero VAT rate leaves DphSadzba unset; any other rate is matched on
                    ' Percento.
                    If itemm.VATRate <> 0 Then line.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.GetPropertyName(Function(e) e.Percento)} =?", itemm.VATRate))

                    ' The account, HS and order are looked up by the codes Ucet_P1, Hs_P1 and
                    ' Czak_P1; a code with no match leaves the field Nothing.
                    line.UcetFaPol = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", tUcetAnalytika.GetPropertyName(Function(f) f.Ucet)), itemm.Ucet_P1))
                    line.HsFaPol = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", tHS.GetPropertyName(Function(f) f.Cislo)), itemm.Hs_P1))
                    line.Zakazka = luow.FindObject(Of tPripad)(CriteriaOperator.Parse(String.Format("{0} = ?", tPripad.GetPropertyName(Function(f) f.Cislo)), itemm.Czak_P1))

                    lExpertImport.Polozky.Add(line)
                Next

            Else

                ' Summary mode adds one line for each non-zero VAT base: zero, lower and upper.
                ' Each line has quantity +1 or -1 by the sign of the base and absolute prices.
                If invoice.DocumentPriceValues.PriceVATBaseZero <> 0 Then
                    line = New tPolFS(luow)
                    line.SetDokladFenrevel(lExpertImport)
                    line.SkladKarta = lKartaDefault
                    line.Nazov = "Položka v nulovej sadzbe"
                    line.Poznamka = Retazce.Text2Rtf("")
                    ' The sign of the base decides the quantity: a base of -80 gives Vydaj -1 and
                    ' CenaBezDph 80.
                    line.Vydaj = If((invoice.DocumentPriceValues.PriceVATBaseZero) > 0, 1, -1)
                    line.Vydaj_mj = line.Vydaj
                    line.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", tMJ.GetPropertyName(Function(f) f.Kod)), "ks"))
                    line.CenaBezDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseZero)
                    line.CenaDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseZero)
                    ' The zero-rate line has equal net and gross prices and uses the rate whose
                    ' Percento equals 0.
                    line.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.GetPropertyName(Function(e) e.Percento)} =?", "0"))

                    If invoice.DocumentType = "Dobropis" Then
                        lExpertImport.Dobropis = True
                        lExpertImport.CisloPovodnejFA = invoice.NumberDeliveryNote
                        line.CisloPovodnejFA = invoice.NumberDeliveryNote
                    End If

                    lExpertImport.Polozky.Add(line)

                End If

                If invoice.DocumentPriceValues.PriceVATBaseLower <> 0 Then
                    line = New tPolFS(luow)
                    line.SetDokladFenrevel(lExpertImport)
                    line.SkladKarta = lKartaDefault
                    ' The rate is formatted with "00", so 10 gives "10%" and 5 gives "05%".
                    line.Nazov = "Položka v zníženej sadzbe " & invoice.DocumentPriceValues.VATRateLower.ToString("00") & "%"
                    line.Poznamka = Retazce.Text2Rtf("")
                    line.Vydaj = If((invoice.DocumentPriceValues.PriceVATBaseLower) > 0, 1, -1)
                    line.Vydaj_mj = line.Vydaj
                    line.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", tMJ.GetPropertyName(Function(f) f.Kod)), "ks"))
                    line.CenaBezDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseLower)
                    ' The gross price adds the absolute VAT to the absolute base. For example,
                    ' base -50 with VAT -10 gives Vydaj -1, CenaBezDph 50 and CenaDph 60.
                    line.CenaDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseLower) + Math.Abs(invoice.DocumentPriceValues.PriceVATLower)
                    If invoice.DocumentType = "Dobropis" Then
                        lExpertImport.Dobropis = True
                        lExpertImport.CisloPovodnejFA = invoice.NumberDeliveryNote
                        line.CisloPovodnejFA = invoice.NumberDeliveryNote
                    End If
                    line.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.GetPropertyName(Function(e) e.Percento)} =?", invoice.DocumentPriceValues.VATRateLower))
                    lExpertImport.Polozky.Add(line)
                End If

                If invoice.DocumentPriceValues.PriceVATBaseUpper <> 0 Then
                    line = New tPolFS(luow)
                    line.SetDokladFenrevel(lExpertImport)
                    line.SkladKarta = lKartaDefault
                    ' The upper-rate line is built like the lower-rate one, from the Upper base,
                    ' VAT and rate.
                    line.Nazov = "Položka v základnej sadzbe " & invoice.DocumentPriceValues.VATRateUpper.ToString("00") & "%"
                    line.Poznamka = Retazce.Text2Rtf("")
                    line.Vydaj = If((invoice.DocumentPriceValues.PriceVATBaseUpper) > 0, 1, -1)
                    line.Vydaj_mj = line.Vydaj
                    line.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", tMJ.GetPropertyName(Function(f) f.Kod)), "ks"))
                    line.CenaBezDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseUpper)
                    line.CenaDph = Math.Abs(invoice.DocumentPriceValues.PriceVATBaseUpper) + Math.Abs(invoice.DocumentPriceValues.PriceVATUpper)

                    If invoice.DocumentType = "Dobropis" Then
                        lExpertImport.Dobropis = True
                        lExpertImport.CisloPovodnejFA = invoice.NumberDeliveryNote
                        line.CisloPovodnejFA = invoice.NumberDeliveryNote
                    End If

                    line.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.GetPropertyName(Function(e) e.Percento)} =?", invoice.DocumentPriceValues.VATRateUpper))
                    lExpertImport.Polozky.Add(line)
                End If


            End If
            ' Commits after each invoice, so earlier invoices stay saved if a later record throws.
            luow.CommitChanges()

        Next


        ' Closing progress call. The method reports True for any file that deserialized, whether
        ' or not any invoice was imported.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return True

    End Function

    ''' <summary>
    ''' The folder dialog opens at the current path and changes the text only when the user confirms
    ''' with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog

        lFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        lFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        lFolderBrowserDialog.ShowNewFolderButton = True
        lFolderBrowserDialog.Description = "Adresár pre import"
        lFolderBrowserDialog.SelectedPath = BButtonEditAdresar.Text

        If (lFolderBrowserDialog.ShowDialog = System.Windows.Forms.DialogResult.OK) Then BButtonEditAdresar.Text = lFolderBrowserDialog.SelectedPath

    End Sub

    ''' <summary>
    ''' Validates the folder, then runs the import. On success it shows the summary and closes the
    ''' form; on failure it shows the message and keeps the form open for another attempt.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonImport.Click
        Dim lText As String = String.Empty

        If Not Validator() Then Exit Sub

        If ImportSpusti(BButtonEditAdresar.Text, lText) Then

            Info.Oznam(lText)
            Me.Close()
        Else
            Info.Zakaz(lText)
        End If
    End Sub


    Private Sub BSimpleButtonZrusit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a TXT file dialog starting in the import folder, or in My Documents when that is
    ''' empty. It then checks that the chosen file can be opened by opening and closing a stream. An
    ''' exception from OpenFile is reported as the file being open elsewhere.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim openFileDialog As OpenFileDialog
        Dim lFilename As String
        Dim lAdresar As String

        openFileDialog = New OpenFileDialog()

        If BButtonEditAdresar.Text <> "" Then
            lAdresar = BButtonEditAdresar.Text
        Else
            lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog.InitialDirectory = lAdresar
        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True
        openFileDialog.Multiselect = False

        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lPocet As Integer
            Dim lFileInfo As FileInfo = Nothing

            ' Multiselect is off, so FileNames holds at most one entry after OK.
            lPocet = openFileDialog.FileNames.Length
            If lPocet = 1 Then
                Dim myStream As Stream
                Try
                    myStream = openFileDialog.OpenFile()
                Catch
                    myStream = Nothing
                End Try

                If (myStream IsNot Nothing) Then
                    lFilename = openFileDialog.FileName
                    lFileInfo = New FileInfo(lFilename)
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same TXT file dialog and open-check as BButtonEditSubor_ButtonClick.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim openFileDialog As OpenFileDialog
        Dim lFilename As String
        Dim lAdresar As String

        openFileDialog = New OpenFileDialog()

        If BButtonEditAdresar.Text <> "" Then
            lAdresar = BButtonEditAdresar.Text
        Else
            lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog.InitialDirectory = lAdresar
        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True
        openFileDialog.Multiselect = False

        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lPocet As Integer
            Dim lFileInfo As FileInfo = Nothing

            lPocet = openFileDialog.FileNames.Length
            If lPocet = 1 Then
                Dim myStream As Stream
                Try
                    myStream = openFileDialog.OpenFile()
                Catch
                    myStream = Nothing
                End Try

                If (myStream IsNot Nothing) Then
                    lFilename = openFileDialog.FileName
                    lFileInfo = New FileInfo(lFilename)
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Root of the deserialized document, bound to the "OBERON" element. ImportXML reads only Data
    ''' from it.
    ''' </summary>
    <XmlRoot("OBERON")>
    Public Class OBERON
        <XmlElement("Header")>
        Public Property Header As Header

        <XmlElement("Data")>
        Public Property Data As Data
    End Class

    ''' <summary>
    ''' Export header. Integer elements must hold whole numbers or deserialization throws; ImportXML
    ''' reads none of these fields.
    ''' </summary>
    Public Class Header
        <XmlElement>
        Public Property DocumentType As Integer

        <XmlElement>
        Public Property DocumentTypeText As String

        <XmlElement>
        Public Property DocumentDateTime As String

        <XmlElement>
        Public Property CompanyName As String

        <XmlElement>
        Public Property User As String

        <XmlElement>
        Public Property OBERONVersion As String

        <XmlElement>
        Public Property OBERONVersionDB As Integer

        <XmlElement>
        Public Property Description As String
    End Class

    Public Class Data
        <XmlElement("InvoicesIssued")>
        Public Property InvoicesIssued As InvoicesIssued
    End Class

    ''' <summary>
    ''' Record elements sit directly under InvoicesIssued with no extra wrapper, because XmlElement
    ''' on a list maps each repeated child to one entry.
    ''' </summary>
    Public Class InvoicesIssued
        <XmlElement("Record")>
        Public Property Records As List(Of InvoiceRecord)
    End Class

    ''' <summary>
    ''' One invoice. Number is an attribute and serves as the duplicate key. Dates stay strings here
    ''' and are converted only when copied to the document.
    ''' </summary>
    Public Class InvoiceRecord
        <XmlAttribute()>
        Public Property IDNum As Integer

        <XmlAttribute()>
        Public Property Number As String

        <XmlElement("Document_Number")>
        Public Property DocumentNumber As String

        <XmlElement("Document_Type")>
        Public Property DocumentType As String

        <XmlElement("Date_Document")>
        Public Property DateDocument As String

        <XmlElement("Date_Delivery")>
        Public Property DateDelivery As String

        <XmlElement("Date_Expiration")>
        Public Property DateExpiration As String

        <XmlElement("Date_VAT")>
        Public Property DateVAT As String

        <XmlElement("Expiration_Term")>
        Public Property ExpirationTerm As Integer

        <XmlElement("Number_DeliveryNote")>
        Public Property NumberDeliveryNote As String

        <XmlElement("Person_Registered")>
        Public Property PersonRegistered As String

        <XmlElement("Subject")>
        Public Property Subject As String

        <XmlElement("VAT_Type")>
        Public Property VATType As String

        <XmlElement("VAT_KV_Section")>
        Public Property VATKVSection As Integer

        <XmlElement("User_Add")>
        Public Property UserAdd As String

        <XmlElement("Document_Text_BeforeItems")>
        Public Property DocumentTextBeforeItems As String

        <XmlElement("Document_Text_AfterItems")>
        Public Property DocumentTextAfterItems As String

        <XmlElement("Payment_Method")>
        Public Property PaymentMethod As String

        <XmlElement("Bank_Account")>
        Public Property BankAccount As String

        <XmlElement("Symbol_Variable")>
        Public Property SymbolVariable As String

        <XmlElement("Symbol_Constant")>
        Public Property SymbolConstant As String

        <XmlElement("Document_PriceValues")>
        Public Property DocumentPriceValues As DocumentPriceValues

        <XmlElement("DocumentTotal")>
        Public Property DocumentTotal As DocumentTotal

        <XmlElement("Company")>
        Public Property Company As Company

        <XmlElement("BusinessPartner")>
        Public Property BusinessPartner As BusinessPartner

        <XmlElement("Transportation")>
        Public Property Transportation As Transportation

        <XmlElement("Transport_Data")>
        Public Property TransportData As TransportData

        <XmlElement("Items")>
        Public Property Items As Items

    End Class

    ''' <summary>
    ''' Per-band totals used in summary mode: base and VAT for the lower and upper rates, plus a
    ''' zero-rate base. A missing element leaves the Decimal at 0, so that band produces no line.
    ''' </summary>
    Public Class DocumentPriceValues
        <XmlElement>
        Public Property CurrencyCode As String

        <XmlElement("VAT_Rate_Lower")>
        Public Property VATRateLower As Decimal

        <XmlElement("VAT_Rate_Upper")>
        Public Property VATRateUpper As Decimal

        <XmlElement("Price_Total")>
        Public Property PriceTotal As Decimal

        <XmlElement("Price_ToPay")>
        Public Property PriceToPay As Decimal

        <XmlElement("Price_Payment_Advance")>
        Public Property PricePaymentAdvance As Decimal

        <XmlElement("Price_VAT_Base_Lower")>
        Public Property PriceVATBaseLower As Decimal

        <XmlElement("Price_VAT_Base_Upper")>
        Public Property PriceVATBaseUpper As Decimal

        <XmlElement("Price_VAT_Lower")>
        Public Property PriceVATLower As Decimal

        <XmlElement("Price_VAT_Upper")>
        Public Property PriceVATUpper As Decimal

        <XmlElement("Price_VAT_Base_Zero")>
        Public Property PriceVATBaseZero As Decimal

        <XmlElement("Price_Rounding")>
        Public Property PriceRounding As Decimal

        <XmlElement("Discount_Percento")>
        Public Property DiscountPercento As Decimal

        <XmlElement("Discount_Value")>
        Public Property DiscountValue As Decimal

        <XmlElement("FC_CurrencyCode")>
        Public Property FCCurrencyCode As String


    End Class

    ''' <summary>
    ''' Totals per currency, each with a list of tax subtotals; ImportXML does not read this
    ''' section.
    ''' </summary>
    Public Class DocumentTotal
        <XmlElement("DocumentCurrencyCode")>
        Public Property DocumentCurrencyCode As String

        <XmlElement("CurrencyTotal")>
        Public Property CurrencyTotals As List(Of CurrencyTotal)
    End Class

    Public Class CurrencyTotal
        <XmlAttribute("CurrencyCode")>
        Public Property CurrencyCode As String

        <XmlElement("Total")>
        Public Property Total As Decimal

        <XmlElement("PaymentAdvance")>
        Public Property PaymentAdvance As Decimal

        <XmlElement("ToPay")>
        Public Property ToPay As Decimal

        <XmlElement("TaxSubtotal")>
        Public Property TaxSubtotals As List(Of TaxSubtotal)
    End Class

    Public Class TaxSubtotal
        <XmlElement("TaxRate")>
        Public Property TaxRate As Decimal

        <XmlElement("TaxableAmount")>
        Public Property TaxableAmount As Decimal

        <XmlElement("TaxAmount")>
        Public Property TaxAmount As Decimal


    End Class

    ''' <summary>
    ''' Supplier block of the export; ImportXML does not read it.
    ''' </summary>
    Public Class Company
        <XmlElement>
        Public Property Name As String

        <XmlElement("Address_Residence")>
        Public Property AddressResidence As AddressResidence


        <XmlElement>
        Public Property IdentificationNumber As String

        <XmlElement("IdentificationNumber_Tax")>
        Public Property IdentificationNumberTax As String

        <XmlElement("IdentificationNumber_VAT")>
        Public Property IdentificationNumberVAT As String

        <XmlElement("BusinessRegister_1")>
        Public Property BusinessRegister1 As String

        <XmlElement("BusinessRegister_2")>
        Public Property BusinessRegister2 As String

        <XmlElement("EMail")>
        Public Property EMail As String

        <XmlElement("PhoneNumber")>
        Public Property PhoneNumber As String

        <XmlElement("Web")>
        Public Property Web As String

        <XmlElement("Branch")>
        Public Property Branch As Branch
    End Class

    ''' <summary>
    ''' Customer block. Name with the street and city of AddressResidence identify the organization;
    ''' Email, PhoneNumber and Notice feed the new organization's contacts and the document note.
    ''' </summary>
    Public Class BusinessPartner
        <XmlAttribute()>
        Public Property IDNum As Integer

        <XmlElement>
        Public Property Name As String

        <XmlElement("Address_Residence")>
        Public Property AddressResidence As AddressResidence


        <XmlElement>
        Public Property IdentificationNumber As String

        <XmlElement("IdentificationNumber_Tax")>
        Public Property IdentificationNumberTax As String

        <XmlElement("IdentificationNumber_VAT")>
        Public Property IdentificationNumberVAT As String

        <XmlElement("Email")>
        Public Property Email As String

        <XmlElement("PhoneNumber")>
        Public Property PhoneNumber As String

        <XmlElement("Notice")>
        Public Property Notice As String

        <XmlElement("Branch")>
        Public Property Branch As Branch
    End Class

    ''' <summary>
    ''' Address shape shared by the partner, company, branch and source-partner blocks.
    ''' </summary>
    Public Class AddressResidence
        <XmlElement>
        Public Property Street As String

        <XmlElement>
        Public Property Region As String

        <XmlElement("PostalCode")>
        Public Property PostalCode As String

        <XmlElement>
        Public Property City As String

        <XmlElement>
        Public Property Country As String

        <XmlElement("CountryCode")>
        Public Property CountryCode As String

        <XmlElement>
        Public Property Notice As String
    End Class

    ''' <summary>
    ''' Branch of a partner. An empty Name means delivery goes to the billing address.
    ''' </summary>
    Public Class Branch
        <XmlElement>
        Public Property Caption As String

        <XmlElement>
        Public Property Name As String

        <XmlElement("Address_Residence")>
        Public Property AddressResidence As AddressResidence

    End Class

    ''' <summary>
    ''' Unloading place and packaging of a shipment; ImportXML reads no field of it.
    ''' </summary>
    Public Class Transportation
        <XmlElement("UnloadingPlace_Name")>
        Public Property UnloadingPlaceName As String

        <XmlElement("UnloadingPlace_Street")>
        Public Property UnloadingPlaceStreet As String

        <XmlElement("UnloadingPlace_City")>
        Public Property UnloadingPlaceCity As String

        <XmlElement("UnloadingPlace_PostCode")>
        Public Property UnloadingPlacePostCode As String

        <XmlElement("Packaging")>
        Public Property Packaging As String
    End Class

    Public Class TransportData
        <XmlElement("TransportData_Flag_Export")>
        Public Property FlagExport As Integer

        <XmlElement("TransportData_Flag_Import")>
        Public Property FlagImport As Integer

        <XmlElement("TransportData_SourceID")>
        Public Property SourceID As Integer

        <XmlElement("TransportData_SourceRecordIDNum")>
        Public Property SourceRecordIDNum As Integer
    End Class

    ''' <summary>
    ''' Items of an invoice. ItemList maps the repeated Item elements; its count drives the progress
    ''' text and, in detailed mode, the number of lines.
    ''' </summary>
    Public Class Items
        <XmlElement("Number_of_items")>
        Public Property NumberOfItems As Integer

        <XmlElement("Item")>
        Public Property ItemList As List(Of Item)
    End Class

    ''' <summary>
    ''' One invoice item. Detailed mode reads Name, Unit, Amount_Unit, the unit prices, VAT_Rate and
    ''' the three code fields Ucet_P1, Hs_P1 and Czak_P1.
    ''' </summary>
    Public Class Item
        <XmlElement>
        Public Property Number As String

        <XmlElement>
        Public Property Name As String

        <XmlElement("IDNum_Stock")>
        Public Property IDNumStock As Integer

        <XmlElement("IDNum_Stock_Card")>
        Public Property IDNumStockCard As Integer

        <XmlElement>
        Public Property Unit As String

        <XmlElement("VAT_Rate")>
        Public Property VATRate As Decimal

        <XmlElement("Price_WithoutVAT")>
        Public Property PriceWithoutVAT As Decimal

        <XmlElement("Price_WithoutVAT_Unit")>
        Public Property PriceWithoutVATUnit As Decimal

        <XmlElement("Price_WithVAT")>
        Public Property PriceWithVAT As Decimal

        <XmlElement("Price_WithVAT_Unit")>
        Public Property PriceWithVATUnit As Decimal

        <XmlElement("Price_WithVAT_WithoutDiscount")>
        Public Property PriceWithVATWithoutDiscount As Decimal

        <XmlElement("Amount_Unit")>
        Public Property AmountUnit As Decimal

        <XmlElement>
        Public Property BarCode As String

        <XmlElement>
        Public Property CustomsTariffCode As String

        <XmlElement>
        Public Property Discount As Decimal

        <XmlElement("FC_CurrencyCode")>
        Public Property FCCurrencyCode As String

        <XmlElement("Ucet_P1")>
        Public Property Ucet_P1 As String

        <XmlElement("Hs_P1")>
        Public Property Hs_P1 As String

        <XmlElement("Czak_P1")>
        Public Property Czak_P1 As String

        <XmlElement("DocumentSource_Type")>
        Public Property DocumentSourceType As Integer

        <XmlElement("DocumentSource_IDNum")>
        Public Property DocumentSourceIDNum As Integer

        <XmlElement("DocumentSource_Number")>
        Public Property DocumentSourceNumber As String

        <XmlElement("DocumentSource_Data")>
        Public Property DocumentSourceData As Integer

        <XmlElement("DocumentSource_BusinessPartner")>
        Public Property DocumentSourceBusinessPartner As DocumentSourceBusinessPartner

    End Class

    ''' <summary>
    ''' Partner of the document an item came from, with its own branch type; ImportXML does not read
    ''' it.
    ''' </summary>
    Public Class DocumentSourceBusinessPartner
        <XmlAttribute()>
        Public Property IDNum As Integer

        <XmlElement>
        Public Property Name As String

        <XmlElement("Address_Residence")>
        Public Property AddressResidence As AddressResidence


        <XmlElement>
        Public Property IdentificationNumber As String

        <XmlElement("IdentificationNumber_Tax")>
        Public Property IdentificationNumberTax As String

        <XmlElement("IdentificationNumber_VAT")>
        Public Property IdentificationNumberVAT As String

        <XmlElement("Email")>
        Public Property Email As String

        <XmlElement("PhoneNumber")>
        Public Property PhoneNumber As String

        <XmlElement("Notice")>
        Public Property Notice As String

        <XmlElement("Branch")>
        Public Property Branch As DocumentSourceBranch
    End Class

    Public Class DocumentSourceBranch
        <XmlElement>
        Public Property Caption As String

        <XmlElement("Address_Residence")>
        Public Property AddressResidence As AddressResidence

    End Class
End Class
End Namespace
