' Imports one XML document into the database of the year named in its metadata, as one of several
' import modes chosen by DruhOperacie. VytvorDoklad first works out the record type, the movement
' type, the partner data and the currency, exchange rate and totals. It then skips documents that
' fail the type filter or already exist, and otherwise builds a new document with an audit log,
' numbers, dates, document type, partner references, items, collecting-document links and
' wrapping-item links. Saving happens in stages: with application logic off, again after the
' numbers are rewritten, and once more after Prepocet. If the recalculated totals differ from the
' imported ones, a rounding item is added. Messages go to sprava.Sprava and Log, and only a fully
' imported document raises sprava.PocetOk.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury
Imports ObneDor.Fw.Data

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

    ''' <summary>
    ''' Imports a single xmlDoklad. A skipped document (filtered out or already present) returns
    ''' quietly after adding a message, while any broken precondition throws. Every query and change
    ''' goes through one unit of work, which the Using block disposes on every exit path.
    ''' </summary>
    Private Sub VytvorDoklad(xml As EcoSunXmlStruktury.EcosunXML, xmlDoklad As XmlDoklad, sprava As EcosunXmlResult)

        ' The year decides which year's database is opened. Missing metadata, a missing year or a
        ' year of 0 all count as absent and throw before any database work starts.
        Dim rok As Integer? = xmlDoklad.Metadata?.Rok
        If Not rok.HasValue OrElse rok = 0 Then Throw New Exception("Chýba informácia o tom, do ktorého roku importovať")
        ' The partial class has only the year from the XML to go on when it opens this unit of
        ' work. Every lookup, every new object and the three CommitChanges calls below run through
        ' it.
        Using uow As UnitOfWorkEcoSun = UnitOfWorkEcoSun.DajUowRok(rok.Value, ADE, False, "1")

            ' Each TryCast gives Nothing when the XML document is not of that kind. The two flags
            ' below then pick between the invoice/delivery-note (FS) path and the order/pro-forma
            ' (OPF) path for the rest of the method.
            Dim xmlDokladFS As XmlDokladFS = TryCast(xmlDoklad, XmlDokladFS)
            Dim xmlDokladPEVE As XmlDokladPEVE = TryCast(xmlDoklad, XmlDokladPEVE)
            Dim xmlDokladVE As XmlDokladVE = TryCast(xmlDoklad, XmlDokladVE)
            Dim xmlDokladPE As XmlDokladPE = TryCast(xmlDoklad, XmlDokladPE)
            Dim xmlDokladOPF As XmlDokladOPF = TryCast(xmlDoklad, XmlDokladOPF)
            Dim xmlDokladODPFV As XmlDokladODPFV = TryCast(xmlDoklad, XmlDokladODPFV)
            Dim xmlDokladOVPFD As XmlDokladOVPFD = TryCast(xmlDoklad, XmlDokladOVPFD)

            Dim JeXmlFa As Boolean = xmlDokladFS IsNot Nothing
            Dim JeXmlOPF As Boolean = xmlDokladOPF IsNot Nothing

            Dim menaParametre As New EcosunXmlMenaParametre
            Dim mena As tMena
            Dim kurz As Decimal
            Dim cudzaMena As Boolean

            Dim Tpoh As eTpoh
            Dim Typ As Type
            ' For a partner import, the XML's movement type is matched against the third element
            ' of a PodporovaneTypy entry. The second element of that entry becomes the movement
            ' type stored here. In the other modes, the XML movement type is matched against the
            ' second element and kept as it is. First throws if no entry matches.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                Dim tej As (Type, eTpoh, eTpoh, String) = PodporovaneTypy.Where(Function(x) x.Item3 = xmlDoklad.Tpoh).First
                Tpoh = tej.Item2
                Typ = tej.Item1
            Else
                Tpoh = xmlDoklad.Tpoh
                Typ = PodporovaneTypy.Where(Function(x) x.Item2 = xmlDoklad.Tpoh).First.Item1
            End If

            ' TypyZaznamov?.Count > 0 is Nothing when the list is Nothing, and If treats that as
            ' False. The filter therefore applies only when a non-empty list of record types is
            ' set. A filtered-out document is reported, not thrown.
            If JeDruhOperacieImport(DruhOperacie) AndAlso TypyZaznamov?.Count > 0 AndAlso Not TypyZaznamov.Contains(Typ) Then
                Dim log As String = String.Format("Doklad {0} neimportovaný - typ pohybu {1} nevyhovuje nastavenému filtru typov záznamov", xmlDoklad.Oid, Tpoh)
                sprava.Sprava.Add(log)
                Me.Log(log)
                Exit Sub
            End If

            Dim vlastnaOrgXML As EcosunXmlStruktury.XmlOrganizacia
            Dim FakturacnaAdresaXML As XmlAdresa
            Dim DorucovaciaAdresa As XmlAdresa
            Dim BankovyUcetXML As XmlBankovyUcet

            ' A partner import looks at the document from the partner's side. The partner's own
            ' organization, addresses and bank account (VlastnaOrganizacia, BankovyUcetVlastny)
            ' become the counterparty here. The other modes copy the XML counterparty directly.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                vlastnaOrgXML = xmlDoklad.VlastnaOrganizacia
                FakturacnaAdresaXML = xmlDoklad.VlastnaOrganizacia.FakturacnaAdresa
                DorucovaciaAdresa = xmlDoklad.VlastnaOrganizacia.PostovaAdresa
                BankovyUcetXML = xmlDoklad.BankovyUcetVlastny
            Else
                vlastnaOrgXML = xmlDoklad.Organizacia
                FakturacnaAdresaXML = xmlDoklad.FakturacnaAdresa
                DorucovaciaAdresa = xmlDoklad.AdresaDorucenia
                BankovyUcetXML = xmlDoklad.BankovyUcet
            End If

            Dim DatumPohybu As Date = xmlDoklad.Datum
            ' Importing into a locked month is refused with an exception, so nothing is written
            ' for a closed period.
            If DataSpolfunEcoSun.jeZamknutyMesiac(DatumPohybu, CType(uow.AplikaciaDataEcoSun, ObneDor.Fw.Data.AplikaciaData)) Then Throw New Exception(String.Format("Doklad {0} - Obdobie {1} je zamknuté", xmlDoklad.Oid, DatumPohybu.ToString("MM/yyyy")))


            Dim cisloFSPS_XML As Int64
            Dim cisloFA_XML As Int64

            Dim cisloObjOPF_XML As Int64
            Dim cisloPFOPF_XML As Int64

            ' These numbers are used only by the number-based duplicate checks of the non-partner
            ' modes. A partner import matches duplicates by date, total and organization instead,
            ' so it sets all four to -1. A missing FS or OPF part also falls back to -1.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                cisloFSPS_XML = -1
                cisloFA_XML = -1
                cisloObjOPF_XML = -1
                cisloPFOPF_XML = -1
            Else
                cisloFSPS_XML = If(xmlDokladFS?.Cislo, -1)
                cisloFA_XML = If(xmlDokladFS?.CisloFa, -1)
                cisloObjOPF_XML = If(xmlDokladOPF?.CisloOBJ, -1)
                cisloPFOPF_XML = If(xmlDokladOPF?.CisloPF, -1)
            End If

            ' Three currency facts drive the Select below. They are the home currency of this
            ' company, the home currency of the exporting company (from the XML settings), and
            ' whether this company's home currency is EUR.
            Dim domacaMena As tMena = ADE.Nastavenia.Global.DomacaMena
            Dim vlastnaMenaXML As XmlMena = xml.Nastavenia.VlastnaMena
            Dim jeDomacaMenaEuro As Boolean = domacaMena.KodMeny = "EUR"

            menaParametre.JeImportOdberatelDodavatel = (DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera)
            menaParametre.MamRovnakuDomacuMenuAkoPartner = vlastnaMenaXML.KodMeny = domacaMena.KodMeny
            ' This is True when the document carries no currency, or when its currency equals the
            ' exporting company's home currency. When False, xmlDoklad.Mena is not Nothing, which
            ' the branches below rely on when they read Mena.KodMeny.
            menaParametre.PartnerVystavilDokladVoSvojejMene = xmlDoklad.Mena Is Nothing OrElse vlastnaMenaXML.KodMeny = xmlDoklad.Mena.KodMeny


            ' Loads the exchange-rate sheets for a 90-day range. It is called only on the
            ' EUR-home-currency paths, just before the stored sheet is looked up.
            Dim lPripravitKurzoveListky = New Action(Sub()
                                                         ADE.SpolocneAppDataEcoSun.NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Dni90)
                                                     End Sub)

            ' Asks for a rate between two currency codes from the Frankfurter service. The request
            ' looks one day before the document date and uses the national bank of the source
            ' currency rather than the ECB. A failed response throws its own message, so callers
            ' only ever get a rate back.
            Dim lNacitajKurzZKonverzieMien = New Func(Of String, String, Date, Decimal)(Function(menaKodZdroj As String, menaKodCiel As String, datumDokladu As Date)
                                                                                            Dim kurzReq As New ReadKLFromFrankfurter.clsFrankfurterKurzReq With {.MenaZdroj = menaKodZdroj, .MenaCiel = menaKodCiel, .DatumKurzu = datumDokladu, .PozriKurzPreDatumMinus1Den = True, .PodlaECB = False, .PodlaNarodnejBankyZdrojovejMeny = True}
                                                                                            Dim kurzRsp = ADE.SpolocneAppDataEcoSun.NacitajKurzMedziInymiMenami(kurzReq)
                                                                                            If kurzRsp.Ok Then Return kurzRsp.Kurz Else Throw New Exception(kurzRsp.Sprava)
                                                                                        End Function)

            ' Delegates to NajdiAleboNacitajKurzZoStoru. The EUR paths treat a Nothing result as
            ' "no stored sheet" and fall back to the currency-conversion lambda.
            Dim lNacitajKurzyZoStoru = New Func(Of tMena, Date, tKurzovyListok)(AddressOf NajdiAleboNacitajKurzZoStoru)

            Dim ZakladImport, DphImport, CelkomImport, CmZakladImport, CmDphImport, CmCelkomImport As Decimal

            ' Captures the six totals chosen for the document, in home currency and in foreign
            ' currency. The rounding step at the end compares these against the recalculated
            ' document. A total of zero on one side disables that side's comparison.
            Dim ParseData = New Action(Of Decimal, Decimal, Decimal, Decimal, Decimal, Decimal)(
                Sub(zaklad As Decimal, dph As Decimal, celkom As Decimal, zakladCM As Decimal, dphCM As Decimal, celkomCM As Decimal)
                    ZakladImport = zaklad
                    DphImport = dph
                    CelkomImport = celkom
                    CmZakladImport = zakladCM
                    CmDphImport = dphCM
                    CmCelkomImport = celkomCM
                End Sub)

            Select Case DruhOperacie

                ' The three 1:1 modes copy currency, rate and both sets of totals unchanged. This
                ' is allowed only when both companies share the same home currency and that
                ' currency is EUR. Anything else throws, prefixed so the user sees a warning
                ' instead of a stack trace.
                Case eEcosunXmlDruhOperacie.Import_Uctovny,
                    eEcosunXmlDruhOperacie.Import_Komplet,
                    eEcosunXmlDruhOperacie.Import_KompletVrataneOid

                    If Not menaParametre.MamRovnakuDomacuMenuAkoPartner Then
                        Dim log As String = $"XML doklad {xmlDoklad.Oid} je potrebné importovať spôsobom ""Odberateľ/dodávateľ"" - exportoval sa z firmy s domácou menou ({vlastnaMenaXML.KodMeny}) inou ako je domáca mena tejto cieľovej firmy ({domacaMena.KodMeny})"
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & log)
                    End If

                    If Not jeDomacaMenaEuro Then
                        Dim log As String = "Spôsob importu 1:1 pre iné domáce meny ako EUR zatiaľ nie je implementovaný"
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & log)
                    End If

                    mena = NajdiAleboVytvorMenu(uow, xmlDoklad.Mena)
                    kurz = xmlDoklad.Kurz

                    cudzaMena = xmlDoklad.CudziaMena
                    ParseData(xmlDoklad.Zaklad, xmlDoklad.Dph, xmlDoklad.Celkom, xmlDoklad.CmZaklad, xmlDoklad.CmDph, xmlDoklad.CmCelkom)

                ' A partner import has four cases. Same home currency with the document in it: the
                ' totals are home amounts and there is no currency. Same home currency with a
                ' foreign document: the currency, the rate and both total sets are kept. A
                ' different home currency is handled below.
                Case eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera

                    'Odberater/dodavatel, akoby DL od partnera, od ktoreho prisla XML

                    If menaParametre.MamRovnakuDomacuMenuAkoPartner Then
                        'Doklad partnera nese obsahovo hodnoty v mojej domacej mene

                        If menaParametre.PartnerVystavilDokladVoSvojejMene Then
                            ' Assigning Nothing to the Decimal kurz stores 0, and the document
                            ' then has no currency at all.
                            mena = Nothing
                            kurz = Nothing
                            cudzaMena = False
                            ParseData(xmlDoklad.Zaklad, xmlDoklad.Dph, xmlDoklad.Celkom, 0, 0, 0)
                        Else
                            mena = NajdiAleboVytvorMenu(uow, xmlDoklad.Mena)
                            kurz = xmlDoklad.Kurz
                            cudzaMena = True
                            ParseData(xmlDoklad.Zaklad, xmlDoklad.Dph, xmlDoklad.Celkom, xmlDoklad.CmZaklad, xmlDoklad.CmDph, xmlDoklad.CmCelkom)
                        End If
                    Else
                        'Partner ma inu domacu menu

                        If menaParametre.PartnerVystavilDokladVoSvojejMene Then
                            mena = NajdiAleboVytvorMenu(uow, vlastnaMenaXML)
                            cudzaMena = True
                            ' With a EUR home currency, the stored ECB sheet's middle rate is
                            ' preferred. Only when no sheet exists is the conversion service
                            ' asked, and a rate of 0 from it throws. With any other home currency,
                            ' the conversion service is used directly.
                            If jeDomacaMenaEuro Then
                                lPripravitKurzoveListky()
                                Dim kurzListok = lNacitajKurzyZoStoru(mena, DatumPohybu)
                                If kurzListok Is Nothing Then
                                    kurz = lNacitajKurzZKonverzieMien(domacaMena.KodMeny, mena.KodMeny, DatumPohybu)
                                    If kurz = 0 Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Nepodarilo sa získať kurz pre {mena.KodMeny} ku {DatumPohybu:dd.MM.yyyy}")
                                Else
                                    kurz = kurzListok.Stred
                                End If
                            Else
                                kurz = lNacitajKurzZKonverzieMien(domacaMena.KodMeny, mena.KodMeny, DatumPohybu)
                            End If

                            ParseData(0, 0, 0, xmlDoklad.Zaklad, xmlDoklad.Dph, xmlDoklad.Celkom)
                        Else

                            ' The partner billed in a third currency that happens to be our home
                            ' currency. The XML foreign-currency totals (Cm*) are then exactly our
                            ' home amounts, so they fill the home side and the document gets no
                            ' currency. The flag on menaParametre passes this case on to item
                            ' creation.
                            If xmlDoklad.Mena.KodMeny = domacaMena.KodMeny Then
                                'DOKLAD PARTNER-A JE V MOJEJ DOMACEJ MENE
                                menaParametre.OdberatelDodavatelImportAJehoDokladJeVCudzejMeneKtoraJeMojaDomaca = True
                                mena = Nothing
                                kurz = Nothing
                                cudzaMena = False
                                ParseData(xmlDoklad.CmZaklad, xmlDoklad.CmDph, xmlDoklad.CmCelkom, Decimal.Zero, Decimal.Zero, Decimal.Zero)
                            Else
                                mena = NajdiAleboVytvorMenu(uow, xmlDoklad.Mena)
                                cudzaMena = True
                                If jeDomacaMenaEuro Then
                                    lPripravitKurzoveListky()
                                    Dim kurzListok = lNacitajKurzyZoStoru(mena, DatumPohybu)
                                    If kurzListok Is Nothing Then
                                        kurz = lNacitajKurzZKonverzieMien(domacaMena.KodMeny, mena.KodMeny, DatumPohybu)
                                        If kurz = 0 Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Nepodarilo sa získať kurz pre {mena.KodMeny} ku {DatumPohybu:dd.MM.yyyy}.")
                                    Else
                                        kurz = kurzListok.Stred
                                    End If
                                Else
                                    kurz = lNacitajKurzZKonverzieMien(domacaMena.KodMeny, mena.KodMeny, DatumPohybu)
                                End If

                                ParseData(0, 0, 0, xmlDoklad.CmZaklad, xmlDoklad.CmDph, xmlDoklad.CmCelkom)
                            End If
                        End If
                    End If

                ' Any mode outside the import modes (for example an export value) cannot create a
                ' document and throws.
                Case Else
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Nerozpoznaný typ importu")

            End Select

            Dim Doklad As tDoklad = Nothing
            ' Only the mode that keeps Oids can hit an existing record by primary key. The other
            ' checks below look for a document already imported from this XML.
            If Doklad Is Nothing AndAlso DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                Doklad = uow.Query(Of tDokladFS).FirstOrDefault(Function(x) x.Oid = xmlDoklad.Oid)
            End If
            If Doklad Is Nothing Then
                If JeXmlFa Then
                    ' A partner's document has no numbers of ours, so a duplicate is a same-type
                    ' document with the same date. It must also match the home or foreign total
                    ' and have the same organization, by name or by a non-empty ICO. Its audit log
                    ' must be absent or point to this XML Oid. An empty ICO never matches, so an
                    ' empty value cannot join unrelated organizations.
                    If DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                        Doklad = uow.Query(Of tDokladFS).FirstOrDefault(Function(x) x.Tpoh = Tpoh _
                            AndAlso x.Datum.Date = DatumPohybu.Date _
                                    AndAlso (x.Celkom = CelkomImport OrElse x.CmCelkom = CmCelkomImport) _
                                    AndAlso (x.Organizacia.Nazov = vlastnaOrgXML.Nazov OrElse (vlastnaOrgXML.ICO <> "" AndAlso x.Organizacia.ICO = vlastnaOrgXML.ICO)) _
                                    AndAlso (x.EcosunXmlAuditLog Is Nothing OrElse x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDoklad.Oid))

                    Else
                        ' In the 1:1 modes, a duplicate is a same-type document with the same
                        ' internal number and invoice number. As above, a document carrying an
                        ' audit log from a different XML Oid is not treated as a duplicate.
                        Doklad = uow.Query(Of tDokladFS).FirstOrDefault(Function(x) x.Tpoh = Tpoh _
                            AndAlso x.Cislo = cisloFSPS_XML _
                                    AndAlso x.CisloFa = cisloFA_XML _
                                    AndAlso (x.EcosunXmlAuditLog Is Nothing OrElse x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDoklad.Oid))
                    End If

                ElseIf JeXmlOPF Then


                    If DruhOperacie = eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera Then
                        Doklad = uow.Query(Of tDokladOPF).FirstOrDefault(Function(x) x.Tpoh = Tpoh _
                            AndAlso x.Datum.Date = DatumPohybu.Date _
                                    AndAlso (x.Celkom = CelkomImport OrElse x.CmCelkom = CmCelkomImport) _
                                    AndAlso (x.Organizacia.Nazov = vlastnaOrgXML.Nazov OrElse (vlastnaOrgXML.ICO <> "" AndAlso x.Organizacia.ICO = vlastnaOrgXML.ICO)) _
                                    AndAlso (x.EcosunXmlAuditLog Is Nothing OrElse x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDoklad.Oid))

                    Else
                        Doklad = uow.Query(Of tDokladOPF).FirstOrDefault(Function(x) x.Tpoh = Tpoh _
                            AndAlso x.CisloOBJ = cisloObjOPF_XML _
                                    AndAlso x.CisloPF = cisloPFOPF_XML _
                                    AndAlso (x.EcosunXmlAuditLog Is Nothing OrElse x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDoklad.Oid))
                    End If
                End If
            End If

            ' A duplicate is reported with both the XML and the existing numbers, so the user can
            ' compare them. It is then skipped without an exception and without counting it as
            ' successful.
            If Doklad IsNot Nothing Then
                Dim log As String = String.Empty
                If JeXmlFa Then
                    log = $"Doklad neimportovaný - už existuje. Doklad z XML - oid: {xmlDoklad.Oid}, číslo: {xmlDokladFS.Cislo}, číslo FA: {xmlDokladFS.CisloFa}, org.: {vlastnaOrgXML.Nazov}. Existujúci - oid: {Doklad.Oid}, číslo: {CType(Doklad, tDokladFS).Cislo}, číslo FA: {CType(Doklad, tDokladFS).CisloFa}, VS: {CType(Doklad, tDokladPEVE).VS}, org.: {Doklad.Organizacia.Nazov}"
                ElseIf JeXmlOPF Then
                    log = $"Doklad neimportovaný - už existuje. Doklad z XML - oid: {xmlDoklad.Oid}, číslo OBJ: {xmlDokladOPF.CisloOBJ}, číslo PF: {xmlDokladOPF.CisloPF}, org.: {vlastnaOrgXML.Nazov}. Existujúci - oid: {Doklad.Oid}, číslo: {CType(Doklad, tDokladOPF).CisloOBJ}, číslo FA: {CType(Doklad, tDokladOPF).CisloPF}, VS OBJ: {CType(Doklad, tDokladOPF).VS_OBJ}, org.: {Doklad.Organizacia.Nazov}"
                End If

                sprava.Sprava.Add(log)
                Me.Log(log)
                Exit Sub
            End If


            ' Creates the record type chosen from PodporovaneTypy through its constructor that
            ' takes the unit of work. The typed variables below are Nothing for the kinds this
            ' record is not.
            Doklad = CType(Activator.CreateInstance(Typ, {uow}), tDoklad)
            Dim DokladFS As tDokladFS = TryCast(Doklad, tDokladFS)
            Dim DokladPEVE As tDokladPEVE = TryCast(Doklad, tDokladPEVE)
            Dim DokladVE As tDokladVE = TryCast(Doklad, tDokladVE)
            Dim DokladPE As tDokladPE = TryCast(Doklad, tDokladPE)
            Dim DokladOPF As tDokladOPF = TryCast(Doklad, tDokladOPF)
            Dim DokladODPFV As tDokladODPFV = TryCast(Doklad, tDokladODPFV)
            Dim DokladOVPFD As tDokladOVPFD = TryCast(Doklad, tDokladOVPFD)

            ' The audit log keeps the XML Oid. Later duplicate checks and collecting-document
            ' lookups (FirstOrDefault on Importovany_PovodneOid) find records imported earlier
            ' through this value, so it must be set for every imported document.
            Doklad.EcosunXmlAuditLog = New tEcosunXmlAuditLog(uow)
            Doklad.EcosunXmlAuditLog.Importovany = True
            Doklad.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDoklad.Oid
            If JeXmlFa Then
                ' The original number shown in the audit is the invoice number when the XML
                ' document is flagged FA, and otherwise its internal number. For OPF it is the
                ' order number when flagged OBJ, and otherwise the pro-forma number.
                Doklad.EcosunXmlAuditLog.Importovany_PovodneCislo = CStr(If(xmlDokladFS.FA, xmlDokladFS.CisloFa, xmlDokladFS.Cislo))
            ElseIf JeXmlOPF Then
                Doklad.EcosunXmlAuditLog.Importovany_PovodneCislo = CStr(If(xmlDokladOPF.OBJ, xmlDokladOPF.CisloOBJ, xmlDokladOPF.CisloPF))
            End If

            ' Only the mode that keeps Oids reuses the XML primary key. Every other mode gets a
            ' new Guid, so the same XML can be imported into several companies.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                Doklad.Oid = xmlDoklad.Oid
            Else
                Doklad.Oid = Guid.NewGuid
            End If

            Doklad.Tpoh = Tpoh
            Doklad.DphVypocet = eDphVypocet.ZachovanieCien

            If JeXmlFa Then
                DokladFS.FA = xmlDokladFS.FA
                DokladFS.DL = xmlDokladFS.DL
                DokladPEVE.CisloKV = xmlDokladPEVE.CisloKV
                ' The 1:1 modes copy the numbers and the variable symbol. A partner import keeps
                ' our own numbering and stores the partner's number as VS. For example, CisloFa 0
                ' and Cislo 12 give VS "12", while CisloFa 34 gives "34".
                Select Case DruhOperacie
                    Case eEcosunXmlDruhOperacie.Import_Komplet,
                                     eEcosunXmlDruhOperacie.Import_KompletVrataneOid,
                                    eEcosunXmlDruhOperacie.Import_Uctovny
                        DokladFS.Cislo = xmlDokladFS.Cislo
                        DokladFS.CisloFa = xmlDokladFS.CisloFa
                        DokladPEVE.VS = xmlDokladPEVE.VS
                    Case eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera
                        DokladPEVE.VS = CStr(If(xmlDokladFS.CisloFa <> 0, xmlDokladFS.CisloFa, xmlDokladFS.Cislo))
                End Select
            ElseIf JeXmlOPF Then

                DokladOPF.PF = xmlDokladOPF.PF
                DokladOPF.OBJ = xmlDokladOPF.OBJ
                DokladOPF.CisloKV = xmlDokladOPF.CisloKV
                ' As for FS, the 1:1 modes copy the full OPF state: numbers, advance payment,
                ' status, counter-document, symbols and shipping data. A partner import only turns
                ' the partner's order and pro-forma numbers into variable symbols, using the order
                ' number when the pro-forma number is 0.
                Select Case DruhOperacie

                    Case eEcosunXmlDruhOperacie.Import_Komplet,
                         eEcosunXmlDruhOperacie.Import_KompletVrataneOid,
                        eEcosunXmlDruhOperacie.Import_Uctovny
                        DokladOPF.CisloOBJ = xmlDokladOPF.CisloOBJ
                        DokladOPF.CisloPF = xmlDokladOPF.CisloPF
                        DokladOPF.CisloPovodnejOBJ = xmlDokladOPF.CisloPovodnejOBJ
                        DokladOPF.CisloDobropisu = xmlDokladOPF.CisloDobropisu
                        DokladOPF.Vybavena = xmlDokladOPF.Vybavena
                        DokladOPF.StavOBJ = xmlDokladOPF.StavOBJ
                        DokladOPF.ZalohaPercento = xmlDokladOPF.ZalohaPercento
                        DokladOPF.Zaloha = xmlDokladOPF.Zaloha
                        DokladOPF.CmZaloha = xmlDokladOPF.CmZaloha

                        DokladOPF.ProtidokladOid = xmlDokladOPF.ProtiDokladOid
                        DokladOPF.VS = xmlDokladOPF.VS
                        DokladOPF.VS_OBJ = xmlDokladOPF.VS_OBJ
                        DokladOPF.Vybavena = xmlDokladOPF.Vybavena

                        DokladOPF.KS = xmlDokladOPF.KS

                        DokladOPF.ZdrojRok = xmlDokladOPF.ZdrojRok
                        DokladOPF.Preneseny = xmlDokladOPF.Preneseny
                        DokladOPF.CisloCP = xmlDokladOPF.CisloCP
                        DokladOPF.ParcelID = xmlDokladOPF.ParcelID

                        DokladOPF.VybavenostVyroby = xmlDokladOPF.VybavenostVyroby

                        ' Only an ODPFV document has a status, and it is resolved or created in
                        ' this database by NajdiAleboVytvorStavOD.
                        If xmlDokladODPFV IsNot Nothing Then
                            DokladODPFV.StavOD = NajdiAleboVytvorStavOD(uow, xmlDokladODPFV.StavOD)
                        End If

                    Case eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera
                        DokladOPF.VS_OBJ = xmlDokladOPF.CisloOBJ.ToString()
                        DokladOPF.VS = CStr(If(xmlDokladOPF.CisloPF <> 0, xmlDokladOPF.CisloPF, xmlDokladOPF.CisloOBJ))
                End Select
            End If

            Doklad.Datum = DatumPohybu
            Doklad.DatumV = xmlDoklad.DatumV
            Doklad.DatumDanPln = xmlDoklad.DatumDanPln
            If JeXmlFa Then
                DokladFS.DatumSplatnosti = xmlDokladFS.DatumSplatnosti
                ' The receipt date of an FS document follows an import setting: today, the XML
                ' issue date, or the XML receipt date. For any other setting value, DatumP keeps
                ' whatever the new record was constructed with.
                Select Case Parametre.Import_Doklad_CoVlozitDoDatumuPrijatia
                    Case eEcosunXmlImportDokladovDatumPrijmu.Dnes
                        DokladPEVE.DatumP = Today
                    Case eEcosunXmlImportDokladovDatumPrijmu.VystavenieVXml
                        DokladPEVE.DatumP = xmlDokladPEVE.DatumV
                    Case eEcosunXmlImportDokladovDatumPrijmu.DodanieVXml
                        DokladPEVE.DatumP = xmlDokladPEVE.DatumP
                End Select
            ElseIf JeXmlOPF Then
                DokladOPF.DatumExpedicie = xmlDokladOPF.DatumExpedicie
                DokladOPF.DatumUhrady = xmlDokladOPF.DatumUhrady
                DokladOPF.DatumSplatnosti = xmlDokladOPF.DatumSplatnosti
            End If


            Dim Typ_TypDokladu As tDokladTyp = Nothing

            Dim TypDokladuXML As String = xmlDoklad.TypDokladu
            ' The first three characters of the XML document type are read as the movement code.
            ' For example, a type code beginning "210" gives 210. A type code shorter than three
            ' characters, or with non-digits in them, throws here.
            Dim CisloPohybuTypDokladu As Integer = CInt(xmlDoklad.TypDokladu.Substring(0, 3))
            Select Case DruhOperacie
                Case eEcosunXmlDruhOperacie.Import_Komplet,
                                eEcosunXmlDruhOperacie.Import_KompletVrataneOid,
                                eEcosunXmlDruhOperacie.Import_Uctovny
                    ' The 1:1 modes look for the same type code. If it is missing, they fall back
                    ' to the first type with the same movement code and add a note to sprava
                    ' naming the substitute. They throw only when neither exists.
                    Typ_TypDokladu = uow.Query(Of tDokladTyp).FirstOrDefault(Function(x) x.Kod = TypDokladuXML)

                    If Typ_TypDokladu Is Nothing Then
                        Typ_TypDokladu = uow.Query(Of tDokladTyp)().Where(Function(x) x.TypPohybu.Kod = CisloPohybuTypDokladu).OrderBy(Function(x) x.TypPohybu.Kod).FirstOrDefault()
                        If Typ_TypDokladu Is Nothing Then
                            Throw New Exception(String.Format("Doklad {0} - Typ {1} a ani žiadny {2} nebol nájdený - neimportované", xmlDoklad.Oid, TypDokladuXML, CisloPohybuTypDokladu))
                        Else
                            sprava.Sprava.Add(String.Format("Doklad {0} - Typ {1} nebol nájdený, použil sa {2}", xmlDoklad.Oid, TypDokladuXML, Typ_TypDokladu.Kod))
                        End If
                    End If

                Case eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera
                    ' A partner import needs the counter movement: the second element of the pair
                    ' in ZoznamProtitypov whose first element is this movement code.
                    ' FirstOrDefault on an Integer gives 0 when no pair matches, and that is
                    ' treated as "not defined" and throws.
                    Dim protiTypPohybuKod As Integer = (From x In tTypPohybu.ZoznamProtitypov Where x.Item1 = CisloPohybuTypDokladu Select x.Item2).FirstOrDefault

                    If protiTypPohybuKod = 0 Then Throw New Exception(String.Format("Doklad {0} - Typ {1} - pre {2} nie je definovaný protityp - neimportované", xmlDoklad.Oid, TypDokladuXML, CisloPohybuTypDokladu))

                    Typ_TypDokladu = uow.Query(Of tDokladTyp)().Where(Function(x) x.TypPohybu.Kod = protiTypPohybuKod).OrderBy(Function(x) x.TypPohybu.Kod).FirstOrDefault()

                    If Typ_TypDokladu Is Nothing Then
                        Throw New Exception(String.Format("Doklad {0} - Ku typu {1} sa nenašiel žiadny protityp dokladu s pohybom {2} - neimportované", xmlDoklad.Oid, TypDokladuXML, protiTypPohybuKod))
                    End If

            End Select

            ' Configured default types can replace the chosen one. A setting applies when its
            ' first three characters start with the chosen movement code, and the first matching
            ' setting wins, in the order domestic, EU without VAT, OSS, then outside EU. For
            ' example, a domestic setting "210X" replaces any type with movement code 210.
            If Typ_TypDokladu IsNot Nothing Then
                If Parametre.Import_Doklad_TypDokladuTuzemsko.Length >= 3 AndAlso Parametre.Import_Doklad_TypDokladuTuzemsko.Substring(0, 3).StartsWith(Typ_TypDokladu.TypPohybu.Kod.ToString) Then
                    Typ_TypDokladu = uow.Query(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = Parametre.Import_Doklad_TypDokladuTuzemsko)
                ElseIf Parametre.Import_Doklad_TypDokladuNoVatEU.Length >= 3 AndAlso Parametre.Import_Doklad_TypDokladuNoVatEU.Substring(0, 3).StartsWith(Typ_TypDokladu.TypPohybu.Kod.ToString) Then
                    Typ_TypDokladu = uow.Query(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = Parametre.Import_Doklad_TypDokladuNoVatEU)
                ElseIf Parametre.Import_Doklad_TypDokladuOneStopShopEU.Length >= 3 AndAlso Parametre.Import_Doklad_TypDokladuOneStopShopEU.Substring(0, 3).StartsWith(Typ_TypDokladu.TypPohybu.Kod.ToString) Then
                    Typ_TypDokladu = uow.Query(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = Parametre.Import_Doklad_TypDokladuOneStopShopEU)
                ElseIf Parametre.Import_Doklad_TypDokladuMimoEU.Length >= 3 AndAlso Parametre.Import_Doklad_TypDokladuMimoEU.Substring(0, 3).StartsWith(Typ_TypDokladu.TypPohybu.Kod.ToString) Then
                    Typ_TypDokladu = uow.Query(Of tDokladTyp)().FirstOrDefault(Function(x) x.Kod = Parametre.Import_Doklad_TypDokladuMimoEU)
                End If
            End If
            ' A configured code with no type in the database leaves the result Nothing and ends
            ' the import here.
            If Typ_TypDokladu Is Nothing Then
                Throw New Exception(String.Format("Dokladu {0} sa nenastavil typ dokladu", xmlDoklad.Oid))
            End If

            Doklad.Typ = Typ_TypDokladu

            ' The organization is resolved first because the addresses and the bank account are
            ' searched for or created on that organization. The name and IČ DPH are copied from
            ' it.
            Doklad.Organizacia = NajdiAleboVytvorOrganizaciu(uow, vlastnaOrgXML)
            Doklad.OrganizaciaNazov = Doklad.Organizacia.Nazov
            Doklad.ICDPH = Doklad.Organizacia.ICDPH

            Doklad.FakturacnaAdresa = NajdiNaOrganizaciiAleboVytvorNovuAdresu(Doklad.Organizacia, FakturacnaAdresaXML, uow)
            Doklad.AdresaDorucenia = NajdiNaOrganizaciiAleboVytvorNovuAdresu(Doklad.Organizacia, DorucovaciaAdresa, uow)
            Doklad.BankovyUcet = NajdiAleboVytvorBankovyUcet(uow, Doklad.Organizacia, BankovyUcetXML)

            ' Our own VAT number and main bank account always come from this company's own
            ' organization in the unit of work, not from the XML.
            Doklad.VlastneICDPH = uow.VlastnaOrganizacia.ICDPH
            Doklad.VlastnyBU = uow.VlastnaOrganizacia.HlavnyUcet

            Doklad.Doprava = NajdiAleboVytvorDopravu(uow, xmlDoklad.Doprava)
            Doklad.PacketaVydajneMiesto = xmlDoklad.PacketaVydajneMiesto

            Doklad.ZadavatVCudzejMene = xmlDoklad.ZadavatVCudzejMene
            Doklad.ZadavatVCudzejMenePF = xmlDoklad.ZadavatVCudzejMenePF
            Doklad.CudziaMena = cudzaMena

            Doklad.FormaUhrady = xmlDoklad.FormaUhrady

            Doklad.HS = NajdiAleboVytvorHS(uow, xmlDoklad.HS)

            Doklad.Popis = xmlDoklad.Popis

            Doklad.Dobropis = xmlDoklad.Dobropis

            Doklad.ZadatVelicinyManualne = xmlDoklad.ZadatVelicinyManualne

            Doklad.Objem = xmlDoklad.Objem
            Doklad.Hmotnost = xmlDoklad.Hmotnost
            Doklad.Plocha = xmlDoklad.Plocha

            Doklad.Poznamka = xmlDoklad.Poznamka
            Doklad.TextSpodny = xmlDoklad.TextSpodny
            Doklad.TextVrchny = xmlDoklad.TextVrchny

            Doklad.OznacX = "I"

            ' The currency and rate must be on the document before VytvorPolozky runs. The item
            ' creation gets the same menaParametre so item prices follow the currency case decided
            ' above. All linking below iterates the items it creates.
            Doklad.Mena = mena
            Doklad.Kurz = kurz
            Dim zapisatDokladAkoZberny As Boolean = False
            VytvorPolozky(xmlDoklad, uow, Doklad, menaParametre)


            ' Collecting documents link delivery notes to invoices item by item. Both sides are
            ' found through the audit log's original Oid, so the counterpart must have been
            ' imported earlier. The type is copied first, and a Doklad value needs no linking.
            If xmlDokladPEVE IsNot Nothing Then
                DokladPEVE.TypZbernehoDokladu = xmlDokladPEVE.TypZbernehoDokladu
                Select Case xmlDokladPEVE.TypZbernehoDokladu
                    Case eTypZbernyDoklad.Doklad
                    Case eTypZbernyDoklad.ZbernyDL

                        If TypeOf Doklad Is tDokladVE Then
                            ' This applies only when the XML names a collecting invoice. If that
                            ' reference has an empty Oid, the import throws. An invoice that is
                            ' not in this database is only logged, and the delivery note then
                            ' stays unlinked.
                            If xmlDokladVE.ZbernaFA?.Oid = Guid.Empty Then Throw New Exception(String.Format("Doklad VE {0} má v XML typ ""zberný DL"" ale XML neobsahuje Oid zbernej FA", xmlDoklad.Oid))

                            Dim ZbernaFa As tDokladVE = New XPQuery(Of tDokladVE)(uow).FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDokladVE.ZbernaFA.Oid)
                            If ZbernaFa Is Nothing Then
                                Dim log As String = $"DL {xmlDoklad.Oid}/{Doklad.Oid} odkazuje na FA {xmlDokladVE.ZbernaFA.Oid} ale takáto FA neexistuje"
                                Me.Log(log)
                            Else
                                ' The invoice's collecting type is corrected and logged rather
                                ' than rejected, so the link is stored consistently on both sides.
                                If ZbernaFa.TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA Then
                                    ZbernaFa.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
                                    Me.Log($"Zberná FA {ZbernaFa.Oid} nemala ""Typ zberného dokladu"" nastavené na ""Zberná FA"" - zmenené")
                                End If

                                ' Decimal.MinusOne marks "no item matched yet". The first matched
                                ' invoice item's row minus one is remembered as the row of the
                                ' informational line for this delivery note. For example, a first
                                ' match on row 5 leads to row 4 being looked up after the loop.
                                Dim vlozenePoradieZbernejFa As Decimal = Decimal.MinusOne
                                For Each pol As tPolFS In Doklad.PolozkyBase
                                    ' Each created item is paired with its XML item by Oid, and
                                    ' First throws when none has it. The invoice item is then
                                    ' found by the XML's collecting-item Oid in its audit log. A
                                    ' missing invoice item throws, because the link would
                                    ' otherwise be one-sided.
                                    Dim pol_xml As XmlPolFS = xmlDokladVE.Polozky.First(Function(x) TryCast(x, XmlPolFS).Oid = pol.Oid)
                                    Dim zbernaPolozka As tPolFS = ZbernaFa.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernaPolozka)
                                    If zbernaPolozka Is Nothing Then
                                        Dim log As String = $"DL {xmlDoklad.Oid}/{Doklad.Oid} odkazuje na položku {pol_xml.ZbernaPolozka} ale FA {ZbernaFa.Oid} ju v ""Ecosun XML audit log"" neobsahuje"

                                        Throw New Exception(log)
                                    Else
                                        If vlozenePoradieZbernejFa = Decimal.MinusOne Then vlozenePoradieZbernejFa = zbernaPolozka.iPoradieRiadku - 1
                                        DokladVE.ZbernaFa = ZbernaFa
                                        ' The link is set in both directions. The invoice item
                                        ' also points back to this delivery note, and its type is
                                        ' corrected to collecting item if needed.
                                        pol.ZbernaPolozka = zbernaPolozka
                                        zbernaPolozka.ZbernaPolozka = pol
                                        If DokladFS Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Neexistuje doklad FS.")

                                        zbernaPolozka.ZbernyDL = DokladFS
                                        If zbernaPolozka.TypZbernejPolozky <> eTypZbernaPolozka.ZbernaPolozka Then
                                            zbernaPolozka.TypZbernejPolozky = eTypZbernaPolozka.ZbernaPolozka
                                            Me.Log($"Položka {zbernaPolozka.Oid} zbernej FA nemala ""Typ zbernej položky"" nastavené na ""Zberná položka"" - zmenené")
                                        End If
                                    End If
                                Next

                                ' The invoice line just above the first linked item is treated as
                                ' the informational line and is pointed at this delivery note.
                                ' Missing lines or rows are only logged.
                                If vlozenePoradieZbernejFa <> Decimal.MinusOne Then
                                    Dim poloznaInformacna As tPolFS = ZbernaFa.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.iPoradieRiadku = vlozenePoradieZbernejFa)
                                    If poloznaInformacna Is Nothing Then
                                        Me.Log($"Na Zbernej FA {ZbernaFa.Oid} sa nenašla informačná položka k DL {Doklad.Oid}")
                                    Else
                                        If DokladFS Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Neexistuje doklad FS!")

                                        poloznaInformacna.ZbernyDL = DokladFS
                                    End If
                                Else
                                    Me.Log($"Na Zbernej FA {ZbernaFa.Oid} sa nenašlo poradie informačnej položky k DL {Doklad.Oid}")
                                End If
                            End If

                        ElseIf TypeOf Doklad Is tDokladPE Then

                            ' This is the purchase-side twin of the branch above, with tDokladPE
                            ' in place of tDokladVE. It follows the same lookup, the same two-way
                            ' linking, the same row-minus-one rule for the informational line, and
                            ' the same logging and exceptions.
                            If xmlDokladPE.ZbernaFA?.Oid = Guid.Empty Then Throw New Exception(String.Format("Doklad PE {0} má v XML typ ""zberný DL"" ale XML neobsahuje Oid zbernej FA", xmlDoklad.Oid))

                            Dim ZbernaFa As tDokladPE = New XPQuery(Of tDokladPE)(uow).FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = xmlDokladPE.ZbernaFA.Oid)
                            If ZbernaFa Is Nothing Then
                                Dim Log As String = $"DL {xmlDoklad.Oid}/{Doklad.Oid} odkazuje na FA {xmlDokladPE.ZbernaFA.Oid} ale takáto FA neexistuje"
                                Me.Log(Log)
                            Else
                                If ZbernaFa.TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA Then
                                    ZbernaFa.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA
                                    Me.Log($"Zberná FA {ZbernaFa.Oid} nemala ""Typ zberného dokladu"" nastavené na ""Zberná FA"" - zmenené")
                                End If

                                Dim vlozenePoradieZbernejFa As Decimal = Decimal.MinusOne
                                For Each pol As tPolFS In Doklad.PolozkyBase
                                    Dim pol_xml As XmlPolFS = xmlDokladPE.Polozky.First(Function(x) TryCast(x, XmlPolFS).Oid = pol.Oid)
                                    Dim zbernaPolozka As tPolFS = ZbernaFa.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernaPolozka)
                                    If zbernaPolozka Is Nothing Then
                                        Dim Log As String = $"DL {xmlDoklad.Oid}/{Doklad.Oid} odkazuje na položku {pol_xml.ZbernaPolozka} ale FA {ZbernaFa.Oid} ju v ""Ecosun XML audit log"" neobsahuje"
                                        Throw New Exception(Log)
                                    Else
                                        If vlozenePoradieZbernejFa = Decimal.MinusOne Then vlozenePoradieZbernejFa = zbernaPolozka.iPoradieRiadku - 1
                                        DokladPE.ZbernaFa = ZbernaFa
                                        pol.ZbernaPolozka = zbernaPolozka
                                        zbernaPolozka.ZbernaPolozka = pol
                                        If DokladFS Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Pozor, neexistuje doklad FS!")

                                        zbernaPolozka.ZbernyDL = DokladFS
                                        If zbernaPolozka.TypZbernejPolozky <> eTypZbernaPolozka.ZbernaPolozka Then
                                            zbernaPolozka.TypZbernejPolozky = eTypZbernaPolozka.ZbernaPolozka
                                            Me.Log($"Položka {zbernaPolozka.Oid} zbernej FA nemala ""Typ zbernej položky"" nastavené na ""Zberná položka"" - zmenené")
                                        End If
                                    End If
                                Next

                                If vlozenePoradieZbernejFa <> Decimal.MinusOne Then
                                    Dim poloznaInformacna As tPolFS = ZbernaFa.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.iPoradieRiadku = vlozenePoradieZbernejFa)
                                    If poloznaInformacna Is Nothing Then
                                        Me.Log($"Na Zbernej FA {ZbernaFa.Oid} sa nenašla informačná položka k DL {Doklad.Oid}")
                                    Else
                                        If DokladFS Is Nothing Then Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Neexistuje doklad FS")

                                        poloznaInformacna.ZbernyDL = DokladFS


                                    End If
                                Else
                                    Me.Log($"Na Zbernej FA {ZbernaFa.Oid} sa nenašlo poradie informačnej položky k DL {Doklad.Oid}")
                                End If
                            End If
                        End If

                    ' The opposite direction: this document is the collecting invoice. Each of its
                    ' items may point to a delivery note imported earlier, and the note's type is
                    ' corrected to collecting delivery note if needed.
                    Case eTypZbernyDoklad.ZbernaFA

                        If TypeOf Doklad Is tDokladVE Then
                            For Each pol As tPolFS In Doklad.PolozkyBase
                                Dim pol_xml As XmlPolFS = xmlDokladVE.Polozky.First(Function(x) TryCast(x, XmlPolFS).Oid = pol.Oid)
                                ' An item with no delivery-note reference gives Nothing in this
                                ' comparison and is skipped just below. Only a reference whose Oid
                                ' is empty throws.
                                If pol_xml.ZbernyDL?.Oid = Guid.Empty Then Throw New Exception(String.Format("Doklad VE {0} má v XML typ ""zberná FA"" ale XML neobsahuje Oid zberného DL", xmlDoklad.Oid))

                                If pol_xml.ZbernyDL Is Nothing Then

                                Else
                                    Dim ZbernyDL As tDokladVE = New XPQuery(Of tDokladVE)(uow).FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernyDL.Oid)
                                    ' A referenced delivery note that is not in this database is
                                    ' only logged, and that item stays unlinked.
                                    If ZbernyDL Is Nothing Then
                                        Dim log As String = $"FA položka {pol_xml.Oid}/{pol.Oid} odkazuje na zberný DL {pol_xml.ZbernyDL.Oid} ale žiadny DL s týmto v ""Ecosun XML audit log"" sa nenašiel"
                                        Me.Log(log)
                                    Else
                                        If ZbernyDL.TypZbernehoDokladu <> eTypZbernyDoklad.ZbernyDL Then
                                            ZbernyDL.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
                                            Me.Log($"Zberný DL {ZbernyDL.Oid} nemal ""Typ zberného dokladu"" nastavené na ""Zberný DL"" - zmenené")
                                        End If
                                        Dim zberna_polozkaPoloznaInformacna As tPolFS = ZbernyDL.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernaPolozka)
                                        ' When the note has no matching item, the invoice item is
                                        ' still linked to the note if the XML gave no
                                        ' collecting-item Oid at all. If an Oid was given but not
                                        ' found, the import throws.
                                        If zberna_polozkaPoloznaInformacna Is Nothing Then
                                            If pol_xml.ZbernaPolozka = Guid.Empty Then
                                                pol.ZbernyDL = ZbernyDL
                                            Else
                                                Dim log As String = $"FA položka {pol_xml.Oid}/{pol.Oid} odkazuje na položku {pol_xml.ZbernaPolozka} v ""Ecosun XML audit log"" ale DL {ZbernyDL.Oid} ju neobsahuje"
                                                Throw New Exception(log)
                                            End If
                                        Else
                                            ' With a matching item, the note is tied to this
                                            ' invoice and the two items point at each other. The
                                            ' note's item type is corrected to Polozka if needed.
                                            ZbernyDL.ZbernaFa = DokladVE
                                            pol.ZbernyDL = ZbernyDL
                                            pol.ZbernaPolozka = zberna_polozkaPoloznaInformacna
                                            zberna_polozkaPoloznaInformacna.ZbernaPolozka = pol

                                            If zberna_polozkaPoloznaInformacna.TypZbernejPolozky <> eTypZbernaPolozka.Polozka Then
                                                zberna_polozkaPoloznaInformacna.TypZbernejPolozky = eTypZbernaPolozka.Polozka
                                                Me.Log($"Položka {pol.Oid} zberného DL nemala ""Typ zbernej položky"" nastavené na ""Položka"" - zmenené")
                                            End If
                                        End If

                                    End If
                                End If

                            Next

                        ElseIf TypeOf Doklad Is tDokladPE Then
                            ' This is the purchase-side twin of the loop above, using tDokladPE.
                            ' Items are skipped, logged, linked or rejected by the same rules.
                            For Each pol As tPolFS In Doklad.PolozkyBase
                                Dim pol_xml As XmlPolFS = xmlDokladPE.Polozky.First(Function(x) TryCast(x, XmlPolFS).Oid = pol.Oid)
                                If pol_xml.ZbernyDL?.Oid = Guid.Empty Then Throw New Exception(String.Format("Doklad PE {0} má v XML typ ""zberná FA"" ale XML neobsahuje Oid zberného DL", xmlDoklad.Oid))

                                If pol_xml.ZbernyDL Is Nothing Then

                                Else
                                    Dim ZbernyDL As tDokladPE = New XPQuery(Of tDokladPE)(uow).FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernyDL.Oid)
                                    If ZbernyDL Is Nothing Then
                                        Dim log As String = $"FA položka {pol_xml.Oid}/{pol.Oid} odkazuje na zberný DL {pol_xml.ZbernyDL.Oid} ale žiadny DL s týmto v ""Ecosun XML audit log"" sa nenašiel"
                                        Me.Log(log)
                                    Else
                                        If ZbernyDL.TypZbernehoDokladu <> eTypZbernyDoklad.ZbernyDL Then
                                            ZbernyDL.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
                                            Me.Log($"Zberný DL {ZbernyDL.Oid} nemal ""Typ zberného dokladu"" nastavené na ""Zberný DL"" - zmenené")
                                        End If
                                        Dim zberna_polozkaPoloznaInformacna As tPolFS = ZbernyDL.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(x) x.EcosunXmlAuditLog IsNot Nothing AndAlso x.EcosunXmlAuditLog.Importovany_PovodneOid = pol_xml.ZbernaPolozka)
                                        If zberna_polozkaPoloznaInformacna Is Nothing Then
                                            If pol_xml.ZbernaPolozka = Guid.Empty Then
                                                pol.ZbernyDL = ZbernyDL
                                            Else
                                                Dim log As String = $"FA položka {pol_xml.Oid}/{pol.Oid} odkazuje na položku {pol_xml.ZbernaPolozka} v ""Ecosun XML audit log"" ale DL {ZbernyDL.Oid} ju neobsahuje"
                                                Throw New Exception(log)
                                            End If
                                        Else
                                            ZbernyDL.ZbernaFa = DokladPE
                                            pol.ZbernyDL = ZbernyDL
                                            pol.ZbernaPolozka = zberna_polozkaPoloznaInformacna
                                            zberna_polozkaPoloznaInformacna.ZbernaPolozka = pol


                                            If zberna_polozkaPoloznaInformacna.TypZbernejPolozky <> eTypZbernaPolozka.Polozka Then
                                                zberna_polozkaPoloznaInformacna.TypZbernejPolozky = eTypZbernaPolozka.Polozka
                                                Me.Log($"Položka {pol.Oid} zberného DL nemala ""Typ zbernej položky"" nastavené na ""Položka"" - zmenené")
                                            End If
                                        End If

                                    End If
                                End If
                            Next

                        End If
                End Select
            End If


            ' Wrapping-item links are set only after all items exist, because a wrapper may come
            ' later in the XML list than the item it wraps. Both ends are looked up by XML Oid
            ' among the document's items, and either one missing throws.
            If xmlDokladOPF IsNot Nothing Then
                For Each pol_xml As XmlPolOPF In xmlDoklad.Polozky
                    If pol_xml.ObalPolozka = Guid.Empty Then Continue For

                    Dim pol As tPolOPF = DokladOPF.Polozky.Cast(Of tPolOPF)().FirstOrDefault(Function(x) x.Oid = pol_xml.Oid)
                    Dim obalPol As tPolOPF = DokladOPF.Polozky.Cast(Of tPolOPF)().FirstOrDefault(Function(x) x.Oid = pol_xml.ObalPolozka)
                    If pol Is Nothing Then
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Nastavovanie väzieb obalových položiek - položka {0} nebola nájdená", pol_xml.Oid))
                    End If
                    If obalPol Is Nothing Then
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & String.Format("Nastavovanie väzieb obalových položiek - obalová položka {0} nebola nájdená", pol_xml.ObalPolozka))
                    End If

                    pol.ObalPolozka = obalPol
                Next
            End If

            ' The first save runs with application logic switched off, so the document is stored
            ' with the XML values as set above.
            uow.AplikacnaLogikaVypnuta = True
            uow.CommitChanges()

            ' The FA/DL flags and the numbers are written again after the first save and stored in
            ' a second save, still with logic off. On a partner import, VS is taken here from the
            ' XML VS, replacing the value derived from the numbers before the first save.
            If JeXmlFa Then
                DokladFS.FA = xmlDokladFS.FA
                DokladFS.DL = xmlDokladFS.DL
                DokladPEVE.CisloKV = xmlDokladPEVE.CisloKV
                Select Case DruhOperacie
                    Case eEcosunXmlDruhOperacie.Import_Komplet,
                            eEcosunXmlDruhOperacie.Import_KompletVrataneOid,
                            eEcosunXmlDruhOperacie.Import_Uctovny
                        DokladPEVE.VS = xmlDokladPEVE.VS
                        DokladFS.Cislo = xmlDokladFS.Cislo
                        DokladFS.CisloFa = xmlDokladFS.CisloFa

                    Case eEcosunXmlDruhOperacie.Import_OdberatelDodavatelAkaDokladOdPartnera
                        DokladPEVE.VS = xmlDokladPEVE.VS

                End Select

            ElseIf JeXmlOPF Then
                DokladOPF.PF = xmlDokladOPF.PF
                DokladOPF.OBJ = xmlDokladOPF.OBJ
                DokladOPF.CisloKV = DokladOPF.CisloKV
                Select Case DruhOperacie

                    Case eEcosunXmlDruhOperacie.Import_Komplet,
                         eEcosunXmlDruhOperacie.Import_KompletVrataneOid,
                         eEcosunXmlDruhOperacie.Import_Uctovny
                        DokladOPF.CisloOBJ = xmlDokladOPF.CisloOBJ
                        DokladOPF.CisloPF = xmlDokladOPF.CisloPF
                End Select
            End If

            uow.CommitChanges()

            ' Application logic is switched back on before Prepocet, so the recalculation and the
            ' third save run with the normal document rules.
            uow.AplikacnaLogikaVypnuta = False

            Doklad.Prepocet()

            uow.CommitChanges()

            ' The recalculated totals are compared with the imported ones, separately for foreign
            ' and home currency, and a side whose imported totals are all 0 is not checked. On any
            ' mismatch, ZaokruhliDokladNovouPolozkou adds a new item toward the imported totals.
            ' The two calls differ only in the totals passed and the last four flags.
            If CmZakladImport <> 0 OrElse CmDphImport <> 0 OrElse CmCelkomImport <> 0 Then
                If Doklad.CmZaklad = CmZakladImport AndAlso Doklad.CmDph = CmDphImport AndAlso Doklad.CmCelkom = CmCelkomImport Then
                    ' vsetko je ok
                Else
                    Doklad.ZaokruhliDokladNovouPolozkou(9999 * -1, 9999 * -1, "", CmZakladImport, CmDphImport, CmCelkomImport, True, True, True, False)
                End If
            End If
            If ZakladImport <> 0 OrElse DphImport <> 0 OrElse CelkomImport <> 0 Then
                If Doklad.Zaklad = ZakladImport AndAlso Doklad.Dph = DphImport AndAlso Doklad.Celkom = CelkomImport Then
                    ' vsetko je ok
                Else
                    Doklad.ZaokruhliDokladNovouPolozkou(9999 * -1, 9999 * -1, "", ZakladImport, DphImport, CelkomImport, True, True, False, True)
                End If
            End If

            ' Reached only when the document was created and saved. Filtered documents and
            ' duplicates left earlier through Exit Sub, and every failure threw.
            sprava.PocetOk += 1

        End Using
    End Sub

End Class
