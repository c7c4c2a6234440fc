' Decides which OASIS bar items of the main window are shown each time NastavVisibility runs. It
' draws on three sources: the global module switches in Nastavenia.Global, the current user's
' rights, and licence or installation flags such as Licencie.Mini, developer mode and the
' SpolocneAppData flags. Everything is reached through MainHlavneOknoSelneRix and its
' AplikaciaDataSelneRix, which supply the user, the settings and the flags. Several items are
' assigned more than once, and the last assignment in the method is the one that stays. After the
' item rules, SchovajVsetko and the Roofing override run, and ZmenaObdobia is called last.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class MenuOasis
    Inherits ObneDor.Fw.Win.MenuMain

    ''' <summary>SelneRix spelling of the main window (MainHlavneOknoEcoSun).</summary>
    Private ReadOnly Property MainHlavneOknoSelneRix As frmMDIEcoSunMain
        Get
            ' Delegates straight to MainHlavneOknoEcoSun with no conversion or caching, so every
            ' read in NastavVisibility goes back to that property.
            Return MainHlavneOknoEcoSun
        End Get
    End Property

    ''' <summary>
    ''' Recomputes each item's visibility from the current user, settings and flags. The order of
    ''' the blocks matters wherever an item is set twice or a later step reads a value set earlier.
    ''' </summary>
    Public Overrides Sub NastavVisibility()
        ' cwa and Nast are read once and shared by every rule below. Two kinds of right check
        ' appear. Pristup passes only when it equals ePristup.ZapnutyNormal. PristupAgendaCZV
        ' passes for any level except Zakazany, so a limited agenda level still shows its item.
        Dim cwa = MainHlavneOknoSelneRix.AplikaciaDataSelneRix.AktualnyUzivatel
        Dim Nast As tNastaveniaSelneRixGlobal = MainHlavneOknoSelneRix.AplikaciaDataSelneRix.Nastavenia.Global

        ' Analytics need all three conditions: developer mode, the economic overviews right and
        ' the margin right. AndAlso skips both right lookups when developer mode is off. For
        ' example, a user holding both rights in a normal run still gets False.
        Dim ZapntFALastSave As Boolean = (Systemove.VyvojarskyMod AndAlso cwa.Pristup("OPR_EkonomPrehlady") = ePristup.ZapnutyNormal AndAlso cwa.Pristup("VidietMarzu") = ePristup.ZapnutyNormal)
        ' All six analytics items take the single flag computed above, so they are always shown or
        ' hidden together.
        BarOASISAnalytikaTrzby.Visibility = NastavVisibility(ZapntFALastSave)
        BarOASISAnalytikaProdukty.Visibility = NastavVisibility(ZapntFALastSave)
        BarOASISAnalytikaPartneri.Visibility = NastavVisibility(ZapntFALastSave)
        BarOASISAnalytikaDoklady.Visibility = NastavVisibility(ZapntFALastSave)
        BarOASISAnalytikaSklad.Visibility = NastavVisibility(ZapntFALastSave)
        BarOASISAnalytikaPredikcie.Visibility = NastavVisibility(ZapntFALastSave)

        ' Purchase invoices need the Faktury module and the OasisFaDlPE agenda, and issued
        ' invoices also need the PristupFV right. These lines use And, so every right lookup runs
        ' even when the module is off.
        BarOASISVstupyDokladyPrijemNakupFaktury.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury And cwa.PristupAgendaCZV("OasisFaDlPE") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyVydajOdbytFaktury.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury And cwa.PristupAgendaCZV("OasisFaDlVE") <> eOpravnenieAgendaUzivatel.Zakazany And cwa.Pristup("PristupFV") = ePristup.ZapnutyNormal)
        ' The invoice input group depends only on the module, not on the user's rights to its
        ' items.
        BarOASISVstupyFaktury.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury)
        ' These four codebook items are assigned again in the codebook block further down, from
        ' rights and the Mini licence alone. Those later values are the ones left after the
        ' method, so the module condition here does not decide their final state.
        BarOASISCiselnikyMnozstevneZlavy.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury Or Nast.FenrevelModulyObj Or Nast.FenrevelModulyCPCD)
        BarOASISCiselnikyObratoveZlavy.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury Or Nast.FenrevelModulyObj Or Nast.FenrevelModulyCPCD)
        BarOASISCiselnikyTovarOdberaZlavy.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury Or Nast.FenrevelModulyObj Or Nast.FenrevelModulyCPCD)
        BarOASISCiselnikyKurzovyListok.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury Or Nast.FenrevelModulyObj Or Nast.FenrevelModulyCPCD)

        ' Pohladavky and Zavazky are assigned again in the saldo block below. That block replaces
        ' these right-based values with the Saldo module plus the OasisFaDlVE or OasisFaDlPE
        ' agenda.
        BarButtonItemPohladavky.Visibility = NastavVisibility(cwa.Pristup("PristupPohladavky") = ePristup.ZapnutyNormal)
        BarButtonItemZavazky.Visibility = NastavVisibility(cwa.Pristup("PristupZavazky") = ePristup.ZapnutyNormal)
        ' The PDF input group requires both the Faktury and the Saldo module, so with only one of
        ' them on it stays hidden.
        BarOASISVstupyPDF.Visibility = NastavVisibility(Nast.FenrevelModulyFaktury And Nast.FenrevelModulySaldo)
        ' The two PDF document items check only agenda rights. Their own visibility does not
        ' depend on the module flags that govern the group above.
        BarOASISVstupyDokladyPDFVystavene.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisPredV") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyPDFPrijate.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisPredD") <> eOpravnenieAgendaUzivatel.Zakazany)

        'Objednavky
        BarOASISVstupyObjPF.Visibility = NastavVisibility(Nast.FenrevelModulyObj)

        ' Needs the Obj module, the FENREVEL_PristupGridPolozkyOPF right and at least one of the
        ' two per-direction item rights. Any stops at the first right found at ZapnutyNormal, and
        ' AndAlso skips the whole list when an earlier part is False.
        BarOASISVstupyDokladyPolozkyObj.Visibility = NastavVisibility(Nast.FenrevelModulyObj AndAlso cwa.Pristup("FENREVEL_PristupGridPolozkyOPF") = ePristup.ZapnutyNormal AndAlso (New String() {"OasisPolPFV_OBJD", "OasisPolPFD_OBJV"}).ToList().Any(Function(x) cwa.Pristup(x) = ePristup.ZapnutyNormal))

        ' Received orders check the OasisPdfOD agenda and issued orders check OasisPdfOV, each
        ' only together with the Obj module.
        BarOASISVstupyDokladyObjPrijate.Visibility = NastavVisibility(Nast.FenrevelModulyObj And cwa.PristupAgendaCZV("OasisPdfOD") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyObjVystavene.Visibility = NastavVisibility(Nast.FenrevelModulyObj And cwa.PristupAgendaCZV("OasisPdfOV") <> eOpravnenieAgendaUzivatel.Zakazany)

        'PF
        BarOASISVstupyDokladyPFPrijate.Visibility = NastavVisibility(Nast.FenrevelModulyPF And cwa.PristupAgendaCZV("OasisPdfOV") <> eOpravnenieAgendaUzivatel.Zakazany)
        ' Both PF items are gated by the PF module together with one of the same order agenda
        ' keys, OasisPdfOV or OasisPdfOD, that the order items use above.
        BarOASISVstupyDokladyPFVystavene.Visibility = NastavVisibility(Nast.FenrevelModulyPF And cwa.PristupAgendaCZV("OasisPdfOD") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyRegPokladnica.Visibility = NastavVisibility(Nast.FenrevelModulyERP)

        ' Two statements on one line: both saldo evidence items follow the Saldo module alone.
        BarOasisEvidenciaSaldo.Visibility = NastavVisibility(Nast.FenrevelModulySaldo) : BarOasisEvidenciaSaldoPol.Visibility = NastavVisibility(Nast.FenrevelModulySaldo)
        ' The HB submenu is tied only to the Saldo module, while its command items further down
        ' are checked by the OasisPrikazyAParamUhr agenda instead.
        BarSubItemHBFenrevel.Visibility = NastavVisibility(Nast.FenrevelModulySaldo)
        ' These are the final values for Zavazky and Pohladavky, so the PristupZavazky and
        ' PristupPohladavky rights read earlier no longer affect them.
        BarButtonItemZavazky.Visibility = NastavVisibility(Nast.FenrevelModulySaldo And cwa.PristupAgendaCZV("OasisFaDlPE") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarButtonItemPohladavky.Visibility = NastavVisibility(Nast.FenrevelModulySaldo And cwa.PristupAgendaCZV("OasisFaDlVE") <> eOpravnenieAgendaUzivatel.Zakazany)
        'sklad
        BarOASISEvidenciaKomis.Visibility = NastavVisibility(Nast.FenrevelModulySklad And Nast.FenrevelModulyKomis And Not Licencie.Mini)
        ' Packaging evidence needs the Sklad and Obaly modules and a licence other than Mini, in
        ' the same shape as the consignment rule above.
        BarOASISEvidenciaObaly.Visibility = NastavVisibility(Nast.FenrevelModulySklad And Nast.FenrevelModulyObaly And Not Licencie.Mini)
        BarOASISEvidenciaSkladoveKarty.Visibility = NastavVisibility(Nast.FenrevelModulySklad) : BarOASISVstupySkladPohyby.Visibility = NastavVisibility(Nast.FenrevelModulySklad)
        ' And and AndAlso share one precedence level and group from the left. The Sklad and Mini
        ' test is therefore computed first, and the OasisCisKartaStavSarza lookup is skipped when
        ' it is False.
        BarOASISEvidenciaPrehladSarzi.Visibility = NastavVisibility(Nast.FenrevelModulySklad And Not Licencie.Mini AndAlso cwa.PristupAgendaCZV("OasisCisKartaStavSarza") <> eOpravnenieAgendaUzivatel.Zakazany)
        ' Both recapitulation items share the RekapitulaciaSklFENREVEL agenda, so they switch
        ' together.
        BarOASISEvidenciaRekapitulacia.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("RekapitulaciaSklFENREVEL") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISEvidenciaRekapitulaciaCelkom.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("RekapitulaciaSklFENREVEL") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISEvidenciaZoznamSkladov.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisSklady") <> eOpravnenieAgendaUzivatel.Zakazany)

        ' The customer price list depends only on the licence: it is hidden under Mini, with no
        ' module or right check.
        BarOASISZakaznickyCennik.Visibility = NastavVisibility(Not Licencie.Mini)
        ' Each stock document item needs the Sklad module plus its own agenda. The delivery note
        ' items reuse OasisFaDlPE and OasisFaDlVE, the same agendas as the invoice items above.
        BarOASISVstupyDokladyInventura.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisInv") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyPrijemNakupDL.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisFaDlPE") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyPrijemPI.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisPI") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyVydajOdbytDL.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisFaDlVE") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyVydajVI.Visibility = NastavVisibility(Nast.FenrevelModulySklad And cwa.PristupAgendaCZV("OasisVI") <> eOpravnenieAgendaUzivatel.Zakazany)

        ' The inner parentheses group the modules, so either Sklad or Faktury is enough. After
        ' that, the FENREVEL_PristupGridPolozkyFS right and at least one of the four item rights
        ' are both required. Example: Faktury on, Sklad off, grid right on and only OasisPolPI on
        ' gives True.
        BarOASISVstupyDokladyPolozkyFS.Visibility = NastavVisibility((Nast.FenrevelModulySklad Or Nast.FenrevelModulyFaktury) AndAlso (cwa.Pristup("FENREVEL_PristupGridPolozkyFS") = ePristup.ZapnutyNormal AndAlso (New String() {"OasisPolVE", "OasisPolPE", "OasisPolVI", "OasisPolPI"}).ToList().Any(Function(x) cwa.Pristup(x) = ePristup.ZapnutyNormal)))

        ' Agenda keys here and on the next line contain accented letters and are compared as exact
        ' strings, so Zákazky and Reklamácie must stay spelled exactly as written.
        BarOasisEvidenciaZakazky.Visibility = NastavVisibility(cwa.PristupAgendaCZV("Zákazky") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISEvidenciaReklamacie.Visibility = NastavVisibility(Nast.FenrevelModulyReklamacie And cwa.PristupAgendaCZV("Reklamácie") <> eOpravnenieAgendaUzivatel.Zakazany And Not Licencie.Mini)

        ' The Organizacie agenda guards both this codebook and the own-company item further down.
        BarOASISCiselnikyOrganizacie.Visibility = NastavVisibility(cwa.PristupAgendaCZV("Organizacie") <> eOpravnenieAgendaUzivatel.Zakazany)

        ' The two VAT codebook items are set before the VAT menu because the check after it reads
        ' their results.
        BarOASISCiselnikySadzbaDPH.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisDphSadz") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyPlnenieDPH.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisDphPln") <> eOpravnenieAgendaUzivatel.Zakazany)
        ' The VAT menu first follows PlatcaDPH, and the test below can only hide it, never show
        ' it. A VAT payer whose user lacks both codebook agendas therefore still gets it hidden.
        BarOASISDPH.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.PlatcaDPH)
        ' Must run after both codebook items are set; placed above them, it would compare values
        ' left from before this call.
        If BarOASISCiselnikySadzbaDPH.Visibility = BarItemVisibility.Never And BarOASISCiselnikyPlnenieDPH.Visibility = BarItemVisibility.Never Then
            BarOASISDPH.Visibility = BarItemVisibility.Never
        End If

        ' These overviews depend on SpolocneAppData flags or the Mini licence, not on user rights.
        BarOASISPrehladVykonovPracovnikov.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.ElneNex)
        BarOASISPrehladyZakaziek.Visibility = NastavVisibility(Not Licencie.Mini)
        BarOASISPorovnanie.Visibility = NastavVisibility(Not Licencie.Mini)
        ' Obvofen also controls the DORRATIX dispatch and packing items further down.
        BarOASISPrehladyOdbytOrgMesiac.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Obvofen)

        'Cenove ponuky
        BarOASISVstupyCPD.Visibility = NastavVisibility(Nast.FenrevelModulyCPCD And Not Licencie.Mini)
        ' Enquiries and offers each need the CPCD module and their own agenda. The CPD group above
        ' also needs a licence other than Mini, which these two items do not test.
        BarOASISVstupyDokladyCPDDopyty.Visibility = NastavVisibility(Nast.FenrevelModulyCPCD And cwa.PristupAgendaCZV("OasisCenDop") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISVstupyDokladyCPDPonuky.Visibility = NastavVisibility(Nast.FenrevelModulyCPCD And cwa.PristupAgendaCZV("OasisCenPon") <> eOpravnenieAgendaUzivatel.Zakazany)

        ' Accounting also requires that the licence is not AppJU. This test is read from
        ' AplikaciaDataSelneRix.Licencie, not from Licencie as used elsewhere.
        BarOASISUctovanie.Visibility = NastavVisibility(Nast.FenrevelModulyUctovanie And cwa.Pristup("FENREVEL_Uctovanie") = ePristup.ZapnutyNormal And Not MainHlavneOknoSelneRix.AplikaciaDataSelneRix.Licencie.AppJU)
        ' Two statements on one line. Lines, routes and the Rozvozy submenu below share one
        ' condition: the Rozvozy module on and a licence other than Mini.
        BarOASISCiselnikyLinky.Visibility = NastavVisibility(Nast.FenrevelModulyRozvozy And Not Licencie.Mini) : BarOASISCiselnikyRozvozy.Visibility = NastavVisibility(Nast.FenrevelModulyRozvozy And Not Licencie.Mini)
        BarSubItemRozvozy.Visibility = NastavVisibility(Nast.FenrevelModulyRozvozy And Not Licencie.Mini)

        ' The parentheses are needed because Or binds looser than And. Without them, Nortevik
        ' alone would show production regardless of the Mini licence and the FENREVEL_Vyroba right.
        BarOASISVyroba.Visibility = NastavVisibility((Nast.FenrevelModulyRozsirenaVyroba Or MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Nortevik) And Not Licencie.Mini And cwa.Pristup("FENREVEL_Vyroba") = ePristup.ZapnutyNormal)

        ' Work tickets use the same module test as production but leave out the FENREVEL_Vyroba
        ' right. A user without that right can therefore see them while production stays hidden.
        BarOASISUkolovyListok.Visibility = MyBase.NastavVisibility((Nast.FenrevelModulyRozsirenaVyroba Or MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Nortevik) And Not Licencie.Mini)
        ' Scanning and its archive follow only the Rallevik flag, independent of the work ticket
        ' item above.
        BarOASISUkolovyListokSkenovanie.Visibility = MyBase.NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Rallevik)
        BarOASISUkolovyListokSkenovanieArchiv.Visibility = MyBase.NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Rallevik)

        ' Repeats the work ticket condition exactly.
        BarOASISVP.Visibility = MyBase.NastavVisibility((Nast.FenrevelModulyRozsirenaVyroba Or MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Nortevik) And Not Licencie.Mini)

        ' Hidden unconditionally on every call, whatever the modules or rights.
        BarOASISVykonovaNorma.Visibility = BarItemVisibility.Never
        BarOASISRallevikPlanovanieVyroby.Visibility = MyBase.NastavVisibility(Nast.FenrevelModulyRallevikPlanovanieVyroby)

        BarOASISCenniky.Visibility = NastavVisibility(Nast.FenrevelModulyIndCenn And Not Licencie.Mini)

        BarOASISVyrobneCisla.Visibility = NastavVisibility(Nast.FenrevelModulyVyrCisla And Not Licencie.Mini)
        BarOASISVyrobneCislaPolozky.Visibility = NastavVisibility(Nast.FenrevelModulyVyrCisla And Not Licencie.Mini)
        BarOASISCiselnikyWebObchod.Visibility = NastavVisibility(Nast.FenrevelModulyWebObchod)

        ' Payment orders and payment parameters share one agenda key, so they always switch
        ' together.
        BarFenrevelPrikazyHB.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisPrikazyAParamUhr") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarFenrevelParametreHB.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisPrikazyAParamUhr") <> eOpravnenieAgendaUzivatel.Zakazany)
        ' Both offset items need a licence other than Mini and the shared
        ' OasisVzajAJednSmerZapocty agenda.
        BarFenrevelUhradyZapoctyVzajomne.Visibility = NastavVisibility(Not Licencie.Mini And cwa.PristupAgendaCZV("OasisVzajAJednSmerZapocty") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarFenrevelUhradyZapoctyJednostranne.Visibility = NastavVisibility(Not Licencie.Mini And cwa.PristupAgendaCZV("OasisVzajAJednSmerZapocty") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikMaterialoveSkupiny.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisTS") <> eOpravnenieAgendaUzivatel.Zakazany)

        ' From here each codebook item follows one agenda key of its own, some also requiring a
        ' licence other than Mini.
        BarOASISCiselnikyTypyDokladov.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisTypDokl") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCisZaklTypyDokladov.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisTypPoh") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyCiselneRadyDokladov.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisCislRad") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyMerneJednotky.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisMJ") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISHS.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisHS") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISSkupinaParamer.Visibility = NastavVisibility(Not Licencie.Mini And cwa.PristupAgendaCZV("OasisCisParameterSkupina") <> eOpravnenieAgendaUzivatel.Zakazany)
        ' These four assignments overwrite the module-based values set near the top. Exchange
        ' rates and turnover discounts now need only their agenda. Quantity discounts and
        ' goods-per-customer discounts also need a licence other than Mini.
        BarOASISCiselnikyKurzovyListok.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisKurzList") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyMnozstevneZlavy.Visibility = NastavVisibility(Not Licencie.Mini And cwa.PristupAgendaCZV("OasisCisMnozZlav") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyObratoveZlavy.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisObratZlav") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyTovarOdberaZlavy.Visibility = NastavVisibility(Not Licencie.Mini And cwa.PristupAgendaCZV("OasisCisTovOdbZlav") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyColnySadzobnik.Visibility = NastavVisibility(cwa.PristupAgendaCZV("OasisCisColSadz") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyVlastnaFirma.Visibility = NastavVisibility(cwa.PristupAgendaCZV("Organizacie") <> eOpravnenieAgendaUzivatel.Zakazany)
        BarOASISCiselnikyObaloveMaterialy.Visibility = NastavVisibility(Not Licencie.Mini)
        BarOASISCiselnikySablonaMail.Visibility = NastavVisibility(Not Licencie.Mini)
        ' Sugary drink tax rates need a licence other than Mini and the DanSladeneNapoje module.
        BarButtonItemSadzbyDSN.Visibility = NastavVisibility(Not Licencie.Mini And Nast.FenrevelModulyDanSladeneNapoje)
        ' Both import items need their Pristup right at exactly ZapnutyNormal.
        BarButtonItemXLS2.Visibility = NastavVisibility(cwa.Pristup("ImportSXLS") = ePristup.ZapnutyNormal)
        BarButtonItemVfpWinOASIS.Visibility = NastavVisibility(cwa.Pristup("ImportSVFP") = ePristup.ZapnutyNormal)
        ' From here most import items set Always or Never directly with If rather than through
        ' NastavVisibility, each following one SpolocneAppData flag.
        BarButtonItemImportZALDENIA.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Zaldenia, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyJJ.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.MinoVio, BarItemVisibility.Always, BarItemVisibility.Never)
        ' JJ, JJprevodky and JJGB all follow the MinoVio flag.
        BarButtonItemIneImportyJJprevodky.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.MinoVio, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyJJGB.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.MinoVio, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyFenvaria.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Fenvaria, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyTallatra.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Tallatra, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyObsalia.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Obsalia, BarItemVisibility.Always, BarItemVisibility.Never)

        ' EDI imports are shown for every installation, and they enter the submenu expression
        ' below with this fixed value.
        BarButtonItemIneImportyEdiObjednavky.Visibility = BarItemVisibility.Always
        BarButtonItemIneImportyEdiFaktury.Visibility = BarItemVisibility.Always

        BarButtonItemIneImportyWelvaTor.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.WelvaTor, BarItemVisibility.Always, BarItemVisibility.Never)
        ' The Zatazenka import follows the Dobrota flag.
        BarButtonItemIneImportyZatazenka.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Dobrota, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemIneImportyPelvino.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pelvino, BarItemVisibility.Always, BarItemVisibility.Never)
        ' Xstation follows the WelvaTor flag, not a flag of its own.
        BarButtonItemIneImportyXstation.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.WelvaTor, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemImportIneObjdOBRAREL.Visibility = If(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.ObrarelCentrala, BarItemVisibility.Always, BarItemVisibility.Never)

        ' Each of these lines replaces the previous value, so only the last assignment stays. It
        ' combines the enum values with a bitwise And, not a boolean test. JJGB, Zatazenka,
        ' Pelvino, Xstation, OBRAREL and ZALDENIA are not part of it and do not affect the
        ' submenu.
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility And BarButtonItemIneImportyJJprevodky.Visibility
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility And BarButtonItemIneImportyJJprevodky.Visibility And BarButtonItemIneImportyFenvaria.Visibility
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility And BarButtonItemIneImportyJJprevodky.Visibility And BarButtonItemIneImportyFenvaria.Visibility And BarButtonItemIneImportyTallatra.Visibility And BarButtonItemIneImportyObsalia.Visibility
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility And BarButtonItemIneImportyJJprevodky.Visibility And BarButtonItemIneImportyFenvaria.Visibility And BarButtonItemIneImportyTallatra.Visibility And BarButtonItemIneImportyObsalia.Visibility And BarButtonItemIneImportyEdiObjednavky.Visibility
        ' Only this expression decides the submenu, so any change to which import items count
        ' belongs here, not in the assignments above it.
        BarSubItemIneImporty.Visibility = BarButtonItemIneImportyJJ.Visibility And BarButtonItemIneImportyJJprevodky.Visibility And BarButtonItemIneImportyFenvaria.Visibility And BarButtonItemIneImportyTallatra.Visibility And BarButtonItemIneImportyObsalia.Visibility And BarButtonItemIneImportyEdiObjednavky.Visibility And BarButtonItemIneImportyEdiFaktury.Visibility And BarButtonItemIneImportyWelvaTor.Visibility

        ' TerminalEan.VratJeZapnuty decides the EAN terminal item from the application data. The
        ' Roofing block near the end can still overwrite it with Always.
        BarOASISTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(MainHlavneOknoSelneRix.AplikaciaDataSelneRix), BarItemVisibility.Always, BarItemVisibility.Never)

        ' Both Pelvino document items follow only the Pelvino flag.
        BarOASISVstupyDokladyPelvinoVE.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pelvino)
        BarOASISVstupyDokladyPelvinoPE.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pelvino)

        ' The caption is changed only for Pelvino. Nothing here sets it back, so it keeps the
        ' changed text on later calls.
        If MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pelvino Then BarOASISPrehladyPodkladyNaMzdy.Caption = "Podklady na províziu"
        BarOASISPrehladyFifoWelbenex.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Welbenex)
        ' The provision right is checked only when Pelvino or Welbenex is set. Under Pelvino
        ' this item carries the caption set above.
        BarOASISPrehladyPodkladyNaMzdy.Visibility = NastavVisibility((MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pelvino OrElse MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Welbenex) AndAlso cwa.Pristup("PristupProvizie") = ePristup.ZapnutyNormal)
        ' From here installation flags alone decide the remaining items: Obvofen drives both
        ' DORRATIX items, and Zalletec drives both of its own.
        BarOASISVPMODO.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Galratro)
        BarOASISVstupyDokladyVyskladnovanieDORRATIX.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Obvofen)

        BarOASISVstupyDokladyBalenieDORRATIX.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Obvofen)

        BarOASISVstupyDokladyRozrabkaZalletec.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Zalletec)
        BarOASISVstupyDokladyExpediciaZalletec.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Zalletec)

        BarOASISMedziskladZrenia.Visibility = NastavVisibility(MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Quatavia)

        ' The BI overview is shown exactly in developer mode and, unlike the analytics items,
        ' needs no rights.
        If Not Systemove.VyvojarskyMod Then
            BarButtonItemBiPrehladyFenrevel.Visibility = BarItemVisibility.Never
        Else
            BarButtonItemBiPrehladyFenrevel.Visibility = BarItemVisibility.Always
        End If

        'Volaie vsetkych verejnych funkcii na Schovania
        SchovajVsetko(cwa)

        ' Runs after SchovajVsetko. For Roofing the EAN terminal item therefore ends up Always,
        ' regardless of TerminalEan.VratJeZapnuty and of anything earlier in this method.
        If MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Roofing Then
            Dim ZmenaCeny As Boolean = (cwa.Pristup("FENREVEL_LenSledovanieObjednavok") = ePristup.ZapnutyNormal Or cwa.Pristup("FENREVEL_LenSledovanieVyskladnenia") = ePristup.ZapnutyNormal)
            BarOASISTerminalEan.Visibility = BarItemVisibility.Always
        End If
        ' ZmenaObdobia runs last, once every visibility, including the Roofing override, is in
        ' place.
        ZmenaObdobia()
    End Sub


End Class
End Namespace
