' Converts an issued document FA into a Peppol BIS 3 invoice or credit note object, filling each
' business term from FA, its parties, items, VAT records, payments and attachments. It first
' validates mandatory objects, addresses and dates, then splits the items into billable ones,
' which drive VAT and totals, and informational ones, which only add lines or header text. A sign
' of -1 for credit notes and a foreign-currency flag decide which source amounts are read and how
' they are signed throughout. Totals are cross-checked against the stored document total before
' VAT subtotals, attachments and lines are written and the document is passed to
' KonvertujDoklad_VynechajNepouziteSkupiny. Along the way the Oids of exported items and
' attachments are appended to the shared ParametreExportVolitelnePolia lists.
Option Strict On
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Peppol

Partial Friend NotInheritable Class PeppolExportImport
  Inherits PeppolBase

#Region "EXPORT: 1. Zaradenie vystavenej FA v podniku, základná kontrola dokladu"

#Region "Doklad"

  ''' <summary>
  ''' Builds and returns one PeppolBis3Document from FA. As a side effect it appends the Oids of
  ''' exported items and attachments to ParametreExportVolitelnePolia.ExportovanePolozky and
  ''' ExportovanePrilohy, so any code that reads those lists depends on this call having run first.
  ''' Each validation failure goes to logAThrowEx with a message naming the missing field or group.
  ''' </summary>
  Private Function KonvertujDoklad_Core(FA As tDokladFS) As PeppolBis3Document

    ' The null test has to come first, because every check that follows dereferences FA.
    If FA Is Nothing Then logAThrowEx("Doklad na vytvorenie eFaktúry neexistuje.")

    ' The checks run in dependency order before any output is built: FA.Typ is checked before
    ' FA.Typ.TypPohybu, and each party before its billing address is read.
    OverPeppolPovinnyObjekt(Parametre, "parametre konverzie")
    OverPeppolPovinnyObjekt(FA.Typ, "typ dokladu")
    OverPeppolPovinnyObjekt(FA.Typ.TypPohybu, "pohyb dokladu")
    OverPeppolPovinnyObjekt(FA.VlastnaOrganizacia, "dodávateľ")
    OverPeppolPovinnyObjekt(FA.Organizacia, "odberateľ")
    OverPeppolAdresu(FA.VlastnaOrganizacia.FakturacnaAdresa, "fakturačná adresa dodávateľa")
    OverPeppolAdresu(FA.FakturacnaAdresa, "fakturačná adresa odberateľa")
    ' Date.MinValue is the unset value that this test rejects for the issue date BT-2.
    If FA.DatumV = Date.MinValue Then logAThrowEx("Chýba dátum vystavenia eFaktúry (BT-2).")

    Dim isDobropis = FA.Dobropis

    ' For credit notes, OverPeppolDobropis supplies the document whose DatumV later fills the
    ' billing reference date BT-26. For invoices this stays Nothing and is never read.
    Dim doklad_dobropis = If(isDobropis, OverPeppolDobropis(FA), Nothing)
    ' This sign is applied to the amounts and quantities read from the source. On a credit note, a
    ' line stored as -100.00 is written as 100.00. On an invoice, 100.00 stays 100.00.
    Dim znamienkoSumOriginalu = If(isDobropis, -1D, 1D)
    Dim jePreddavkovaFA = TypeOf FA Is tDokladPDFV

    ' For an advance invoice (tDokladPDFV), the lines come from the source returned by
    ' DajPeppolZdrojPreddavkovejFaktury, not from FA.Polozky. On other documents both source
    ' variables stay Nothing, and every later use of them is guarded by jePreddavkovaFA.
    Dim zdrojovaPreddavkovaFA = If(jePreddavkovaFA, TryCast(FA, tDokladPDFV), Nothing)
    Dim zdrojovaPreddavkovaFAOPF = If(jePreddavkovaFA, DajPeppolZdrojPreddavkovejFaktury(zdrojovaPreddavkovaFA), Nothing)
    Dim polozkyNaExportHlavne = If(jePreddavkovaFA,
      DajPeppolPolozkyPreddavkovejFaktury(zdrojovaPreddavkovaFAOPF),
      FA.Polozky.Cast(Of tPol).ToList)

    If jePreddavkovaFA Then
      ' FA's own items are recorded as exported even though the advance invoice lines are taken
      ' from its source.
      ParametreExportVolitelnePolia.ExportovanePolozky.AddRange(FA.PolozkyBase.Cast(Of tPol).Select(Function(p) p.Oid))
    End If

    ' In header-note mode, only informational items with non-blank text are marked as exported
    ' here. The same list is later passed to DoplnPeppolInformacieZPoloziek.
    If ParametreExportVolitelnePolia.InformacnePolozky = ePeppolExportInformacnychPoloziek.PoznamkaHlavicky Then
      ParametreExportVolitelnePolia.ExportovanePolozky.AddRange(
              polozkyNaExportHlavne.Where(
                Function(p) JePeppolInformacnaPolozka(p) AndAlso
                      Not String.IsNullOrWhiteSpace(DajPeppolTextInformacnejPolozky(p))).Select(Function(p) p.Oid))
    End If

    ' _polozky holds only billable items and drives the VAT context, currency detection, VAT
    ' breakdown, corrections and the BT-106 sum, so informational items never affect totals. At
    ' least one billable item is required, so a document with only informational items is
    ' rejected.
    Dim _polozky = polozkyNaExportHlavne.Where(Function(pol) Not JePeppolInformacnaPolozka(pol)).ToList()
    If _polozky.Count = 0 Then logAThrowEx("Doklad nemá bežný fakturačný riadok potrebný pre eFaktúru (BG-25).")
    ' polozkyNaExport is built from the full list and is what becomes invoice lines. Its order
    ' decides the BT-126 line numbers.
    Dim polozkyNaExport = DajPeppolPolozkyNaExport(polozkyNaExportHlavne)

    Dim sadzbyDph = DajPeppolDphKontext(_polozky)
    ' If any billable item is in a foreign currency, both VAT identifiers BT-31 and BT-48 are left
    ' empty, and their TaxScheme nodes are not created.
    Dim imaMenu = _polozky.Any(AddressOf JeCudzomennaPolozka)
    ' Invoice and credit note share the PeppolBis3Document base, so everything below fills the
    ' same fields. The DirectCast only gives If a common result type.
    Dim peppolDoc As PeppolBis3Document = If(isDobropis, DirectCast(New PeppolBis3CreditNote(Parametre), PeppolBis3Document), New PeppolBis3Invoice(Parametre))

    ' ID faktury
    peppolDoc.P001_BT1_ID = FA.CisloFa.ToString

    ' Dátum vystavenia
    peppolDoc.P002_BT2_IssueDate = DajPeppolFormatovanyDatum(FA.DatumV)

    ' Typ faktúry
    peppolDoc.P003_BT3_InvoiceTypeCode = DajPeppolTypDokladu(FA)

    ' Mena faktúry
    peppolDoc.P004_BT5_DocumentCurrencyCode = If(FA.Mena Is Nothing, PeppolMenaEur, DajPeppolMenuPodlaInputKoduMeny(FA.Mena.KodMeny, False, True).Item3)
    ' A missing Mena falls back to EUR and so counts as domestic. For any other currency, every
    ' amount read below comes from the Cm* fields and BT-6 is set to EUR.
    Dim cudzoMenovaFaktura = peppolDoc.P004_BT5_DocumentCurrencyCode <> PeppolMenaEur
    ' The payment check for advance invoices is skipped when KontrolaZmien is on. In that mode the
    ' prepaid amount is also forced to zero further down.
    If jePreddavkovaFA AndAlso
       Not ParametreExportVolitelnePolia.KontrolaZmien Then
      OverPeppolUhraduPreddavkovejFaktury(zdrojovaPreddavkovaFA, zdrojovaPreddavkovaFAOPF, cudzoMenovaFaktura)
    End If
    ' Mena DPH, iba ak sa líši od meny faktúry
    If cudzoMenovaFaktura Then
      peppolDoc.P005_BT6_TaxCurrencyCode = PeppolMenaEur
    End If

    ' Dátum daňového plnenia = dátum dodania
    peppolDoc.P006_BT7_TaxPointDate = DajPeppolFormatovanyDatum(FA.DatumDanPln)
    ' The tax point date is formatted before this test. It is also reused for the delivery date
    ' BT-72, so this check guards both fields.
    If FA.DatumDanPln = Date.MinValue Then logAThrowEx($"Nie je zadaný dátum daňového plnenia ({FA.CisloFa})")

    ' Referencia objednávateľa
    peppolDoc.P009_BT10_BuyerReference = FA.OrganizaciaNazov

    ' Číslo projektu
    peppolDoc.P010_BT11_ProjectReference = New PeppolBis3Document.PeppolProjectReference
    peppolDoc.P010_BT11_ProjectReference.P010_BT11_ID = String.Empty
    ' The project ID is set empty just above, so IsNotEmpty is false and DocumentTypeCode ends up
    ' empty. The "50" branch only takes effect for a credit note once an ID is assigned.
    peppolDoc.P010_BT11_ProjectReference.DocumentTypeCode =
      If(isDobropis AndAlso peppolDoc.P010_BT11_ProjectReference.P010_BT11_ID.IsNotEmpty, "50", String.Empty)

    ' Číslo zmluvy
    peppolDoc.P011_BT12_ContractDocumentReference.P011_BT12_ID = String.Empty

    ' Referencia objednávky
    peppolDoc.P012_BT13_OrderReference.P012_BT13_ID = FA.CisloExternejOBJ
    ' Joins the numbers of all linked orders that have an Objednavka, in collection order. Orders
    ' O-1 and O-2 give "O-1, O-2"; no usable links give an empty string.
    peppolDoc.P013_BT14_OrderReference.P013_BT14_SalesOrderID = String.Join(", ", FA.Objednavky.Cast(Of tDokladOPF2FS).Where(Function(x) x.Objednavka IsNot Nothing).Select(Function(x) x.Objednavka.CisloOBJ))
    peppolDoc.P014_BT15_ReceiptDocumentReference.P014_BT15_ID = String.Empty

    ' Odkaz na dodací list
    Dim istoVydajka = TryCast(FA, tDokladVE)
    ' BT-16 is filled only when FA is a tDokladVE whose movement kind is VydajkaSkladovehoDokladu
    ' and whose Cislo is non-zero. For any other document TryCast gives Nothing, the
    ' null-conditional comparison yields Nothing, and If treats that as false, so the field is
    ' empty.
    peppolDoc.P015_BT16_DespatchDocumentReference.P015_BT16_ID =
      If(istoVydajka?.Typ?.TypPohybu?.Kod = eTypPohybu.VydajkaSkladovehoDokladu AndAlso
         istoVydajka?.Cislo <> 0, istoVydajka?.Cislo.ToString, String.Empty)
    peppolDoc.P016_BT17_OriginatorDocumentReference.P016_BT17_ID = String.Empty
    peppolDoc.P017_BT18_AdditionalDocumentReference.ID.P017_BT18_ID = String.Empty
    peppolDoc.P017_BT18_AdditionalDocumentReference.ID.P018_BT18_schemeID = String.Empty

    ' Projekt na úrovni dokladu
    peppolDoc.P019_BT19_AccountingCost = String.Empty

    ' Informácie o dátume splatnosti
    peppolDoc.P020_BT20_PaymentTerms.P020_BT20_Note = String.Empty

    ' Informácia k faktúre
    peppolDoc.P021_BG01_PoznamkaKFaktureInfo_XmlIgnore = String.Empty
    peppolDoc.P022_BT21_KodSubjektuPoznamkyInfo_XmlIgnore = String.Empty
    peppolDoc.P023_BT22_Note = DajPeppolPoznamkuDokladu(FA)

    ' Ak sú fakturačné položky informačné, ich popis prenesieme do poznámky hlavičky
    If ParametreExportVolitelnePolia.InformacnePolozky = ePeppolExportInformacnychPoloziek.PoznamkaHlavicky Then
      ' BT-22 is already filled from DajPeppolPoznamkuDokladu when peppolDoc is handed to
      ' DoplnPeppolInformacieZPoloziek.
      DoplnPeppolInformacieZPoloziek(peppolDoc, polozkyNaExportHlavne)
    End If

    peppolDoc.P024_BG02_RiadenieProcesovInfo_XmlIgnore = String.Empty

    peppolDoc.P025_BT23_ProfileID = PeppolProfileID
    peppolDoc.P026_BT24_CustomizationID = PeppolCustomizationID

    ' Referencie na predchádzajúce doklady viazané na aktuálny doklad
    peppolDoc.P027_BG03_BillingReference.First.InvoiceDocumentReference.P027_BG03_totoJeLenInfoZeP027JeLenGroupANevyplnaSa = String.Empty
    ' Only credit notes reference a preceding invoice. Its number is FA.CisloPovodnejFA, trimmed,
    ' and its date comes from the document returned by OverPeppolDobropis. Invoices leave both
    ' fields empty.
    peppolDoc.P027_BG03_BillingReference.First.InvoiceDocumentReference.P028_BT25_ID = If(isDobropis, FA.CisloPovodnejFA.Trim, String.Empty)
    peppolDoc.P027_BG03_BillingReference.First.InvoiceDocumentReference.P029_BT26_IssueDate =
      If(isDobropis, DajPeppolFormatovanyDatum(doklad_dobropis.DatumV), String.Empty)

#Region "1a. Dodávateľ = Ja, oprávnená osoba spoločnosti"

    ' Skupina - informácie o dodávateľovi
    Dim ja = DajPeppolParty(FA.VlastnaOrganizacia)
    ' The endpoint tuple gives the electronic address BT-34 in Item1 and its scheme in Item2.
    Dim dodavatelEndpoint = DajPeppolEndpoint(FA.VlastnaOrganizacia, "dodávateľa (BT-34)")
    peppolDoc.P030_BG04_AccountingSupplierParty.P030_BG04_totoJeLenInfoZeP030JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity.P031_BT27_RegistrationName = ja.Item1  ' Dodávateľ názov
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyName.P032_BT28_Name = String.Empty  ' Dodávateľ obchodný názov
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyIdentification.ID.P033_BT29_ID = String.Empty  ' Identifikátor dodávateľa (napr. IČO, IČDPH alebo variabilné symboly).
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyIdentification.ID.P034_BT29_schemeID = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity.CompanyID.P035_BT30_CompanyID = ja.Item2  ' Registračné číslo dodávateľa
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity.CompanyID.P036_BT30_schemeID = ja.Item3  ' Registračné číslo dodávateľa
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyTaxScheme.P037_BT31_CompanyID = If(imaMenu, String.Empty, ja.Item4)  ' Dodávateľ daňový identifikačný kód
    ' The VAT TaxScheme node is created only when BT-31 has a value, so an empty identifier leaves
    ' the supplier without a tax scheme.
    If peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyTaxScheme.P037_BT31_CompanyID.IsNotEmpty Then
      peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyTaxScheme.TaxScheme = New PeppolTaxScheme With {.ID = PeppolTaxSchemeIDVat}
    End If
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.P038_BT32_totoJeLenInfoZeP038VyzeraBytLenGroupANevyplnaSa = String.Empty
    ' BT-33 comes from global settings, not from FA, so it is the same for every document exported
    ' with these Parametre.
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PartyLegalEntity.P039_BT33_CompanyLegalForm = Parametre.ADE.Nastavenia.Global.ObchodnyRegister
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.EndpointID.P040_BT34_EndpointID = dodavatelEndpoint.Item1
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.EndpointID.P041_BT34_schemeID = dodavatelEndpoint.Item2

    ' BG-5 Dodávateľská adresa
    Dim dodavatelAdresa = FA.VlastnaOrganizacia.FakturacnaAdresa
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P042_BG05_totoJeLenInfoZeP042JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P043_BT35_StreetName = dodavatelAdresa.UlicaPlusCislo
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P044_BT36_AdditionalStreetName = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.AddressLine.P045_BT162_Line = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P046_BT37_CityName = dodavatelAdresa.Mesto
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P047_BT38_PostalZone = dodavatelAdresa.PSC
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.P048_BT39_CountrySubentity = String.Empty
    ' The address was validated by OverPeppolAdresu at the start. The country code written here is
    ' the two-letter Stat.Skratka2.
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.PostalAddress.Country.P049_BT40_IdentificationCode = dodavatelAdresa.Stat.Skratka2

    ' BG-6 Kontaktná osoba dodávateľa
    Dim dodavatelKontakt = DajPeppolPartyContact(FA, FA.VlastnaOrganizacia)
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.Contact.P050_BG06_totoJeLenInfoZeP050JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.Contact.P051_BT41_Name = dodavatelKontakt.Item1
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.Contact.P052_BT42_Telephone = dodavatelKontakt.Item2
    peppolDoc.P030_BG04_AccountingSupplierParty.Party.Contact.P053_BT43_ElectronicMail = dodavatelKontakt.Item3

#End Region

#Region "1b. Odberateľ"

    ' BG-7 Skupina – informácie o odberateľovi
    Dim odberatel = DajPeppolParty(FA.Organizacia)
    Dim odberatelEndpoint = DajPeppolEndpoint(FA.Organizacia, "odberateľa (BT-49)")

    peppolDoc.P054_BG07_AccountingCustomerParty.P054_BG07_totoJeLenInfoZeP054JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyLegalEntity.P055_BT44_RegistrationName = odberatel.Item1  ' Odberateľ názov
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyName.P056_BT45_Name = String.Empty  ' Odberateľ obchodný názov
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyIdentification.ID.P057_BT46_ID = String.Empty  ' Identifikátor odberateľa (napr. ICO, IČDPH alebo variabilné symboly).
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyIdentification.ID.P058_BT46_schemeID = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyLegalEntity.CompanyID.P059_BT47_CompanyID = odberatel.Item2  ' Registračné číslo odberateľa
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyLegalEntity.CompanyID.P060_BT47_schemeID = odberatel.Item3
    ' The buyer's VAT ID comes from FA.ICDPH on the document, not from the party tuple. It is
    ' cleared under the same foreign-currency rule as BT-31.
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyTaxScheme.P061_BT48_CompanyID = If(imaMenu, String.Empty, FA.ICDPH)  ' Odberateľ IČDPH (ak ho má)
    If peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyTaxScheme.P061_BT48_CompanyID.IsNotEmpty Then
      peppolDoc.P054_BG07_AccountingCustomerParty.Party.PartyTaxScheme.TaxScheme = New PeppolTaxScheme With {.ID = PeppolTaxSchemeIDVat}
    End If

    peppolDoc.P054_BG07_AccountingCustomerParty.Party.EndpointID.P062_BT49_EndpointID = odberatelEndpoint.Item1
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.EndpointID.P063_BT49_schemeID = odberatelEndpoint.Item2

    ' BG-8
    Dim odberatelAdresa = FA.FakturacnaAdresa
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P064_BG08_totoJeLenInfoZeP064JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P065_BT50_StreetName = odberatelAdresa.UlicaPlusCislo
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P066_BT51_AdditionalStreetName = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.AddressLine.P067_BT163_Line = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P068_BT52_CityName = odberatelAdresa.Mesto
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P069_BT53_PostalZone = odberatelAdresa.PSC
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.P070_BT54_CountrySubentity = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.P064_BG08_PostalAddress.Country.P071_BT55_IdentificationCode = odberatelAdresa.Stat.Skratka2

    ' BG-9
    Dim odberatelKontakt = DajPeppolPartyContact(FA, FA.Organizacia)
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.Contact.P072_BG09_totoJeLenInfoZeP072JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.Contact.P073_BT56_Name = odberatelKontakt.Item1
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.Contact.P074_BT57_Telephone = odberatelKontakt.Item2
    peppolDoc.P054_BG07_AccountingCustomerParty.Party.Contact.P075_BT58_ElectronicMail = odberatelKontakt.Item3

#End Region

#Region "Príjemca platby"

    ' BG-10 Príjemca platby - iba ak sa líši od dodávateľa.
    peppolDoc.P076_BG10_PayeeParty.P076_BG10_totoJeLenInfoZeP076JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak je príjemca platby iná organizácia
    ' In this conversion the payee and tax representative groups are always cleared, whatever FA
    ' contains.
    peppolDoc.P076_BG10_PayeeParty.PartyName.P077_BT59_Name = String.Empty ' Príjemca platby názov
    peppolDoc.P076_BG10_PayeeParty.PartyIdentification.ID.P078_BT60_ID = String.Empty ' Príjemca platby ID
    peppolDoc.P076_BG10_PayeeParty.PartyIdentification.ID.P079_BT60_schemeID = String.Empty ' Príjemca platby kód schémy
    peppolDoc.P076_BG10_PayeeParty.PartyLegalEntity.CompanyID.P080_BT61_CompanyID = String.Empty ' Príjemca registračné číslo
    peppolDoc.P076_BG10_PayeeParty.PartyLegalEntity.CompanyID.P081_BT61_schemeID = String.Empty ' Príjemca registračné číslo kód schémy

#End Region

#Region "Daňový zástupca"

    peppolDoc.P082_BG11_TaxRepresentativeParty.P082_BG11_totoJeLenInfoZeP082JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak existuje daňový zástupca
    peppolDoc.P082_BG11_TaxRepresentativeParty.PartyName.P083_BT62_Name = String.Empty ' Daňový zástupca názov
    peppolDoc.P082_BG11_TaxRepresentativeParty.PartyTaxScheme.P084_BT63_CompanyID = String.Empty ' IČ DPH
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P085_BG12_totoJeLenInfoZeP085JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak existuje daňový zástupca
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P086_BT64_StreetName = String.Empty ' Daňový zástupca ulica
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P087_BT65_AdditionalStreetName = String.Empty ' Daňový zástupca ulica riadok 2
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.AddressLine.P088_BT164_Line = String.Empty ' Daňový zástupca ulica riadok 3
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P089_BT66_CityName = String.Empty ' Daňový zástupca mesto
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P090_BT67_PostalZone = String.Empty ' Daňový zástupca PSČ
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.P091_BT68_CountrySubentity = String.Empty ' Daňový zástupca krajina
    peppolDoc.P082_BG11_TaxRepresentativeParty.PostalAddress.Country.P092_BT69_IdentificationCode = String.Empty ' Daňový zástupca ISO kód krajiny

#End Region

#Region "Informácia o doručení"

    peppolDoc.P093_BG13_Delivery.P093_BG13_totoJeLenInfoZeP093JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak má FA podskupinu 'Informácie o realizácií'
    peppolDoc.P093_BG13_Delivery.DeliveryParty.PartyName.P094_BT70_Name = String.Empty ' Názov subjektu dodania
    peppolDoc.P093_BG13_Delivery.DeliveryLocation.ID.P095_BT71_ID = String.Empty ' ID miesta dodania
    peppolDoc.P093_BG13_Delivery.DeliveryLocation.ID.P096_BT71_schemeID = String.Empty ' ID miesta dodania
    ' The actual delivery date BT-72 repeats the tax point date BT-7.
    peppolDoc.P093_BG13_Delivery.P097_BT72_ActualDeliveryDate = DajPeppolFormatovanyDatum(FA.DatumDanPln)  ' Dátum dodania

    peppolDoc.P098_BG14_InvoicePeriod.P098_BG14_totoJeLenInfoZeP098JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak existuje fakturačné obdobie
    peppolDoc.P098_BG14_InvoicePeriod.P099_BT73_StartDate = String.Empty ' Začiatok fakturačného obdobia
    peppolDoc.P098_BG14_InvoicePeriod.P100_BT74_EndDate = String.Empty ' Koniec fakturačného obdobia

    Dim dodaciaAdresa = FA.AdresaDorucenia
    ' A delivery address is written only when one is set and is a different object from the buyer
    ' billing address. ReferenceEquals compares identity, so a separate object with the same
    ' content is still validated and written. Otherwise every BG-15 field is cleared.
    If dodaciaAdresa IsNot Nothing AndAlso Not ReferenceEquals(dodaciaAdresa, odberatelAdresa) Then
      OverPeppolAdresu(dodaciaAdresa, "adresa dodania")
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P101_BG15_totoJeLenInfoZeP101JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak existuje špecifická adresa dodania
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P102_BT75_StreetName = dodaciaAdresa.UlicaPlusCislo ' Adresa dodania - ulica
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P103_BT76_AdditionalStreetName = String.Empty ' Adresa dodania - druhý riadok ulice
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.AddressLine.P104_BT165_Line = String.Empty ' Adresa dodania - tretí riadok ulice
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P105_BT77_CityName = dodaciaAdresa.Mesto ' Adresa dodania - mesto
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P106_BT78_PostalZone = dodaciaAdresa.PSC ' Adresa dodania - PSČ
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P107_BT79_CountrySubentity = String.Empty ' Adresa dodania - krajina
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.Country.P108_BT80_IdentificationCode = dodaciaAdresa.Stat.Skratka2 ' Adresa dodania - ISO kód krajiny
    Else
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P101_BG15_totoJeLenInfoZeP101JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak existuje špecifická adresa dodania
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P102_BT75_StreetName = String.Empty ' Adresa dodania - ulica
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P103_BT76_AdditionalStreetName = String.Empty ' Adresa dodania - druhý riadok ulice
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.AddressLine.P104_BT165_Line = String.Empty ' Adresa dodania - tretí riadok ulice
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P105_BT77_CityName = String.Empty ' Adresa dodania - mesto
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P106_BT78_PostalZone = String.Empty ' Adresa dodania - PSČ
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.P107_BT79_CountrySubentity = String.Empty ' Adresa dodania - krajina
      peppolDoc.P093_BG13_Delivery.DeliveryLocation.P101_BG15_Address.Country.P108_BT80_IdentificationCode = String.Empty ' Adresa dodania - ISO kód krajiny
    End If

#End Region

#Region "Súhrnná informácia o forme realizácie platby"

    peppolDoc.P109_BG16_PaymentMeans.P109_BG16_totoJeLenInfoZeP109JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, informácie o platbe
    ' Item1 is the payment means code and Item2 its name. Item1 is also passed to
    ' DajPeppolBankovyUcet to build the account group.
    Dim formaUhradyInfo = DajPeppolFormuUhrady(FA.FormaUhrady)
    peppolDoc.P109_BG16_PaymentMeans.PaymentMeansCode.P110_BT81_PaymentMeansCode = formaUhradyInfo.Item1 ' Kód spôsobu realizácie platby
    peppolDoc.P109_BG16_PaymentMeans.PaymentMeansCode.P111_BT82_name = formaUhradyInfo.Item2 ' Názov spôsobu realizácie platby
    ' Only a tDokladPEVE carries VS. For any other type, TryCast yields Nothing and BT-83 stays
    ' Nothing.
    peppolDoc.P109_BG16_PaymentMeans.P112_BT83_PaymentID = TryCast(FA, tDokladPEVE)?.VS  ' Variabilný symbol na úhradu faktúry
    peppolDoc.P113_BT83_InformacieOPlatbePoznamka01 = String.Empty
    peppolDoc.P114_BT83_InformacieOPlatbePoznamka02 = String.Empty
    peppolDoc.P115_BT83_InformacieOPlatbePoznamka03 = String.Empty
    peppolDoc.P116_BT83_InformacieOPlatbePoznamka04 = String.Empty

    ' BG-17 Informácie o účte na prevod
    peppolDoc.P109_BG16_PaymentMeans.PayeeFinancialAccountXml = DajPeppolBankovyUcet(FA.VlastnyBU, formaUhradyInfo.Item1)
    Dim bicVlastnehoUctu As String
    ' The BIC is looked up only when an account group was returned. The account's own Swift wins;
    ' if it is blank, the bank's SWIFT is used. If both are blank, no FinancialInstitutionBranch
    ' is created. The value written is trimmed.
    If peppolDoc.P109_BG16_PaymentMeans.PayeeFinancialAccountXml IsNot Nothing Then
      bicVlastnehoUctu = FA.VlastnyBU.Swift
      If String.IsNullOrWhiteSpace(bicVlastnehoUctu) Then bicVlastnehoUctu = FA.VlastnyBU.BankUstav?.SWIFT
      If Not String.IsNullOrWhiteSpace(bicVlastnehoUctu) Then
        peppolDoc.P109_BG16_PaymentMeans.PayeeFinancialAccountXml.FinancialInstitutionBranch =
          New PeppolBis3Document.PeppolPaymentMeans.PeppolPaymentMeansPayeeFinancialAccount.PeppolPaymentMeansPayeeFinancialAccountFinancialInstitutionBranch
        peppolDoc.P109_BG16_PaymentMeans.PayeeFinancialAccountXml.FinancialInstitutionBranch.P120_BT86_ID = bicVlastnehoUctu.Trim
      End If
    End If

    ' BG-18 Informácie o účte na zatiahnu (pre kartu)
    peppolDoc.P109_BG16_PaymentMeans.CardAccount.P121_BG18_totoJeLenInfoZeP121JeLenGroupANevyplnaSa = String.Empty ' Info Peppol, iba ak je Forma úhrady = KARTA
    peppolDoc.P109_BG16_PaymentMeans.CardAccount.P122_BT87_PrimaryAccountNumberID = String.Empty ' Číslo karty
    peppolDoc.P109_BG16_PaymentMeans.CardAccount.P123_BT88_HolderName = String.Empty ' Meno na karte

    ' Direct debit is the only payment form that fills the mandate BT-89 and the payer account
    ' BT-91. For every other form both are Nothing.
    Dim jeInkaso = FA.FormaUhrady = eFormaUhrady.Inkaso

    ' BG-19 Inkaso
    peppolDoc.P109_BG16_PaymentMeans.PaymentMandate.P124_BG19_totoJeLenInfoZeP124JeLenGroupANevyplnaSa = String.Empty ' Iba ak je Forma úhrady = INKASO
    peppolDoc.P109_BG16_PaymentMeans.PaymentMandate.P125_BT89_ID = If(jeInkaso, FA.Organizacia.CisloMandatu?.Trim, Nothing)
    ' The mandate number is trimmed before this test, so a whitespace-only number is rejected just
    ' like a missing one.
    If jeInkaso AndAlso String.IsNullOrWhiteSpace(peppolDoc.P109_BG16_PaymentMeans.PaymentMandate.P125_BT89_ID) Then
      logAThrowEx("Pre inkaso chýba číslo mandátu odberateľa (BT-89, PEPPOL-EN16931-R061).")
    End If

    peppolDoc.P076_BG10_PayeeParty.P126_BT90_PartyIdentification.P126_BT90_ID = String.Empty
    ' The payer IBAN is trimmed and ends as Nothing when the account or its IBAN is missing.
    ' Unlike the mandate, it is not checked.
    peppolDoc.P109_BG16_PaymentMeans.PaymentMandate.PayerFinancialAccount.P127_BT91_ID = If(jeInkaso, FA.BankovyUcet?.IBAN?.Trim, Nothing)

#End Region

#Region "Jednotlivé prvky poľa: Rozpis dane za doklad"

    Dim dph = FA.DphPolozky.Cast(Of tDph)
    ' Billable items are grouped into VAT breakdown rows carrying Zaklad, Kategoria, Sadzba,
    ' Dovody and DovodKod, and document-level corrections are derived from the items and those
    ' rows. Both calls get the same currency flag, sign and VAT context, and each row later serves
    ' as a dictionary key.
    Dim dphRozpis = DajPeppolDphRozpis(dph, _polozky, cudzoMenovaFaktura, znamienkoSumOriginalu, sadzbyDph)
    Dim slevyNaDokladeRozpis = DajPeppolDokladoveKorekcie(_polozky, dphRozpis, cudzoMenovaFaktura, znamienkoSumOriginalu, sadzbyDph)

    ' The sign of each correction picks its group. A negative Suma becomes a BG-20 allowance with
    ' the absolute value. Anything else becomes a BG-21 charge with reason code
    ' PeppolDokladovaPrirazkaKod. For example, -5.00 writes an allowance of 5.00 and 3.00 writes a
    ' charge of 3.00. A blank Sadzba leaves the percent as Nothing.
    For Each hodnotaSlevy In slevyNaDokladeRozpis
      Dim percento = If(String.IsNullOrWhiteSpace(hodnotaSlevy.Sadzba), Nothing, hodnotaSlevy.Sadzba)
      If hodnotaSlevy.Suma < 0 Then
        peppolDoc.P128_BG20_AllowanceCharge.Add(New PeppolBis3Document.PeppolAllowanceCharge With
                                                {
                                                .P129_BT92_Amount = DajPeppolSumaSMenou(Math.Abs(hodnotaSlevy.Suma), peppolDoc.P004_BT5_DocumentCurrencyCode, 2),
                                                .P134_BT97_AllowanceChargeReason = PeppolDokladovaKorekciaDovod,
                                                .TaxCategory = New PeppolBis3Document.PeppolAllowanceCharge.PeppolAllowanceChargeTaxCategory With
                                                {
                                                .P132_BT95_ID = hodnotaSlevy.Kategoria,
                                                .P133_BT96_Percent = percento,
                                                .TaxScheme = New PeppolTaxScheme With {.ID = PeppolTaxSchemeIDVat}
                                                }
                                                })
      Else
        peppolDoc.P136_BG21_AllowanceCharge.Add(New PeppolBis3Document.PeppolChargeAllowanceCharge With
                                                {
                                                .P137_BT99_Amount = DajPeppolSumaSMenou(hodnotaSlevy.Suma, peppolDoc.P004_BT5_DocumentCurrencyCode, 2),
                                                .P151_BT104_AllowanceChargeReason = PeppolDokladovaKorekciaDovod,
                                                .P152_BT105_AllowanceChargeReasonCode = PeppolDokladovaPrirazkaKod,
                                                .TaxCategory = New PeppolBis3Document.PeppolChargeAllowanceCharge.PeppolChargeAllowanceChargeTaxCategory With
                                                {
                                                .P140_BT102_ID = hodnotaSlevy.Kategoria,
                                                .P150_BT103_Percent = percento,
                                                .TaxScheme = New PeppolTaxScheme With {.ID = PeppolTaxSchemeIDVat}
                                                }
                                                })
      End If
    Next

    '' Základná sadzba (BT-31z)
    peppolDoc.P141_BT102_UNCL5305ZakladnaSadzba = String.Empty
    '' Nulová sadzba (BT31-n)
    peppolDoc.P142_BT102_UNCL5305NulovaSadzba = String.Empty
    '' Oslobodené od DPH (BT31-o), konkrétny dôvod v BT-120
    peppolDoc.P143_BT102_UNCL5305OslobodeneOdDane = String.Empty
    '' Prenesenie daňovej povinnosti (BT-31-AE)
    peppolDoc.P144_BT102_UNCL5305PrenesenieDanovejPovinnosti = String.Empty
    '' Dodávka v rámci spoločenstva (BT-31-K)
    peppolDoc.P145_BT102_UNCL5305DodavkaVSpolocenstve = String.Empty
    '' Vývoz oslobodený od dane (BT-31-G)
    peppolDoc.P146_BT102_UNCL5305VyvozOslobodenyOdDane = String.Empty ' Vývoz oslobodený od dane
    '' Mimo územnej pôsobnosti dane (BT-31-O)
    peppolDoc.P147_BT102_UNCL5305MimoPosobnostiDane = String.Empty
    '' IGIC (BT-31-L), v prípade Kanárskych ostrovov
    peppolDoc.P148_BT102_UNCL5305IGIC = String.Empty
    peppolDoc.P149_BT102_UNCL5305IPSI = String.Empty ' Alebo IPSI v prípade Ceuty/Melilly

#End Region

#Region "Súčty dokladu"

    ' Sum of billable line net amounts in the document currency, with the sign applied. This is
    ' BT-106 and the base of BT-109.
    Dim zakladFaPred = _polozky.Sum(Function(pol) If(cudzoMenovaFaktura, pol.CmSpoluBezDPH, pol.SpoluBezDPH) * znamienkoSumOriginalu)
    ' Only strictly negative corrections count as allowances and only strictly positive ones as
    ' charges, so a zero correction changes neither total.
    Dim slevyNadokladomSpolu = slevyNaDokladeRozpis.
      Where(Function(x) x.Suma < 0).
      Sum(Function(x) Math.Abs(x.Suma))
    Dim priplatkySpolu = slevyNaDokladeRozpis.
      Where(Function(x) x.Suma > 0).
      Sum(Function(x) x.Suma)
    ' Worked example: lines of 100.00 with corrections of -10.00 and +4.00 give 100.00 - 10.00 +
    ' 4.00 = 94.00, written as BT-109.
    Dim fakturaPred = zakladFaPred - slevyNadokladomSpolu + priplatkySpolu
    Dim fakturaPo = Math.Round(
      (If(cudzoMenovaFaktura, FA.CmCelkom, FA.Celkom) * znamienkoSumOriginalu),
      2,
      MidpointRounding.AwayFromZero)
    Dim zaokruhlenie = Math.Round(
      (If(cudzoMenovaFaktura, FA.CmZaokruhlenie, FA.Zaokruhlenie) * znamienkoSumOriginalu),
      2,
      MidpointRounding.AwayFromZero)
    ' The stored total and rounding are each signed and rounded half away from zero to two
    ' decimals. The pre-rounding amount is their difference: Celkom 115.70 with Zaokruhlenie 0.02
    ' gives 115.68.
    Dim fakturaPredZaokruhlenim = fakturaPo - zaokruhlenie

    ' The prepaid amount has three sources. It is zero when KontrolaZmien is on. For an advance
    ' invoice it is the source payment's amount for the advance, using the CM variant in a foreign
    ' currency. Otherwise DajPeppolPreddavok computes it over FA.Uhrady.
    Dim uhradyNaDokladeSpolu = If(
      ParametreExportVolitelnePolia.KontrolaZmien,
      0D,
      If(jePreddavkovaFA,
        If(cudzoMenovaFaktura,
           zdrojovaPreddavkovaFA.ZdrojovaUhrada.CMSumaPrePreddavok,
           zdrojovaPreddavkovaFA.ZdrojovaUhrada.SumaPrePreddavok),
        DajPeppolPreddavok(FA.Uhrady.Cast(Of tSaldoPol), cudzoMenovaFaktura)))

    ' The sign and two-decimal rounding are applied after the source is chosen, so all three
    ' sources are treated the same way.
    Dim preddavokNaDokladeSpolu = Math.Round(uhradyNaDokladeSpolu * znamienkoSumOriginalu, 2, MidpointRounding.AwayFromZero)

    ' VAT for each breakdown row is recomputed from its base, category and rate, keyed by the row
    ' object itself. The subtotal loop later looks it up by that key.
    Dim dphSumyRozpisu = dphRozpis.ToDictionary(Function(rozpis) rozpis,
                                                Function(rozpis) VypocitajPeppolDphPreRozpis(rozpis.Zaklad, rozpis.Kategoria, rozpis.Sadzba))
    Dim predpisanyDphSpolu = dphSumyRozpisu.Values.Sum()
    ' Recorded VAT from DajPeppolEvidovanuDph may replace the recomputed amounts only for a
    ' domestic-currency document with type code "380" and bottom-up VAT. It also requires that
    ' PovodnyFinancnyExport is off or that the recomputed sum misses the pre-rounding amount. A
    ' Nothing result keeps the recomputed values.
    If (Not ParametreExportVolitelnePolia.PovodnyFinancnyExport OrElse fakturaPred + predpisanyDphSpolu <> fakturaPredZaokruhlenim) AndAlso
       (Not cudzoMenovaFaktura AndAlso peppolDoc.P003_BT3_InvoiceTypeCode = "380") AndAlso
       FA.DphVypocet = eDphVypocet.Zdola Then
      Dim evidovanaDph = DajPeppolEvidovanuDph(FA, _polozky, sadzbyDph, dphSumyRozpisu, fakturaPred, fakturaPredZaokruhlenim)
      If evidovanaDph IsNot Nothing Then
        dphSumyRozpisu = evidovanaDph
        predpisanyDphSpolu = dphSumyRozpisu.Values.Sum()
      End If
    End If

    Dim fakturaSpolu = fakturaPred + predpisanyDphSpolu
    ' BT-109 plus BT-110 must equal the pre-rounding amount to the cent, because only the recorded
    ' rounding may go into BT-114. In the example, 94.00 + 21.68 = 115.68 passes. With 21.67 the
    ' 0.01 difference is reported, with all amounts formatted in the invariant culture.
    Dim rozdielSumy = Math.Round(fakturaPredZaokruhlenim - fakturaSpolu, 2, MidpointRounding.AwayFromZero)
    If rozdielSumy <> 0 Then
      Dim mena = peppolDoc.P004_BT5_DocumentCurrencyCode
      logAThrowEx(String.Format("Suma dokladu pred zaokrúhlením v EcoSune ({0} {1}) sa nerovná súčtu Peppol BT-109 a BT-110 ({2} {3}); rozdiel {4} {5} nemožno zapísať ako BT-114, pretože nejde o evidované zaokrúhlenie dokladu",
                                fakturaPredZaokruhlenim.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture), mena,
                                fakturaSpolu.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture), mena,
                                rozdielSumy.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture), mena))
    End If

#End Region

#Region "Celkové sumy"

    peppolDoc.P153_BG22_LegalMonetaryTotal.P153_BG22_totoJeLenInfoZeP153JeLenGroupANevyplnaSa = String.Empty
    peppolDoc.P153_BG22_LegalMonetaryTotal.P154_BT106_LineExtensionAmount = DajPeppolSumaSMenou(zakladFaPred, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
    ' A zero allowance or charge total leaves BT-107 or BT-108 as Nothing instead of a zero
    ' amount.
    peppolDoc.P153_BG22_LegalMonetaryTotal.P155_BT107_AllowanceTotalAmount = If(
      slevyNadokladomSpolu = 0,
      Nothing,
      DajPeppolSumaSMenou(slevyNadokladomSpolu, peppolDoc.P004_BT5_DocumentCurrencyCode, 2))
    peppolDoc.P153_BG22_LegalMonetaryTotal.P156_BT108_ChargeTotalAmount = If(
      priplatkySpolu = 0,
      Nothing,
      DajPeppolSumaSMenou(priplatkySpolu, peppolDoc.P004_BT5_DocumentCurrencyCode, 2))

    ' DocumentTotals
    peppolDoc.P153_BG22_LegalMonetaryTotal.P157_BT109_TaxExclusiveAmount = DajPeppolSumaSMenou(fakturaPred, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
    peppolDoc.P158_BT110_TaxTotal.P158_BT110_TaxAmount = DajPeppolSumaSMenou(predpisanyDphSpolu, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
    ' BT-111 is filled only when BT-6 was set, which happens only for foreign-currency documents.
    ' It uses FA.Dph with the sign applied, in the tax currency. Otherwise the whole group is
    ' Nothing.
    If peppolDoc.P005_BT6_TaxCurrencyCode.IsNotEmpty Then
      peppolDoc.P159_BT111_TaxTotalAccountingCurrency.P159_BT111_TaxAmount =
        DajPeppolSumaSMenou((FA.Dph * znamienkoSumOriginalu), peppolDoc.P005_BT6_TaxCurrencyCode, 2)
    Else
      peppolDoc.P159_BT111_TaxTotalAccountingCurrency = Nothing
    End If

    peppolDoc.P153_BG22_LegalMonetaryTotal.P160_BT112_TaxInclusiveAmount = DajPeppolSumaSMenou(fakturaSpolu, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
    peppolDoc.P153_BG22_LegalMonetaryTotal.P161_BT113_PrepaidAmount = If(
      preddavokNaDokladeSpolu = 0,
      Nothing,
      DajPeppolSumaSMenou(preddavokNaDokladeSpolu, peppolDoc.P004_BT5_DocumentCurrencyCode, 2))

    ' Ak je na doklade zaokrúhlenie, posielame ho ako BT-114
    peppolDoc.P153_BG22_LegalMonetaryTotal.P162_BT114_PayableRoundingAmount = If(
      zaokruhlenie = 0,
      Nothing,
      DajPeppolSumaSMenou(zaokruhlenie, peppolDoc.P004_BT5_DocumentCurrencyCode, 2))
    ' BT-115 = BT-112 - BT-113 + BT-114. With 115.68, a prepayment of 50.00 and rounding of 0.02,
    ' it is 65.70. The same amount is passed to DajPeppolFormatovanuSplatnost for the due date.
    peppolDoc.P153_BG22_LegalMonetaryTotal.P163_BT115_PayableAmount = DajPeppolSumaSMenou(fakturaSpolu - preddavokNaDokladeSpolu + zaokruhlenie, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)

    ' Dátum splatnosti
    Dim dueDate = DajPeppolFormatovanuSplatnost(FA.DatumSplatnosti,
                                fakturaSpolu - preddavokNaDokladeSpolu + zaokruhlenie,
                                peppolDoc.P020_BT20_PaymentTerms?.P020_BT20_Note)
    ' Credit notes clear the header BT-9 and carry the due date in the payment means group.
    ' Invoices keep it on the header.
    If isDobropis Then
      peppolDoc.P008_BT9_DueDate = String.Empty
      peppolDoc.P109_BG16_PaymentMeans.P008_BT9_PaymentDueDate = dueDate
    Else
      peppolDoc.P008_BT9_DueDate = dueDate
    End If

#End Region

#Region "Jednotlivé prvky poľa: Rozpis dane za doklad"

    ' One BG-23 subtotal is written per breakdown row, in breakdown order. Exemption reasons are
    ' joined with "; ", so reasons A and B give "A; B".
    For Each rozpis In dphRozpis
      Dim sumaDph = dphSumyRozpisu(rozpis)
      Dim subtotal As New PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal
      peppolDoc.P158_BT110_TaxTotal.P164_BG23_TaxSubtotal.Add(subtotal)
      subtotal.P164_BG23_totoJeLenInfoZeP164JeLenGroupANevyplnaSa = String.Empty
      subtotal.P165_BT116_TaxableAmount = DajPeppolSumaSMenou(rozpis.Zaklad, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
      subtotal.P166_BT117_TaxAmount = DajPeppolSumaSMenou(sumaDph, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)
      subtotal.TaxCategory = New PeppolBis3Document.PeppolTaxTotal.PeppolTaxTotalTaxSubtotal.PeppolTaxTotalTaxSubtotalTaxCategory()
      subtotal.TaxCategory.P167_BT118_ID = rozpis.Kategoria
      peppolDoc.P168_BT118_UNCL5305Poznamka = String.Empty
      subtotal.TaxCategory.P169_BT119_Percent = rozpis.Sadzba ' Zobrazená sadzba dane
      subtotal.TaxCategory.P170_BT120_TaxExemptionReason = String.Join("; ", rozpis.Dovody) ' Dôvod oslobodenia od dane
      subtotal.TaxCategory.P171_BT121_TaxExemptionReasonCode = rozpis.DovodKod
      subtotal.TaxCategory.TaxScheme = New PeppolTaxScheme With {.ID = PeppolTaxSchemeIDVat}
    Next

    If ParametreExportVolitelnePolia.PdfDokladu Then
      ' The document PDF is the first attachment named "PDF dokladu.pdf", compared ignoring case.
      ' When a PrilohyNaKontrolu list exists, the attachment must also be in it. It is added, and
      ' its Oid recorded, only if DajPeppolAttachment returns a reference.
      Dim pNajdenyPdfDokladu = FA.Prilohy.OfType(Of tPrilohaRocna).
        FirstOrDefault(Function(p)
                         Return String.Equals(p.NazovSuboru, "PDF dokladu.pdf", StringComparison.OrdinalIgnoreCase) AndAlso
                                (ParametreExportVolitelnePolia.PrilohyNaKontrolu Is Nothing OrElse ParametreExportVolitelnePolia.PrilohyNaKontrolu.Contains(p.Oid))
                       End Function)

      Dim pdfDoc = DajPeppolAttachment(peppolDoc,
                                       FA.CisloFa.ToString,
                                       $"PDF dokladu {FA.CisloFa}", String.Empty,
                                       pNajdenyPdfDokladu)

      If pdfDoc IsNot Nothing AndAlso
         (ParametreExportVolitelnePolia.PrilohyNaKontrolu Is Nothing OrElse ParametreExportVolitelnePolia.PrilohyNaKontrolu.Contains(pNajdenyPdfDokladu.Oid)) Then
        peppolDoc.P172_BG24_AdditionalDocumentReference.Add(pdfDoc)
        ParametreExportVolitelnePolia.ExportovanePrilohy.Add(pNajdenyPdfDokladu.Oid)
      End If
    Else
      ' With PdfDokladu off, the BG-24 list itself is set to Nothing.
      peppolDoc.P172_BG24_AdditionalDocumentReference = Nothing
    End If

    If ParametreExportVolitelnePolia.PrilohyDokladu Then
      Dim prilohy = FA.Prilohy.Cast(Of tPrilohaRocna)()

      ' When PrilohyNaKontrolu is given, it both filters the attachments and sets their output
      ' order by position in that list. Otherwise FA.Prilohy order is kept.
      If ParametreExportVolitelnePolia.PrilohyNaKontrolu IsNot Nothing Then
        prilohy = prilohy.
            Where(Function(p) ParametreExportVolitelnePolia.PrilohyNaKontrolu.Contains(p.Oid)).
            OrderBy(Function(p) ParametreExportVolitelnePolia.PrilohyNaKontrolu.IndexOf(p.Oid))
      End If

      For Each priloha In prilohy
        ' The PDF handled above is skipped so it is not attached twice when both options are on.
        If ParametreExportVolitelnePolia.PdfDokladu AndAlso
           String.Equals(priloha.NazovSuboru, "PDF dokladu.pdf", StringComparison.OrdinalIgnoreCase) Then
          Continue For
        End If

        Dim prilohaDoc = DajPeppolAttachment(peppolDoc,
                                             priloha.NazovSuboru,
                                             priloha.Popis, String.Empty,
                                             priloha)
        ' An attachment for which DajPeppolAttachment returns Nothing is neither added nor
        ' recorded as exported.
        If prilohaDoc IsNot Nothing Then
          peppolDoc.P172_BG24_AdditionalDocumentReference.Add(prilohaDoc)
          ParametreExportVolitelnePolia.ExportovanePrilohy.Add(priloha.Oid)
        End If
      Next
    End If

#End Region

#Region "Jednotlivé prvky poľa: Doklad/Položka - IncluedInvoiceLine"

    ' BT-126 is the 1-based position in polozkyNaExport, so informational lines also take a
    ' number. Items ordered billable, informational, billable get IDs 1, 2 and 3.
    For i = 0 To polozkyNaExport.Count - 1
      Dim pol = polozkyNaExport(i)
      ' Every item's Oid is recorded here, including informational ones, so an Oid already added
      ' for the header note appears again.
      ParametreExportVolitelnePolia.ExportovanePolozky.Add(pol.Oid)
      If JePeppolInformacnaPolozka(pol) Then
        ' An informational line takes its VAT template from
        ' DajPeppolDphPredlohuInformacnejPolozky, given the whole list and the item's index. The
        ' line is then built entirely by DajPeppolInformacnyRiadok.
        Dim dphPredlohaInfoPolozky = DajPeppolDphPredlohuInformacnejPolozky(polozkyNaExport, i)
        peppolDoc.P179_BG25_InvoiceLine.Add(DajPeppolInformacnyRiadok(peppolDoc, pol, i + 1, dphPredlohaInfoPolozky, sadzbyDph))
        Continue For
      End If
      Dim invoiceLine As PeppolBis3Document.PeppolInvoiceLine =
        If(isDobropis, New PeppolBis3CreditNote.PeppolCreditNoteLine(peppolDoc), New PeppolBis3Document.PeppolInvoiceLine(peppolDoc))
      peppolDoc.P179_BG25_InvoiceLine.Add(invoiceLine)
      Dim dphPolozky = DajPeppolDphUdaje(pol, sadzbyDph)
      Dim cenaBezDph = If(cudzoMenovaFaktura, pol.CmCenaBezDph, pol.CenaBezDph)
      ' On a credit note, Math.Abs makes the unit price non-negative, while the line amount is
      ' multiplied by the sign. A credit line with price -20.00 and net -40.00 writes a price of
      ' 20.00 and an amount of 40.00.
      Dim cenaZaJednotku = If(isDobropis, Math.Abs(cenaBezDph), cenaBezDph)
      Dim celkovaCena = (If(cudzoMenovaFaktura, pol.CmSpoluBezDPH, pol.SpoluBezDPH) * znamienkoSumOriginalu)
      Dim unit = DajPeppolMernuJednotkuPrijate(pol.MJ)
      Dim klasifikacia = If(pol.SkladKarta?.Katalog?.ColnySadzobnik?.Kod, String.Empty).Trim

      invoiceLine.P180_BT126_ID = (i + 1).ToString(System.Globalization.CultureInfo.InvariantCulture)
      invoiceLine.P181_BT127_Note = pol.PoznamkaText
      invoiceLine.DocumentReference.ID.P183_BT128_schemeID = String.Empty
      ' Advance invoice quantity is Vydaj + Prijem without the sign. Otherwise it is Vydaj times
      ' the sign, so a credit line with Vydaj -2 gives 2.
      invoiceLine.InvoicedQuantity.P184_BT129_InvoicedQuantity = DajPeppolMnozstvoToString(If(jePreddavkovaFA, pol.Vydaj + pol.Prijem, pol.Vydaj * znamienkoSumOriginalu))
      invoiceLine.InvoicedQuantity.P185_BT130_unitCode = unit
      invoiceLine.P186_BT131_LineExtensionAmount = DajPeppolSumaSMenou(celkovaCena, peppolDoc.P004_BT5_DocumentCurrencyCode, 2)

      ' Referencia na riadok objednávky
      invoiceLine.OrderLineReference.P187_BT132_LineID = String.Empty
      invoiceLine.P188_BT133_AccountingCost = String.Empty

      ' Skupina s informáciami o fakturačnom období na úrovni položiek
      invoiceLine.P189_BG26_InvoicePeriod.P189_BG26_totoJeLenInfoZeP189JeLenGroupANevyplnaSa = String.Empty
      invoiceLine.P189_BG26_InvoicePeriod.P190_BT134_StartDate = String.Empty
      invoiceLine.P189_BG26_InvoicePeriod.P191_BT135_EndDate = String.Empty

      ' Skupina s informáciami o cenách faktúrovaného tovaru a služieb
      invoiceLine.P204_BG29_Price.P204_BG29_totoJeLenInfoZeP204JeLenGroupANevyplnaSa = String.Empty
      ' The decimal count passed for BT-146 is 4 in PovodnyFinancnyExport mode and -1 otherwise.
      ' DajPeppolSumaSMenou interprets that value.
      invoiceLine.P204_BG29_Price.P205_BT146_PriceAmount = DajPeppolSumaSMenou(cenaZaJednotku, peppolDoc.P004_BT5_DocumentCurrencyCode, If(ParametreExportVolitelnePolia.PovodnyFinancnyExport, 4, -1))
      invoiceLine.P204_BG29_Price.AllowanceCharge = Nothing
      invoiceLine.P204_BG29_Price.BaseQuantity.P208_BT149_BaseQuantity = "1"
      invoiceLine.P204_BG29_Price.BaseQuantity.P209_BT150_unitCode = unit

      ' Informácie o zaradení tovaru a služieb
      invoiceLine.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P210_BG30_totoJeLenInfoZeP210JeLenGroupANevyplnaSa = String.Empty
      invoiceLine.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P211_BT151_ID = dphPolozky.Kategoria
      invoiceLine.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P212_BT152_Percent = dphPolozky.Sadzba
      invoiceLine.P210_BG31_Item.P213_BG31_totoJeLenInfoZeP213JeLenGroupANevyplnaSa = String.Empty
      invoiceLine.P210_BG31_Item.P214_BT153_Name = pol.Popis
      invoiceLine.P210_BG31_Item.P215_BT154_Description = String.Empty
      ' Item identifiers are written only when CisloKarty is on. The seller's ID prefers pol.Cislo
      ' and falls back to the catalogue number; the buyer's comes from DajCisloKartyPartnera.
      invoiceLine.P210_BG31_Item.SellersItemIdentification.P216_BT155_ID = If(ParametreExportVolitelnePolia.CisloKarty, If(pol.Cislo.IsNotEmpty, pol.Cislo, pol.Katalog?.Cislo), String.Empty)
      invoiceLine.P210_BG31_Item.BuyersItemIdentification.P217_BT156_ID = If(ParametreExportVolitelnePolia.CisloKarty, DajCisloKartyPartnera(FA, pol), String.Empty)
      invoiceLine.P210_BG31_Item.StandardItemIdentification.ID.P218_BT157_ID = String.Empty
      invoiceLine.P210_BG31_Item.StandardItemIdentification.ID.P219_BT157_schemeID = String.Empty
      ' The classification code is the customs tariff code from the stock card's catalogue,
      ' trimmed, and empty when any link is missing. listID "TSP" is set only when a code exists.
      invoiceLine.P210_BG31_Item.CommodityClassification.ItemClassificationCode.P220_BT158_ItemClassificationCode = klasifikacia
      invoiceLine.P210_BG31_Item.CommodityClassification.ItemClassificationCode.P221_BT158_listID = If(klasifikacia.IsEmpty, String.Empty, "TSP")
      invoiceLine.P210_BG31_Item.CommodityClassification.ItemClassificationCode.P222_BT158_listVersionID = String.Empty

      ' Krajina pôvodu tovaru
      invoiceLine.P210_BG31_Item.OriginCountry.P223_BT159_IdentificationCode = String.Empty

      ' Informácie o ďalších položkách
      invoiceLine.P210_BG31_Item.P224_BG32_AdditionalItemProperty.Add(New PeppolBis3Document.PeppolInvoiceLine.PeppolInvoiceLineItem.PeppolInvoiceLineItemAdditionalItemProperty With {.P224_BG32_totoJeLenInfoZeP224JeLenGroupANevyplnaSa = String.Empty, .P225_BT160_Name = String.Empty, .P226_BT161_Value = String.Empty})
    Next

#End Region

    ' Odstránime prázdne PEPPOL skupiny, ktoré sa nepoužijú
    KonvertujDoklad_VynechajNepouziteSkupiny(peppolDoc)

    Return peppolDoc

  End Function

#End Region

#End Region

End Class
