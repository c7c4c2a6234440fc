' Writes each selected invoice document to its own ISDOC-style XML file in a configured directory,
' building the XML text by hand line by line rather than through an XML library. SpustitTXT checks
' the selection and hands it to S3XmlBezHelpera. That method walks the documents, writes the
' parties, lines, tax totals and payment details, and saves each text through StrToFileUTF8. Every
' element value passes through PridajVystupRiadok or its attribute and foreign-currency variants,
' which replace XML-special characters and transliterate some letters. When a shared application
' setting is on and a document is linked to a particular order type, invoice lines are rebuilt
' from grouped product and component items by DajIsDocPolozkyKominov instead of one line per item.
' Option Compare Text makes every string = and <> in this file case-insensitive, including the
' code comparisons on VAT and order types.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel

  ''' <summary>
  ''' Subclass of ExportToXML whose run state is the output directory and the file last written. One
  ''' instance can run SpustitTXT repeatedly, and each run replaces existing files that have the
  ''' same invoice number.
  ''' </summary>
  Public Class ExportToXmlIsDOC
    Inherits ExportToXML

    Private tempUserDirectory As String
    Private lPohodaFS As tDokladFS

    Private poradoveCislo As Integer

    Private pocetKodov As Integer

    ''' <summary>
    ''' After a run, points at the file written for the last exported document. It is reassigned for
    ''' each document, so earlier files are not reachable through it. It stays Nothing if no
    ''' document had a nonzero invoice number.
    ''' </summary>
    Public Subor As IO.FileInfo

    Private llake As Integer

    ''' <summary>
    ''' Target directory for the .isdoc files, taken from the constructor's lDirMRP. File names are
    ''' combined onto it with Path.Combine, so it must exist before writing, or StrToFileUTF8
    ''' catches the failure and reports False.
    ''' </summary>
    Private DirS3 As String
    Private lTpoh As String

    ''' <summary>
    ''' Stores the output directory and the tpoh argument; the application data goes to the
    ''' ExportToXML base constructor.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
      MyBase.New(lAplikaciaData)
      DirS3 = lDirMRP
      lTpoh = tpoh
    End Sub

    ''' <summary>
    ''' Entry point. A Nothing selection shows a message and returns Nothing, which a Boolean
    ''' function turns into False. An empty but non-null selection reaches the loop, writes nothing
    ''' and returns True.
    ''' </summary>
    Public Function SpustitTXT(ByVal oznacene1 As ObneDor.Fw.Data.XPCollectionSun) As Boolean
      If oznacene1 Is Nothing Then
        Info.Oznam("Žiadne doklady do XML pre IsDOC faktúry")
        Return Nothing
      End If

      Return S3XmlBezHelpera(oznacene1)
    End Function


    ''' <summary>
    ''' Builds and saves one file per document in oznacene1, in an order fixed by the XML nesting:
    ''' header and currency, supplier and seller, customer, buyer and delivery, invoice lines, tax
    ''' subtotals, monetary totals, payment. The returned value is the write result of the last
    ''' document that was saved, or True when none were saved.
    ''' </summary>
    Private Function S3XmlBezHelpera(ByVal oznacene1 As XPCollectionSun) As Boolean
      Dim vystup As IO.StringWriter
      Dim lOk As Boolean = True
      Dim i As Integer = 0
      Dim lPolozka As Integer = 0

      ' The selection must be an XPO collection whose Session is a UnitOfWorkEcoSun; any other
      ' session type throws InvalidCastException here. The same unit of work is later passed to
      ' DajIsDocPolozkyKominov to load related items by key.
      Dim UoW = CType(CType(oznacene1, XPBaseCollection).Session, UnitOfWorkEcoSun)

      Dim Nastavenia = UoW.AplikaciaDataEcoSun.Nastavenia
      Dim AppData = UoW.AplikaciaDataEcoSun

      Dim VlastnaOrganizacia As tOrganizacia = Nothing
      VlastnaOrganizacia = Nastavenia.Global.VlastnaOrganizacia
      Dim ob2 As tDokladFS
      Dim l2 As Decimal = 0.0

      Dim SC As New SortingCollection
      SC.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

      Dim totalniDprava As Integer

      For Each riad As tDokladPEVE In oznacene1
        totalniDprava += 1

        ' i numbers the invoice lines in the aggregated branch and restarts at 0 for every
        ' document, so line IDs begin at 1 in each file.
        i = 0

        ' Documents without an invoice number are skipped before any output is built, so they get
        ' no file. The number is also used for the file name, the ID element and the variable
        ' symbol.
        If riad.CisloFa = 0 Then Continue For

        vystup = New IO.StringWriter
        vystup.WriteLine("<Invoice xmlns=""http://isdoc.cz/namespace/invoice"" version=""5.3.1"">")

        PridajVystupRiadok(vystup, "DocumentType", "1")
        PridajVystupRiadok(vystup, "TargetConsolidator", "")
        PridajVystupRiadok(vystup, "ClientOnTargetConsolidator", "")
        PridajVystupRiadok(vystup, "ID", riad.CisloFa.ToString)
        ' The document's Oid, uppercased, serves as the invoice UUID, so re-exporting the same
        ' document yields the same UUID.
        PridajVystupRiadok(vystup, "UUID", riad.Oid.ToString.ToUpper)
        PridajVystupRiadok(vystup, "IssuingSystem", "ObneDor Ecosun")
        ' Dates use the fixed pattern yyyy-MM-dd here and throughout the file.
        PridajVystupRiadok(vystup, "IssueDate", riad.DatumV.ToString("yyyy-MM-dd"))
        PridajVystupRiadok(vystup, "TaxPointDate", riad.DatumDanPln.ToString("yyyy-MM-dd"))
        PridajVystupRiadok(vystup, "VATApplicable", "true")
        PridajVystupRiadok(vystup, "ElectronicPossibilityAgreementReference", "")

        If riad.Typ.TypPohybu.Kod = 215 Then
        End If

        Dim lJeCudziaMena As Boolean = False
        ' The domestic currency code comes from the global settings, trimmed and uppercased, and
        ' falls back to EUR when the setting is missing or blank.
        Dim M0 = If(Nastavenia.Global.DomacaMena?.KodMeny, String.Empty).Trim.ToUpper
        If M0.IsEmpty Then M0 = "EUR"
        Dim M1 = If(riad.Mena?.KodMeny, String.Empty).Trim.ToUpper
        ' The document counts as foreign currency only if its flag is set, it has a currency code,
        ' that code differs from the domestic one and the rate is nonzero. The nonzero check keeps
        ' the 1 / Kurz below from dividing by zero. When this is False, no element written through
        ' PridajVystupRiadokCM appears in the file.
        lJeCudziaMena = riad.CudziaMena AndAlso M1.IsNotEmpty AndAlso M1 <> M0 AndAlso riad.Kurz <> 0

        PridajVystupRiadok(vystup, "LocalCurrencyCode", M0)
        If lJeCudziaMena Then
          PridajVystupRiadok(vystup, "ForeignCurrencyCode", M1)
          ' The stored rate is inverted for CurrRate. Example: Kurz 25 gives 1 / 25 = 0.04,
          ' formatted with six decimals.
          PridajVystupRiadok(vystup, "CurrRate", (1 / riad.Kurz).ToStringInvariant(6, 6))
        Else
          PridajVystupRiadok(vystup, "CurrRate", "1")
        End If
        PridajVystupRiadok(vystup, "RefCurrRate", "1")

        ' dodávatel
        vystup.WriteLine("  <AccountingSupplierParty>")

        ' The supplier block is filled from the document's own organization, cast to XpoEcoSun,
        ' not from the global VlastnaOrganizacia read above.
        Dim thce1 As Boolean = True
        vystup.WriteLine("    <Party>")
        vystup.WriteLine("      <PartyIdentification>")
        ' The party ID is the ICO, or the DIC when the ICO is empty; the customer, buyer and
        ' delivery blocks use the same rule.
        PridajVystupRiadok(vystup, "ID", If(CType(riad, XpoEcoSun).VlastnaOrganizacia.ICO.IsEmpty, CType(riad, XpoEcoSun).VlastnaOrganizacia?.DIC, CType(riad, XpoEcoSun).VlastnaOrganizacia.ICO))
        vystup.WriteLine("      </PartyIdentification>")

        vystup.WriteLine("      <PartyName>")
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Nazov)
        vystup.WriteLine("      </PartyName>")

        vystup.WriteLine("      <PostalAddress>")
        PridajVystupRiadok(vystup, "StreetName", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Ulica)
        PridajVystupRiadok(vystup, "BuildingNumber", "")
        PridajVystupRiadok(vystup, "CityName", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto)
        PridajVystupRiadok(vystup, "PostalZone", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.PSC)
        vystup.WriteLine("        <Country>")
        PridajVystupRiadok(vystup, "IdentificationCode", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Skratka2)
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Stat)
        vystup.WriteLine("        </Country>")
        vystup.WriteLine("      </PostalAddress>")
        vystup.WriteLine("      <PartyTaxScheme>")
        PridajVystupRiadok(vystup, "CompanyID", CType(riad, XpoEcoSun).VlastnaOrganizacia?.ICDPH)
        PridajVystupRiadok(vystup, "TaxScheme", "VAT")
        vystup.WriteLine("      </PartyTaxScheme>")
        vystup.WriteLine("      <RegisterIdentification>")
        PridajVystupRiadok(vystup, "RegisterKeptAt", "")
        PridajVystupRiadok(vystup, "RegisterFileRef", "")
        ' RegisterDate is a fixed literal, and the register office and file fields are blank for
        ' every document.
        PridajVystupRiadok(vystup, "RegisterDate", "2020-01-01")
        vystup.WriteLine("      </RegisterIdentification>")
        vystup.WriteLine("      <Contact>")
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase).HlavnaOsoba?.CeleMenoCisloFunkcia)
        PridajVystupRiadok(vystup, "Telephone", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Telefon?.Cislo)
        PridajVystupRiadok(vystup, "ElectronicMail", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Mail?.Cislo)
        vystup.WriteLine("      </Contact>")
        vystup.WriteLine("    </Party>")
        vystup.WriteLine("  </AccountingSupplierParty>")

        ' nie je uvedene ale vyžaduje sa predávajúci, odberateľ
        vystup.WriteLine("  <SellerSupplierParty>")

        ' The seller block repeats the supplier block field for field from the same organization,
        ' so a change to one has to be copied into the other.
        Dim tthl1 As Boolean = True
        vystup.WriteLine("    <Party>")
        vystup.WriteLine("      <PartyIdentification>")
        PridajVystupRiadok(vystup, "ID", If(CType(riad, XpoEcoSun).VlastnaOrganizacia.ICO.IsEmpty, CType(riad, XpoEcoSun).VlastnaOrganizacia?.DIC, CType(riad, XpoEcoSun).VlastnaOrganizacia.ICO))
        vystup.WriteLine("      </PartyIdentification>")

        vystup.WriteLine("      <PartyName>")
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Nazov)
        vystup.WriteLine("      </PartyName>")

        vystup.WriteLine("      <PostalAddress>")
        PridajVystupRiadok(vystup, "StreetName", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Ulica)
        PridajVystupRiadok(vystup, "BuildingNumber", "")
        PridajVystupRiadok(vystup, "CityName", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto)
        PridajVystupRiadok(vystup, "PostalZone", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.PSC)
        vystup.WriteLine("        <Country>")
        PridajVystupRiadok(vystup, "IdentificationCode", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Skratka2)
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Stat)
        vystup.WriteLine("        </Country>")
        vystup.WriteLine("      </PostalAddress>")
        vystup.WriteLine("      <PartyTaxScheme>")
        PridajVystupRiadok(vystup, "CompanyID", CType(riad, XpoEcoSun).VlastnaOrganizacia?.ICDPH)
        PridajVystupRiadok(vystup, "TaxScheme", "VAT")
        vystup.WriteLine("      </PartyTaxScheme>")
        vystup.WriteLine("      <RegisterIdentification>")
        PridajVystupRiadok(vystup, "RegisterKeptAt", "")
        PridajVystupRiadok(vystup, "RegisterFileRef", "")
        PridajVystupRiadok(vystup, "RegisterDate", "2020-01-01")
        vystup.WriteLine("      </RegisterIdentification>")
        vystup.WriteLine("      <Contact>")
        PridajVystupRiadok(vystup, "Name", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.HlavnaOsoba?.CeleMenoCisloFunkcia)
        PridajVystupRiadok(vystup, "Telephone", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Telefon?.Cislo)
        PridajVystupRiadok(vystup, "ElectronicMail", CType(CType(riad, XpoEcoSun).VlastnaOrganizacia, tOrganizaciaBase)?.Mail?.Cislo)
        vystup.WriteLine("      </Contact>")
        vystup.WriteLine("    </Party>")

        vystup.WriteLine("  </SellerSupplierParty>")

        ' nie je uvedene ale vyžaduje sa odberatel

        '-----------------------------------------
        vystup.WriteLine("  <AccountingCustomerParty>")
        ' The customer comes from the document's Organizacia and always uses its billing address.
        ' Unlike the supplier, no contact or register data is written for it.
        Dim tthf1 As Boolean = True
        vystup.WriteLine("     <Party>")
        vystup.WriteLine("      <PartyIdentification>")

        PridajVystupRiadok(vystup, "ID", If(riad.Organizacia.ICO.IsEmpty, riad.Organizacia?.DIC, riad.Organizacia.ICO))
        vystup.WriteLine("      </PartyIdentification>")

        vystup.WriteLine("      <PartyName>")
        PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.Nazov)
        vystup.WriteLine("      </PartyName>")

        vystup.WriteLine("      <PostalAddress>")
        PridajVystupRiadok(vystup, "StreetName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Ulica)
        PridajVystupRiadok(vystup, "BuildingNumber", "")
        PridajVystupRiadok(vystup, "CityName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto)
        PridajVystupRiadok(vystup, "PostalZone", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.PSC)
        vystup.WriteLine("        <Country>")
        PridajVystupRiadok(vystup, "IdentificationCode", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Skratka2)
        PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Stat)
        vystup.WriteLine("        </Country>")
        vystup.WriteLine("      </PostalAddress>")
        vystup.WriteLine("      <PartyTaxScheme>")
        PridajVystupRiadok(vystup, "CompanyID", riad.Organizacia?.ICDPH)
        PridajVystupRiadok(vystup, "TaxScheme", "VAT")
        vystup.WriteLine("      </PartyTaxScheme>")

        vystup.WriteLine("     </Party>")
        vystup.WriteLine("  </AccountingCustomerParty>")


        ' nie je uvedene ale vyžaduje sa príjemca

        '-----------------------------------------
        vystup.WriteLine("  <BuyerCustomerParty>")
        Dim tthg1 As Boolean = True
        vystup.WriteLine("     <Party>")
        ' With no delivery address, the buyer data is the customer's billing data. With one,
        ' street, city, postal code and country come from the delivery address, and the name comes
        ' from its Prevadzka or, if that is missing, from the organization. ID and tax number stay
        ' the customer's in both cases.
        If riad.AdresaDorucenia Is Nothing Then

          vystup.WriteLine("      <PartyIdentification>")
          PridajVystupRiadok(vystup, "ID", If(riad.Organizacia.ICO.IsEmpty, riad.Organizacia?.DIC, riad.Organizacia.ICO))
          vystup.WriteLine("      </PartyIdentification>")

          vystup.WriteLine("      <PartyName>")
          PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.Nazov)
          vystup.WriteLine("      </PartyName>")

          vystup.WriteLine("      <PostalAddress>")
          PridajVystupRiadok(vystup, "StreetName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Ulica)
          PridajVystupRiadok(vystup, "BuildingNumber", "")
          PridajVystupRiadok(vystup, "CityName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto)
          PridajVystupRiadok(vystup, "PostalZone", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.PSC)
          vystup.WriteLine("        <Country>")
          PridajVystupRiadok(vystup, "IdentificationCode", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Skratka2)
          PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Stat)
          vystup.WriteLine("        </Country>")
          vystup.WriteLine("      </PostalAddress>")
          vystup.WriteLine("      <PartyTaxScheme>")
          PridajVystupRiadok(vystup, "CompanyID", riad.Organizacia?.ICDPH)
          PridajVystupRiadok(vystup, "TaxScheme", "VAT")
          vystup.WriteLine("      </PartyTaxScheme>")
        Else
          vystup.WriteLine("      <PartyIdentification>")
          PridajVystupRiadok(vystup, "ID", If(riad.Organizacia.ICO.IsEmpty, riad.Organizacia?.DIC, riad.Organizacia.ICO))
          vystup.WriteLine("      </PartyIdentification>")

          vystup.WriteLine("      <PartyName>")
          If riad.AdresaDorucenia.Prevadzka Is Nothing Then
            PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.Nazov)
          Else
            PridajVystupRiadok(vystup, "Name", riad.AdresaDorucenia?.Prevadzka?.Nazov)
          End If
          vystup.WriteLine("      </PartyName>")

          vystup.WriteLine("      <PostalAddress>")
          PridajVystupRiadok(vystup, "StreetName", riad.AdresaDorucenia?.Ulica)
          PridajVystupRiadok(vystup, "BuildingNumber", "")
          PridajVystupRiadok(vystup, "CityName", riad.AdresaDorucenia?.Mesto)
          PridajVystupRiadok(vystup, "PostalZone", riad.AdresaDorucenia?.PSC)
          vystup.WriteLine("        <Country>")
          PridajVystupRiadok(vystup, "IdentificationCode", riad.AdresaDorucenia?.Stat?.Skratka2)
          PridajVystupRiadok(vystup, "Name", riad.AdresaDorucenia?.Stat?.Stat)
          vystup.WriteLine("        </Country>")
          vystup.WriteLine("      </PostalAddress>")
          vystup.WriteLine("      <PartyTaxScheme>")
          PridajVystupRiadok(vystup, "CompanyID", riad.Organizacia?.ICDPH)
          PridajVystupRiadok(vystup, "TaxScheme", "VAT")
          vystup.WriteLine("      </PartyTaxScheme>")
        End If

        vystup.WriteLine("     </Party>")
        vystup.WriteLine("  </BuyerCustomerParty>")

        vystup.WriteLine("  <Delivery>")
        Dim tthh1 As Boolean = True
        vystup.WriteLine("     <Party>")
        ' The delivery party follows the same rule as the buyer block: billing address when there
        ' is no delivery address, otherwise the delivery address and its Prevadzka name.
        If riad.AdresaDorucenia Is Nothing Then

          vystup.WriteLine("      <PartyIdentification>")
          PridajVystupRiadok(vystup, "ID", If(riad.Organizacia.ICO.IsEmpty, riad.Organizacia?.DIC, riad.Organizacia.ICO))
          vystup.WriteLine("      </PartyIdentification>")

          vystup.WriteLine("      <PartyName>")
          PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.Nazov)
          vystup.WriteLine("      </PartyName>")

          vystup.WriteLine("      <PostalAddress>")
          PridajVystupRiadok(vystup, "StreetName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Ulica)
          PridajVystupRiadok(vystup, "BuildingNumber", "")
          PridajVystupRiadok(vystup, "CityName", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Mesto)
          PridajVystupRiadok(vystup, "PostalZone", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.PSC)
          vystup.WriteLine("        <Country>")
          PridajVystupRiadok(vystup, "IdentificationCode", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Skratka2)
          PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.FakturacnaAdresa?.Stat?.Stat)
          vystup.WriteLine("        </Country>")
          vystup.WriteLine("      </PostalAddress>")
          vystup.WriteLine("      <PartyTaxScheme>")
          PridajVystupRiadok(vystup, "CompanyID", riad.Organizacia?.ICDPH)
          PridajVystupRiadok(vystup, "TaxScheme", "VAT")
          vystup.WriteLine("      </PartyTaxScheme>")
        Else
          vystup.WriteLine("      <PartyIdentification>")
          PridajVystupRiadok(vystup, "ID", If(riad.Organizacia.ICO.IsEmpty, riad.Organizacia?.DIC, riad.Organizacia.ICO))
          vystup.WriteLine("      </PartyIdentification>")

          vystup.WriteLine("      <PartyName>")
          If riad.AdresaDorucenia.Prevadzka Is Nothing Then
            PridajVystupRiadok(vystup, "Name", CType(riad.Organizacia, tOrganizaciaBase)?.Nazov)
          Else
            PridajVystupRiadok(vystup, "Name", CType(riad.AdresaDorucenia.Prevadzka, tOrganizaciaBase).Nazov)
          End If
          vystup.WriteLine("      </PartyName>")

          vystup.WriteLine("      <PostalAddress>")
          PridajVystupRiadok(vystup, "StreetName", riad.AdresaDorucenia?.Ulica)
          PridajVystupRiadok(vystup, "BuildingNumber", "")
          PridajVystupRiadok(vystup, "CityName", riad.AdresaDorucenia?.Mesto)
          PridajVystupRiadok(vystup, "PostalZone", riad.AdresaDorucenia?.PSC)
          vystup.WriteLine("        <Country>")
          PridajVystupRiadok(vystup, "IdentificationCode", riad.AdresaDorucenia?.Stat?.Skratka2)
          PridajVystupRiadok(vystup, "Name", riad.AdresaDorucenia?.Stat?.Stat)
          vystup.WriteLine("        </Country>")
          vystup.WriteLine("      </PostalAddress>")
          vystup.WriteLine("      <PartyTaxScheme>")
          PridajVystupRiadok(vystup, "CompanyID", riad.Organizacia?.ICDPH)
          PridajVystupRiadok(vystup, "TaxScheme", "VAT")
          vystup.WriteLine("      </PartyTaxScheme>")
        End If
        vystup.WriteLine("     </Party>")
        vystup.WriteLine("  </Delivery>")

        vystup.WriteLine("   <InvoiceLines>")
        Dim tt221Nd As Boolean = True

        ' Aggregated chimney lines are used only when the Quatavia setting is on and the document
        ' qualifies. Otherwise every document item becomes its own invoice line.
        If oAplikaciaData.SpolocneAppData.Quatavia AndAlso JeKominovyDoklad(riad) Then
          ' Each group yields one priced line for its main product followed by zero-amount
          ' component lines; see DajIsDocPolozkyKominov for how groups and amounts are formed.
          For Each lIsDocPolozka As IsDocPolozkaKominov In DajIsDocPolozkyKominov(riad, UoW)
            i += 1
            l2 += lIsDocPolozka.Mnozstvo

            vystup.WriteLine(" <InvoiceLine>")
            ' The line ID here is the running counter i, not an item's row order, because
            ' aggregated lines do not correspond one-to-one to items.
            PridajVystupRiadok(vystup, "ID", i.ToString)

            ' Order and delivery-note references come from the line's source item. For a
            ' main-product line that is its chosen first item, and for a component line the
            ' earliest row of the merged component.
            ZapisReferenciePolozkyPreIsDoc(vystup, lIsDocPolozka.ZdrojovaPolozka)

            ' The unit code is quoted by the caller because PridajVystupRiadokAttribute writes the
            ' attribute value verbatim. Example: MjKod ks produces unitCode="ks".
            PridajVystupRiadokAttribute(vystup, "InvoicedQuantity", lIsDocPolozka.Mnozstvo.ToStringInvariant(3, 3), """" & lIsDocPolozka.MjKod & """")

            PridajVystupRiadokCM(vystup, lJeCudziaMena, "LineExtensionAmountCurr", lIsDocPolozka.CmSpoluBezDph, 4)
            PridajVystupRiadok(vystup, "LineExtensionAmount", lIsDocPolozka.SpoluBezDph.ToStringInvariant(4, 4))
            PridajVystupRiadokCM(vystup, lJeCudziaMena, "LineExtensionAmountTaxInclusiveCurr", lIsDocPolozka.CmSpoluSDph, 4)
            PridajVystupRiadok(vystup, "LineExtensionAmountTaxInclusive", lIsDocPolozka.SpoluSDph.ToStringInvariant(4, 4))
            ' Line tax is derived, not stored: it is the tax-inclusive total minus the
            ' tax-exclusive total. Example: 121 minus 100 gives 21, formatted with four decimals.
            PridajVystupRiadok(vystup, "LineExtensionTaxAmount", (lIsDocPolozka.SpoluSDph - lIsDocPolozka.SpoluBezDph).ToStringInvariant(4, 4))
            PridajVystupRiadok(vystup, "UnitPrice", lIsDocPolozka.CenaBezDph.ToStringInvariant(4, 4))
            PridajVystupRiadok(vystup, "UnitPriceTaxInclusive", lIsDocPolozka.CenaSDph.ToStringInvariant(4, 4))

            vystup.WriteLine("   <ClassifiedTaxCategory>")
            PridajVystupRiadok(vystup, "Percent", lIsDocPolozka.PercentoDphPreIsDoc)
            PridajVystupRiadok(vystup, "VATCalculationMethod", "0")
            PridajVystupRiadok(vystup, "VATApplicable", "true")
            ' The reverse-charge block is written when the line is flagged TuzSamozdanenie or the
            ' document's movement type code is 215. For a main-product line, the flag is set if
            ' any item in its group has it.
            If lIsDocPolozka.TuzSamozdanenie Or riad.Typ.TypPohybu.Kod = 215 Then
              vystup.WriteLine("   <LocalReverseCharge>")
              PridajVystupRiadok(vystup, "LocalReverseChargeCode", lIsDocPolozka.ColnySadzobnikKod)
              PridajVystupRiadokAttribute(vystup, "LocalReverseChargeQuantity", lIsDocPolozka.Mnozstvo.ToStringInvariant(3, 3), """" & lIsDocPolozka.MjKod & """")
              vystup.WriteLine("   </LocalReverseCharge>")
            End If
            vystup.WriteLine("   </ClassifiedTaxCategory>")

            PridajVystupRiadok(vystup, "Note", lIsDocPolozka.Nazov)
            vystup.WriteLine("   <Item>")
            PridajVystupRiadok(vystup, "Description", lIsDocPolozka.Popis)

            vystup.WriteLine("     <CatalogueItemIdentification>")
            PridajVystupRiadok(vystup, "ID", lIsDocPolozka.EAN)
            vystup.WriteLine("     </CatalogueItemIdentification>")
            vystup.WriteLine("     <SellersItemIdentification>")
            PridajVystupRiadok(vystup, "ID", lIsDocPolozka.Cislo)
            vystup.WriteLine("     </SellersItemIdentification>")

            vystup.WriteLine("     <SecondarySellersItemIdentification>")
            PridajVystupRiadok(vystup, "ID", lIsDocPolozka.KatalogoveCislo)
            vystup.WriteLine("     </SecondarySellersItemIdentification>")

            vystup.WriteLine("   </Item>")
            vystup.WriteLine(" </InvoiceLine>")
          Next
        Else

          ' One invoice line per document item, in PoradieRiadku order. The line ID is that row
          ' order itself, so any gaps or repeats in it carry into the file.
          For Each ruc As tPolFS In From pol As tPolFS In riad.Polozky Order By pol.PoradieRiadku

            i += 1
            l2 += ruc.Vydaj

            Dim ttfd1 As Boolean = False
            vystup.WriteLine(" <InvoiceLine>")
            PridajVystupRiadok(vystup, "ID", ruc.PoradieRiadku.ToString)
            ' The order reference is chosen by priority. First comes the linked order item's order
            ' document. Next is the document's external order number, with SalesOrderID and LineID
            ' written as fixed literals. Last is the order of the collecting item ZbernaPolozka.
            ' If none applies, no OrderReference element is written.
            If ruc.PolozkaPF?.DokladODPFV IsNot Nothing Then
              vystup.WriteLine("   <OrderReference>")
              PridajVystupRiadok(vystup, "SalesOrderID", CType(ruc.PolozkaPF, tPolOPF)?.DokladODPFV?.CisloOBJ.ToString)
              PridajVystupRiadok(vystup, "ExternalOrderID", CType(ruc.PolozkaPF, tPolOPF).DokladODPFV.VS_OBJ)
              PridajVystupRiadok(vystup, "IssueDate", CType(ruc.PolozkaPF, tPolOPF).DokladODPFV.Datum.ToString("yyyy-MM-dd"))
              PridajVystupRiadok(vystup, "LineID", CType(ruc.PolozkaPF, tPolOPF).PoradieRiadku.ToString)
              vystup.WriteLine("   </OrderReference>")
            Else

              If ruc.DokladFS.CisloExternejOBJ.IsNotEmpty Then
                vystup.WriteLine("   <OrderReference>")
                PridajVystupRiadok(vystup, "SalesOrderID", "11111")
                PridajVystupRiadok(vystup, "ExternalOrderID", ruc.DokladFS.CisloExternejOBJ)
                PridajVystupRiadok(vystup, "IssueDate", ruc.DokladFS.Datum.ToString("yyyy-MM-dd"))
                PridajVystupRiadok(vystup, "LineID", "1")
                vystup.WriteLine("   </OrderReference>")
              Else

                If Not ruc.ZbernaPolozka Is Nothing Then
                  If CType(ruc.ZbernaPolozka, tPolFS).PolozkaPF IsNot Nothing Then

                    vystup.WriteLine("   <OrderReference>")
                    PridajVystupRiadok(vystup, "SalesOrderID", CType(CType(ruc.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.CisloOBJ.ToString)
                    PridajVystupRiadok(vystup, "ExternalOrderID", CType(CType(ruc.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.VS_OBJ)
                    PridajVystupRiadok(vystup, "IssueDate", CType(CType(ruc.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.Datum.ToString("yyyy-MM-dd"))
                    PridajVystupRiadok(vystup, "LineID", CType(CType(ruc.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).PoradieRiadku.ToString)
                    vystup.WriteLine("   </OrderReference>")
                  End If
                End If
              End If
            End If


            ' A DeliveryNoteReference is added when the item's document is flagged DL, using that
            ' document's number, its tax-point date and the item's row order.
            If ruc.DokladFS.DL Then
              vystup.WriteLine("   <DeliveryNoteReference>")
              PridajVystupRiadok(vystup, "ID", ruc.DokladFS.Cislo.ToString)
              PridajVystupRiadok(vystup, "IssueDate", CType(ruc.DokladFS, tDoklad).DatumDanPln.ToString("yyyy-MM-dd"))
              PridajVystupRiadok(vystup, "LineID", CType(ruc, tPol).PoradieRiadku.ToString)
              vystup.WriteLine("   </DeliveryNoteReference>")
            End If

            PridajVystupRiadokAttribute(vystup, "InvoicedQuantity", CType(ruc, tPol).Vydaj.ToStringInvariant(3, 3), """" & CType(ruc, tPol)?.MjPohybu?.Kod & """")

            PridajVystupRiadokCM(vystup, lJeCudziaMena, "LineExtensionAmountCurr", ruc.CmSpoluBezDPH, 4)
            PridajVystupRiadok(vystup, "LineExtensionAmount", CType(ruc, tPol).SpoluBezDPH.ToStringInvariant(4, 4))
            PridajVystupRiadokCM(vystup, lJeCudziaMena, "LineExtensionAmountTaxInclusiveCurr", ruc.CmSpoluDPH, 4)
            PridajVystupRiadok(vystup, "LineExtensionAmountTaxInclusive", CType(ruc, tPol).SpoluDPH.ToStringInvariant(4, 4))
            PridajVystupRiadok(vystup, "LineExtensionTaxAmount", (CType(ruc, tPol).SpoluDPH - CType(ruc, tPol).SpoluBezDPH).ToStringInvariant(4, 4))
            PridajVystupRiadok(vystup, "UnitPrice", CType(ruc, tPol).CenaBezDph.ToStringInvariant(4, 4))
            PridajVystupRiadok(vystup, "UnitPriceTaxInclusive", CType(ruc, tPol).CenaDph.ToStringInvariant(4, 4))

            vystup.WriteLine("   <ClassifiedTaxCategory>")
            Dim tfa4z1 As Boolean = True

            ' For self-assessed items the percentage comes from the stock card's catalog VAT rate;
            ' otherwise it comes from the item's own rate. A found rate is formatted by
            ' ToStringInvariant(0, 0), while the fallback is the literal 0.00.
            If CType(ruc, tPol).TuzSamozdanenie Then
              PridajVystupRiadok(vystup, "Percent", If(ruc IsNot Nothing, If(ruc.SkladKarta IsNot Nothing, If(ruc.SkladKarta.Katalog IsNot Nothing, ruc.SkladKarta.Katalog.DphSadzba?.Percento.ToStringInvariant(0, 0), "0.00"), "0.00"), "0.00"))
            Else
              PridajVystupRiadok(vystup, "Percent", If((Not ruc Is Nothing), If(CType(ruc, tPol).DphSadzba IsNot Nothing, ruc?.DphSadzba?.Percento.ToStringInvariant(0, 0), "0.00"), "0.00"))
            End If

            PridajVystupRiadok(vystup, "VATCalculationMethod", "0")
            PridajVystupRiadok(vystup, "VATApplicable", "true")

            Dim tfa4z1mj As Boolean = True
            ' The reverse-charge data uses the customs tariff code from the stock card's catalog
            ' and repeats the invoiced quantity and unit.
            If CType(ruc, tPol).TuzSamozdanenie Or riad.Typ.TypPohybu.Kod = 215 Then
              vystup.WriteLine("   <LocalReverseCharge>")
              PridajVystupRiadok(vystup, "LocalReverseChargeCode", If(Not ruc Is Nothing, CType(ruc.SkladKarta?.Katalog?.ColnySadzobnik?.Kod, String), Nothing))
              PridajVystupRiadokAttribute(vystup, "LocalReverseChargeQuantity", CType(ruc, tPol).Vydaj.ToStringInvariant(3, 3), """" & CType(ruc, tPol)?.MjPohybu?.Kod & """")
              vystup.WriteLine("   </LocalReverseCharge>")
            End If

            vystup.WriteLine("   </ClassifiedTaxCategory>")

            PridajVystupRiadok(vystup, "Note", CType(ruc, tPol).Nazov)
            vystup.WriteLine("   <Item>")
            PridajVystupRiadok(vystup, "Description", CType(ruc, tPol).Popis)

            vystup.WriteLine("     <CatalogueItemIdentification>")
            ' The three item identifiers all come from the stock card's catalog: EAN, catalog
            ' number and secondary catalog number.
            PridajVystupRiadok(vystup, "ID", If(Not ruc Is Nothing, CType(ruc, tPol).SkladKarta?.Katalog?.EAN, Nothing))
            vystup.WriteLine("     </CatalogueItemIdentification>")
            vystup.WriteLine("     <SellersItemIdentification>")
            PridajVystupRiadok(vystup, "ID", If(Not ruc Is Nothing, CType(ruc, tPol).SkladKarta?.Katalog?.Cislo, Nothing))
            vystup.WriteLine("     </SellersItemIdentification>")

            vystup.WriteLine("     <SecondarySellersItemIdentification>")
            PridajVystupRiadok(vystup, "ID", If(Not ruc Is Nothing, CType(ruc, tPol).SkladKarta?.Katalog?.KatalogoveCislo, Nothing))
            vystup.WriteLine("     </SecondarySellersItemIdentification>")

            vystup.WriteLine("   </Item>")
            vystup.WriteLine(" </InvoiceLine>")
          Next
        End If

        vystup.WriteLine("   </InvoiceLines>")

        vystup.WriteLine("   <TaxTotal>")
        Dim tt4eaNh1 As Boolean = True
        ' One TaxSubTotal is written for each VAT breakdown row of the document, sorted by rate
        ' percentage in ascending order.
        For Each rked1 As tDph In riad.DphPolozky.Cast(Of tDph).OrderBy(Function(x) x.DphSadzba.Percento)
          vystup.WriteLine("     <TaxSubTotal>")
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxableAmountCurr", rked1.CmZaklad, 2)
          PridajVystupRiadok(vystup, "TaxableAmount", rked1.Zaklad.ToStringInvariant(2, 2), 1)
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxAmountCurr", rked1.CmDph, 2)
          PridajVystupRiadok(vystup, "TaxAmount", rked1.Dph.ToStringInvariant(2, 2), 1)
          ' The tax-inclusive subtotal is base plus VAT. Example: base 100.00 and VAT 20.00 give
          ' 120.00.
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxInclusiveAmountCurr", rked1.CmDph + rked1.CmZaklad, 2)
          PridajVystupRiadok(vystup, "TaxInclusiveAmount", (rked1.Dph + rked1.Zaklad).ToStringInvariant(2, 2))

          ' Already-claimed and difference amounts are always zero. The foreign-currency variants
          ' pass 0 decimals, so they print as a bare zero.
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "AlreadyClaimedTaxableAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "AlreadyClaimedTaxableAmount", CStr(0))
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "AlreadyClaimedTaxAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "AlreadyClaimedTaxAmount", "0")
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "AlreadyClaimedTaxInclusiveAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "AlreadyClaimedTaxInclusiveAmount", CStr(0))

          PridajVystupRiadokCM(vystup, lJeCudziaMena, "DifferenceTaxableAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "DifferenceTaxableAmount", "0")
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "DifferenceTaxAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "DifferenceTaxAmount", "0")
          PridajVystupRiadokCM(vystup, lJeCudziaMena, "DifferenceTaxInclusiveAmountCurr", 0D, 0)
          PridajVystupRiadok(vystup, "DifferenceTaxInclusiveAmount", "0")

          vystup.WriteLine("       <TaxCategory>")
          ' If the row has no rate, 0.00 is written. A zero rate on a row whose DphPlnenie code is
          ' N03 is written as the literal 23. Any other rate is written with two decimals.
          PridajVystupRiadok(vystup, "Percent", If(rked1 Is Nothing, "0.00", If(rked1.DphSadzba Is Nothing, "0.00", If(rked1.DphSadzba.Percento = 0 AndAlso rked1.DphPlnenie.Kod = "N03", "23", CType(rked1.DphSadzba.Percento, Decimal).ToStringInvariant(2, 2)))))
          ' VATApplicable is false when the row has no DphPlnenie or its code is N01, and true
          ' otherwise. The next flag is true only for code N03. Under Option Compare Text, these
          ' code comparisons ignore case.
          PridajVystupRiadok(vystup, "VATApplicable", If(rked1 Is Nothing, "false", If(rked1.DphPlnenie Is Nothing, "false", If(rked1.DphPlnenie.Kod = "N01", "false", "true"))), 1)
          Dim rked1phf As Boolean = True
          PridajVystupRiadok(vystup, "LocalReverseChargeFlag", If(rked1 Is Nothing, "false", If(rked1.DphPlnenie Is Nothing, "false", If(rked1.DphPlnenie.Kod = "N03", "true", "false"))), 1)
          If rked1?.DphPlnenie?.Kod = "N03" Then
          End If
          vystup.WriteLine("       </TaxCategory>")
          vystup.WriteLine("     </TaxSubTotal>")
        Next
        ' The document-level VAT total is taken from the document itself, not summed from the
        ' subtotals written above.
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxAmountCurr", riad.CmDph, 2)
        PridajVystupRiadok(vystup, "TaxAmount", riad.Dph.ToStringInvariant(2, 2))
        vystup.WriteLine("   </TaxTotal>")
        Dim rked1pfd As Boolean = False
        vystup.WriteLine("   <LegalMonetaryTotal>")
        Dim tDS10z1 As Boolean = True
        ' The monetary totals come straight from the document's base and total. The payable amount
        ' equals the total because deposits and rounding are written as zero.
        PridajVystupRiadok(vystup, "TaxExclusiveAmount", riad.Zaklad.ToStringInvariant(2, 2))
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxExclusiveAmountCurr", riad.CmZaklad, 2)
        PridajVystupRiadok(vystup, "TaxInclusiveAmount", riad.Celkom.ToStringInvariant(2, 2))
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "TaxInclusiveAmountCurr", riad.CmCelkom, 2)

        PridajVystupRiadok(vystup, "AlreadyClaimedTaxExclusiveAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "AlreadyClaimedTaxExclusiveAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "AlreadyClaimedTaxInclusiveAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "AlreadyClaimedTaxInclusiveAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "DifferenceTaxExclusiveAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "DifferenceTaxExclusiveAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "DifferenceTaxInclusiveAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "DifferenceTaxInclusiveAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "PayableRoundingAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "PayableRoundingAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "PaidDepositsAmount", "0")
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "PaidDepositsAmountCurr", 0D, 0)
        PridajVystupRiadok(vystup, "PayableAmount", riad.Celkom.ToStringInvariant(2, 2))
        PridajVystupRiadokCM(vystup, lJeCudziaMena, "PayableAmountCurr", riad.CmCelkom, 2)

        vystup.WriteLine("   </LegalMonetaryTotal>")
        vystup.WriteLine("   <PaymentMeans>")
        Dim tDS13z1 As Boolean = True
        vystup.WriteLine("    <Payment>")
        ' PaidAmount uses the foreign-currency total when the document is in foreign currency. The
        ' LegalMonetaryTotal amounts stay in domestic currency and carry separate Curr elements.
        PridajVystupRiadok(vystup, "PaidAmount", (If(lJeCudziaMena, riad.CmCelkom, riad.Celkom)).ToStringInvariant(2, 2))
        PridajVystupRiadok(vystup, "PaymentMeansCode", "42")
        vystup.WriteLine("     <Details>")
        PridajVystupRiadok(vystup, "PaymentDueDate", CType(riad, tDokladFS).DatumSplatnosti.ToString("yyyy-MM-dd"))
        ' Bank details come from the main account of the document's own organization, and the
        ' invoice number is repeated as the variable symbol.
        PridajVystupRiadok(vystup, "ID", CType(riad.VlastnaOrganizacia, tOrganizaciaBase)?.HlavnyUcet.CisloUctu)
        PridajVystupRiadok(vystup, "BankCode", CType(riad.VlastnaOrganizacia, tOrganizaciaBase)?.HlavnyUcet?.BankUstav?.Kod)
        PridajVystupRiadok(vystup, "Name", CType(riad.VlastnaOrganizacia, tOrganizaciaBase)?.HlavnyUcet?.BankUstav?.Nazov)
        PridajVystupRiadok(vystup, "IBAN", CType(riad.VlastnaOrganizacia, tOrganizaciaBase)?.HlavnyUcet?.IBAN)
        PridajVystupRiadok(vystup, "BIC", CType(riad.VlastnaOrganizacia, tOrganizaciaBase)?.HlavnyUcet?.BankUstav?.SWIFT)
        PridajVystupRiadok(vystup, "VariableSymbol", CType(riad, tDokladFS).CisloFa.ToString)
        PridajVystupRiadok(vystup, "ConstantSymbol", riad.KS)
        PridajVystupRiadok(vystup, "SpecificSymbol", riad.SpecifickySymbol)
        vystup.WriteLine("     </Details>")
        vystup.WriteLine("    </Payment>")
        vystup.WriteLine("   </PaymentMeans>")

        vystup.WriteLine("</Invoice>")

        ' The file name is INVOIC_ plus the invoice number with the .isdoc extension. For example,
        ' invoice 1507 gives INVOIC_1507.isdoc in DirS3. A later document with the same number in
        ' the same run replaces that file.
        Dim s1 As String = "INVOIC_" & CType(riad, tDokladFS).CisloFa.ToString & ".isdoc"
        Subor = New System.IO.FileInfo(IO.Path.Combine(DirS3, s1))

        ' lOk takes the result of this write, replacing the value left by the previous document.
        lOk = StrToFileUTF8(vystup.ToString, Subor.FullName)

      Next

      Return lOk

    End Function

    ''' <summary>
    ''' Writes Text to the path Subor as UTF-8, replacing the file unless PridavatNaKoniecSuboru
    ''' asks for appending. Any exception, such as a missing directory or a locked file, is caught
    ''' and reported as False instead of propagating.
    ''' </summary>
    Public Shared Function StrToFileUTF8(ByVal Text As String, ByVal Subor As String, Optional ByVal PridavatNaKoniecSuboru As Boolean = False) As Boolean
      Dim Objekt As New System.IO.FileInfo(Subor)
      Dim vysledok As System.IO.StreamWriter
      Dim Ret As Boolean = True
      Try
        vysledok = New System.IO.StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding("utf-8"))
        vysledok.Write(Text)
        vysledok.Close()

      Catch ex As Exception
        Ret = False
      End Try
      Return Ret
    End Function
    ''' <summary>
    ''' Writes one element line, &lt;tag&gt;value&lt;/tag&gt;, indented by pPocetTAB tab characters.
    ''' The value has XML-special characters replaced by text rather than by entities, and is then
    ''' passed through ZnakyBezDiakritiky.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional pPocetTAB As Integer = 1)
      Dim lHdota As String

      pHodnota.IfEmpty(String.Empty)
      ' The replacements run in this order: & becomes " and ", apostrophes are dropped, > becomes
      ' " gt ", < becomes " lt ", # becomes " xxx ", and double quotes become "-". Example: A&B
      ' <5> becomes "A and B  lt 5 gt ".
      pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")
      lHdota = ZnakyBezDiakritiky(pHodnota)

      ' Tag names are written without any cleaning, so callers must pass valid element names.
      pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{lHdota}</{pTag}>")
    End Sub

    ''' <summary>
    ''' Cleans the value the same way as PridajVystupRiadok and adds a unitCode attribute written
    ''' verbatim, with the caller supplying the quotes. A Nothing unit code at the caller becomes
    ''' unitCode="" because &amp; treats Nothing as an empty string.
    ''' </summary>
    Private Sub PridajVystupRiadokAttribute(ByRef pVystup As IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, ByVal pHodnAttribute As String, Optional pPocetTAB As Integer = 1)
      Dim lHdota As String

      pHodnota.IfEmpty(String.Empty)
      pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")
      lHdota = ZnakyBezDiakritiky(pHodnota)

      pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag} unitCode={pHodnAttribute}>{lHdota}</{pTag}>")
    End Sub

    ''' <summary>
    ''' Writes a foreign-currency amount only when pJeCudziaMena is True, so domestic-currency
    ''' invoices carry no Curr elements at all. pDesatiny is passed as both arguments of
    ''' ToStringInvariant.
    ''' </summary>
    Private Sub PridajVystupRiadokCM(ByRef pVystup As IO.StringWriter, ByVal pJeCudziaMena As Boolean, ByVal pTag As String, ByVal pHodnota As Decimal, ByVal pDesatiny As Integer)
      If Not pJeCudziaMena Then Return
      PridajVystupRiadok(pVystup, pTag, pHodnota.ToStringInvariant(pDesatiny, pDesatiny), 1)
    End Sub

    ''' <summary>
    ''' Replaces selected accented and special letters with plain ones through ChrTran, pairing the
    ''' two literal strings position by position. Both strings hold 17 characters, so every listed
    ''' character has a counterpart at the same index.
    ''' </summary>
    Public Function ZnakyBezDiakritiky(ByVal lPovodneZnaky As String) As String
      Dim lNoveZnaky As String = String.Empty
      lNoveZnaky = lPovodneZnaky

      Dim lZnaky As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
      Dim lNahrad As String = "RUulsESLlesYuoOUs"

      Dim s2 As String
      s2 = ChrTran(lNoveZnaky, lZnaky, lNahrad)
      lNoveZnaky = s2

      Return lNoveZnaky
    End Function

    ''' <summary>
    ''' Returns True as soon as any order linked to the document has type code 400-10-K, compared
    ''' case-insensitively under Option Compare Text. A document with no linked orders gives False.
    ''' </summary>
    Private Function JeKominovyDoklad(doklad As tDokladPEVE) As Boolean

      For Each o As tDokladOPF2FS In doklad.Objednavky
        If o.Objednavka.Typ.Kod = "400-10-K" Then
          Return True
        End If
      Next
      Return False
    End Function

    ''' <summary>
    ''' Items with a stock card are grouped by their main product. Each group yields one priced line
    ''' for the main product and then zero-priced lines for its components. Items without a stock
    ''' card are filtered out first and appear in no line.
    ''' </summary>
    Private Function DajIsDocPolozkyKominov(itemRiadok As tDokladPEVE, uow As UnitOfWorkEcoSun) As List(Of IsDocPolozkaKominov)
      Dim output As New List(Of IsDocPolozkaKominov)
      Dim lZoznam = (From p As tPolFS In itemRiadok.Polozky Where p.SkladKarta IsNot Nothing Select p).ToList
      ' PreFetch loads the stock cards and their component collections for all listed items in one
      ' XPO request, so the per-item access below does not query the database item by item.
      uow.PreFetch(Of tPol)((From p As tPol In lZoznam Select p).ToList, $"{NameOf(tPol.SkladKarta)}.{NameOf(tKarta.Komponenty)}")

      ' Each item is paired with the main product resolved by VratHlavnyVyrobokPreIsDoc and
      ' grouped by that object. Items that resolve to the same main product therefore share one
      ' group.
      Dim lZoznamMapped = (From p As tPolFS In lZoznam
                           Select New With {.p = p, .hlavnyVyrobok = VratHlavnyVyrobokPreIsDoc(p.VyrobokOid, p, uow)}).GroupBy(
                             Function(a) a.hlavnyVyrobok,
                             Function(hlavnyVyrobok, a) New With {hlavnyVyrobok, .Group = a}).ToList

      For Each pol1 In lZoznamMapped
        ' Groups with no main product, or with a main product of zero quantity, produce no lines.
        ' The zero check also keeps the unit-price divisions below from dividing by zero.
        If pol1.hlavnyVyrobok Is Nothing Then Continue For

        Dim mnozstvo = CType(pol1.hlavnyVyrobok, tPolFS).Vydaj
        If mnozstvo = 0 Then Continue For
        ' The source item for references and fallbacks is the first item by row order that has a
        ' linked order document; if there is none, it is simply the first item by row order.
        Dim prveZaKomponent = (From Gr In pol1.Group Select Gr.p).OrderBy(Function(x) x.PoradieRiadku).FirstOrDefault(Function(x) x.PolozkaPF?.DokladODPFV IsNot Nothing)
        If prveZaKomponent Is Nothing Then
          prveZaKomponent = (From Gr In pol1.Group Select Gr.p Order By p.PoradieRiadku).FirstOrDefault
        End If
        ' prvaSamozdanenie is the first self-assessed item of the group and is the first choice
        ' for the customs tariff code.
        Dim prvaSamozdanenie = (From Gr In pol1.Group Select Gr.p).FirstOrDefault(Function(x) CType(x, tPol).TuzSamozdanenie)

        ' The totals sum every item of the group, including the main product when it is a member,
        ' and the unit prices divide those totals by the main product's quantity. Example: totals
        ' of 100, 40 and 60 make 200; with a main quantity of 2, CenaBezDph is 100.
        Dim spoluBezDph = (From p In pol1.Group Select hodnota = CType(p.p, tPol).SpoluBezDPH).Sum
        Dim spoluSDph = (From p In pol1.Group Select CType(p.p, tPol).SpoluDPH).Sum
        Dim cmSpoluBezDph = (From p In pol1.Group Select hodnota = CType(p.p, tPol).CmSpoluBezDPH).Sum
        Dim cmSpoluSDph = (From p In pol1.Group Select CType(p.p, tPol).CmSpoluDPH).Sum

        Dim jeSamozdanenie As Boolean = (From p In pol1.Group Where CType(p.p, tPol).TuzSamozdanenie).Any
        ' Identifiers, description and unit prefer the main product's own data, then the source
        ' item's. The final fallbacks are an empty string, the main product's name, or ks.
        output.Add(New IsDocPolozkaKominov With {
                   .Cislo = If(CType(pol1.hlavnyVyrobok, tPolFS).SkladKarta?.Katalog?.Cislo, If(If(prveZaKomponent Is Nothing, Nothing, prveZaKomponent.SkladKarta?.Katalog?.Cislo), String.Empty)),
                   .Nazov = CType(pol1.hlavnyVyrobok, tPolFS).Nazov,
                   .Popis = If(CType(pol1.hlavnyVyrobok, tPolFS).Popis, If(prveZaKomponent?.Popis, CType(pol1.hlavnyVyrobok, tPolFS).Nazov)),
                   .Mnozstvo = mnozstvo,
                   .CenaBezDph = spoluBezDph / mnozstvo,
                   .CenaSDph = spoluSDph / mnozstvo,
                   .SpoluBezDph = spoluBezDph,
                   .SpoluSDph = spoluSDph,
                   .CmSpoluBezDph = cmSpoluBezDph,
                   .CmSpoluSDph = cmSpoluSDph,
                   .DphSadzba = If(CType(pol1.hlavnyVyrobok, tPolFS).DphSadzba Is Nothing, 0, CType(pol1.hlavnyVyrobok, tPolFS).DphSadzba.Percento),
                   .PercentoDphPreIsDoc = DajPercentoDphPreIsDoc(pol1.hlavnyVyrobok, prveZaKomponent, jeSamozdanenie),
                   .MjKod = If(CType(pol1.hlavnyVyrobok, tPolFS).MjPohybu?.Kod, If(prveZaKomponent?.MjPohybu?.Kod, "ks")),
                   .EAN = If(CType(pol1.hlavnyVyrobok, tPolFS).SkladKarta?.Katalog?.EAN, If(If(prveZaKomponent Is Nothing, Nothing, prveZaKomponent.SkladKarta?.Katalog?.EAN), String.Empty)),
                   .KatalogoveCislo = If(CType(pol1.hlavnyVyrobok, tPolFS).SkladKarta?.Katalog?.KatalogoveCislo, If(If(prveZaKomponent Is Nothing, Nothing, prveZaKomponent.SkladKarta?.Katalog?.KatalogoveCislo), String.Empty)),
                   .TuzSamozdanenie = jeSamozdanenie,
                   .ColnySadzobnikKod = If(If(prvaSamozdanenie Is Nothing, Nothing, prvaSamozdanenie.SkladKarta?.Katalog?.ColnySadzobnik?.Kod), If(If(prveZaKomponent Is Nothing, Nothing, prveZaKomponent.SkladKarta?.Katalog?.ColnySadzobnik?.Kod), String.Empty)),
                   .ZdrojovaPolozka = prveZaKomponent
                   })

        ' Component lines take the group items other than the main product that are not marked
        ' Vyrobok. Items are merged when stock card, name, both prices and VAT rate all match.
        ' Example: two rows of one card at the same prices with quantities 3 and 2 become one line
        ' of quantity 5. Their amounts are zero because the group sums above already include them.
        Dim komponenty = (From rv In pol1.Group
                          Where rv.p.Oid <> pol1.hlavnyVyrobok.Oid AndAlso CType(rv.p, tPolFS).CharakterPolozky <> eCharakterPolozky.Vyrobok
                          Group By rv.p.SkladKarta, rv.p.Nazov, rv.p.CenaBezDph, rv.p.CenaDph, rv.p.DphSadzba Into Group).ToList

        ' Component lines are ordered by the smallest row order in each merged group. Each one
        ' takes its description, unit, VAT rate and references from its earliest row.
        For Each polKom In komponenty.OrderBy(Function(x) x.Group.Min(Function(y) y.p.PoradieRiadku))
          Dim prvaPolozka As tPolFS = polKom.Group.OrderBy(Function(x) x.p.PoradieRiadku).First.p
          output.Add(New IsDocPolozkaKominov With {
                     .Cislo = If(polKom.SkladKarta?.Katalog?.Cislo, String.Empty),
                     .Nazov = polKom.Nazov,
                     .Popis = If(prvaPolozka.Popis, polKom.Nazov),
                     .Mnozstvo = polKom.Group.Sum(Function(x) x.p.Vydaj),
                     .CenaBezDph = 0,
                     .CenaSDph = 0,
                     .SpoluBezDph = 0,
                     .SpoluSDph = 0,
                     .CmSpoluBezDph = 0,
                     .CmSpoluSDph = 0,
                     .DphSadzba = If(prvaPolozka.DphSadzba Is Nothing, 0, prvaPolozka.DphSadzba.Percento),
                     .PercentoDphPreIsDoc = If(prvaPolozka.DphSadzba Is Nothing, "0.00", prvaPolozka.DphSadzba.Percento.ToStringInvariant(0, 0)),
                     .MjKod = If(prvaPolozka.MjPohybu?.Kod, "ks"),
                     .EAN = If(polKom.SkladKarta?.Katalog?.EAN, String.Empty),
                     .KatalogoveCislo = If(polKom.SkladKarta?.Katalog?.KatalogoveCislo, String.Empty),
                     .TuzSamozdanenie = False,
                     .ColnySadzobnikKod = String.Empty,
                     .ZdrojovaPolozka = prvaPolozka
                     })
        Next
      Next

      Return output
    End Function

    ''' <summary>
    ''' Holds one aggregated invoice line. Amounts are in domestic currency, and the Cm fields hold
    ''' the foreign-currency amounts. PercentoDphPreIsDoc is the percentage text ready to write, and
    ''' ZdrojovaPolozka is the item used for order and delivery-note references.
    ''' </summary>
    Private Class IsDocPolozkaKominov
      Public Property Cislo As String
      Public Property Nazov As String
      Public Property Popis As String
      Public Property Mnozstvo As Decimal
      Public Property CenaBezDph As Decimal
      Public Property CenaSDph As Decimal
      Public Property SpoluBezDph As Decimal
      Public Property SpoluSDph As Decimal
      Public Property CmSpoluBezDph As Decimal
      Public Property CmSpoluSDph As Decimal
      Public Property DphSadzba As Decimal
      Public Property PercentoDphPreIsDoc As String
      Public Property MjKod As String
      Public Property EAN As String
      Public Property KatalogoveCislo As String
      Public Property TuzSamozdanenie As Boolean
      Public Property ColnySadzobnikKod As String
      Public Property ZdrojovaPolozka As tPolFS
    End Class

    ''' <summary>
    ''' Writes order and delivery-note references for one source item, using the same priority as
    ''' the per-item branch of S3XmlBezHelpera. A Nothing item writes no references.
    ''' </summary>
    Private Sub ZapisReferenciePolozkyPreIsDoc(ByRef Vystup As IO.StringWriter, lPolFS As tPolFS)
      If lPolFS Is Nothing Then Return
      If CType(lPolFS, tPolFS)?.PolozkaPF?.DokladODPFV IsNot Nothing Then
        Vystup.WriteLine("   <OrderReference>")
        PridajVystupRiadok(Vystup, "SalesOrderID", CType(lPolFS.PolozkaPF, tPolOPF)?.DokladODPFV?.CisloOBJ.ToString)
        PridajVystupRiadok(Vystup, "ExternalOrderID", CType(lPolFS.PolozkaPF, tPolOPF).DokladODPFV.VS_OBJ)
        PridajVystupRiadok(Vystup, "IssueDate", CType(lPolFS.PolozkaPF, tPolOPF).DokladODPFV.Datum.ToString("yyyy-MM-dd"))
        PridajVystupRiadok(Vystup, "LineID", CType(lPolFS.PolozkaPF, tPolOPF).PoradieRiadku.ToString)
        Vystup.WriteLine("   </OrderReference>")
      Else

        If lPolFS.DokladFS.CisloExternejOBJ.IsNotEmpty Then
          Vystup.WriteLine("   <OrderReference>")
          PridajVystupRiadok(Vystup, "SalesOrderID", "11111")
          PridajVystupRiadok(Vystup, "ExternalOrderID", lPolFS.DokladFS.CisloExternejOBJ)
          PridajVystupRiadok(Vystup, "IssueDate", lPolFS.DokladFS.Datum.ToString("yyyy-MM-dd"))
          PridajVystupRiadok(Vystup, "LineID", "1")
          Vystup.WriteLine("   </OrderReference>")
        Else

          If Not lPolFS.ZbernaPolozka Is Nothing Then
            If CType(lPolFS.ZbernaPolozka, tPolFS).PolozkaPF IsNot Nothing Then

              Vystup.WriteLine("   <OrderReference>")
              PridajVystupRiadok(Vystup, "SalesOrderID", CType(CType(lPolFS.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.CisloOBJ.ToString)
              PridajVystupRiadok(Vystup, "ExternalOrderID", CType(CType(lPolFS.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.VS_OBJ)
              PridajVystupRiadok(Vystup, "IssueDate", CType(CType(lPolFS.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).DokladODPFV.Datum.ToString("yyyy-MM-dd"))
              PridajVystupRiadok(Vystup, "LineID", CType(CType(lPolFS.ZbernaPolozka, tPolFS).PolozkaPF, tPolOPF).PoradieRiadku.ToString)
              Vystup.WriteLine("   </OrderReference>")
            End If
          End If
        End If
      End If

      If lPolFS.DokladFS.DL Then
        Vystup.WriteLine("   <DeliveryNoteReference>")
        PridajVystupRiadok(Vystup, "ID", lPolFS.DokladFS.Cislo.ToString)
        PridajVystupRiadok(Vystup, "IssueDate", CType(lPolFS.DokladFS, tDoklad).DatumDanPln.ToString("yyyy-MM-dd"))
        PridajVystupRiadok(Vystup, "LineID", CType(lPolFS, tPol).PoradieRiadku.ToString)
        Vystup.WriteLine("   </DeliveryNoteReference>")
      End If
    End Sub

    ''' <summary>
    ''' Picks the VAT percentage text for an aggregated line. Self-assessed groups use the catalog
    ''' rate of the main product, then that of the source item. Other groups use the item rate of
    ''' the main product, then that of the source item. If nothing is found, the literal 0.00 is
    ''' returned.
    ''' </summary>
    Private Function DajPercentoDphPreIsDoc(ByVal hlavnyVyrobok As tPolFS, ByVal zdrojovaPolozka As tPolFS, ByVal tuzSamozdanenie As Boolean) As String
      If tuzSamozdanenie Then
        If (hlavnyVyrobok)?.SkladKarta?.Katalog?.DphSadzba IsNot Nothing Then Return (hlavnyVyrobok).SkladKarta.Katalog.DphSadzba.Percento.ToStringInvariant(0, 0)
        If (zdrojovaPolozka)?.SkladKarta?.Katalog?.DphSadzba IsNot Nothing Then Return (zdrojovaPolozka).SkladKarta.Katalog.DphSadzba.Percento.ToStringInvariant(0, 0)
        Return "0.00"
      Else
        If (hlavnyVyrobok)?.DphSadzba IsNot Nothing Then Return (hlavnyVyrobok).DphSadzba.Percento.ToStringInvariant(0, 0)
        If (zdrojovaPolozka)?.DphSadzba IsNot Nothing Then Return (zdrojovaPolozka).DphSadzba.Percento.ToStringInvariant(0, 0)
        Return "0.00"
      End If
    End Function

    ''' <summary>
    ''' Resolves the main product for an item. It is the item whose key is vyrobokoid when that key
    ''' differs from the item's own and is not empty; otherwise it is the item itself. The item
    ''' itself is also returned when the key lookup finds nothing.
    ''' </summary>
    Private Function VratHlavnyVyrobokPreIsDoc(vyrobokoid As Guid, p As tPolFS, uow As UnitOfWorkEcoSun) As tPolFS
      Dim hlavnyVyrobok As tPolFS
      If vyrobokoid <> p.Oid AndAlso vyrobokoid <> Guid.Empty Then
        hlavnyVyrobok = uow.GetObjectByKey(Of tPolFS)(vyrobokoid)
      Else
        hlavnyVyrobok = p
      End If

      If hlavnyVyrobok Is Nothing Then Return p


      ' A main product whose Komin member is true is returned as is. Otherwise its SuvisiacaPol
      ' link is followed one step, and the linked item is used only if it exists and is not
      ' deleted. GetMemberValue reads both members by name.
      If CBool(hlavnyVyrobok.GetMemberValue("Komin")) Then Return hlavnyVyrobok

      Dim suvisId As Guid = CType(hlavnyVyrobok.GetMemberValue("SuvisiacaPol"), Guid)
      If suvisId <> Guid.Empty Then
        Dim suvisiacaPol = uow.GetObjectByKey(Of tPolFS)(suvisId)
        If suvisiacaPol IsNot Nothing AndAlso suvisiacaPol.IsDeleted = False Then
          Return suvisiacaPol
        End If
      End If

      Return hlavnyVyrobok
    End Function

  End Class

End Namespace
