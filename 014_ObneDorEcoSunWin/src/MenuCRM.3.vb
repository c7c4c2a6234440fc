' Sets the visibility and captions of the CRM menu items from three sources: the global module
' settings, the current user's access rights, and installation-wide flags on SpolocneAppData.
' NastavVisibility first maps each module flag to a visibility through its Boolean overload. It
' then runs a long series of checks that mostly only force items to Never, so for any item the
' last assignment in the method decides what the user sees. The two shared functions at the end
' hold the rules for two quick-action items and are called from NastavVisibility with its locally
' computed state. Two click handlers open an import dialog and a calendar grid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Partial Public Class MenuCRM
    Inherits Fw.Win.MenuMain

    ''' <summary>
    ''' Rules run in a fixed order, and later blocks override earlier ones. For example, the
    ''' calendar item is first set from the calendar module flag. It is then hidden without the
    ''' "Kalendar" right, and hidden again later without the "Ulohy" right. It ends up visible only
    ''' when the flag and both rights hold. Moving a block earlier can let a later Always undo a
    ''' hide.
    ''' </summary>
    Overrides Sub NastavVisibility()
        Dim AplData As AplikaciaDataEcosun = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        ' Members with a leading dot inside this With block come from Nastavenia.Global, the
        ' application-wide CRM module switches, not per-user values.
        With AplData.Nastavenia.Global
            ' The current user is read once and used for the PristupAgendaCZV checks below. The
            ' other rights checks go through UzivatelPristup on the main window.
            Dim lUzivatel As Fw.Data.tUzivatel = AplData.AktualnyUzivatel
            'nastavenie viditelnosti modulov CRM - systémove

            'podmienkove nastavenie - práva, parametre
            BarCrmAgendyPrevadzky.Visibility = NastavVisibility(.CrmModulyPrevadzky)
            ' First pass: each item's visibility is taken straight from its module switch. Rights
            ' are applied in the later blocks.
            BarCrmAgendyCisla.Visibility = NastavVisibility(.CrmModulyKontaktneCisla)
            BarCrmAgendyUlohy.Visibility = NastavVisibility(.CrmModulyUlohy)
            BarCrmAgendyCentrum.Visibility = NastavVisibility(.CrmModulyCentrum)
            BarCrmAgendyZariadenia.Visibility = NastavVisibility(.CrmModulyZariadenia)
            BarCrmAgendyDochadzka.Visibility = NastavVisibility(.CrmModulyDochadzka)
            BarCrmAgendySumarDochadzky.Visibility = NastavVisibility(.CrmModulyDochadzka) 'parametre môžu byť rôzne, len to je v jednom formulári
            BarCrmAgendyKalendar.Visibility = NastavVisibility(.CrmModulyKalendar)
            If Not MainHlavneOknoEcoSun.UzivatelPristup("Kalendar") Then BarCrmAgendyKalendar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarCrmAgendySprava.Visibility = NastavVisibility(.CrmModulySpravy)
            ' The documents item needs its module switch on and a second installation flag off.
            ' The combined Boolean is evaluated before NastavVisibility sees it.
            BarCrmAgendyDokumenty.Visibility = NastavVisibility(.CrmModulyDokumenty And Not AplData.SpolocneAppData.AldeRix)
            BarSubItemMailingCRM.Visibility = NastavVisibility(.CrmModulyMailingy)
            BarSubItemPostaCRM.Visibility = NastavVisibility(.CrmModulyListovaPosta)

            ' The quick new-project item starts from the projects module switch. It is hidden
            ' later when lProjekty stays False, that is, when none of the three case-type agendas
            ' is accessible.
            BarCrmRychleNovyProjekt.Visibility = NastavVisibility(.CrmModulyProjekty)
            BarCrmRychleNovaUloha.Visibility = NastavVisibility(.CrmModulyUlohy)
            BarCrmRychleNovaSprava.Visibility = NastavVisibility(.CrmModulySpravy)


            'Zavisle od Projektov
            BarCrmAgendyObchodnePripady.Visibility = NastavVisibility(.CrmModulyObchodnePripady And Not lUzivatel.PristupAgendaCZV("ObchodnePripady") = 3)
            BarCrmAgendyServisnePripady.Visibility = NastavVisibility(.CrmModulyServisnePripady And Not lUzivatel.PristupAgendaCZV("ServisnePripady") = 3)
            BarCrmAgendyProjekty.Visibility = NastavVisibility(.CrmModulyProjekty And Not lUzivatel.PristupAgendaCZV("Projekty") = 3)
            BarCrmAgendyZakazky.Visibility = NastavVisibility(.CrmModulyZakazky And Not lUzivatel.PristupAgendaCZV("Zákazky") = 3)
            BarCRMButtonItemReklamacie.Visibility = NastavVisibility(.CrmModulyReklamacie And Not lUzivatel.PristupAgendaCZV("Reklamácie") = 3)

            ' Exactly one of the two approval entries can be visible. With the module on and the
            ' access value not 3, RozsireneSchvalovanie picks the submenu over the single button.
            ' Otherwise both are hidden.
            If .CrmModulySchvalovanie And Not lUzivatel.PristupAgendaCZV("Schvalovanie") = 3 Then
                If (.RozsireneSchvalovanie) Then
                    BarSubItemRozsirSchval.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    BarCRMButtonItemSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Else
                    BarCRMButtonItemSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    BarSubItemRozsirSchval.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            Else
                BarSubItemRozsirSchval.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCRMButtonItemSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' The Then branch is empty. The definitions item is left as it was only when extended
            ' approval is on and the user has the definitions right or the administrator right. In
            ' every other case it is hidden.
            If .RozsireneSchvalovanie AndAlso (MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieDefinicie") Or MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieSpravca")) Then
            Else
                BarButtonItemDefSchvalovani.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' Same pattern as the definitions item above, with the mail-templates right in place
            ' of the definitions right.
            If .RozsireneSchvalovanie AndAlso (MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieSablonyMailov") Or MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieSpravca")) Then
            Else
                BarButtonItemSablonyMailov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If


            ' Under this installation flag, the approval submenu and its five child items are
            ' hidden again unless extended approval is on and the user has the approval or
            ' administrator right. This can override the Always set earlier for the submenu.
            If AplData.SpolocneAppData.RALRAREX Then
                If .RozsireneSchvalovanie AndAlso (MainHlavneOknoEcoSun.UzivatelPristup("Schvalovanie") Or MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieSpravca")) Then
                Else
                    BarSubItemRozsirSchval.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemSchvalovacieUkonyMoje.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemPrijate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemNaOverenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemPrebiehajuce.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemDokoncene.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If

                ' The documents-to-approve and approval-actions items need the administrator right
                ' alone. The plain approval right is not enough here.
                If .RozsireneSchvalovanie AndAlso MainHlavneOknoEcoSun.UzivatelPristup("SchvalovanieSpravca") Then
                Else
                    BarButtonItemDokumentyNaSchvalenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemSchvalovacieUkony.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If


                ' Only under this flag is the trips item tied to the work-reports module switch,
                ' and it is renamed. Elsewhere its visibility is left unchanged by this method.
                BarCRMButtonItemVyjazdy.Visibility = NastavVisibility(.CrmModulyVykazyPrac)
                BarCRMButtonItemVyjazdy.Caption = "Report správcu"

            End If

            ' Either of these two flags hides four agendas and relabels the projects,
            ' organizations and persons items with constants from Konstanty. The hides here can
            ' still be repeated by later blocks, but nothing later makes these items visible
            ' again.
            If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                BarCrmAgendyZariadenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyPrevadzky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyObchodnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyServisnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                BarCrmAgendyProjekty.Caption = Konstanty.STR_Spisy
                BarCrmAgendyOrganizacie.Caption = Konstanty.STR_Klienti
                BarCrmAgendyOsoby.Caption = Konstanty.STR_Kontakty

                BarCrmRychleNovyProjekt.Caption = Konstanty.STR_NovySpis
                BarCrmRychleNovaOrganizacia.Caption = Konstanty.STR_NovyKlient
            End If

            ' This flag renames three agendas from resources and is the only place the case-tree
            ' item is set to Always. That item is still hidden later if the business-cases module
            ' or right is missing.
            If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then
                BarCrmAgendyObchodnePripady.Caption = My.Resources.Resources.Kampane
                BarCrmAgendyMedialneVysielanie.Caption = My.Resources.Resources.Štatistiky_vysielaní
                BarCrmAgendyZariadenia.Caption = My.Resources.Resources.Obrazovky
                BarCrmAgendyObchodnePripadyStrom.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarCrmAgendyObchodnePripadyStrom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' The diary item is shown only under this flag. It is hidden again later when the
            ' tasks module or the "Ulohy" right is missing.
            If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                BarCrmAgendyDennik.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarCrmAgendyDennik.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' The commodities item is shown only under this flag. The later block that checks the
            ' "Komodity" right can hide it again.
            If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Cyreza Then
                BarCrmAgendyKomodity.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarCrmAgendyKomodity.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' Only the caption changes here. The mailing submenu's visibility still comes from the
            ' mailings module switch.
            If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Weltavia Then BarSubItemMailingCRM.Caption = My.Resources.Resources.MdiNavObjednavky

            'podmienkove nastavenie - prava
            If .CrmModulyUlohy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Ulohy") Then

            Else
                BarCrmAgendyCentrum.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If MainHlavneOknoEcoSun.UzivatelPristup("Organizacie") Then

            Else
                BarCrmAgendyOrganizacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' The invoices and orders document items are shown only under this flag. Without it,
            ' both are hidden regardless of rights.
            If Not MainHlavneOknoEcoSun.AplikaciaData.SpolocneAppData.Dalteren Then
                BarButtonDokladyFaktury.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarButtonDokladyObjednavky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyPrevadzky AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Prevadzky") Then

            Else
                BarCrmAgendyPrevadzky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyOsoby AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Osoby") Then

            Else
                BarCrmAgendyOsoby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyKontaktneCisla AndAlso MainHlavneOknoEcoSun.UzivatelPristup("KontaktneCisla") Then

            Else
                BarCrmAgendyCisla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' lProjekty becomes True when any one of the three case-type agendas has both its
            ' module switch and the user's right. With only service cases allowed, it is still
            ' True. It later drives the quick new-project item and the new-case-with-selection
            ' item.
            Dim lProjekty = False
            If .CrmModulyObchodnePripady AndAlso MainHlavneOknoEcoSun.UzivatelPristup("ObchodnePripady") Then
                lProjekty = True
            Else
                ' Hiding business cases also hides the case-tree item, so the tree can never
                ' appear without its agenda.
                BarCrmAgendyObchodnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyObchodnePripadyStrom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyServisnePripady AndAlso MainHlavneOknoEcoSun.UzivatelPristup("ServisnePripady") Then
                lProjekty = True
            Else
                BarCrmAgendyServisnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyProjekty AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Projekty") Then
                lProjekty = True
            Else
                BarCrmAgendyProjekty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Not MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Kanal Then
                BarCrmAgendyZasahy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Not MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then
                BarCrmAgendyKonkurencia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' When tasks are allowed, the diary item is still hidden unless the diary's
            ' installation flag is set. When tasks are not allowed, both the tasks agenda and the
            ' diary are hidden.
            If .CrmModulyUlohy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Ulohy") Then
                If Not MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then BarCrmAgendyDennik.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                BarCrmAgendyUlohy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyDennik.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If .CrmModulyZariadenia AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Zariadenia") Then

            Else
                BarCrmAgendyZariadenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' Media broadcasting needs the "Zariadenia" right and its installation flag. Unlike
            ' the devices agenda, it does not check the devices module switch.
            If MainHlavneOknoEcoSun.UzivatelPristup("Zariadenia") Then
                If Not MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then BarCrmAgendyMedialneVysielanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                BarCrmAgendyMedialneVysielanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If MainHlavneOknoEcoSun.UzivatelPristup("Komodity") Then
                If Not MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Cyreza Then BarCrmAgendyKomodity.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                BarCrmAgendyKomodity.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If


            ' The calendar is gated by the "Ulohy" right here, on top of the "Kalendar" right
            ' checked in the first pass. Both rights are required.
            If .CrmModulyKalendar AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Ulohy") Then

            Else
                BarCrmAgendyKalendar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulySpravy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Spravy") Then

            Else
                BarCrmAgendySprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' lPocitadlo counts how many of the three mailing items were hidden, so it ranges from
            ' 0 to 3. It reaches 3 only when the mailings module is off or the user has none of
            ' the three rights.
            Dim lPocitadlo As Integer = 0
            If .CrmModulyMailingy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Mailingy") Then

            Else
                lPocitadlo += 1
                BarCrmAgendyEMailingy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If .CrmModulyMailingy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("DistZoznamy") Then

            Else
                lPocitadlo += 1
                BarCrmAgendyDistribucneZoznamy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If .CrmModulyMailingy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("PostMailingy") Then

            Else
                lPocitadlo += 1
                BarCrmAgendyPostMailing.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If lPocitadlo = 3 Then
            End If

            ' One condition controls three postal items: the postal agenda, incoming post and
            ' outgoing post.
            If .CrmModulyListovaPosta AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Posta") Then

            Else
                BarCrmAgendyPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmInPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmOutPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If .CrmModulyDokumenty AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Dokumenty") Then

            Else
                BarCrmAgendyDokumenty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' The Pasanti item is hidden unconditionally, whatever the settings or rights.
            BarButtonItemPasanti.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            If MainHlavneOknoEcoSun.UzivatelPristup("Projekty") Then  'ak môže vidieť všetky projekty
            End If

            ' Without the work-reports module, both the work-report item and the workers item are
            ' hidden. The quick new-work-report item is handled separately further down.
            If Not .CrmModulyVykazyPrac Then
                BarCRMButtonItemVykazPrac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCRMPracovnici.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' With the call switch off, the switchboard submenu and both history items are hidden.
            If .CrmXapiPouzivat Then  'ak má ústredňu
            Else
                BarSubItemUstrednaCRM.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyHistoriaHovorov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmAgendyHistoriaSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Not .CrmModulyUlohy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Ulohy") And MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Vykonavat Then
                BarCrmRychleNovaUloha.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If


            ' The Then branch is empty, so this only hides the quick new-project item when
            ' lProjekty is False.
            If lProjekty Then 'ak môže vidieť nejaký projekt
            Else
                BarCrmRychleNovyProjekt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If


            ' And does not short-circuit, so both rights are always evaluated. The quick
            ' new-organization item stays visible only when the user has the "Organizacie" right
            ' and the new-style agenda permission equals Vykonavat.
            If MainHlavneOknoEcoSun.UzivatelPristup("Organizacie") And MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Vykonavat Then
            Else
                BarCrmRychleNovaOrganizacia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' Visibility is computed by the shared function from the lProjekty value found above.
            ' The result is written as Always or Never, so this overrides any earlier state of the
            ' item.
            If ViditelnostRychlaVolbaNovyPripadSVyberom(MainHlavneOknoEcoSun, lProjekty) Then
                BarCrmRychleNovyPripadSVyberom.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarCrmRychleNovyPripadSVyberom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' Like the case-with-selection item, this is set to Always or Never on every call,
            ' from the shared rule for new devices.
            If ViditelnostRychlaVolbaNoveZariadenie(MainHlavneOknoEcoSun) Then
                BarCrmRychleNoveZariadenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarCrmRychleNoveZariadenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' The quick new-message item needs three things: the messages module switch, the
            ' "Spravy" right, and the new-style "Spravy" permission equal to Vykonavat. Failing
            ' any one hides it.
            If Not (.CrmModulySpravy AndAlso MainHlavneOknoEcoSun.UzivatelPristup("Spravy") And MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Vykonavat) Then
                BarCrmRychleNovaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Not .CrmModulyListovaPosta Then BarCrmRychleNovaPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not .CrmModulyVykazyPrac Then BarCrmRychleNovyVykazPrace.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' The in-progress submenu is reachable only in debug mode or service mode.
            If Systemove.IsDebugMode Or Systemove.ServisnyMod Then

            Else
                BarSubItemRozpracovane.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' An external user under this flag loses all four top-level CRM groups. This runs last
            ' among the group-level rules, so nothing after it shows them again.
            If MainHlavneOknoEcoSun.AplikaciaData.SpolocneAppData.Welnedor And MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.StatusUzivatela = Fw.Data.eStatusUzivatela.Externy Then
                BarCrmAgendy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmCiselniky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmNastroje.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarCrmRychleVolby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' The daily-plan item is shown only when the TS flag on SpolocneAppData is set.
            If Not MainHlavneOknoEcoSun.AplikaciaData.SpolocneAppData.TS Then
                BarCrmAgendyDennyPlan.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            End If
        End With
    End Sub

    Private Sub BarNadpisCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarNadpisCRM.ItemClick

    End Sub


    Private Sub BarButtonItemXLS2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXLS2.ItemClick
        ' The import dialog is modal. It receives the CRM-specific import object built from the
        ' same AplikaciaWin instance.
        Dim lForm As New GridImportXLSNovy(MainHlavneOknoEcoSun.AplikaciaWin, New ImportXLSObjectCRM(MainHlavneOknoEcoSun.AplikaciaWin))
        lForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemKalendarResTree_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKalendarResTree.ItemClick
        ' The time-axis grid opens as a non-modal MDI child of the main window, so it stays open
        ' alongside other documents.
        Dim lForm As New GridUzivatelUlohaCasOs(MainHlavneOknoEcoSun.AplikaciaWin, Guid.Empty)
        lForm.MdiParent = MainHlavneOknoEcoSun
        lForm.Show()
    End Sub

    ''' <summary>
    ''' Public Shared, so other code can apply the same rule as the menu without an instance. The
    ''' four conditions short-circuit left to right. For example, with viditelnePripady False it
    ''' returns False without reading any application data. With all cases visible but the
    ''' service-cases module off, it also returns False.
    ''' </summary>
    Public Shared Function ViditelnostRychlaVolbaNovyPripadSVyberom(ByVal lMainHlavneOknoEcoSun As frmMDIEcoSunMain, ByVal viditelnePripady As Boolean) As Boolean

        If viditelnePripady AndAlso lMainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso lMainHlavneOknoEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.CrmModulyServisnePripady AndAlso lMainHlavneOknoEcoSun.UzivatelPristup("ServisnePripady") Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns True only when the installation flag, the devices module switch and the "Zariadenia"
    ''' right all hold. Unlike the case-selection rule, it takes no caller-computed state.
    ''' </summary>
    Public Shared Function ViditelnostRychlaVolbaNoveZariadenie(ByVal lMainHlavneOknoEcoSun As frmMDIEcoSunMain) As Boolean

        If lMainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus AndAlso lMainHlavneOknoEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.CrmModulyZariadenia AndAlso lMainHlavneOknoEcoSun.UzivatelPristup("Zariadenia") Then
            Return True
        Else
            Return False
        End If

    End Function


End Class
