' Resolves the seller or buyer of an imported Peppol BIS 3 e-invoice to a tOrganizacia, verifies
' that a received invoice is addressed to the own organization, and rejects duplicate issued
' invoices. Party identifiers (VAT, endpoint, legal registration, party identification) are
' gathered into a list of (scheme, normalized value) pairs. DajPartneraDokladu then uses that list
' to accept a preselected organization, find a matching one, or call ZalozPrijatehoDodavatela to
' create one in the caller's unit of work. DodavatelZodpoveda is the shared match rule: every
' identifier with a known scheme must agree with the organization, and at least one must be
' checked.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Friend NotInheritable Class PeppolExportImport

    Inherits PeppolBase

    ''' <summary>
    ''' Resolves the buyer (BG-7) with the same matching and creation logic used for sellers. It
    ''' does this by copying the buyer's BT-44..BT-55 fields into a seller-shaped party object. A
    ''' newly created organization is returned through vytvoreny.
    ''' </summary>
    Private Function DajOdberatela(dokument As Peppol.PeppolBis3Document,
                              nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
                              ByRef vytvoreny As tOrganizacia) As tOrganizacia


        ' A missing BG-7 is reported through logAThrowEx before any buyer field is read.
        Dim party = dokument.P054_BG07_AccountingCustomerParty?.Party
        If party Is Nothing Then logAThrowEx("V eFaktúre chýba odberateľ (BG-7).")

        ' Each buyer term maps onto its seller counterpart (BT-44→BT-27, BT-47→BT-30, BT-48→BT-31,
        ' BT-49→BT-34, BT-46→BT-29, BG-8→seller address). Absent buyer fields stay Nothing through
        ' the null-conditional reads.
        Dim dodavatel = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty With {
            .PartyLegalEntity = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyLegalEntity With {
                .P031_BT27_RegistrationName = party.PartyLegalEntity?.P055_BT44_RegistrationName,
                .CompanyID = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyLegalEntity.PeppolAccountingSupplierPartyPartyPartyLegalEntityCompanyIDValue With {
                    .P035_BT30_CompanyID = party.PartyLegalEntity?.CompanyID?.P059_BT47_CompanyID,
                    .P036_BT30_schemeID = party.PartyLegalEntity?.CompanyID?.P060_BT47_schemeID
                }
            },
            .PartyName = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyName With {
                .P032_BT28_Name = party.PartyName?.P056_BT45_Name
            },
            .PartyTaxScheme = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyTaxScheme With {
                .P037_BT31_CompanyID = party.PartyTaxScheme?.P061_BT48_CompanyID
            },
            .EndpointID = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyEndpointIDValue With {
                .P040_BT34_EndpointID = party.EndpointID?.P062_BT49_EndpointID,
                .P041_BT34_schemeID = party.EndpointID?.P063_BT49_schemeID
            },
            .PartyIdentification = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyIdentification With {
                .ID = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyIdentification.PeppolAccountingSupplierPartyPartyPartyIdentificationIDValue With {
                    .P033_BT29_ID = party.PartyIdentification?.ID?.P057_BT46_ID,
                    .P034_BT29_schemeID = party.PartyIdentification?.ID?.P058_BT46_schemeID
                }
            },
            .PostalAddress = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPostalAddress With {
                .P043_BT35_StreetName = party.P064_BG08_PostalAddress?.P065_BT50_StreetName,
                .P044_BT36_AdditionalStreetName = party.P064_BG08_PostalAddress?.P066_BT51_AdditionalStreetName,
                .AddressLine = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPostalAddress.PeppolAccountingSupplierPartyPartyPostalAddressAddressLine With {
                    .P045_BT162_Line = party.P064_BG08_PostalAddress?.AddressLine?.P067_BT163_Line
                },
                .P046_BT37_CityName = party.P064_BG08_PostalAddress?.P068_BT52_CityName,
                .P047_BT38_PostalZone = party.P064_BG08_PostalAddress?.P069_BT53_PostalZone,
                .Country = New Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPostalAddress.PeppolAccountingSupplierPartyPartyPostalAddressCountry With {
                    .P049_BT40_IdentificationCode = party.P064_BG08_PostalAddress?.Country?.P071_BT55_IdentificationCode
                }
            }
        }

        ' The only settings this path reads are those of DajPartneraDokladu, so the preselected
        ' organization and the creation flag apply to buyers as well.
        Return DajPartneraDokladu(dodavatel, nastavenie, vytvoreny)

    End Function

    ''' <summary>
    ''' Rejects an issued invoice when one of the target document type already exists with the same
    ''' numeric invoice number or the same text number. Either match is enough.
    ''' </summary>
    Private Sub OverDuplicituVystavenehoDokladu(cislo As String, cisloFa As Long, preddavkova As Boolean, uow As UnitOfWorkEcoSun)

        ' The criteria are combined with Or, so a clash on CisloFa alone or on CisloKV alone
        ' counts as a duplicate.
        Dim filter = CriteriaOperator.Parse("CisloFa = ? Or CisloKV = ?", cisloFa, cislo)
        ' Advance invoices are checked against tDokladPDFV and all other invoices against
        ' tDokladVE. A number used in the other type is therefore not treated as a duplicate.
        Dim type = If(preddavkova, GetType(tDokladPDFV), GetType(tDokladVE))
        ' InTransaction evaluation also covers documents added to this unit of work but not yet
        ' committed, so two invoices imported in one batch can collide.
        Dim doklad = uow.FindObject(PersistentCriteriaEvaluationBehavior.InTransaction, type, filter)
        If doklad IsNot Nothing Then logAThrowEx($"Vystavená faktúra s číslom '{cislo}' už v EcoSune existuje.")

    End Sub

    ''' <summary>
    ''' Verifies that a received invoice's buyer is the own organization. Every buyer identifier
    ''' that is present and recognised must match, and at least one must be checked; otherwise the
    ''' import stops.
    ''' </summary>
    Private Sub OverPrijemcu(dokument As Peppol.PeppolBis3Document, vlastna As tOrganizacia)

        If vlastna Is Nothing Then logAThrowEx("Nie sú dostupné údaje vlastnej organizácie potrebné na overenie kupujúceho.")

        Dim party = dokument.P054_BG07_AccountingCustomerParty?.Party
        If party Is Nothing Then logAThrowEx("V prijatej eFaktúre chýba kupujúci (BG-7).")

        ' Counts how many identifiers were actually compared. The helpers increment it by
        ' reference, and a blank value or unrecognised scheme leaves it unchanged.
        Dim overene = 0

        ' BT-48 is always compared with ICDPH, whatever scheme it carries.
        OverPrijatyIdentifikator("BT-48 IČ DPH kupujúceho", party.PartyTaxScheme?.P061_BT48_CompanyID, vlastna.ICDPH, overene)
        ' Endpoint, registration and identification values are compared only when their scheme is
        ' the DIČ or IČO scheme, against DIC or ICO respectively.
        OverPrijatyIdentifikatorPodlaSchemy("BT-49 endpoint kupujúceho", party.EndpointID?.P063_BT49_schemeID, party.EndpointID?.P062_BT49_EndpointID, vlastna, overene)
        OverPrijatyIdentifikatorPodlaSchemy("BT-47 registrácia kupujúceho", party.PartyLegalEntity?.CompanyID?.P060_BT47_schemeID, party.PartyLegalEntity?.CompanyID?.P059_BT47_CompanyID, vlastna, overene)
        OverPrijatyIdentifikatorPodlaSchemy("BT-46 identifikátor kupujúceho", party.PartyIdentification?.ID?.P058_BT46_schemeID, party.PartyIdentification?.ID?.P057_BT46_ID, vlastna, overene)

        ' Example: a buyer with only an endpoint under an unrecognised scheme leaves the count at
        ' 0 and is rejected, even though nothing mismatched.
        If overene = 0 Then
            logAThrowEx("Kupujúceho nebolo možné overiť: chýba známy identifikátor IČ DPH alebo schéma 0245 (DIČ)/0158 (IČO).")
        End If

    End Sub

    ''' <summary>
    ''' Compares one received identifier with the expected value after normalizing both. A blank
    ''' received value is skipped and not counted.
    ''' </summary>
    Private Sub OverPrijatyIdentifikator(popis As String,
                                         prijaty As String,
                                         ocakavany As String,
                                         ByRef overene As Integer)

        If String.IsNullOrWhiteSpace(prijaty) Then Return
        ' The counter is raised before the comparison, so a mismatching identifier still counts as
        ' checked in the moment before the error is raised.
        overene += 1
        If NormalizujPrijatyIdentifikator(prijaty) <> NormalizujPrijatyIdentifikator(ocakavany) Then
            logAThrowEx($"{popis} '{prijaty}' nezodpovedá vlastnej organizácii.")
        End If

    End Sub

    ''' <summary>
    ''' Chooses the own organization's DIC or ICO by the trimmed scheme code. Any other or missing
    ''' scheme, like a blank value, is ignored without touching the counter.
    ''' </summary>
    Private Sub OverPrijatyIdentifikatorPodlaSchemy(popis As String,
                                                    schema As String,
                                                    prijaty As String,
                                                    org As tOrganizacia,
                                                    ByRef overene As Integer)
        If String.IsNullOrWhiteSpace(prijaty) Then Return
        Select Case schema?.Trim()
            Case PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC
                OverPrijatyIdentifikator(popis, prijaty, org.DIC, overene)
            Case PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO
                OverPrijatyIdentifikator(popis, prijaty, org.ICO, overene)
        End Select
    End Sub

    ''' <summary>
    ''' Public entry point that resolves the seller (BG-4) of a received invoice via
    ''' DajPartneraDokladu. The organization created on the way, if any, comes back in
    ''' vytvorenyDodavatel.
    ''' </summary>
    Public Function DajDodavatela(dokument As Peppol.PeppolBis3Document,
                                  nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
                                  Optional ByRef vytvorenyDodavatel As tOrganizacia = Nothing) As tOrganizacia

        Dim uow = nastavenie.Uow
        Dim party = dokument.P030_BG04_AccountingSupplierParty?.Party

        If party Is Nothing Then logAThrowEx("V prijatej eFaktúre chýba dodávateľ (BG-4).")

        Return DajPartneraDokladu(party, nastavenie, vytvorenyDodavatel)

    End Function

    ''' <summary>
    ''' Finds the organization for a party in three steps. First, an explicitly chosen organization
    ''' is used, but only if it matches. Next, any existing or pending organization matching all
    ''' known identifiers is used. Only if creation is allowed is a new one made. vytvorenyDodavatel
    ''' is set only in the creation path.
    ''' </summary>
    Private Function DajPartneraDokladu(party As Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty,
                                        nastavenie As Peppol.PeppolPrijatyDokladNastavenie,
                                        ByRef vytvorenyDodavatel As tOrganizacia) As tOrganizacia

        Dim uow = nastavenie.Uow
        ' Pairs of (upper-cased trimmed scheme, normalized value). Blank values are never added,
        ' so the list may be empty, and then no organization can match.
        Dim identifikatory As New List(Of Tuple(Of String, String))

        ' BT-31 has no scheme attribute, so it is filed under the VAT scheme constant to be
        ' compared with ICDPH.
        PridajPrijatyIdentifikator(identifikatory, PeppolTaxSchemeIDVat, party.PartyTaxScheme?.P037_BT31_CompanyID)
        PridajPrijatyIdentifikator(identifikatory, party.EndpointID?.P041_BT34_schemeID, party.EndpointID?.P040_BT34_EndpointID)
        PridajPrijatyIdentifikator(identifikatory, party.PartyLegalEntity?.CompanyID?.P036_BT30_schemeID, party.PartyLegalEntity?.CompanyID?.P035_BT30_CompanyID)
        ' A missing PartyIdentifications list is treated as empty, so each BT-29 entry present
        ' contributes one pair.
        For Each identifikator In If(party.PartyIdentifications, New List(Of Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty.PeppolAccountingSupplierPartyPartyPartyIdentification))
            PridajPrijatyIdentifikator(identifikatory, identifikator.ID?.P034_BT29_schemeID, identifikator.ID?.P033_BT29_ID)
        Next

        ' A user-selected organization is re-read by Oid in this unit of work, so the returned
        ' object belongs to the session that will save the document.
        If nastavenie.OrganizaciaDodavatela IsNot Nothing Then
            Dim vybrana = uow.GetObjectByKey(Of tOrganizacia)(nastavenie.OrganizaciaDodavatela.Oid)
            If vybrana Is Nothing Then logAThrowEx("Zadaný dodávateľ nie je dostupný. Vyberte ho znova.")
            ' The selection is accepted only if DodavatelZodpoveda passes; a party without any
            ' recognised identifier therefore cannot be confirmed this way.
            If Not DodavatelZodpoveda(vybrana, identifikatory) Then
                logAThrowEx("Zadaný dodávateľ nezodpovedá identifikátorom predávajúceho v Peppol dokumente.")
            End If
            Return vybrana
        End If

        ' All stored organizations are loaded and matched in memory, because matching relies on
        ' NormalizujPrijatyIdentifikator, which a database criterion cannot run.
        Dim organizacie = New XPQuery(Of tOrganizacia)(uow).ToList()

        If nastavenie.ZakladatOrganizacie Then
            ' When creation is enabled, organizations created earlier in the same unit of work are
            ' added so a second invoice from a new partner reuses it instead of creating another
            ' copy.
            organizacie.AddRange(uow.GetObjectsToSave().OfType(Of tOrganizacia)())
            ' Objects marked for deletion in this unit of work are dropped so they are neither
            ' matched nor counted as conflicts.
            organizacie.RemoveAll(Function(x) uow.IsObjectMarkedDeleted(x))
        End If

        ' Grouping by Oid removes an organization that appears both in the query result and among
        ' the objects to save.
        Dim zhody = organizacie.
                    Where(Function(x) DodavatelZodpoveda(x, identifikatory)).
                    GroupBy(Function(x) x.Oid).
                    Select(Function(x) x.First())
        Dim nalezeneOrganizacie = zhody.ToList()

        If nalezeneOrganizacie.Count > 0 Then
            ' If several organizations match, the first not flagged Neplatny wins; if all are
            ' flagged, the first match is still returned.
            Return If(nalezeneOrganizacie.FirstOrDefault(Function(x) Not x.Neplatny), nalezeneOrganizacie(0))
        End If

        If Not nastavenie.ZakladatOrganizacie Then
            ' The message depends on ImportDoVystavenych so it names the buyer for issued invoices
            ' and the seller for received ones.
            logAThrowEx(If(nastavenie.ImportDoVystavenych,
                                          "Odberateľ z eFaktúry sa nenašiel podľa IČ DPH, DIČ ani IČO. Doplňte ho do organizácií alebo v dialógu importu povoľte vytvorenie novej organizácie.",
                                          "Dodávateľ z eFaktúry sa nenašiel podľa IČ DPH, DIČ ani IČO. Vyberte existujúcu organizáciu dodávateľa alebo v dialógu importu povoľte vytvorenie novej."))
        End If

        ' Creation receives the already loaded list, including pending objects, so its conflict
        ' check sees the same set used for matching.
        Return ZalozPrijatehoDodavatela(party, identifikatory, organizacie, uow, vytvorenyDodavatel)

    End Function

    ''' <summary>
    ''' Creates a tOrganizacia with a billing address from the party data after rejecting conflicts
    ''' with existing organizations. It can also return an existing organization when exactly one
    ''' consistently matches.
    ''' </summary>
    Private Function ZalozPrijatehoDodavatela(party As Peppol.PeppolBis3Document.PeppolAccountingSupplierParty.PeppolAccountingSupplierPartyParty,
                                              identifikatory As List(Of Tuple(Of String, String)),
                                              organizacie As List(Of tOrganizacia),
                                              uow As UnitOfWorkEcoSun,
                                              ByRef vytvorenyDodavatel As tOrganizacia) As tOrganizacia

        Dim postalAddress = party.PostalAddress
        ' An empty country code stops creation further down. Because it comes from postalAddress,
        ' reaching the address code also means postalAddress is not Nothing.
        Dim countryCode = postalAddress?.Country?.P049_BT40_IdentificationCode?.Trim().ToUpperInvariant()
        Dim dodavatelVatId = party.P038_BT32_PartyTaxScheme?.P038_BT32_CompanyID?.Trim()

        ' Example: country "SK" and BT-32 "1234567890" (exactly ten digits) also registers that
        ' value as a DIČ. "SK1234567890" fails the pattern and is not added.
        If countryCode = "SK" AndAlso Text.RegularExpressions.Regex.IsMatch(If(dodavatelVatId, String.Empty), "^[0-9]{10}$") Then
            PridajPrijatyIdentifikator(identifikatory, PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC, dodavatelVatId)
        End If

        ' Each helper stops the import when the party gives two different values for one scheme,
        ' so the new record never picks one arbitrarily.
        Dim ico = DajIdentifikatorNovehoDodavatela(identifikatory, PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO, "IČO")
        Dim dic = DajIdentifikatorNovehoDodavatela(identifikatory, PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC, "DIČ")
        Dim icdph = DajIdentifikatorNovehoDodavatela(identifikatory, PeppolTaxSchemeIDVat, "IČ DPH")

        If ico Is Nothing AndAlso dic Is Nothing AndAlso icdph Is Nothing Then
            logAThrowEx("Novú organizáciu nemožno založiť bez IČ DPH, DIČ alebo IČO dodávateľa.")
        End If

        ' Looks for any organization already holding one of the new IČO, DIČ or IČ DPH values. The
        ' list values are already normalized, so only the stored side is normalized here.
        Dim existujuce = organizacie.
                         Where(Function(x) (ico IsNot Nothing AndAlso NormalizujPrijatyIdentifikator(x.ICO) = ico) OrElse
                                           (dic IsNot Nothing AndAlso NormalizujPrijatyIdentifikator(x.DIC) = dic) OrElse
                                           (icdph IsNot Nothing AndAlso NormalizujPrijatyIdentifikator(x.ICDPH) = icdph)).
                         GroupBy(Function(x) x.Oid).
                         Select(Function(x) x.First())
        Dim nalezeneExistujuce = existujuce.ToList()

        ' A single hit that agrees on every recognised identifier is reused. Several hits, or one
        ' that differs on another identifier, stop creation instead of producing a near-duplicate.
        If nalezeneExistujuce.Count = 1 AndAlso DodavatelZodpoveda(nalezeneExistujuce(0), identifikatory) Then
            Return nalezeneExistujuce(0)
        ElseIf nalezeneExistujuce.Count > 0 Then
            logAThrowEx("Novú organizáciu nemožno založiť. Niektorý z identifikátorov dodávateľa už je v číselníku. Skontrolujte IČO, DIČ a IČ DPH existujúcich organizácií.")
        End If

        ' The legal registration name (BT-27) is preferred; the trading name (BT-28) is the
        ' fallback, and at least one is required.
        Dim nazov = party.PartyLegalEntity?.P031_BT27_RegistrationName?.Trim()
        If String.IsNullOrWhiteSpace(nazov) Then nazov = party.PartyName?.P032_BT28_Name?.Trim()
        If String.IsNullOrWhiteSpace(nazov) Then logAThrowEx("Novú organizáciu nemožno založiť bez názvu dodávateľa.")

        If String.IsNullOrEmpty(countryCode) Then
            logAThrowEx("V adrese dodávateľa pre novú organizáciu chýba kód štátu (BT-40).")
        End If
        ' The two-letter BT-40 code must exist in the state lookup, because the new address needs
        ' a tStat reference.
        Dim stat = tStat.NajdiDajStatPodlaSkratky2(uow, countryCode)
        If stat Is Nothing Then logAThrowEx($"Štát dodávateľa s kódom '{countryCode}' nie je v číselníku štátov EcoSun.")

        ' The new organization is returned through vytvorenyDodavatel as well as the return value,
        ' so the caller can tell a created record from a found one.
        vytvorenyDodavatel = New tOrganizacia(uow) With {
            .Oid = Guid.NewGuid(),
            .Nazov = SkratPrijatyText(nazov, 200),
            .ICO = ico,
            .DIC = dic,
            .ICDPH = icdph
        }

        ' The address lines are taken in order and blank ones are left out. Example: "Main 1",
        ' blank, "Block B" gives "Main 1, Block B".
        Dim ulice = {postalAddress.P043_BT35_StreetName,
                     postalAddress.P044_BT36_AdditionalStreetName,
                     postalAddress.AddressLine?.P045_BT162_Line}

        ' Text fields are cut to 150, 150 and 16 characters, and the name above to 200, so long
        ' Peppol values fit the organization tables.
        vytvorenyDodavatel.FakturacnaAdresa = New tAdresa(uow) With {
            .Oid = Guid.NewGuid(),
            .Organizacia = vytvorenyDodavatel,
            .Ulica = SkratPrijatyText(String.Join(", ",
                    ulice.
                    Where(Function(x) Not String.IsNullOrWhiteSpace(x)).
                    Select(Function(x) x.Trim())), 150),
            .Mesto = SkratPrijatyText(postalAddress.P046_BT37_CityName?.Trim(), 150),
            .PSC = SkratPrijatyText(postalAddress.P047_BT38_PostalZone?.Trim(), 16),
            .Stat = stat
        }

        Return vytvorenyDodavatel

    End Function

    ''' <summary>
    ''' Returns the single distinct value filed under one scheme, or Nothing when the scheme is
    ''' absent. It stops the import when values disagree or are longer than 18 characters.
    ''' </summary>
    Private Function DajIdentifikatorNovehoDodavatela(identifikatory As List(Of Tuple(Of String, String)),
                                                      schema As String,
                                                      popis As String) As String

        Dim hodnoty = (From x In identifikatory
                       Where x.Item1 = schema
                       Select x.Item2).Distinct().ToList()

        ' Values are compared after normalization, so the same number written in two places counts
        ' once. Two different IČO values raise this error.
        If hodnoty.Count > 1 Then
            logAThrowEx($"V eFaktúre sú uvedené rozdielne hodnoty pre {popis} dodávateľa.")
        End If

        Dim hodnota = hodnoty.FirstOrDefault()
        ' The 18-character limit applies to IČO, DIČ and IČ DPH alike.
        If hodnota IsNot Nothing AndAlso hodnota.Length > 18 Then
            logAThrowEx($"Údaj {popis} dodávateľa je príliš dlhý pre číselník organizácií.")
        End If

        Return hodnota

    End Function

    ''' <summary>
    ''' Appends one identifier pair. A missing scheme becomes an empty string after trimming, so it
    ''' can never equal a recognised scheme constant.
    ''' </summary>
    Private Sub PridajPrijatyIdentifikator(ciel As List(Of Tuple(Of String, String)),
                                           schema As String,
                                           hodnota As String)
        If String.IsNullOrWhiteSpace(hodnota) Then Return
        ciel.Add(Tuple.Create((If(schema, String.Empty)).Trim().ToUpperInvariant(), NormalizujPrijatyIdentifikator(hodnota)))

    End Sub

    ''' <summary>
    ''' Returns True only when the organization agrees with every identifier under the VAT, DIČ or
    ''' IČO scheme and at least one such identifier exists. Identifiers under other schemes are
    ''' ignored.
    ''' </summary>
    Private Function DodavatelZodpoveda(org As tOrganizacia,
                                        identifikatory As List(Of Tuple(Of String, String))) As Boolean
        If org Is Nothing OrElse identifikatory.Count = 0 Then Return False
        Dim overene = 0
        For Each identifikator In identifikatory
            Dim hodnota As String = Nothing
            ' Schemes were upper-cased when added, so this comparison sees the same form for every
            ' source field.
            Select Case identifikator.Item1
                Case PeppolTaxSchemeIDVat
                    hodnota = org.ICDPH
                Case PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC
                    hodnota = org.DIC
                Case PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO
                    hodnota = org.ICO
                Case Else
                    Continue For
            End Select
            ' Example: identifiers (VAT, X) and (DIČ, Y) count 2 only if ICDPH normalizes to X and
            ' DIC to Y; one mismatch returns False at once.
            overene += 1
            If NormalizujPrijatyIdentifikator(hodnota) <> identifikator.Item2 Then Return False
        Next
        ' An identifier list holding only unrecognised schemes leaves the count at 0, so no
        ' organization is considered a match.
        Return overene > 0
    End Function

End Class
