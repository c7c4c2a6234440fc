Option Strict Off

Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pu

    ''' <summary>
    ''' Overrides the MostikWinPu hooks and declares no fields. Each method therefore works only
    ''' from its arguments and from registries outside the class, such as bMDIMain.Okna and the
    ''' EditForm members set below.
    ''' </summary>
    Public Class MostikWinPuDll
        Inherits MostikWinPu

#Disable Warning CA2214 ' Nevolajte virtuálne metódy zo stavových konštruktorov
#Disable Warning CA1801 ' Review unused parameters
        ''' <summary>
        ''' Builds the PU navigation as top-level group entries with child windows under them. Each
        ''' Okno gets the form type to open, the caption, the icon, the "PU" module tag, the caption
        ''' of its parent group and its own key again. Group headers pass Nothing as the type and
        ''' the parent, and a child names its group by the header's caption, for example "Pokladňa".
        ''' That fifth argument must match the header caption exactly. Both casts below throw
        ''' InvalidCastException unless the argument is an AplikaciaWinEcoSun.
        ''' </summary>
        Public Overrides Sub InitMdiOkna(laplikaciwin As AplikaciaWin)
#Enable Warning CA1801 ' Review unused parameters
#Enable Warning CA2214 ' Nevolajte virtuálne metódy zo stavových konštruktorov

            Dim lAplikacia As SpolocneAppData
            Dim AplikaciaEcoSun As AplikaciaDataEcosun

            ' One cast supplies both the shared app data and the EcoSun data. lNastEcoSunGlob then
            ' holds the global settings that switch whole groups and grid variants further down.
            lAplikacia = CType(laplikaciwin, ObneDor.EcoSun.Win.AplikaciaWinEcoSun).AplikaciaData.SpolocneAppData
            AplikaciaEcoSun = CType(laplikaciwin, ObneDor.EcoSun.Win.AplikaciaWinEcoSun).AplikaciaDataEcoSun
            Dim lNastEcoSunGlob As tNastaveniaEcoSunGlobal = AplikaciaEcoSun.Nastavenia.Global


            ' The Pokladňa header and its five items are added only when the user has the
            ' PuPokladnicneDoklady right. A user without that right sees no Pokladňa group at all.
            If frmMDIEcoSunMain.UzivatelPristupS("PuPokladnicneDoklady", AplikaciaEcoSun, False) Then
                bMDIMain.Okna.Add("BarPUPokladna", New bMDIMain.Okno(Nothing, "Pokladňa", My.Resources.Resources.pokladnaMenu, "PU", Nothing, Nothing, Nothing))
                bMDIMain.Okna.Add("BarPUPokladnaPokladnicneDoklady", New bMDIMain.Okno(GetType(GridPokladnicnyDoklad), "Pokladničné doklady", My.Resources.Resources.pokladna, "PU", "Pokladňa", "BarPUPokladnaPokladnicneDoklady", Nothing))
                bMDIMain.Okna.Add("BarPUPokladnaPokladnicneDokladyPol", New bMDIMain.Okno(GetType(GridPokladnicnyDokladPol), "PD položkovite", My.Resources.Resources.pokladnaPol, "PU", "Pokladňa", "BarPUPokladnaPokladnicneDokladyPol", Nothing))
                bMDIMain.Okna.Add("BarPUPokladnaPokladnicneDokladyNezaradene", New bMDIMain.Okno(GetType(GridPokladnicnyDokladNezaradene), "Nezaradené PD", My.Resources.Resources.pokladnaNezarad, "PU", "Pokladňa", "BarPUPokladnaPokladnicneDokladyNezaradene", Nothing))
                bMDIMain.Okna.Add("BarPUPokladnaParametrePokladne", New bMDIMain.Okno(GetType(GridPokladna), "Pokladne", My.Resources.Resources.PoklPar, "PU", "Pokladňa", "BarPUPokladnaParametrePokladne", Nothing))
                ' Unlike the other entries in this group, the dávka-generation entry carries no
                ' form type. The same holds for the bank and majetok dávka entries.
                bMDIMain.Okna.Add("BarPUPokladnaGenDavky", New bMDIMain.Okno(Nothing, "Generovanie dávky pokladne", My.Resources.Resources.GenerovanieDavky, "PU", "Pokladňa", "BarPUPokladnaGenDavky", Nothing))
            End If
            ' Banka follows the same pattern as Pokladňa: the header and every item depend on the
            ' PuBankoveVypisy right.
            If frmMDIEcoSunMain.UzivatelPristupS("PuBankoveVypisy", AplikaciaEcoSun, False) Then
                bMDIMain.Okna.Add("BarPUBanka", New bMDIMain.Okno(Nothing, "Banka", My.Resources.Resources.bankaMenu, "PU", Nothing, Nothing, Nothing))
                bMDIMain.Okna.Add("BarPUBankaBankoveVypisy", New bMDIMain.Okno(GetType(GridBankovyDoklad), "Bankové výpisy", My.Resources.Resources.banka, "PU", "Banka", "BarPUBankaBankoveVypisy", Nothing))
                bMDIMain.Okna.Add("BarPUBankaBankoveVypisyPol", New bMDIMain.Okno(GetType(GridBankovyDokladPol), "Bankové výpisy položkovite", My.Resources.Resources.bankaPol, "PU", "Banka", "BarPUBankaBankoveVypisyPol", Nothing))
                bMDIMain.Okna.Add("BarPUBankaPredkontaciePreHomebanking", New bMDIMain.Okno(GetType(GridPredkontaciaHB), "Predkontácie pre Homebanking", My.Resources.Resources.bankaPredkont, "PU", "Banka", "BarPUBankaPredkontaciePreHomebanking", Nothing))
                bMDIMain.Okna.Add("BarPUBankaParametreBanky", New bMDIMain.Okno(GetType(GridBanka), "Bankové účty", My.Resources.Resources.BanPar, "PU", "Banka", "BarPUBankaParametreBanky", Nothing))
                bMDIMain.Okna.Add("BarPUBankaGenDavky", New bMDIMain.Okno(Nothing, "Generovanie dávky banky", My.Resources.Resources.GenerovanieDavky, "PU", "Banka", "BarPUBankaGenDavky", Nothing))
            End If
            ' The Účtovné knihy header and the dávka grid are added for every user, as are the
            ' grids added after Denník. Only Denník depends on a right, so this group is never
            ' empty.
            bMDIMain.Okna.Add("BarPUUctovneKnihy", New bMDIMain.Okno(Nothing, "Účtovné knihy", My.Resources.Resources.UctovneKnihy, "PU", Nothing, Nothing, Nothing))
            bMDIMain.Okna.Add("BarPUUctovneKnihyDavka", New bMDIMain.Okno(GetType(GridDavka), "Účtovná dávka", My.Resources.Resources.uctovnaDavka, "PU", "Účtovné knihy", "BarPUUctovneKnihyDavka", Nothing))

            If frmMDIEcoSunMain.UzivatelPristupS("PuDennik", AplikaciaEcoSun, False) Then
                bMDIMain.Okna.Add("BarPUUctovneKnihyDennik", New bMDIMain.Okno(GetType(GridDennik), "Denník", My.Resources.Resources.dennik, "PU", "Účtovné knihy", "BarPUUctovneKnihyDennik", Nothing))
            End If

            bMDIMain.Okna.Add("BarPUUctovneKnihyHlavnaKniha", New bMDIMain.Okno(GetType(GridHlavnaKniha), "Hlavná kniha", My.Resources.Resources.hlkniha, "PU", "Účtovné knihy", "BarPUUctovneKnihyHlavnaKniha", Nothing))
            bMDIMain.Okna.Add("BarPUUctovneKnihySaldo", New bMDIMain.Okno(GetType(GridSaldo), "Saldokonto", My.Resources.Resources.saldokonto, "PU", "Účtovné knihy", "BarPUUctovneKnihySaldo", Nothing))
            bMDIMain.Okna.Add("BarPUUctovneKnihySaldoPolozkove", New bMDIMain.Okno(GetType(GridSaldoPol), "Saldo položkové", My.Resources.Resources.saldopol, "PU", "Účtovné knihy", "BarPUUctovneKnihySaldoPolozkove", Nothing))
            bMDIMain.Okna.Add("BarPUUctovneKnihyOpravnePolozkySaldo", New bMDIMain.Okno(GetType(GridOpravnePolozkySaldo), "Opravné položky", My.Resources.Resources.saldopol, "PU", "Účtovné knihy", "BarPUUctovneKnihyOpravnePolozkySaldo", Nothing))
            ' The whole DPH group depends on the PlatcaDPH flag of the EcoSun data, not on a user
            ' right. The plnenie and sadzba entries have Ciselniky keys but are filed under the
            ' DPH group, so they disappear with that group when PlatcaDPH is False.
            If AplikaciaEcoSun.PlatcaDPH Then
                bMDIMain.Okna.Add("BarPUDPH", New bMDIMain.Okno(Nothing, "DPH", My.Resources.Resources.DphMenu, "PU", Nothing, Nothing, Nothing))
                bMDIMain.Okna.Add("BarPUDPHVykazDPH", New bMDIMain.Okno(GetType(GridDphVykaz), "Daňové priznania DPH", My.Resources.Resources.DphPriznanie, "PU", "DPH", "BarPUDPHVykazDPH", Nothing))
                bMDIMain.Okna.Add("BarPUDPHKontrolnyVyka", New bMDIMain.Okno(GetType(GridKontrolnyVykaz), "Kontrolné výkazy DPH", My.Resources.Resources.DphKV, "PU", "DPH", "BarPUDPHKontrolnyVyka", Nothing))
                bMDIMain.Okna.Add("BarPUDPHSuhrnnyVykaz", New bMDIMain.Okno(GetType(GridSuhrnnyVykaz), "Súhrnné výkazy DPH", My.Resources.Resources.DphKV, "PU", "DPH", "BarPUDPHSuhrnnyVykaz", Nothing))

                bMDIMain.Okna.Add("BarPUDphOssVykaz", New bMDIMain.Okno(GetType(GridOssVykaz), "Daňové priznania OSS únia", My.Resources.Resources.DphKV, "PU", "DPH", "BarPUDphOssVykaz", Nothing))

                bMDIMain.Okna.Add("BarPUDPHPolozkyDPH", New bMDIMain.Okno(GetType(GridDphPolozky), "Položky DPH", My.Resources.Resources.DphPolozky, "PU", "DPH", "BarPUDPHPolozkyDPH", Nothing))
                bMDIMain.Okna.Add("BarPUDPHDefiniciaVykazuDPH", New bMDIMain.Okno(GetType(GridDphVykazDefinicia), "Definície DP DPH", My.Resources.Resources.DphDefPriznanie, "PU", "DPH", "BarPUDPHDefiniciaVykazuDPH", Nothing))
                bMDIMain.Okna.Add("BarPUDPHDefiniciaKV", New bMDIMain.Okno(GetType(GridKontrolnyVykazDefinicia), "Definície KV DPH", My.Resources.Resources.DphDefKV, "PU", "DPH", "BarPUDPHDefiniciaKV", Nothing))
                bMDIMain.Okna.Add("BarPUCiselnikyDPHPlnenie", New bMDIMain.Okno(GetType(GridDphPlnenie), "DPH plnenia", My.Resources.Resources.DphPlnenie, "PU", "DPH", "BarPUCiselnikyDPHPlnenie", Nothing))
                bMDIMain.Okna.Add("BarPUCiselnikySadzbaDPH", New bMDIMain.Okno(GetType(GridDphSadzba), "Sadzby DPH", My.Resources.Resources.SadzbaDPH, "PU", "DPH", "BarPUCiselnikySadzbaDPH", Nothing))
            End If
            ' Výkazy and all five of its items are added for every user, with no right or setting
            ' check.
            bMDIMain.Okna.Add("BarPUVykazy", New bMDIMain.Okno(Nothing, "Výkazy", My.Resources.Resources.UctZavierka, "PU", Nothing, Nothing, Nothing))

            bMDIMain.Okna.Add("BarPUVykazyUctZavierka", New bMDIMain.Okno(GetType(GridUctZavVykaz), "Účtovné závierky", My.Resources.Resources.UctZavierka, "PU", "Výkazy", "BarPUVykazyUctZavierka", Nothing))

            bMDIMain.Okna.Add("BarPUVykazyCashFlow", New bMDIMain.Okno(GetType(GridCashFlow), "Cash Flow", My.Resources.Resources.UctZavierka, "PU", "Výkazy", "BarPUVykazyCashFlow", Nothing))

            bMDIMain.Okna.Add("BarPUVykazyVlastne", New bMDIMain.Okno(GetType(GridUctVlastneVykazy), "Vlastné výkazy", My.Resources.Resources.UctZavierka, "PU", "Výkazy", "BarPUVykazyVlastne", Nothing))
            bMDIMain.Okna.Add("BarPUVykazyUctZavierkaDef", New bMDIMain.Okno(GetType(GridUctZavDefinicia), "Definície výkazov", My.Resources.Resources.UctZavierkaDef, "PU", "Výkazy", "BarPUVykazyUctZavierkaDef", Nothing))
            bMDIMain.Okna.Add("BarPUVykazyDPPO", New bMDIMain.Okno(GetType(GridDanovePriznanieVykaz), "Daňové priznanie", My.Resources.Resources.UctZavierka, "PU", "Výkazy", "BarPUVykazyDPPO", Nothing))

            ' The majetok group needs the PuModulyMajetok global setting. Inside the group, the
            ' odpisovaný windows and the ostatný window each need their own right. The odpisové
            ' skupiny, druhy, vehicle and dávka entries are added whenever the module is on, so
            ' the header appears even for a user who has neither right.
            If lNastEcoSunGlob.PuModulyMajetok Then
                bMDIMain.Okna.Add("BarPUMajetok", New bMDIMain.Okno(Nothing, "Evidencia majetku", My.Resources.Resources.asset, "PU", Nothing, Nothing, Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("PuOdpisovanyMajetok", AplikaciaEcoSun, False) Then
                    bMDIMain.Okna.Add("BarPUMajetokOdpisovany", New bMDIMain.Okno(GetType(GridOdpisovanyMajetok), "Odpisovaný majetok", My.Resources.Resources.asset, "PU", "Evidencia majetku", "BarPUMajetokOdpisovany", Nothing))

                    ' These keys do not use the BarPU prefix, but, as everywhere else here, the
                    ' key and the sixth argument are the same string. Keep the two identical when
                    ' renaming.
                    bMDIMain.Okna.Add("BarButtonItemPohybyMajetku",
                                New bMDIMain.Okno(GetType(GridPohybyMajetku), "Pohyby odpisovaného majetku", My.Resources.Resources.asset_search, "PU", "Evidencia majetku", "BarButtonItemPohybyMajetku", Nothing))


                    bMDIMain.Okna.Add("BarButtonItemRocneOdpisy",
                        New bMDIMain.Okno(GetType(GridRocneOdpisy), "Položkové ročné odpisy", My.Resources.Resources.asset_info, "PU", "Evidencia majetku", "BarButtonItemRocneOdpisy", Nothing))

                    bMDIMain.Okna.Add("BarButtonItemMesacneOdpisy",
                        New bMDIMain.Okno(GetType(GridMesacneOdpisy), "Položkové mesačné odpisy", My.Resources.Resources.asset_info, "PU", "Evidencia majetku", "BarButtonItemMesacneOdpisy", Nothing))

                End If
                If frmMDIEcoSunMain.UzivatelPristupS("PuOstatnyMajetok", AplikaciaEcoSun, False) Then
                    bMDIMain.Okna.Add("BarPUMajetokOstatny", New bMDIMain.Okno(GetType(GridOstatnyMajetok), "Ostatný majetok", My.Resources.Resources.asset_employee, "PU", "Evidencia majetku", "BarPUMajetokOstatny", Nothing))
                End If
                bMDIMain.Okna.Add("BarPUMajetokDanoveOdpSk", New bMDIMain.Okno(GetType(GridDanoveOdpisSkupinyMajetok), "Daňové odpisové skupiny", My.Resources.Resources.asset_edit, "PU", "Evidencia majetku", "BarPUMajetokDanoveOdpSk", Nothing))
                bMDIMain.Okna.Add("BarPUMajetokUctovneOdpSk", New bMDIMain.Okno(GetType(GridUctovneOdpisSkupinyMajetok), "Účtovné odpisové skupiny", My.Resources.Resources.asset_edit, "PU", "Evidencia majetku", "BarPUMajetokUctovneOdpSk", Nothing))
                bMDIMain.Okna.Add("BarPUMajetokDruhyPohybov", New bMDIMain.Okno(GetType(GridDruhPohybuMajetku), "Druhy pohybov", My.Resources.Resources.asset_ok, "PU", "Evidencia majetku", "BarPUMajetokDruhyPohybov", Nothing))
                bMDIMain.Okna.Add("BarPUMajetokDruhy", New bMDIMain.Okno(GetType(GridDruhMajetku), "Druhy majetku", My.Resources.Resources.asset_ok, "PU", "Evidencia majetku", "BarPUMajetokDruhy", Nothing))

                bMDIMain.Okna.Add("BarPUDzmvDP", New bMDIMain.Okno(GetType(GridDmvVykaz), "Daň z motorových vozidiel", My.Resources.Resources.vehicle_car_coins, "PU", "Evidencia majetku", "BarPUDzmvDP", Nothing))
                bMDIMain.Okna.Add("BarPUDzmvVozidla", New bMDIMain.Okno(GetType(GridVozidla), "Motorové vozidlá", My.Resources.Resources.vehicle_car, "PU", "Evidencia majetku", "BarPUDzmvVozidla", Nothing))
                bMDIMain.Okna.Add("BarPUDzmvSadzby", New bMDIMain.Okno(GetType(GridDmvSadzba), "Sadzby dane z motorových vozidiel", My.Resources.Resources.vehicle_car_note, "PU", "Evidencia majetku", "BarPUDzmvSadzby", Nothing))

                bMDIMain.Okna.Add("BarPUMajetokGenDavky", New bMDIMain.Okno(Nothing, "Generovanie dávky majetku", My.Resources.Resources.GenerovanieDavky, "PU", "Evidencia majetku", "BarPUMajetokGenDavky", Nothing))

            End If
            ' NovyVzhladOrganizacieZoznam chooses between two grid types for one entry. The key
            ' and caption do not change, so the menu looks the same and only the form that opens
            ' differs.
            Dim GridOrganizacieType As Type = If(lNastEcoSunGlob.NovyVzhladOrganizacieZoznam, GetType(GridOrganizaciaN), GetType(GridOrganizacia))

            bMDIMain.Okna.Add("BarPUCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", My.Resources.Resources.CiselnikBase, "PU", Nothing, Nothing, Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyOrganizacie", New bMDIMain.Okno(GridOrganizacieType, "Organizácie", Global.ObneDor.My.Resources.Resources.BO_Organization, "PU", "Číselníky", "BarPUCiselnikyOrganizacie", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyHospodarskeStrediska", New bMDIMain.Okno(GetType(GridHS), "Hospodárske strediská", My.Resources.Resources.HS, "PU", "Číselníky", "BarPUCiselnikyHospodarskeStrediska", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyAnalytickeUcty", New bMDIMain.Okno(GetType(GridUcetAnalytika), "Účtovný rozvrh", My.Resources.Resources.AnalytUcty, "PU", "Číselníky", "BarPUCiselnikyAnalytickeUcty", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikySyntetickeUcty", New bMDIMain.Okno(GetType(GridUcetSyntetika), "Účtovná osnova", My.Resources.Resources.SyntUcty, "PU", "Číselníky", "BarPUCiselnikySyntetickeUcty", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyDruhyDokladov", New bMDIMain.Okno(GetType(GridDruhUctDokladu), "Druhy účt. dokladov", My.Resources.Resources.DruhyDokladov, "PU", "Číselníky", "BarPUCiselnikyDruhyDokladov", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyPredkontacie", New bMDIMain.Okno(GetType(GridPredkontaciaPu), "Predkontácie", My.Resources.Resources.Predkontacie, "PU", "Číselníky", "BarPUCiselnikyPredkontacie", Nothing))
            bMDIMain.Okna.Add("BarPUCiselnikyKurzovyListok", New bMDIMain.Okno(GetType(GridKurzovyListok), "Kurzový lístok", My.Resources.Resources.KurzListok, "PU", "Číselníky", "BarPUCiselnikyKurzovyListok", Nothing))

            ' The same kind of switch for Zákazky, driven by NovyVzhladPripadyZoznam.
            Dim vZoznamZakazky As Type = If(lNastEcoSunGlob.NovyVzhladPripadyZoznam, GetType(GridPripadZakazka), GetType(GridZakazka))
            bMDIMain.Okna.Add("BarPUCiselnikyZakazky", New bMDIMain.Okno(vZoznamZakazky, "Zákazky", My.Resources.Resources.zakazka, "PU", "Číselníky", "BarPUCiselnikyZakazky", Nothing))

            bMDIMain.Okna.Add("BarPUCiselnikyUctovneRoky", New bMDIMain.Okno(GetType(GridUctovnyRok), "Účtovné roky", My.Resources.Resources.calendar_selection_month, "PU", "Číselníky", "BarPUCiselnikyUctovneRoky", Nothing))
            bMDIMain.Okna.Add("BarPUPrehlady", New bMDIMain.Okno(Nothing, "Prehľady", My.Resources.Resources.prehlady, "PU", Nothing, Nothing, Nothing))
            ' This item checks the result of AktualnyUzivatel.Pristup directly and appears only
            ' for ePristup.povolit, unlike the UzivatelPristupS checks above. The Prehľady header
            ' is added regardless, so it can exist with no child.
            If AplikaciaEcoSun.AktualnyUzivatel.Pristup("OPR_EkonomPrehlady") = ePristup.povolit Then
                bMDIMain.Okna.Add("BarPUPrehladyEkonomPrehlad", New bMDIMain.Okno(GetType(FormEkonomickyPrehlad), "Ekonomický prehľad", My.Resources.Resources.Navigation_Item_Dashboard, "PU", "Prehľady", "BarPUPrehladyEkonomPrehlad", Nothing))
            End If

        End Sub

        ''' <summary>
        ''' Maps entity types to the form types used when a record of that type is edited; these are
        ''' Type values, and no form is created here. tPokladnicnyDokladPol gets the same
        ''' EditPokladnicnyDoklad as tPokladnicnyDoklad, so both open one edit form.
        ''' </summary>
        Public Overrides Sub InicializujEditForm()
            tUcetAnalytika.EditForm = GetType(EditUcetAnalytika)
            tUcetSyntetika.EditForm = GetType(EditUcetSyntetika)
            tUcetAnalytika.EditForm = GetType(EditUcetAnalytika)
            tPokladna.EditForm = GetType(EditPokladna)
            tPokladnicnyDoklad.EditForm = GetType(EditPokladnicnyDoklad)
            tPokladnicnyDokladPol.EditForm = GetType(EditPokladnicnyDoklad)
            tBanka.EditForm = GetType(EditBanka)
            tPredkontaciaPU.EditForm = GetType(EditPredkontaciaPu)

            tDennikDoklad.EditForm = GetType(EditDennik)
            tDennikDokladSablona.EditForm = GetType(EditDennikSablona)
            tHlavnaKniha.EditForm = GetType(EditHK)

            tDphDefiniciaVykaz.EditForm = GetType(EditDphVykazDefinicia)
            tDphVykaz.EditForm = GetType(EditDphVykaz)

            tDanovaOdpisSkupinaMajetok.EditForm = GetType(EditDanovaOdpisSkupinaMajetok)
            tUctovnaOdpisSkupinaMajetok.EditForm = GetType(EditUctovnaOdpisSkupinaMajetok)
            tDruhMajetok.EditForm = GetType(EditDruhMajetok)
            tDruhPohybuMajetok.EditForm = GetType(EditDruhPohybuMajetok)
            tOdpisovanyMajetok.EditForm = GetType(EditOdpisovanyMajetok)
            tOstatnyMajetok.EditForm = GetType(EditOstatnyMajetok)
            tPohybMajetok.EditForm = GetType(EditPohybMajetok)
            tOdpisRocnyMajetok.EditForm = GetType(EditOdpisRocnyMajetok)
            tOdpisMesacnyMajetok.EditForm = GetType(EditOdpisMesacnyMajetok)

        End Sub

        ''' <summary>
        ''' Dispatches an option code from the host. Codes not listed, such as 4, 5 or 7, match no
        ''' Case and do nothing. Most branches call a helper that shows one modal dialog, and param
        ''' is passed on only to the helpers that read it.
        ''' </summary>
        Public Overrides Sub VolajVolbu(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, oc As Integer, param As MostikParams)
            Select Case oc
                Case 1
                    ImportZVfpPU(lAplikaciaWin, param)
                Case 2
                    ' Opens the print dialog with kohoRozbalit 0, no panel and no print
                    ' parameters, and forces eAplikaciaTyp.uctovna.
                    SpustiTlacak(lAplikaciaWin, 0, Nothing, Nothing, eAplikaciaTyp.uctovna)
                Case 3
                    ' Calls the shared generator with only the app data. Both dates therefore take
                    ' the Date default, and Priebezne is False.
                    GenerujHK(lAplikaciaWin.AplikaciaData)
                Case 6 'Doklad DPH
                    ShowDoklad(lAplikaciaWin, param)
                Case 11 'Rocna uzavierka
                    SpustiRocnu(lAplikaciaWin, param)
                Case 13 'UzatvaracieDavka
                    ' Unlike the other branches, this grid is shown without a modal loop, as an
                    ' MDI child of the main form, and it is not disposed here.
                    ' NeukladatDoZoznamuOkien is set on it before Show.
                    Dim lGridUzDavka = New GridUzatvaraciaDavka(lAplikaciaWin)
                    lGridUzDavka.NeukladatDoZoznamuOkien = True
                    lGridUzDavka.MdiParent = AplikaciaWin.MainForm
                    lGridUzDavka.Show()
                Case 14
                    ImportZExceluPU(lAplikaciaWin, param)
                Case 15
                    GenerovanieUctovnejDavkyMajetku(lAplikaciaWin)
                Case 16
                    Dim myForm As New FormGenerDokladKK(lAplikaciaWin)
                    ' ShowDialogSun gets the main form as owner, and the form is disposed as soon
                    ' as the dialog closes.
                    myForm.ShowDialogSun(AplikaciaWin.MainForm)
                    myForm.Dispose()
                Case 17
                    ' Codes 17 and 18 open the same generator form and differ only in the type
                    ' value they pass, 1 or 2.
                    GenerovanieUctovnejDavky(lAplikaciaWin, 1)
                Case 18
                    GenerovanieUctovnejDavky(lAplikaciaWin, 2)
                Case 19 'Import XML do PU
                    ImportIne(lAplikaciaWin, param)
                Case 20
                    ShowPokladne(lAplikaciaWin, param)
                Case 21
                    ShowBanky(lAplikaciaWin, param)
                Case 22
                    GenerovanieUctovnejDavkyOprPol(lAplikaciaWin)
            End Select
        End Sub

        Private Sub ShowPokladne(lAplikaciaWin As AplikaciaWin, param As MostikParams)
            ' The True argument goes to the grid constructor unchanged, and the grid is shown as a
            ' modal dialog.
            Dim vGrid As New Pu.GridPokladna(lAplikaciaWin, True)
            vGrid.ShowDialog()
            Dim lZaveriKrPu As FormZavierkoveKrPU = CType(param.VolaciObjekt, FormZavierkoveKrPU)

        End Sub

        Private Sub ShowBanky(lAplikaciaWin As AplikaciaWin, param As MostikParams)
            ' Same as ShowPokladne, but for the bank grid; param is not read.
            Dim vGrid As New Pu.GridBanka(lAplikaciaWin, True)
            vGrid.ShowDialog()


        End Sub

        ''' <summary>
        ''' Opens the Excel import only when the caller put 10 into VolaciObjekt. The two Nothing
        ''' checks return early, so the late-bound comparison below never sees a missing value. Any
        ''' other value, for example 11, passes the checks, matches no Case and ends the method
        ''' silently.
        ''' </summary>
        Private Sub ImportZExceluPU(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lMostikParams As MostikParams)
            If lMostikParams Is Nothing Then Exit Sub
            If lMostikParams.VolaciObjekt Is Nothing Then Exit Sub
            Select Case lMostikParams.VolaciObjekt
                Case 10 'PU
                    ' The grid receives a new ImportXLSObjectPU built from the same application,
                    ' and it is disposed once the modal dialog closes.
                    Dim myGrid As New ObneDor.EcoSun.Win.GridImportXLSNovy(lAplikaciaWin, New ImportXLSObjectPU(lAplikaciaWin))
                    myGrid.ShowDialog()
                    myGrid.Dispose()
            End Select
        End Sub

        Private Sub SpustiRocnu(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lMostikParams As MostikParams)
            ' Params are required because RocnaSposob is read from them. With Nothing, FormRocnaPu
            ' is never created.
            If lMostikParams Is Nothing Then Exit Sub
            Dim lRocna As New FormRocnaPu(lAplikaciaWin, lMostikParams.RocnaSposob)
            lRocna.ShowDialog()
            lRocna.Dispose() : lRocna = Nothing
        End Sub

        ''' <summary>
        ''' Opens the source document of a DPH record for editing. Only a tDph ParentObject is
        ''' handled, and PokladnaDoklad takes precedence over DennikDoklad when both are set. For
        ''' any other parent type, or for a tDph with neither document, EditObject stays Nothing and
        ''' the warning is shown. With no ParentObject, the method does nothing.
        ''' </summary>
        Private Sub ShowDoklad(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lMostikParams As MostikParams)
            If lMostikParams.ParentObject IsNot Nothing Then
                Dim lUow As UnitOfWorkEcoSun
                Dim lEditDetailParametre = New ObneDor.Fw.Win.EditDetailParametre
                Dim lEditType As Type = Nothing

                ' The form edits an existing record, and Commit is set to True.
                lEditDetailParametre.EditMod = Fw.Win.EditMod.EditovatExistujuci
                lEditDetailParametre.Commit = True
                lEditDetailParametre.AplikaciaWin = lAplikaciaWin

                Dim lId As Guid = Guid.Empty
                If TypeOf lMostikParams.ParentObject Is tDph Then
                    ' A new UnitOfWorkEcoSun is created for this edit alone. UseMyUow is set
                    ' together with Uow, so the form is handed this unit.
                    lUow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
                    lEditDetailParametre.Uow = lUow
                    lEditDetailParametre.UseMyUow = True
                    ' Option Strict Off allows this assignment from Object to tDph, and the TypeOf
                    ' check above guarantees that it succeeds.
                    Dim lDPH As tDph = lMostikParams.ParentObject

                    If lDPH.PokladnaDoklad IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(tPokladnicnyDoklad)
                        lEditType = GetType(EditPokladnicnyDoklad)
                        lEditDetailParametre.EditObject = lDPH.PokladnaDoklad
                    ElseIf lDPH.DennikDoklad IsNot Nothing Then

                        lEditDetailParametre.EditObjectType = GetType(tDennikDoklad)
                        lEditType = GetType(EditDennik)
                        lEditDetailParametre.EditObject = lDPH.DennikDoklad
                    End If
                End If
                If lEditDetailParametre.EditObject IsNot Nothing Then
                    ' The edit form is created by reflection, so each type chosen above needs a
                    ' public constructor that takes one EditDetailParametre; otherwise Activator
                    ' throws MissingMethodException. lEditType is set wherever EditObject is set,
                    ' so it is never Nothing on this path.
                    Dim lEditForm As ObneDor.Fw.Win._frmEditDetail = CType(Activator.CreateInstance(lEditType, New Object() {lEditDetailParametre}), ObneDor.Fw.Win._frmEditDetail)
                    lEditForm.ShowDialog()
                    lEditForm.Dispose()
                Else
                    Info.Vystraha("Doklad nebol nájdený!")
                End If
            End If

        End Sub

        ''' <summary>
        ''' lTypUctDavky comes from VolajVolbu as 1 (code 17) or 2 (code 18) and is passed to the
        ''' form unchanged.
        ''' </summary>
        Private Sub GenerovanieUctovnejDavky(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lTypUctDavky As Decimal)
            Dim myForm As New FormGenerovanieUctDavkyPu(lAplikaciaWin, lTypUctDavky)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub

        Private Sub GenerovanieUctovnejDavkyMajetku(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
            Dim myForm As New FormGenerovanieUctDavkyMajetok(lAplikaciaWin)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub
        Private Sub GenerovanieUctovnejDavkyOprPol(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
            Dim myForm As New FormGenerovanieUctDavkyOprPol(lAplikaciaWin)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub

        ''' <summary>
        ''' Chooses an import form by the string form of VolaciObjekt. Names other than the three
        ''' listed do nothing. Each form gets the "pu" tag and Nothing as its third argument, and
        ''' each is disposed after its modal dialog closes.
        ''' </summary>
        Private Sub ImportIne(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)
            Select Case lMostikParams.VolaciObjekt.ToString
                Case "LorvezoPok"
                    ImportIneXml_LorvezoPok(lAplikaciaWin)
                Case "LorvezoDen"
                    ImportIneXml_LorvezoDen(lAplikaciaWin)
                Case "XstationDen"
                    ImportIneCsv_XstationDen(lAplikaciaWin)
            End Select
        End Sub
        Private Sub ImportIneXml_LorvezoPok(lAplikaciaWin As AplikaciaWin)
            Dim myForm As New ImportIneXml_LorvezoPok(lAplikaciaWin, "pu", Nothing)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub
        Private Sub ImportIneXml_LorvezoDen(lAplikaciaWin As AplikaciaWin)
            Dim myForm As New ImportIneXml_LorvezoDen(lAplikaciaWin, "pu", Nothing)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub

        Private Sub ImportIneCsv_XstationDen(lAplikaciaWin As AplikaciaWin)
            Dim myForm As New ImportIneXstation_Den(lAplikaciaWin, "pu", Nothing)
            myForm.ShowDialog()
            myForm.Dispose()
        End Sub
        ''' <summary>
        ''' lMostikParams is not read; the import form needs only the application.
        ''' </summary>
        Private Sub ImportZVfpPU(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lMostikParams As MostikParams)
            Dim myForm As New ImportWinPU2(lAplikaciaWin)
            myForm.ShowDialog()
            myForm.Dispose() : myForm = Nothing
        End Sub

        ''' <summary>
        ''' Builds the print object for the PU module and shows the print form modally. If
        ''' lparamPreTlacak is Nothing, Nothing is passed as AkuVlastnuZostavu; otherwise that value
        ''' is taken from it. Entries 800 and 801 are removed from ZoznamVsetky before the form is
        ''' built, so they are not in the list the form receives.
        ''' </summary>
        Public Overrides Sub SpustiTlacak(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As ObneDor.Fw.Win.uPanelGrid, lparamPreTlacak As ObneDor.Fw.Win.paramPreTlacak, VynutenyTypAplikacie As eAplikaciaTyp)
            Dim lTlacakParametre = New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
            Dim lTlacakObjekt As New TlacakObjektPu(lTlacakParametre, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)
            lTlacakObjekt.ZoznamVsetky.Remove(800)
            lTlacakObjekt.ZoznamVsetky.Remove(801)
            Dim lTlacacka As New TlacakForm(lAplikaciaWin, lTlacakObjekt)
            lTlacacka.oParamPreTlacak = lparamPreTlacak
            lTlacacka.NeprepinajNic = True 'vynucujemExportNaUctovnictvo
            lTlacacka.ShowDialog()
            lTlacacka.Dispose()
        End Sub

        ''' <summary>
        ''' Shared, so callers need no instance, as in VolajVolbu code 3. Omitted dates arrive as
        ''' the Date default (midnight, 1 January of year 1), because Nothing converts to that value
        ''' for a Date. HlavnaKnihaWin.Generuj receives them unchanged.
        ''' </summary>
        Public Shared Sub GenerujHK(ByVal lAplikaciaData As AplikaciaData, Optional ByVal OdDatumu As Date = Nothing, Optional ByVal DoDatumu As Date = Nothing, Optional Priebezne As Boolean = False)
            Dim HK As New HlavnaKnihaWin(lAplikaciaData)
            HK.Generuj(OdDatumu, DoDatumu, Priebezne)
        End Sub

        ''' <summary>
        ''' The three factory overrides share one helper, and each returns its grid as a Control
        ''' that is already shown and docked to fill.
        ''' </summary>
        Public Overrides Function VytvorGridPokladna(aplikaciaWin As AplikaciaWin) As Control
            Return VytvorEmbedovanyGrid(Of GridPokladna)(aplikaciaWin)
        End Function

        Public Overrides Function VytvorGridBanka(aplikaciaWin As AplikaciaWin) As Control
            Return VytvorEmbedovanyGrid(Of GridBanka)(aplikaciaWin)
        End Function

        Public Overrides Function VytvorGridDphVykaz(aplikaciaWin As AplikaciaWin) As Control
            Return VytvorEmbedovanyGrid(Of GridDphVykaz)(aplikaciaWin)
        End Function

        ''' <summary>
        ''' Turns a form into a control that can be embedded. T must have a public constructor
        ''' taking (AplikaciaWin, GridFormParametre), and the helper always passes a new
        ''' GridFormParametre. TopLevel must be False before a caller adds the result to another
        ''' control's Controls collection, or WinForms rejects it. With no border and
        ''' DockStyle.Fill, the form fills its host. Show is called here, so the caller only has to
        ''' add the control.
        ''' </summary>
        Private Function VytvorEmbedovanyGrid(Of T As {bXtraForm})(aplikaciaWin As AplikaciaWin) As Control
            Dim grid = CType(Activator.CreateInstance(GetType(T), {aplikaciaWin, New GridFormParametre()}), T)
            grid.TopLevel = False
            grid.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            grid.Dock = DockStyle.Fill
            grid.Show()
            Return grid
        End Function
    End Class

End Namespace
