' Builds the line items of an imported document from its XML structure and, for each line,
' resolves its warehouse, catalogue entry and stock card in the given unit of work, creating
' missing records when the import parameters allow it. VytvorPolozky walks the XML lines in
' Poradie order and creates a tPolFS or tPolOPF for each one. It attaches an import audit log and
' copies the shared and type-specific fields. It then calls NajdiAleboVytvorSklad,
' NajdiAleboVytvorKatalog and NajdiAleboVytvorKartu in that order, because the card lookup needs
' both the resolved catalogue and the resolved warehouse. DruhOperacie decides whether source Oids
' are kept and whether receipt and issue quantities are swapped, and the currency parameters
' decide which price fields are copied.
Imports ObneDor.Fw.Data

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase


    ''' <summary>
    ''' Fills dokl with one new line per XML line. Throws when a line's type is not recognised or
    ''' when a stock line's warehouse, catalogue or card cannot be resolved.
    ''' </summary>
    Private Sub VytvorPolozky(xmlDoklad As EcosunXmlStruktury.XmlDoklad, lUow As UnitOfWorkEcoSun, dokl As tDoklad, ByVal cmParams As EcosunXmlStruktury.EcosunXmlMenaParametre)
        ' Podľa typu dokladu vytvorenie adekvátneho typu položky (v závislosti od toho je aj iná logika práce s položkami)

        '1. backup karta ak máme definované v parametroch
        Dim backupkarta As tKarta = Nothing
        If Parametre.Import_Doklad_AkSaImportovanaKartaNenajdePouztTuto <> Nothing Then
            ' The fallback card is loaded once per document and shared by every line. If the
            ' configured Oid does not exist, FirstOrDefault gives Nothing and the catalogue and
            ' card lookups simply skip this fallback.
            backupkarta = (From x In New DevExpress.Xpo.XPQuery(Of tKarta)(lUow) Where x.Oid = Parametre.Import_Doklad_AkSaImportovanaKartaNenajdePouztTuto).FirstOrDefault
        End If

        '2. Cielovy sklad, ak mame definovane pouzitie vzdy jedneho skladu
        Dim targetsklad As tSklad = Nothing
        If Parametre.Import_Doklad_ImportDoSkladu <> Nothing Then
            ' When set, NajdiAleboVytvorSklad returns this warehouse for every line, so the
            ' warehouse given in the XML is ignored.
            targetsklad = (From x In New DevExpress.Xpo.XPQuery(Of tSklad)(lUow) Where x.Oid = Parametre.Import_Doklad_ImportDoSkladu).FirstOrDefault
        End If


        ' Ak pri nenájdení polozky polozka, ale podla cisla skladu sa najde sklad, ale neurct karta, ze tak sa ma zalozit karta
        Dim BacCreateKartaIfNotFound As Boolean = Parametre.Import_Doklad_ZalozitKarty

        'Vytvorenie poloziek
        For Each Pol In xmlDoklad.Polozky.OrderBy(Function(f) f.Poradie)
            ' Only these two XML line kinds are recognised. Exactly one of the casts succeeds for
            ' a valid line, and any other kind falls through to the exception below.
            Dim PolFs As EcosunXmlStruktury.XmlPolFS = TryCast(Pol, EcosunXmlStruktury.XmlPolFS)
            Dim PolOPF As EcosunXmlStruktury.XmlPolOPF = TryCast(Pol, EcosunXmlStruktury.XmlPolOPF)

            Dim typPoloz As Type

            If PolFs IsNot Nothing Then
                typPoloz = GetType(tPolFS)
            ElseIf PolOPF IsNot Nothing Then
                typPoloz = GetType(tPolOPF)
            Else
                Throw New Exception("Typ položky nerozpoznaný")
            End If

            ' Activator passes lUow to the constructor, so the new line lives in the same session
            ' as the document. Of the two casts that follow, only the one matching typPoloz is
            ' non-Nothing, and the later type-specific code relies on that.
            Dim nPol As tPol = Activator.CreateInstance(typPoloz, {lUow})
            Dim PolFsn As tPolFS = TryCast(nPol, tPolFS)
            Dim PolOPFn As tPolOPF = TryCast(nPol, tPolOPF)

            dokl.PolozkyBase.Add(nPol)

            ' The audit log keeps the source Oid and number in every mode, so the line can be
            ' traced back to the XML even when it gets a fresh Oid below.
            nPol.EcosunXmlAuditLog = New tEcosunXmlAuditLog(lUow)
            nPol.EcosunXmlAuditLog.Importovany = True
            nPol.EcosunXmlAuditLog.Importovany_PovodneOid = Pol.Oid
            nPol.EcosunXmlAuditLog.Importovany_PovodneCislo = Pol.Cislo


            ' Only a full import with Oids reuses the source Oid. Every other mode issues a new
            ' Guid, so importing the same XML twice yields two distinct sets of lines.
            If Me.DruhOperacie = EcosunXmlBase.eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                nPol.Oid = Pol.Oid
            Else
                nPol.Oid = Guid.NewGuid
            End If
            ' The row order is copied from the XML, and it matches the order in which the loop
            ' processes the lines.
            nPol.iPoradieRiadku = Pol.Poradie

            nPol.Cislo = Pol.Cislo
            nPol.Nazov = Pol.Nazov
            Dim _PolozkyPoUpdaneNaNazvySkladovychPoloziek = Parametre.Import_Doklad_PolNazovPodlaXml
            nPol.Poznamka = Pol.Poznamka

            If PolFs IsNot Nothing Then
                PolFsn.TypZbernejPolozky = PolFs.TypZbernejPolozky
            End If


            ' Selecting on the Type compares against each Type. The tPolFS case is empty because
            ' its only extra field, TypZbernejPolozky, was already copied above.
            Select Case typPoloz
                Case GetType(tPolFS)
                Case GetType(tPolOPF)
                    PolOPFn.DatumExpedicie = PolOPF.DatumExpedicie
                    PolOPFn.DatumDodania = PolOPF.DatumDodania
                    PolOPFn.NerobitRezervaciuKontrahovane = PolOPF.NerobitRezervaciuKontrahovane

                    PolOPFn.Dodane = PolOPF.Dodane
                    PolOPFn.Dodane_mj = PolOPF.Dodane_mj
                    PolOPFn.DodaneKorekcia = PolOPF.DodaneKorekcia
                    PolOPFn.DodaneKorekcia_mj = PolOPF.DodaneKorekcia_mj
                    PolOPFn.DodanePocStav_mj = PolOPF.DodanePocStav_mj
                    PolOPFn.DodanePocStav = PolOPF.DodanePocStav
                    PolOPFn.Volne_mj = PolOPF.Volne_mj
                    PolOPFn.PocStavVyrobeneDokoncenychVP = PolOPF.PocStavVyrobeneDokoncenychVP
                    PolOPFn.MnozstvoNaVPDokoncenychPredosleRoky = PolOPF.MnozstvoNaVPDokoncenychPredosleRoky
                    PolOPFn.DodaneKorekciaPredosleRoky = PolOPF.DodaneKorekciaPredosleRoky
                    PolOPFn.Tag2 = PolOPF.Tag2
                    PolOPFn.Tag3 = PolOPF.Tag3

                    ' The HS value is resolved through the lookup helper rather than copied as a
                    ' reference from the XML.
                    PolOPFn.Hs = Me.NajdiAleboVytvorHS(lUow, PolOPF.HS)

            End Select

            ' A line with no warehouse, catalogue or card but with a non-empty note is treated as
            ' a descriptive line. It skips stock resolution, quantities and prices and keeps only
            ' number, name and note. A line missing only some of these references still goes
            ' through resolution and throws if any of them cannot be resolved.
            If Pol.Sklad Is Nothing AndAlso Pol.Katalog Is Nothing AndAlso Pol.Karta Is Nothing AndAlso Pol.Poznamka.IsNotEmpty Then
                ' Ak ide o popisnú pol. položku, že nemá kartu a len poznamku tak ok
            Else

                '--- SKLAD
                Dim UrcenySklad = NajdiAleboVytvorSklad(lUow, Pol.Sklad, targetsklad)
                ' This can only be Nothing when no single target warehouse is configured and the
                ' XML warehouse cannot be matched or created.
                If UrcenySklad Is Nothing Then
                    Throw New Exception(String.Format("Doklad {0} - Chýba sklad {1}", xmlDoklad.Oid, Pol.Sklad.Cislo))
                End If

                ' --- KATALOG
                Dim UrcenyKatalog = NajdiAleboVytvorKatalog(lUow, Pol.Katalog, backupkarta, BacCreateKartaIfNotFound)
                If UrcenyKatalog Is Nothing Then
                    Throw New Exception(String.Format("Doklad {0} - Chýba katalóg {1}", xmlDoklad.Oid, Pol.Katalog.Cislo))
                End If

                ' --- KARTA
                Dim KartaNaSklade = NajdiAleboVytvorKartu(lUow, Pol.Karta, UrcenyKatalog, UrcenySklad, backupkarta, BacCreateKartaIfNotFound)
                If KartaNaSklade Is Nothing Then
                    Throw New Exception(String.Format("Doklad {0} - Chýba karta {1} na sklade {2} ", xmlDoklad.Oid, Pol.Katalog.Cislo, Pol.Sklad.Cislo))
                End If

                ' The line is bound to the resolved card only after warehouse, catalogue and card
                ' have all been checked.
                nPol.SkladKarta = KartaNaSklade

                ' Nazov is assigned again after SkladKarta, so that with
                ' Import_Doklad_PolNazovPodlaXml on, the XML name is the final value of Nazov.
                If _PolozkyPoUpdaneNaNazvySkladovychPoloziek Then
                    nPol.Nazov = Pol.Nazov
                End If

                ' MJ 
                nPol.MJ = Me.NajdiAleboVytvorMJ(lUow, Pol.MJ)

                'DPH sadzba
                nPol.DphSadzba = Me.NajdiAleboVytvorDphSadzbu(lUow, Pol.DphSadzba)

                'Dphplnenie
                nPol.DphPlnenie = Me.NajdiAleboVytvorDphPlnenie(lUow, Pol.DphPlnenie)

                nPol.TuzSamozdanennie = Pol.TuzSamozdanenie
                ' With domestic reverse charge, the VAT rate comes from the resolved catalogue and
                ' the VAT fulfilment from the global setting. Both override the values taken from
                ' the XML just above.
                If nPol.TuzSamozdanennie Then
                    nPol.DphSadzba = UrcenyKatalog.DphSadzba
                    nPol.DphPlnenie = lUow.GetObjectByOid(Of tDphPlnenie)(lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PlnenieDphKomodityVstup)
                End If

                ' Hodnoty samotne
                If Me.DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                    nPol.Prijem = Pol.Vydaj
                    nPol.Prijem_mj = Pol.Vydaj_mj

                    nPol.Vydaj = Pol.Prijem
                    nPol.Vydaj_mj = Pol.Prijem_mj
                Else
                    nPol.Prijem = Pol.Prijem
                    nPol.Prijem_mj = Pol.Prijem_mj

                    nPol.Vydaj = Pol.Vydaj
                    nPol.Vydaj_mj = Pol.Vydaj_mj
                End If

                'Ceny
                If Not cmParams.JeImportOdberatelDodavatel OrElse cmParams.MamRovnakuDomacuMenuAkoPartner Then
                    nPol.CenaBezDph = Pol.CenaBezDPH
                    nPol.CenaDph = Pol.CenaDPH
                    nPol.Cena_mj = Pol.Cena_mj

                    nPol.CmCenaBezDph = Pol.CmCenaBezDPH
                    nPol.CmCenaDph = Pol.CmCenaDPH
                Else
                    ' Here the partner's domestic prices are in a currency that is foreign to us,
                    ' so they become our foreign-currency prices and the document is flagged as
                    ' entered in foreign currency.
                    If cmParams.PartnerVystavilDokladVoSvojejMene Then
                        ' zadavam cudzie a cene
                        dokl.ZadavatVCudzejMene = True

                        nPol.CmCenaBezDph = Pol.CenaBezDPH
                        nPol.CmCenaDph = Pol.CenaDPH

                    ElseIf cmParams.OdberatelDodavatelImportAJehoDokladJeVCudzejMeneKtoraJeMojaDomaca Then

                        ' Here the partner's foreign currency is our home currency, so its foreign
                        ' prices become our domestic prices and the document is not flagged as
                        ' foreign.
                        dokl.ZadavatVCudzejMene = False
                        nPol.CenaBezDph = Pol.CmCenaBezDPH
                        nPol.CenaDph = Pol.CmCenaDPH

                    Else

                        ' In the remaining case, the domestic price excluding VAT and both foreign
                        ' prices are copied, and the document is flagged as entered in foreign
                        ' currency.
                        nPol.CenaBezDph = Pol.CenaBezDPH
                        dokl.ZadavatVCudzejMene = True
                        nPol.CmCenaBezDph = Pol.CmCenaBezDPH
                        nPol.CmCenaDph = Pol.CmCenaDPH

                    End If

                End If
            End If


        Next
    End Sub

    ' Vrati Objekt skladu alebo ak nenájde vráti Nothing
    Private Function NajdiAleboVytvorSklad(uow As UnitOfWorkEcoSun, xmlSklad As EcosunXmlStruktury.XmlSklad, targetSklad As tSklad) As tSklad

        '1. Sklad, ktorý je určený pre prípad že jeden sklad na celý doklad
        If targetSklad IsNot Nothing Then Return targetSklad

        ' The search order is: the configured target warehouse, then number plus name, then number
        ' only, then Oid (only in a full import with Oids), and finally creation if
        ' Import_Doklad_ZalozitSklady allows it.
        Dim NajdenySklad As tSklad = Nothing

        ' The null-conditional chain yields a Nullable Boolean, and Nothing counts as False. So a
        ' missing XML warehouse or an empty number skips every lookup and returns Nothing, and the
        ' caller then throws.
        If xmlSklad?.Cislo?.IsNotEmpty Then 'Vyhladavanie podla cisla, ak sa nikade nenajde, tak sa vyskusa 1. a 3. metoda 

            '2. METODA Najdenie skladu podľa čísla a názov skladu, ak existuje viac skladov s rovnakým číslom
            NajdenySklad = (From x In New DevExpress.Xpo.XPQuery(Of tSklad)(uow) Where x.Cislo = xmlSklad.Cislo AndAlso x.Nazov = xmlSklad.Nazov).FirstOrDefault

            ' Matching on number plus name first picks the right warehouse when several share a
            ' number. Without a name match, the first warehouse with that number is taken.
            If NajdenySklad Is Nothing Then

                '1. METODA Najdenie skladu podľa čísla
                NajdenySklad = (From x In New DevExpress.Xpo.XPQuery(Of tSklad)(uow) Where x.Cislo = xmlSklad.Cislo).FirstOrDefault

                'Ak sa neprihliadalo na zmenu OID (napriklad pri mazani alebo prevode medzi databazami), tak vyhladam podla OID
                If NajdenySklad Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                    NajdenySklad = (From x In New DevExpress.Xpo.XPQuery(Of tSklad)(uow) Where x.Oid = xmlSklad.Oid).FirstOrDefault
                End If

                If NajdenySklad Is Nothing AndAlso Parametre.Import_Doklad_ZalozitSklady Then
                    ' The new warehouse is created in the same unit of work. Its Oid follows the
                    ' same rule as the lines: the source Oid in a full import, otherwise a new
                    ' Guid.
                    NajdenySklad = New tSklad(uow)
                    ' Ak sa neprihliadalo na zmenu OID (napriklad pri mazani alebo prevode medzi databazami), tak nastavim aj OID
                    If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                        NajdenySklad.Oid = xmlSklad.Oid
                    Else
                        NajdenySklad.Oid = Guid.NewGuid
                    End If

                    NajdenySklad.Cislo = xmlSklad.Cislo
                    NajdenySklad.Nazov = xmlSklad.Nazov
                    NajdenySklad.Neviazany = xmlSklad.Neviazany
                End If

            End If


        End If ' de je číslo skladu neprázdne


        Return NajdenySklad
    End Function

    ' Nájdenie katalógu, ak sa nenájde a backupkarta má katalóg, tak použijeme ten
    Private Function NajdiAleboVytvorKatalog(uow As UnitOfWorkEcoSun, xmlKat As EcosunXmlStruktury.XmlKatalog, backupKarta As tKarta, zakladatKarty As Boolean) As tKatalog

        ' The search order is: prefix match (Agria only), then exact number, then Oid (full import
        ' only), then the fallback card's catalogue, and finally creation when zakladatKarty is
        ' set.
        Dim pKatalog = xmlKat

        Dim NajdenyKatalog As tKatalog = Nothing

        ' As with warehouses, a missing catalogue or an empty number makes this False, and the
        ' function returns Nothing.
        If pKatalog?.Cislo?.IsNotEmpty Then

            'Ak je zapnuty agria tak vyhladavam podla prveho kusa cisla, lebo pri agrii na katalogy nespolerham ako na cisla kariet a hlavne cisla polozkatalogov
            If ADE.SpolocneAppData.Agria Then
                ' Only the first six characters are matched. For example, "123456-01" matches the
                ' first catalogue whose number starts with "123456". Left returns the whole number
                ' when it is shorter than six characters.
                NajdenyKatalog = (From x In New DevExpress.Xpo.XPQuery(Of tKatalog)(uow) Where x.Cislo.StartsWith(Left(pKatalog.Cislo, 6))).FirstOrDefault
            End If
            If NajdenyKatalog Is Nothing Then
                NajdenyKatalog = (From x In New DevExpress.Xpo.XPQuery(Of tKatalog)(uow) Where x.Cislo = pKatalog.Cislo).FirstOrDefault
            End If
            If NajdenyKatalog Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                NajdenyKatalog = (From x In New DevExpress.Xpo.XPQuery(Of tKatalog)(uow) Where x.Oid = pKatalog.Oid).FirstOrDefault
            End If

            ' The fallback card's catalogue is tried before creation, so with a fallback card
            ' configured a new catalogue is never created.
            If NajdenyKatalog Is Nothing AndAlso backupKarta?.Katalog IsNot Nothing Then
                NajdenyKatalog = backupKarta.Katalog
            End If

            ' Creation is controlled by the card-creation parameter, Import_Doklad_ZalozitKarty,
            ' as passed in by VytvorPolozky.
            If NajdenyKatalog Is Nothing AndAlso zakladatKarty Then
                NajdenyKatalog = New tKatalog(uow)
                If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                    NajdenyKatalog.Oid = pKatalog.Oid
                Else
                    NajdenyKatalog.Oid = Guid.NewGuid
                End If
                NajdenyKatalog.Cislo = pKatalog.Cislo

                NajdenyKatalog.Nazov = pKatalog.Nazov
                NajdenyKatalog.Nazov2 = pKatalog.Nazov2
                NajdenyKatalog.Nazov3 = pKatalog.Nazov3

                NajdenyKatalog.Charakter = pKatalog.Charakter

                ' The catalogue's VAT rate, unit, group and tariff are resolved through the same
                ' lookup helpers that the lines use.
                NajdenyKatalog.DphSadzba = Me.NajdiAleboVytvorDphSadzbu(uow, pKatalog.DphSadzba)
                NajdenyKatalog.MJ = Me.NajdiAleboVytvorMJ(uow, pKatalog.MJ)

                NajdenyKatalog.KartaSkupina = Me.NajdiAleboVytvorSkupinuKariet(uow, pKatalog.Skupina)
                NajdenyKatalog.ColnySadzobnik = Me.NajdiAleboVytvorColnySadzobnik(uow, pKatalog.ColnySadzobnik)

                NajdenyKatalog.KatalogoveCislo = pKatalog.KatalogoveCislo

                ' The new catalogue is passed along so that the resolved supplier relation can be
                ' tied to it.
                NajdenyKatalog.HlavnyDodavatel = NajdiAleboVytvorOrganizaciuRelaciu(uow, pKatalog.HlavnyDodavatel, NajdenyKatalog)

                Dim Transakcna As Boolean = True

                ' All eight price tiers are assigned while AplikacnaLogikaVypnuta is True, and the
                ' flag is cleared only after the last tier. Keep every price assignment between
                ' the two so they are all made in the same flag state.
                NajdenyKatalog.AplikacnaLogikaVypnuta = True
                NajdenyKatalog.CenaBezDph1 = pKatalog.CenaBezDph1
                NajdenyKatalog.CenaDph1 = pKatalog.CenaDph1
                NajdenyKatalog.CenaBezDph1S = pKatalog.CenaBezDph1S
                NajdenyKatalog.CenaDph1S = pKatalog.CenaDph1S
                NajdenyKatalog.PlatnostCeny1 = pKatalog.PlatnostCeny1
                NajdenyKatalog.Prirazka1 = pKatalog.Prirazka1
                NajdenyKatalog.DruhCeny1 = pKatalog.DruhCeny1

                NajdenyKatalog.CenaBezDph2 = pKatalog.CenaBezDph2
                NajdenyKatalog.CenaDph2 = pKatalog.CenaDph2
                NajdenyKatalog.CenaBezDph2S = pKatalog.CenaBezDph2S
                NajdenyKatalog.CenaDph2S = pKatalog.CenaDph2S
                NajdenyKatalog.PlatnostCeny2 = pKatalog.PlatnostCeny2
                NajdenyKatalog.Prirazka2 = pKatalog.Prirazka2
                NajdenyKatalog.DruhCeny2 = pKatalog.DruhCeny2

                NajdenyKatalog.CenaBezDph3 = pKatalog.CenaBezDph3
                NajdenyKatalog.CenaDph3 = pKatalog.CenaDph3
                NajdenyKatalog.CenaBezDph3S = pKatalog.CenaBezDph3S
                NajdenyKatalog.CenaDph3S = pKatalog.CenaDph3S
                NajdenyKatalog.PlatnostCeny3 = pKatalog.PlatnostCeny3
                NajdenyKatalog.Prirazka3 = pKatalog.Prirazka3
                NajdenyKatalog.DruhCeny3 = pKatalog.DruhCeny3


                NajdenyKatalog.CenaBezDph4 = pKatalog.CenaBezDph4
                NajdenyKatalog.CenaDph4 = pKatalog.CenaDph4
                NajdenyKatalog.CenaBezDph4S = pKatalog.CenaBezDph4S
                NajdenyKatalog.CenaDph4S = pKatalog.CenaDph4S
                NajdenyKatalog.PlatnostCeny4 = pKatalog.PlatnostCeny4
                NajdenyKatalog.Prirazka4 = pKatalog.Prirazka4
                NajdenyKatalog.DruhCeny4 = pKatalog.DruhCeny4


                NajdenyKatalog.CenaBezDph5 = pKatalog.CenaBezDph5
                NajdenyKatalog.CenaDph5 = pKatalog.CenaDph5
                NajdenyKatalog.CenaBezDph5S = pKatalog.CenaBezDph5S
                NajdenyKatalog.CenaDph5S = pKatalog.CenaDph5S
                NajdenyKatalog.PlatnostCeny5 = pKatalog.PlatnostCeny5
                NajdenyKatalog.Prirazka5 = pKatalog.Prirazka5
                NajdenyKatalog.DruhCeny5 = pKatalog.DruhCeny5

                NajdenyKatalog.CenaBezDph6 = pKatalog.CenaBezDph6
                NajdenyKatalog.CenaDph6 = pKatalog.CenaDph6
                NajdenyKatalog.CenaBezDph6S = pKatalog.CenaBezDph6S
                NajdenyKatalog.CenaDph6S = pKatalog.CenaDph6S
                NajdenyKatalog.PlatnostCeny6 = pKatalog.PlatnostCeny6
                NajdenyKatalog.Prirazka6 = pKatalog.Prirazka6
                NajdenyKatalog.DruhCeny6 = pKatalog.DruhCeny6

                NajdenyKatalog.CenaBezDph7 = pKatalog.CenaBezDph7
                NajdenyKatalog.CenaDph7 = pKatalog.CenaDph7
                NajdenyKatalog.CenaBezDph7S = pKatalog.CenaBezDph7S
                NajdenyKatalog.CenaDph7S = pKatalog.CenaDph7S
                NajdenyKatalog.PlatnostCeny7 = pKatalog.PlatnostCeny7
                NajdenyKatalog.Prirazka7 = pKatalog.Prirazka7
                NajdenyKatalog.DruhCeny7 = pKatalog.DruhCeny7

                NajdenyKatalog.CenaBezDph8 = pKatalog.CenaBezDph8
                NajdenyKatalog.CenaDph8 = pKatalog.CenaDph8
                NajdenyKatalog.CenaBezDph8S = pKatalog.CenaBezDph8S
                NajdenyKatalog.CenaDph8S = pKatalog.CenaDph8S
                NajdenyKatalog.PlatnostCeny8 = pKatalog.PlatnostCeny8
                NajdenyKatalog.Prirazka8 = pKatalog.Prirazka8
                NajdenyKatalog.DruhCeny8 = pKatalog.DruhCeny8

                NajdenyKatalog.AplikacnaLogikaVypnuta = False

            End If

        End If

        ' Returns Nothing when the number is empty, or when every lookup fails, no fallback card
        ' catalogue exists and creation is off.
        Return NajdenyKatalog
    End Function


End Class
