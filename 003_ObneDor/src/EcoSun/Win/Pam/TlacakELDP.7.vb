' Configures the print-parameter panel for whichever payroll report node is selected in
' oTlacakTree, then presets some of its inputs. On the first pass, while UzInitializoval is False,
' it runs the base setup and copies the application's current year and period into the settings.
' It then hides a fixed baseline of optional layout items and uses a Select on the node's
' ParentIndex to show, relabel or disable only the items that report needs, before calling
' BindingByIndex. A second Select runs on every call and prefills month and year check lists, enum
' lookups and bank-account lookups for particular reports. All of this happens between
' SuspendLayout and ResumeLayout so the form redraws once.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Win.Pu

Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraReports.UI
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Works in two phases: layout setup that runs only while UzInitializoval is False, then
    ''' default selections that run on every call, so repeated calls re-apply defaults without
    ''' rebuilding the layout.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        ' Suspends layout so the many visibility and caption changes below are applied in one pass
        ' when ResumeLayout runs at the end.
        Me.SuspendLayout()

        ' The whole visibility setup sits inside this guard, so the tab-page trimming and baseline
        ' hiding below happen at most once per initialization state.
        If Not UzInitializoval Then
            ' The base class runs first so that anything it sets up exists before this class
            ' overrides visibility and captions.
            MyBase.PoShowGroup()


            ' Both casts expect AplikaciaData to be an AplikaciaDataEcosun; CType on a reference
            ' of another type throws InvalidCastException here.
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = AplikaciaData.ROT.AppRok.Rok
            CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = AplikaciaData.ROT.Obdobie

            ' Captions are reset to their defaults because several report cases below rename these
            ' items, for example to "Zamestnanec" or "Mesiac".
            LayoutRok.Text = "Rok"
            LayoutPracovnyPomer.Text = "Pracovný pomer"

            ' Baseline: every optional item is hidden first so each report case only has to switch
            ' on what it uses. LayoutStredisko is not part of this baseline, so reports that never
            ' set it keep whatever state it already had.
            LayoutControlItemPriloha.Visibility = LayoutVisibility.Never
            LayoutControlItem2.Visibility = LayoutVisibility.Never
            LayoutRok.Visibility = LayoutVisibility.Always
            LayoutPracovnyPomer.Visibility = LayoutVisibility.Always

            LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
            LayoutRok.Visibility = LayoutVisibility.Always
            LayoutMesiac.Visibility = LayoutVisibility.Never
            LayoutMesiac2.Visibility = LayoutVisibility.Never
            LayoutControlGroupMesiac.Visibility = LayoutVisibility.Never

            ' Both overview tab groups start hidden; of the cases below, only
            ' tlacVyrovnaciVykaz1A_2020 makes one of them visible again, picking one by year.
            TabbedControlGroupPrehl.Visibility = LayoutVisibility.Never
            TabbedControlGroupPrehl2019.Visibility = LayoutVisibility.Never

            LayoutControlGroupNastav.Visibility = LayoutVisibility.Never
            LayoutControlGroupZamPremia.Visibility = LayoutVisibility.Never

            LayoutControlItemDruhVykazu.Visibility = LayoutVisibility.Never
            LayoutControlItemVytvoritXML.Visibility = LayoutVisibility.Never

            LayoutControlGroupZakazky.Visibility = LayoutVisibility.Never
            LayoutZaStrediska.Visibility = LayoutVisibility.Never
            LayoutIbaCenaPrace.Visibility = LayoutVisibility.Never
            esiPoStrediskach.Visibility = LayoutVisibility.Never
            esiPotrediskach01.Visibility = LayoutVisibility.Never
            BLayoutControlPodlaDruhu.Visibility = LayoutVisibility.Never
            esiCenaPracePodlaDruhu.Visibility = LayoutVisibility.Never

            BLCSkupinyHS.Visibility = LayoutVisibility.Never
            esiZaSkupinyHS.Visibility = LayoutVisibility.Never

            BLCGroupPrijimatel2p.Visibility = LayoutVisibility.Never
            BLControlItemMzdovePolozky.Visibility = LayoutVisibility.Never
            esiTlacMzdovychPoloziek.Visibility = LayoutVisibility.Never

            BLCTriedenie.Visibility = LayoutVisibility.Never
            BLGroupSoNe.Visibility = LayoutVisibility.Never
            LCBradford12Mes.Visibility = LayoutVisibility.Never
            esiPoslednych12Mes.Visibility = LayoutVisibility.Never
            BLCExportXLS.Visibility = LayoutVisibility.Never
            esiExportXLS.Visibility = LayoutVisibility.Never

            LayoutControlPoZamestnancoch.Visibility = LayoutVisibility.Never
            esiPoZamestnancoch.Visibility = LayoutVisibility.Never

            BLCitemPoslatElektronicky.Visibility = LayoutVisibility.Never
            esiZaslatElektronicky.Visibility = LayoutVisibility.Never

            LayoutGroupRekreacia.Visibility = LayoutVisibility.Never

            lcgVyrovnanieDane.Visibility = LayoutVisibility.Never
            lciDanPoSadzbach.Visibility = LayoutVisibility.Never
            esiDanPoPolozkach.Visibility = LayoutVisibility.Never

            lciMincovkaFinPrispevkuHotovost.Visibility = LayoutVisibility.Never
            esiTlacSVyplNaUcet.Visibility = LayoutVisibility.Never
            lciObdobieOD.Visibility = LayoutVisibility.Never
            lciObdobieDO.Visibility = LayoutVisibility.Never
            medzeraObdobieODDO.Visibility = LayoutVisibility.Never
            medzeraObdobieODDO2.Visibility = LayoutVisibility.Never
            textPotvrdenia.Visibility = LayoutVisibility.Never

            lciRekapPoUvazkoch.Visibility = LayoutVisibility.Never
            esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Never

            ' This group and its spacer are switched back on only for tlacPotvNaSJP.
            lcgKtoreELDP.Visibility = LayoutVisibility.Never
            emptyKtoreELDP.Visibility = LayoutVisibility.Never

            'novy ELDP_v22
            lcgUdajeRodicia.Visibility = LayoutVisibility.Never


            ' Chooses by the node's ParentIndex. Select Case runs at most one branch with no
            ' fall-through, and a report matching no branch keeps the baseline. Some branches
            ' compare via CInt and others compare the enum directly; both compare the same integer
            ' value.
            Select Case oTlacakTree.ParentIndex
                ' Reports split by cost centre show cost centre, employment relation, and both
                ' year and month pickers.
                Case CInt(enumPamTlacov.tlacStrediska), CInt(enumPamTlacov.tlacPrehladMzDovStrediskUsrPodSkupin)
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutMesiac.Visibility = LayoutVisibility.Always

                ' Only the year item is hidden; the surrounding year/month group stays visible
                ' from the baseline.
                Case CInt(enumPamTlacov.tlacStvrtrocnyVykaz_pred2017)
                    LayoutRok.Visibility = LayoutVisibility.Never
                ' These three reports work per employment relation without a period selection and
                ' offer the amounts option.
                Case CInt(enumPamTlacov.tlacDlhodObracanieDochVyrovVypocetu), CInt(enumPamTlacov.tlacInformaciaMzDrVyrovVypOznamDaneOPrespolPodielNeplnZdr), CInt(enumPamTlacov.tlacPotEcoSun)
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutSCiastkami.Visibility = LayoutVisibility.Always
                    esiMincovkaSciastkami.Visibility = LayoutVisibility.Always


                ' Same setup as the previous branch, plus the two items for the cash financial
                ' contribution option.
                Case CInt(enumPamTlacov.tlacDruhaCastFin)

                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never

                    LayoutSCiastkami.Visibility = LayoutVisibility.Always
                    esiMincovkaSciastkami.Visibility = LayoutVisibility.Always

                    lciMincovkaFinPrispevkuHotovost.Visibility = LayoutVisibility.Always
                    esiTlacSVyplNaUcet.Visibility = LayoutVisibility.Always

                ' Shows year and month together with cost centre and employment relation.
                Case CInt(enumPamTlacov.tlac1a_2017), CInt(enumPamTlacov.tlac3a_2019), CInt(enumPamTlacov.tlac1b_dohoda)

                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always

                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always

                ' The year item is hidden while the month list stays; the second Select below
                ' pre-checks the first month so the report does not start with every month
                ' selected.
                Case CInt(enumPamTlacov.tlacRocnaUctovkaDane), CInt(enumPamTlacov.tlacRocnaUctovkaSoc)
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutZaCeluOrganizaciu.Visibility = LayoutVisibility.Always
                    esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                ' The two tax and levy statements share this setup; the HS-group option below
                ' depends on which of them is chosen.
                Case CInt(enumPamTlacov.tlacVykazPrijDanDav), CInt(enumPamTlacov.tlacVykazDanDav)
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutZaCeluOrganizaciu.Visibility = LayoutVisibility.Always
                    esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                    ' Tests the node's own Index, not ParentIndex. For example, a node with
                    ' ParentIndex tlacVykazPrijDanDav and Index tlacVykazDanDav enters this branch
                    ' and also shows the HS-group item.
                    If oTlacakTree.Index = enumPamTlacov.tlacVykazDanDav Then
                        '--zakazka nadstavba, DP naklady
                        BLCSkupinyHS.Visibility = LayoutVisibility.Always
                        esiZaSkupinyHS.Visibility = LayoutVisibility.Always
                    End If

                    ' Payroll-item printing and the per-workload recap are offered for both
                    ' statements in this branch.
                    BLControlItemMzdovePolozky.Visibility = LayoutVisibility.Always
                    esiTlacMzdovychPoloziek.Visibility = LayoutVisibility.Always

                    lciRekapPoUvazkoch.Visibility = LayoutVisibility.Always
                    esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Always


                ' Hides the whole year/month group and shows only the cost-centre filter.
                Case CInt(enumPamTlacov.tlacVykazPP1Ro)
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                ' For the monthly SP1 statements the employment-relation item is relabelled
                ' "Zamestnanec", a print-date item is shown, and electronic sending is offered.
                Case CInt(enumPamTlacov.tlacVykazSP1Mes_pred2016), CInt(enumPamTlacov.tlacVykazSP1Mes)

                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never

                    LayoutPracovnyPomer.Text = "Zamestnanec"
                    LayoutControlItemDatumTlace.Visibility = LayoutVisibility.Always

                    EmptySpaceItemDatumTlace.Visibility = LayoutVisibility.Always
                    BLCitemPoslatElektronicky.Visibility = LayoutVisibility.Always
                    esiZaslatElektronicky.Visibility = LayoutVisibility.Always

                    ' The confirmation text appears only when the current period ROT.Obdobie
                    ' equals RFtel.
                    If Me.Uow.AplikaciaDataEcoSun.ROT.Obdobie = RFtel Then
                        textPotvrdenia.Visibility = LayoutVisibility.Always
                    End If

                ' The check variant hides the print-date item but keeps its spacer, so the layout
                ' spacing stays the same.
                Case CInt(enumPamTlacov.tlacVykazSP1MesKontrola)
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutPracovnyPomer.Text = "Zamestnanec"

                    LayoutControlItemDatumTlace.Visibility = LayoutVisibility.Never
                    EmptySpaceItemDatumTlace.Visibility = LayoutVisibility.Always

                ' The bulk variant hides both the print date and its spacer but still offers
                ' electronic sending.
                Case CInt(enumPamTlacov.tlacVykazSP1MesMenaTuzemskaHromadne)
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutPracovnyPomer.Text = "Zamestnanec"

                    LayoutControlItemDatumTlace.Visibility = LayoutVisibility.Never
                    EmptySpaceItemDatumTlace.Visibility = LayoutVisibility.Never
                    BLCitemPoslatElektronicky.Visibility = LayoutVisibility.Always
                    esiZaslatElektronicky.Visibility = LayoutVisibility.Always

                ' SP3 reporting uses the separate month group, the report-kind lookup (captioned
                ' "Druh hlásenia"), a correction date, XML creation and the control-report group.
                Case CInt(enumPamTlacov.tlacVykazPrSP3_do_2020)
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutMesiac2.Visibility = LayoutVisibility.Never


                    LayoutControlItem51.Visibility = LayoutVisibility.Never
                    LayoutControlItem52.Visibility = LayoutVisibility.Never

                    LayoutControlItemDruhVykazu.Text = "Druh hlásenia"
                    LayoutControlItemDruhVykazu.Visibility = LayoutVisibility.Always

                    LayoutControlItemOpravnyDatum.Visibility = LayoutVisibility.Always

                    LayoutControlGroupMesiac.Visibility = LayoutVisibility.Always
                    LayoutControlItemVytvoritXML.Visibility = LayoutVisibility.Always

                    EmptySpaceItem3.Visibility = LayoutVisibility.Never
                    LCGroupKontrolnaZostava.Visibility = LayoutVisibility.Always


                    ' The year item stays visible from the baseline but is disabled, so the year
                    ' cannot be changed for this report.
                    LayoutRok.Enabled = False

                ' Shows the year/month pickers and the tax-settlement group, with the relation
                ' field relabelled.
                Case CInt(enumPamTlacov.tlacGrafSaldoDaneSP)

                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Text = "Zamestnanec"
                    lcgVyrovnanieDane.Visibility = LayoutVisibility.Always
                ' Recipient confirmation: shows year and month and the second recipient group,
                ' with fields depending on the application year.
                Case CInt(enumPamTlacov.tlacPotvrdenieNaPrijimatela)

                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Text = "Zamestnanec"

                    ' From year 2022 on, the five recipient address items are hidden. For example,
                    ' with Rok 2023 they are hidden and the parent-data group stays hidden from
                    ' the baseline; with Rok 2026 the address items are hidden and the parent-data
                    ' group is shown.
                    If CInt(oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok.Rok) >= 2022 Then
                        lciPrijimatelObec.Visibility = LayoutVisibility.Never
                        lciPrijimatelPravnaForma.Visibility = LayoutVisibility.Never
                        lciPrijimatelPSC.Visibility = LayoutVisibility.Never
                        lciPrijimatelSupisneOrientacne.Visibility = LayoutVisibility.Never
                        lciPrijimatelUlica.Visibility = LayoutVisibility.Never
                    End If

                    ' The parent-data group from the baseline is shown only from year 2026.
                    If CInt(oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok.Rok) >= 2026 Then
                        lcgUdajeRodicia.Visibility = LayoutVisibility.Always
                    End If

                    BLCGroupPrijimatel2p.Visibility = LayoutVisibility.Always


                ' The month list is shown; which filter appears next depends on a global payroll
                ' setting.
                Case CInt(enumPamTlacov.tlacZoznamDoDochodkoveSporenie)
                    LayoutMesiac.Visibility = LayoutVisibility.Always

                    '24.01.2022
                    If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.SposobTvorbySocFondu < 2 Then
                        LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                        LayoutStredisko.Visibility = LayoutVisibility.Always
                    Else
                        LayoutStredisko.Visibility = LayoutVisibility.Never
                        LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    End If

                ' Shows the attachment items and the group for choosing which records to print,
                ' and hides year and month.
                Case enumPamTlacov.tlacPotvNaSJP
                    LayoutControlItem2.Visibility = LayoutVisibility.Always
                    LayoutControlItemPriloha.Visibility = LayoutVisibility.Always

                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never

                    lcgKtoreELDP.Visibility = LayoutVisibility.Always
                    emptyKtoreELDP.Visibility = LayoutVisibility.Always

                ' Only the year and the year/month group are hidden; everything else keeps the
                ' baseline.
                Case enumPamTlacov.tlacObYKrDoKonkurzuALevelIII
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never

                ' Adds the rate and item options and the sorting group to the relation and
                ' cost-centre filters.
                Case enumPamTlacov.tlacVykazDanovVyrovnanie
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    lciDanPoSadzbach.Visibility = LayoutVisibility.Always
                    esiDanPoPolozkach.Visibility = LayoutVisibility.Always
                    BLCTriedenie.Visibility = LayoutVisibility.Always

                ' Hides the year and offers the cost-centre split and labour-cost options.
                Case enumPamTlacov.tlacVyrovnanieDaneRok
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always


                    LayoutZaStrediska.Visibility = LayoutVisibility.Always
                    LayoutIbaCenaPrace.Visibility = LayoutVisibility.Always
                    esiPoStrediskach.Visibility = LayoutVisibility.Always
                    esiPotrediskach01.Visibility = LayoutVisibility.Always
                    BLayoutControlPodlaDruhu.Visibility = LayoutVisibility.Always
                    esiCenaPracePodlaDruhu.Visibility = LayoutVisibility.Always

                ' Shows the from/to period items and their spacers, and keeps the year visible but
                ' disabled.
                Case enumPamTlacov.tlacFiltPP_SP_zamVodneZam
                    LayoutRok.Visibility = LayoutVisibility.Always

                    lciDanPoSadzbach.Visibility = LayoutVisibility.Always
                    esiDanPoPolozkach.Visibility = LayoutVisibility.Always

                    lciObdobieOD.Visibility = LayoutVisibility.Always
                    lciObdobieDO.Visibility = LayoutVisibility.Always
                    medzeraObdobieODDO.Visibility = LayoutVisibility.Always
                    medzeraObdobieODDO2.Visibility = LayoutVisibility.Always

                    BLCTriedenie.Visibility = LayoutVisibility.Always
                    LayoutRok.Enabled = False

                ' Only the sorting group is added; year and relation are hidden.
                Case enumPamTlacov.tlac_JPaFP
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never

                    BLCTriedenie.Visibility = LayoutVisibility.Always

                ' Six settlement-statement variants share this branch: no relation or period
                ' selection, only the cost-centre filter, with extra items chosen by the node's
                ' Index below.
                Case enumPamTlacov.tlacVyrovnaciVykazVynos2010ok, enumPamTlacov.tlacVyrovnaciVykazVynos2014ok, enumPamTlacov.tlacVyrovnaciVykazVynos2010zamest, enumPamTlacov.tlacVyrovnaciVykazVynos2014zamest, enumPamTlacov.tlacVyrovnaciVykazVynos2018ZP, enumPamTlacov.tlacVyrovnaciVykazVynos2018FO
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Always

                    ' The negated condition is true when Index is tlacVyrovnaciVykazVynos2018ZP,
                    ' tlacVyrovnaciVykazVynos2018FO or tlacVyrovnaciVykazVynos2010ok, and the
                    ' OrElse adds tlacVyrovnaciVykazVynos2014ok; those four show sorting, while
                    ' the two "zamest" variants do not.
                    If Not (oTlacakTree.Index <> enumPamTlacov.tlacVyrovnaciVykazVynos2018ZP AndAlso oTlacakTree.Index <> enumPamTlacov.tlacVyrovnaciVykazVynos2018FO AndAlso oTlacakTree.Index <> enumPamTlacov.tlacVyrovnaciVykazVynos2010ok) OrElse oTlacakTree.Index = enumPamTlacov.tlacVyrovnaciVykazVynos2014ok Then
                        BLCTriedenie.Visibility = LayoutVisibility.Always
                    End If

                    ' Only the 2010ok variant gets the XLS export option and shows the year/month
                    ' group again after it was hidden above.
                    If oTlacakTree.Index = enumPamTlacov.tlacVyrovnaciVykazVynos2010ok Then
                        BLCExportXLS.Visibility = LayoutVisibility.Always
                        esiExportXLS.Visibility = LayoutVisibility.Always
                        LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
                    End If

                ' Shows month, cost centre, the period group and the whole-organization option,
                ' with the year hidden.
                Case enumPamTlacov.tlacRepOdboryDoDochodku
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always


                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Always

                    LCGroupObdobie.Visibility = LayoutVisibility.Always
                    LayoutZaCeluOrganizaciu.Visibility = LayoutVisibility.Always
                    esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always
                ' Like the previous branch but without the cost-centre filter or the
                ' whole-organization option.
                Case enumPamTlacov.tlacRepOdboryDoDochodkuStrediska
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Never
                    LCGroupObdobie.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always
                ' The year item stays visible from the baseline but is captioned "Mesiac" for
                ' these variants.
                Case enumPamTlacov.tlacVyrovnaciVykazVynos2010zamestAmeny, enumPamTlacov.tlacVyrovnaciVykazVynos2014zamestAmeny, enumPamTlacov.tlacVyrovnaciVykazVynos2010FOAmeny, enumPamTlacov.tlacVyrovnaciVykazVynos2018ZPAMENY
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Text = "Mesiac"
                    LayoutStredisko.Visibility = LayoutVisibility.Always

                ' An empty branch: this report keeps the baseline layout unchanged.
                Case enumPamTlacov.tlacPotvrdenieZamUspor
                ' Settlement statement 1A: uses the separate month picker, the settings and bonus
                ' groups, the report-kind lookup and XML creation instead of the year/month group.
                Case enumPamTlacov.tlacVyrovnaciVykaz1A_2020
                    LayoutControlItemVytvoritXML.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac2.Visibility = LayoutVisibility.Always

                    LayoutControlGroupNastav.Visibility = LayoutVisibility.Always
                    LayoutControlGroupZamPremia.Visibility = LayoutVisibility.Always
                    LayoutControlGroupMesiac.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutControlItemDruhVykazu.Visibility = LayoutVisibility.Always

                    ' Picks the overview tab group by application year: from 2019 the 2019 group,
                    ' otherwise the older one.
                    If Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger() >= 2019 Then
                        'prehlad DU a I.1.b dohoda
                        If Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() >= 2026 Then
                            lciPrehladDuI1b2019.Visibility = LayoutVisibility.Always
                            lciPrehladDuI1b2019Hist.Visibility = LayoutVisibility.Always
                        End If
                        ' The tab page is selected before the group is made visible.
                        TabbedControlGroupPrehl2019.SelectedTabPage = LayoutControlGroup2
                        TabbedControlGroupPrehl2019.Visibility = LayoutVisibility.Always

                        'skrytie prehladu po aktualne obdobie
                        Do Until TabControlMesiace2019.TabPages.Count <= AplikaciaData.ROT.Obdobie
                            ' Removes trailing month tabs until no more remain than the current
                            ' period. For example, with 12 pages and Obdobie 5, seven pages go and
                            ' months 1 to 5 stay. The pages are removed from the control, not
                            ' hidden.
                            TabControlMesiace2019.TabPages.RemoveAt(TabControlMesiace2019.TabPages.Count - 1)
                        Loop

                    Else
                        ' Before 2019 the older overview group is used, with the same trimming of
                        ' month tabs.
                        TabbedControlGroupPrehl.SelectedTabPage = LayoutControlGroup3
                        TabbedControlGroupPrehl.Visibility = LayoutVisibility.Always
                        'skrytie prehladu po aktualne obdobie
                        Do Until TabControlMesiace.TabPages.Count <= AplikaciaData.ROT.Obdobie
                            TabControlMesiace.TabPages.RemoveAt(TabControlMesiace.TabPages.Count - 1)
                        Loop
                    End If

                    ' Before 2024 the monthly and amount overview groups are hidden and
                    ' B8_2019PostupPar40 becomes read-only.
                    If Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger() < 2024 Then
                        lcgPrehl2019_1a_Mesiac.Visibility = LayoutVisibility.Never
                        lcgPrehl2019_1a_Ciastka.Visibility = LayoutVisibility.Never

                        B8_2019PostupPar40.ReadOnly = True
                    End If


                ' Settlement statement 3A uses the same input groups as 1A, but only the older
                ' overview tab group and no XML item.
                Case enumPamTlacov.tlacVyrovnaciVykaz3A_2019
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac2.Visibility = LayoutVisibility.Always

                    LayoutControlGroupNastav.Visibility = LayoutVisibility.Always
                    LayoutControlGroupZamPremia.Visibility = LayoutVisibility.Always
                    LayoutControlGroupMesiac.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutControlItemDruhVykazu.Visibility = LayoutVisibility.Always

                    ' Selects the older group's tab page; this branch does not change the group's
                    ' visibility, so it keeps the baseline state.
                    TabbedControlGroupPrehl.SelectedTabPage = LayoutControlGroup3

                    'skrytie prehladu po aktualne obdobie
                    Do Until TabControlMesiace.TabPages.Count <= AplikaciaData.ROT.Obdobie
                        ' Trims the older month tabs to the current period, as in the 1A branch.
                        TabControlMesiace.TabPages.RemoveAt(TabControlMesiace.TabPages.Count - 1)
                    Loop


                ' Shows the month list, cost centre and whole-organization option; the second
                ' Select pre-checks the first month for these reports.
                Case enumPamTlacov.tlacRepVymZaklaDanovPoiste, enumPamTlacov.tlacPrehladMzdLikvidacnychZostat
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutZaCeluOrganizaciu.Visibility = LayoutVisibility.Always
                    esiZaCeluOraganizaciu.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                ' Only the contracts group is added; year and relation are hidden.
                Case enumPamTlacov.tlacVyrovnFin_191_2003
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never

                    LayoutControlGroupZakazky.Visibility = LayoutVisibility.Always

                ' Shows year and month with no relation filter; the second Select pre-checks the
                ' first entries and locks the year list.
                Case enumPamTlacov.tlacVyrovnFin_2010, enumPamTlacov.tlacVyrovnFin_2014
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never

                ' These reports show month and cost centre; the second Select checks every month
                ' for them.
                Case enumPamTlacov.tlacVyrovnaciVykazSpolRozVyp, enumPamTlacov.tlacRepSumaMzDohPoslNstalych, enumPamTlacov.tlacRepSumaMzDohPoslNstalychStrediska, enumPamTlacov.tlacRepFiltMzKVPSenProdSpolecnost, enumPamTlacov.tlacRepPoslednychNstalyDochKVPSenior, enumPamTlacov.tlacZAM10_2015, enumPamTlacov.tlacRepVypocetZamestHodnotNaMesiac, enumPamTlacov.tlacRepZamestSkupiny2011
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                ' Same as the previous group plus the recreation group.
                Case enumPamTlacov.tlacRephodnotyrelevanMZDanovychSkupin1_12mes
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always
                    LayoutGroupRekreacia.Visibility = LayoutVisibility.Always

                ' Hides year, month and the year/month spacer, and offers XLS export.
                Case enumPamTlacov.tlacRepMesDokladMzDohPoslNestal
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never
                    EmptySpaceItemRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always
                    BLCExportXLS.Visibility = LayoutVisibility.Always
                    esiExportXLS.Visibility = LayoutVisibility.Always

                ' Hides every filter except LayoutControlItem20.
                Case enumPamTlacov.tlacRepDochodoveZloz
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Never
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                ' Offers the per-employee option with a month list and no year or relation filter.
                Case enumPamTlacov.tlacPrehladMzdKModulAmeny
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlPoZamestnancoch.Visibility = LayoutVisibility.Always
                    esiPoZamestnancoch.Visibility = LayoutVisibility.Always
                    LayoutMesiac.Visibility = LayoutVisibility.Always

                ' Adds the yes/no group to the month and cost-centre filters.
                Case enumPamTlacov.tlacSadzobnikSocPoist
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always
                    BLGroupSoNe.Visibility = LayoutVisibility.Always

                ' Adds the employee-group lookup, whose type and default are set in the second
                ' Select.
                Case enumPamTlacov.tlacRepVymZaklaDanovPoisteSubjekt, enumPamTlacov.tlacRepVymZaklaDanovPoisteSubjektRP
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Always
                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                    LCSkupinaZamestnancov.Visibility = LayoutVisibility.Always

                ' The attachment checkbox caption depends on which of the two list reports the
                ' ParentIndex names; layout is otherwise identical.
                Case enumPamTlacov.tlacZoznamDochodkovychSporeni, enumPamTlacov.tlacZoznamDochodkovychSporeniDohoda
                    If oTlacakTree.ParentIndex = enumPamTlacov.tlacZoznamDochodkovychSporeni Then
                        BCheckEditUlozitPrilohu.Text = "Uložiť zápočtový list do príloh pracovného pomeru."
                    ElseIf oTlacakTree.ParentIndex = enumPamTlacov.tlacZoznamDochodkovychSporeniDohoda Then
                        BCheckEditUlozitPrilohu.Text = "Uložiť potvrdenie na dávku v nezamestnanosti do príloh pracovného pomeru."
                    End If

                    LayoutSCiastkami.Visibility = LayoutVisibility.Always
                    esiMincovkaSciastkami.Visibility = LayoutVisibility.Always

                    LayoutControlItemPriloha.Visibility = LayoutVisibility.Always
                    LayoutControlItem2.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never

                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never


                ' Shows amounts and the attachment items with a year/month selection but no month
                ' list, and renames both checkboxes for this confirmation.
                Case enumPamTlacov.tlacPotvrdNeNarokuNaMenocenskuDavku
                    BCheckEditUlozitPrilohu.Text = "Uložiť potvrdenie na uplatnenie nároku na menocenskú dávku do príloh pracovného pomeru."
                    BCheckEditSCiastkami.Text = "Tlač vymeriavacích základov na potvrdenie"

                    LayoutSCiastkami.Visibility = LayoutVisibility.Always
                    esiMincovkaSciastkami.Visibility = LayoutVisibility.Always
                    LayoutControlItemPriloha.Visibility = LayoutVisibility.Always
                    LayoutControlItem2.Visibility = LayoutVisibility.Always

                    LayoutRok.Visibility = LayoutVisibility.Always
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Always

                    LayoutMesiac.Visibility = LayoutVisibility.Never
                ' Renames the attachment and amounts checkboxes, hides the amounts item and all
                ' period selection, and keeps the attachment items.
                Case enumPamTlacov.tlacPotvPrRozAP
                    BCheckEditUlozitPrilohu.Text = "Uložiť potvrdenie o vykonaných zrážkach do príloh pracovného pomeru."

                    BCheckEditSCiastkami.Text = "Tlač potvrdenia o zrážkach"

                    LayoutSCiastkami.Visibility = LayoutVisibility.Never
                    esiMincovkaSciastkami.Visibility = LayoutVisibility.Never

                    LayoutControlItemPriloha.Visibility = LayoutVisibility.Always
                    LayoutControlItem2.Visibility = LayoutVisibility.Always

                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutControlGroupRokMesiac.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never

                ' Shows year and month together with the employment-duration group.
                Case enumPamTlacov.tlacPotvrdenieZamestOTrvaniPP

                    LayoutMesiac.Visibility = LayoutVisibility.Always

                    LayoutRok.Visibility = LayoutVisibility.Always
                    lcgPotvrdenieOTrvaniPP.Visibility = LayoutVisibility.Always

                ' Per-employee calculation: relation filter and period group, without year, month
                ' or cost centre.
                Case enumPamTlacov.tlacRepVypocetZamstancom

                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never

                    LayoutStredisko.Visibility = LayoutVisibility.Never

                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                    LCGroupObdobie.Visibility = LayoutVisibility.Always

                ' Relation filter only, with year, month and cost centre hidden.
                Case enumPamTlacov.tlacRepMzdySPrijUhrnPreNeses12mes
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Always
                    LayoutRok.Visibility = LayoutVisibility.Never
                    LayoutMesiac.Visibility = LayoutVisibility.Never
                    LayoutStredisko.Visibility = LayoutVisibility.Never
                    LayoutControlItem20.Visibility = LayoutVisibility.Always

                ' Hides year and relation; everything else stays at the baseline.
                Case enumPamTlacov.tlacVymerMzdyPrijemnikaStravnehoZam, enumPamTlacov.tlacVymerMzdyPrijemnikaStravnehoOso
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never
                    LayoutRok.Visibility = LayoutVisibility.Never

                ' Cost centre and sorting only, with year and relation hidden.
                Case enumPamTlacov.tlacPrehladMzDovStrediskUsr, enumPamTlacov.tlacPrehladMzDovStrediskUsrMax12Mes, enumPamTlacov.tlacPrehlaAgModZamStrav, enumPamTlacov.tlacPrehlaAgModZamLimiStrav, enumPamTlacov.tlacPrehlaAgModZamStravStravy
                    LayoutRok.Visibility = LayoutVisibility.Never

                    LayoutStredisko.Visibility = LayoutVisibility.Always
                    LayoutPracovnyPomer.Visibility = LayoutVisibility.Never

                    BLCTriedenie.Visibility = LayoutVisibility.Always

            End Select

            ' Binding runs after every visibility and caption change for the chosen report has
            ' been made.
            Call BindingByIndex()
        End If

        'nastavenie ComboBoxov na 1, aby som neprecitaval vsetci atd.
        Select Case oTlacakTree.ParentIndex
            ' Runs on every call, not just the first. For reports that read by month, only the
            ' first month is pre-checked, so a report does not start with every month selected.
            Case enumPamTlacov.tlacRocnaUctovkaDane, enumPamTlacov.tlacRocnaUctovkaSoc, enumPamTlacov.tlacVykazPrijDanDav, enumPamTlacov.tlacVykazDanDav
                ' Each pre-check is guarded by a count test, because indexing Items(0) on an empty
                ' list would throw.
                If CheckedComboBoxEditMesiac.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditMesiac.Properties.Items(0).CheckState = CheckState.Checked
                End If
            ' Pre-checks the first year and the first month, each only if its list has entries.
            Case enumPamTlacov.tlacZoznamDoDochodkoveSporenie
                If CheckedComboBoxEditRok.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditRok.Properties.Items(0).CheckState = CheckState.Checked
                End If
                If CheckedComboBoxEditMesiac.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditMesiac.Properties.Items(0).CheckState = CheckState.Checked
                End If
            Case enumPamTlacov.tlacRepVymZaklaDanovPoiste, enumPamTlacov.tlacRepVymZaklaDanovPoisteSubjekt, enumPamTlacov.tlacPrehladMzdLikvidacnychZostat, enumPamTlacov.tlacRepVymZaklaDanovPoisteSubjektRP
                If CheckedComboBoxEditMesiac.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditMesiac.Properties.Items(0).CheckState = CheckState.Checked
                End If

                ' Binds the lookup to enumSkupinaZamestnancov and sets Všetci only when no value
                ' is present, so an earlier user choice survives repeated calls.
                BEnumGridLookUpEditSkupinaZam.SetParams(Nothing, Nothing, GetType(enumSkupinaZamestnancov), False)
                If IsNothing(BEnumGridLookUpEditSkupinaZam.EditValue) Then
                    BEnumGridLookUpEditSkupinaZam.EditValue = enumSkupinaZamestnancov.Všetci
                End If

            ' Pre-checks the first month and year, then makes the year list read-only; the
            ' read-only step happens only when the year list has entries.
            Case enumPamTlacov.tlacVyrovnFin_2010, enumPamTlacov.tlacVyrovnFin_2014
                If CheckedComboBoxEditMesiac.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditMesiac.Properties.Items(0).CheckState = CheckState.Checked
                End If
                If CheckedComboBoxEditRok.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditRok.Properties.Items(0).CheckState = CheckState.Checked
                    CheckedComboBoxEditRok.ReadOnly = True
                End If
            ' For these reports every month is checked instead of only the first.
            Case enumPamTlacov.tlacVyrovnaciVykazSpolRozVyp, enumPamTlacov.tlacRepSumaMzDohPoslNstalych, enumPamTlacov.tlacRepSumaMzDohPoslNstalychStrediska, enumPamTlacov.tlacRepFiltMzKVPSenProdSpolecnost, enumPamTlacov.tlacRepPoslednychNstalyDochKVPSenior, enumPamTlacov.tlacZAM10_2015, enumPamTlacov.tlacSadzobnikSocPoist, enumPamTlacov.tlacRepVypocetZamestHodnotNaMesiac, enumPamTlacov.tlacRephodnotyrelevanMZDanovychSkupin1_12mes, enumPamTlacov.tlacRepMesDokladMzDohPoslNestal, enumPamTlacov.tlacPrehladMzdKModulAmeny, enumPamTlacov.tlacRepZamestSkupiny2011
                If CheckedComboBoxEditMesiac.Properties.Items.Count > 0 Then
                    CheckedComboBoxEditMesiac.CheckAll()
                End If

            ' Binds the report-kind lookup to eDruhHlasenia and sets hlasenie as the default only
            ' when it is still empty.
            Case enumPamTlacov.tlacVykazPrSP3_do_2020
                BEnumGridLookUpEditDruhVykazu.SetParams(Nothing, Nothing, GetType(eDruhHlasenia), False)
                If IsNothing(BEnumGridLookUpEditDruhVykazu.EditValue) Then
                    BEnumGridLookUpEditDruhVykazu.EditValue = eDruhHlasenia.hlasenie
                End If

            Case enumPamTlacov.tlacVyrovnaciVykaz1A_2020, enumPamTlacov.tlacVyrovnaciVykaz3A_2019

                ' Neprepocitavaj is raised while the report kind, month and account lookups are
                ' filled, and lowered when they are done.
                Neprepocitavaj = True
                ' The same lookup used for SP3 is rebound here to eDruhPrehladu, with DU_I1b2018
                ' as the default when it is empty.
                BEnumGridLookUpEditDruhVykazu.SetParams(Nothing, Nothing, GetType(eDruhPrehladu), False)
                If IsNothing(BEnumGridLookUpEditDruhVykazu.EditValue) Then
                    BEnumGridLookUpEditDruhVykazu.EditValue = eDruhPrehladu.DU_I1b2018
                End If

                '-------xpollection mesiace
                Dim lista = (From a In dcx_pmv Where CType(a.Rok, Integer) = CType(AplikaciaData.ROT.AppRok.Rok, Integer) AndAlso a.Mesiac <= AplikaciaData.ROT.Obdobie Order By a.Mesiac Descending Select a.Mesiac).Take(1).ToList()
                If lista.Count > 0 Then
                    ' The month is formatted to two digits to match the combo items, so 3 becomes
                    ' "03"; with no match the selection is left as it is.
                    ComboBoxEditMesiac.SelectedItem = String.Format("{0:d2}", lista(0))
                End If

                ' The bank-account collection is created only if the lookup has no data source
                ' yet, so later calls do not rebind it.
                If IsNothing(BLookUpEditXpcBonusUcet.Properties.DataSource) Then
                    ' Loads tBankovyUcet rows whose Organizacia is the own organization's Oid,
                    ' taken from the global settings.
                    Dim xpcBonusUcet As New XPCollectionSun(Uow, GetType(tBankovyUcet), CriteriaOperator.Parse("Organizacia = ?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    ' The same collection feeds both the bonus account lookup and the
                    ' bonus-employee account lookup, each showing IBANformat.
                    Call SpolFun.BindXpoLookup(BLookUpEditXpcBonusUcet, "IBANformat", xpcBonusUcet, Nothing, {"IBANformat"}, Nothing, 0)
                    'edit p33316
                    Call SpolFun.BindXpoLookup(BLookUpEditXpcZamPremiaUcet, "IBANformat", xpcBonusUcet, Nothing, {"IBANformat"}, Nothing, 0)

                End If

                ' Lowered only after every default above has been assigned.
                Neprepocitavaj = False

        End Select

        ' Applies all layout changes made since SuspendLayout at the start.
        Me.ResumeLayout()

    End Sub

End Class
End Namespace
