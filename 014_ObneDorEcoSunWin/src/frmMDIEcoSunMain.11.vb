' Registers the CRM entries of the MDI main window in the Okna collection. Each entry is kept or
' skipped according to three inputs: the module switches in the passed tNastaveniaEcoSunGlobal,
' the current user's agenda rights from UzivatelPristup, and the customer flags on
' SpolocneAppData. Each entry is a bMDIMain.Okno with a form, caption, icon and nav bar name,
' which is "CRM" for all but the calendar. Group headers and quick actions pass Nothing as the
' form, and a child names its group by passing the group's exact caption. A local flag records
' whether any case window was registered, and that flag later gates the new-case quick actions.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

    ''' <summary>
    ''' The only visible effect is new entries in Okna and, for Welnedor, two NavBar changes on
    ''' existing entries. ng provides the CrmModuly* switches, RozsireneSchvalovanie and
    ''' CrmXapiPouzivat. Every access check passes False as the second argument of UzivatelPristup.
    ''' </summary>
    Private Sub InitMdiOknaCRM(ByVal ng As tNastaveniaEcoSunGlobal)
        ' For an administrator with Welnedor, only the projects window is registered and the
        ' method returns. None of the groups, code lists or quick actions below are added. Because
        ' this uses And, both operands are always evaluated.
        If AplikaciaData.SpolocneAppData.Welnedor And AplikaciaData.AktualnyUzivatel.StatusUzivatela = eStatusUzivatela.ADMIN Then
            ' This key is also used for the projects window further down, but Exit Sub ensures it
            ' is added only once in a single run.
            Okna.Add("BarCrmAgendyProjekty" _
                     , New bMDIMain.Okno(GridProjektyForm, My.Resources.Projekty _
                                         , My.Resources.Project_Centre1 _
                                         , "CRM", Nothing, Nothing, Nothing))
            Exit Sub
        End If

        ' The task list and the new-task quick action repeat this same switch and Ulohy right
        ' check, so the centre, the task list and the new-task action appear together or not at
        ' all.
        If ng.CrmModulyUlohy _
            AndAlso UzivatelPristup("Ulohy", False) _
            Then
            ' Zaldera uses a different centre form under the same key, caption and icon.
            If AplikaciaData.SpolocneAppData.Zaldera Then
                Okna.Add("BarCrmAgendyCentrum" _
                         , New bMDIMain.Okno(GetType(CrmCentrumZaldera), My.Resources.Centrum _
                                             , My.Resources.Navigation_Item_Dashboard _
                                             , "CRM", Nothing, Nothing, Nothing))
            Else
                Okna.Add("BarCrmAgendyCentrum" _
                         , New bMDIMain.Okno(GetType(CrmCentrum), My.Resources.Centrum _
                                             , My.Resources.Navigation_Item_Dashboard _
                                             , "CRM", Nothing, Nothing, Nothing))
            End If
        Else

        End If


        ' Organisations have no module switch in ng. The Organizacie access right alone decides
        ' this entry.
        If UzivatelPristup("Organizacie", False) Then
            Okna.Add("BarCrmAgendyOrganizacie" _
                 , New bMDIMain.Okno(GridOrganizaciaForm, My.Resources.Organizácie _
                                     , My.Resources.BO_Organization _
                                     , "CRM", Nothing, Nothing, Nothing))
        Else

        End If


        ' Each agenda block below follows the same pattern. AndAlso skips the UzivatelPristup call
        ' when the module switch is off.
        If ng.CrmModulyPrevadzky AndAlso UzivatelPristup("Prevadzky", False) Then
            Okna.Add("BarCrmAgendyPrevadzky" _
                     , New bMDIMain.Okno(GetType(GridPrevadzka), My.Resources.Prevádzky _
                                         , My.Resources.Meeting _
                                         , "CRM", Nothing, Nothing, Nothing))
        Else

        End If

        ' One check registers two windows. The Pracovnici entry has no access right of its own and
        ' follows the Osoby right.
        If ng.CrmModulyOsoby AndAlso UzivatelPristup("Osoby", False) Then

            Okna.Add("BarCrmAgendyOsoby" _
                     , New bMDIMain.Okno(GetType(GridOsoba), My.Resources.Osoby _
                                         , My.Resources.BO_Contact _
                                         , "CRM", Nothing, Nothing, Nothing))

            ' The caption comes from an MdiNav resource, not from a resource named after the
            ' agenda.
            Okna.Add("BarCRMPracovnici" _
                     , New bMDIMain.Okno(GetType(GridPracovnici), My.Resources.MdiNavPracovnici _
                                         , My.Resources.employees _
                                         , "CRM", Nothing, Nothing, Nothing))

        Else

        End If

        ' The key ends in Cisla, while the access right is named KontaktneCisla.
        If ng.CrmModulyKontaktneCisla AndAlso UzivatelPristup("KontaktneCisla", False) Then
            Okna.Add("BarCrmAgendyCisla" _
                     , New bMDIMain.Okno(GetType(GridCisla), My.Resources.Kontaktné_čísla _
                                         , My.Resources.Telephone _
                                         , "CRM", Nothing, Nothing, Nothing))
        Else

        End If
        ' Starts False and becomes True as soon as a business-case, service-case or projects
        ' window is registered. Only the quick actions near the end read it.
        Dim obchodnePripady As Boolean = False
        If ng.CrmModulyObchodnePripady AndAlso UzivatelPristup("ObchodnePripady", False) Then
            ' The caption is kept in a local because the Brarotor tree entry below builds its own
            ' caption from it.
            Dim nazovObchodnePripady As String = My.Resources.Obchodné_prípady
            Okna.Add("BarCrmAgendyObchodnePripady" _
                     , New bMDIMain.Okno(GridObchodneForm, nazovObchodnePripady _
                                         , My.Resources.BO_Lead _
                                         , "CRM", Nothing, Nothing, Nothing))

            ' The Brarotor tree view reuses the business-case caption with the _Strom suffix added.
            If AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then
                Okna.Add("BarCrmAgendyObchodnePripadyStrom" _
                         , New bMDIMain.Okno(GetType(GridKampan), nazovObchodnePripady & My.Resources._Strom _
                                             , My.Resources.BO_Lead _
                                             , "CRM", Nothing, Nothing, Nothing))
            End If
            ' Set only inside the branch that registered the business-case window, so when the
            ' access right is missing the flag stays as it was.
            obchodnePripady = True
        Else

        End If

        If ng.CrmModulyServisnePripady AndAlso UzivatelPristup("ServisnePripady", False) Then
            Okna.Add("BarCrmAgendyServisnePripady" _
                     , New bMDIMain.Okno(GridServisneForm, My.Resources.Servisné_prípady _
                                         , My.Resources.BO_servis _
                                         , "CRM", Nothing, Nothing, Nothing))
            ' Service cases count as cases for the new-case quick actions, so the flag is set here
            ' too.
            obchodnePripady = True
        Else

        End If

        If ng.CrmModulyProjekty AndAlso UzivatelPristup("Projekty", False) Then
            Okna.Add("BarCrmAgendyProjekty" _
                      , New bMDIMain.Okno(GridProjektyForm, My.Resources.Projekty _
                                          , My.Resources.Project_Centre1 _
                                          , "CRM", Nothing, Nothing, Nothing))
            ' The projects window also sets the flag. If only projects are enabled, the new-case
            ' quick action still appears.
            obchodnePripady = True
        Else

        End If

        ' Only the customer flag is checked here. No module switch or access right applies. The
        ' same is true for the Brarotor and TS entries below.
        If AplikaciaDataEcoSun.SpolocneAppData.Kanal AndAlso Type.GetType("ObneDor.EcoSun.Win.GridZasah") IsNot Nothing Then ' window by name: in no part of the first commit
            ' Type.GetType with a plain namespace-qualified name searches only the calling
            ' assembly and mscorlib. When it returns Nothing, the IsNot Nothing test above skips
            ' this entry instead of passing Nothing as the form.
            Okna.Add("BarCrmAgendyZasahy" _
                       , New bMDIMain.Okno(Type.GetType("ObneDor.EcoSun.Win.GridZasah"), My.Resources.Zásahy _
                                           , My.Resources.Project_Centre1 _
                                           , "CRM", Nothing, Nothing, Nothing))
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then

            ' The competition window reuses the general company icon.
            Okna.Add("BarCrmAgendyKonkurencia" _
                      , New bMDIMain.Okno(GetType(GridKonkurencia), My.Resources.MdiNavKonkurencia _
                                          , My.Resources.company _
                                          , "CRM", Nothing, Nothing, Nothing))
        End If

        ' The daily plan depends only on the TS flag, with no module switch or access right.
        If AplikaciaDataEcoSun.SpolocneAppData.TS Then
            Okna.Add("BarCrmAgendyDennyPlan" _
                     , New bMDIMain.Okno(GetType(GridDennyPlan), My.Resources.MdiNavDennyPlan _
                                         , My.Resources.calculator_employee _
                                         , "CRM", Nothing, Nothing, Nothing))
        End If
        ' These are the same two conditions as the centre check near the top.
        ' UzivatelPristup("Ulohy", False) is called again here rather than reusing a stored
        ' result.
        If ng.CrmModulyUlohy AndAlso UzivatelPristup("Ulohy", False) Then

            Okna.Add("BarCrmAgendyUlohy" _
                      , New bMDIMain.Okno(GetType(GridUloha), My.Resources.Úlohy _
                                          , My.Resources.BO_Task _
                                          , "CRM", Nothing, Nothing, Nothing))
            ' The diary is added only with Welnedor, and only inside the task condition.
            If AplikaciaDataEcoSun.SpolocneAppData.Welnedor AndAlso Type.GetType("ObneDor.EcoSun.Win.GridAktivita") IsNot Nothing Then ' window by name: in no part of the first commit
                Okna.Add("BarCrmAgendyDennik" _
                     , New bMDIMain.Okno(Type.GetType("ObneDor.EcoSun.Win.GridAktivita"), My.Resources.Denník _
                                         , My.Resources.BO_Task_Complete _
                                         , "CRM", Nothing, Nothing, Nothing))
            Else

            End If

        Else

        End If

        If ng.CrmModulyZariadenia AndAlso UzivatelPristup("Zariadenia", False) Then

            ' This is the device list itself. The media broadcast entry below uses the same access
            ' right but is evaluated separately.
            Okna.Add("BarCrmAgendyZariadenia" _
                     , New bMDIMain.Okno(GetType(GridZariadenie), My.Resources.Zariadenia _
                                         , My.Resources.BO_Product _
                                         , "CRM", Nothing, Nothing, Nothing))
        Else

        End If

        ' This checks the Zariadenia access right and Brarotor, but not the CrmModulyZariadenia
        ' switch.
        If UzivatelPristup("Zariadenia", False) Then
            If AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then
                ' Nested Ifs are used, so Brarotor is read only after the Zariadenia right is
                ' granted.
                Okna.Add("BarCrmAgendyMedialneVysielanie" _
                         , New bMDIMain.Okno(GetType(GridMedialneVysielanie), My.Resources.MdiNavMedialneVysielanie _
                                             , My.Resources.MedialnyPanel _
                                             , "CRM", Nothing, Nothing, Nothing))
            Else

            End If
        Else

        End If

        ' Commodities need both the Komodity right and the Cyreza flag. The nesting order means
        ' UzivatelPristup is always called first.
        If UzivatelPristup("Komodity", False) Then
            If AplikaciaDataEcoSun.SpolocneAppData.Cyreza Then
                Okna.Add("BarCrmAgendyKomodity" _
                     , New bMDIMain.Okno(GetType(GridKomodita), My.Resources.Komodity _
                                         , My.Resources.BO_Product_Group, "CRM", Nothing, Nothing, Nothing))
            Else

            End If
        Else

        End If

        ' The calendar has no access right of its own and reuses the Ulohy right. It is the only
        ' entry that names three nav bars in one comma-separated string.
        If ng.CrmModulyKalendar AndAlso UzivatelPristup("Ulohy", False) Then
            Okna.Add("BarCrmAgendyKalendar" _
                     , New bMDIMain.Okno(GetType(frmKalendarSchodzky), My.Resources.Kalendár _
                                         , My.Resources.BO_Appointment _
                                         , "CRM, VTZ, UTZ", Nothing, Nothing, Nothing))
        Else

        End If

        If ng.CrmModulySpravy AndAlso UzivatelPristup("Spravy", False) Then
            ' The reports window. The new-report quick action near the end repeats this check and
            ' also requires write level.
            Okna.Add("BarCrmAgendySprava" _
                     , New bMDIMain.Okno(GetType(GridSpravy), My.Resources.Správy _
                                         , My.Resources.Sprava16x16 _
                                         , "CRM", Nothing, Nothing, Nothing))
        Else

        End If
        ' pocet counts how many of the three mailing entries below were skipped. It ranges from 0
        ' to 3.
        Dim pocet = 0
        Dim typMaling As String
        typMaling = My.Resources.Mailingy
        ' Weltavia captions the group as orders. The children below pass the same typMaling string
        ' as their parent caption, so the group and its children always agree.
        If AplikaciaDataEcoSun.SpolocneAppData.Weltavia Then typMaling = My.Resources.MdiNavObjednavky
        ' All three mailing children share the CrmModulyMailingy switch but each has its own
        ' access right. Each child passes typMaling as its parent caption.
        If ((ng.CrmModulyMailingy) AndAlso (UzivatelPristup("Mailingy", False))) Then
            Okna.Add("BarCrmAgendyEMailingy" _
                     , New bMDIMain.Okno(GetType(GridMailing), My.Resources.E_mailingy _
                                         , My.Resources.Mail_Template _
                                         , "CRM", typMaling, "BarCrmAgendyEMailingy", Nothing))
        Else
            ' Each skipped child adds one. For example, with only the DistZoznamy right, the first
            ' and third checks fail and pocet ends at 2.
            pocet += 1
        End If

        If ((ng.CrmModulyMailingy) AndAlso (UzivatelPristup("DistZoznamy", False))) Then
            Okna.Add("BarCrmAgendyDistribucneZoznamy" _
                         , New bMDIMain.Okno(GetType(GridDistribucnyZoznam), My.Resources.Distribučné_zoznamy _
                                             , My.Resources.Members_Select _
                                             , "CRM", typMaling, "BarCrmAgendyDistribucneZoznamy", Nothing))
        Else
            pocet += 1
        End If

        If ((ng.CrmModulyMailingy) AndAlso (UzivatelPristup("PostMailingy", False))) Then
            Okna.Add("BarCrmAgendyPostMailing" _
                         , New bMDIMain.Okno(GetType(GridPostMailing), My.Resources.Poštové_mailingy _
                                             , My.Resources.Letter _
                                             , "CRM", typMaling, "BarCrmAgendyPostMailing", Nothing))
        Else
            pocet += 1
        End If

        ' Not has lower precedence than =, so this reads Not (pocet = 3). The group is added when
        ' at least one child was registered. With pocet at 2 from the example it is added; with
        ' the module switch off, all three fail, pocet is 3, and no group is created.
        If Not pocet = 3 Then
            Okna.Add("BarSubItemMailingCRM" _
                     , New bMDIMain.Okno(Nothing, typMaling _
                                         , My.Resources.Contact_Mail_21 _
                                         , "CRM", Nothing, "BarCrmAgendyEMailingy", Nothing))
        End If

        If ng.CrmModulyListovaPosta AndAlso UzivatelPristup("Posta", False) Then
            ' The post group is added before its children, whereas the mailing group above is
            ' added after its children. Its caption, Listová_pošta, is the parent caption each
            ' child below passes.
            Okna.Add("BarSubItemPostaCRM" _
                         , New bMDIMain.Okno(Nothing _
                                             , My.Resources.Listová_pošta _
                                             , My.Resources.Mail1 _
                                             , "CRM", Nothing, "BarCrmAgendyPosta", Nothing))

            ' The general post window always comes with the group. Only the received and sent
            ' views depend on Welnedor.
            Okna.Add("BarCrmAgendyPosta" _
                         , New bMDIMain.Okno(GetType(GridPosta), My.Resources.Pošta _
                                             , My.Resources.Mail1 _
                                             , "CRM", My.Resources.Listová_pošta, "BarCrmAgendyPosta", Nothing))
            ' With Welnedor, only the general post window is registered. The separate received and
            ' sent views are left out.
            If Not AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                Okna.Add("BarCrmInPosta" _
                            , New bMDIMain.Okno(GetType(GridPostaDosla), My.Resources.MdiNavPostaPrijata _
                                                , My.Resources.MailIn _
                                                , "CRM", My.Resources.Listová_pošta, "BarCrmInPosta", Nothing))
                Okna.Add("BarCrmOutPosta" _
                             , New bMDIMain.Okno(GetType(GridPostaVysla), My.Resources.MdiNavPostaOdoslana _
                                                 , My.Resources.MailOut _
                                                 , "CRM", My.Resources.Listová_pošta, "BarCrmOutPosta", Nothing))

            End If
        Else

        End If


        ' Documents are hidden whenever AldeRix is set, even if the module and the access right
        ' allow them.
        If (ng.CrmModulyDokumenty AndAlso UzivatelPristup("Dokumenty", False)) And Not AplikaciaData.SpolocneAppData.AldeRix Then
            ' This caption comes from MLString.ml_string with a Slovak fallback text, not from
            ' My.Resources.
            Okna.Add("BarCrmAgendyDokumenty" _
                      , New bMDIMain.Okno(GetType(GridDokument), MLString.ml_string(1515, "Dokumenty") _
                                          , My.Resources.Attachment1 _
                                          , "CRM", Nothing, Nothing, Nothing))
        Else

        End If


        ' With RALRAREX, the trips report replaces the work report. It is added without checking the
        ' VykazPrace access right.
        If ng.CrmModulyVykazyPrac Then
            ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
            ' This line therefore requires the application data to be of that type whenever the
            ' work-report switch is on.
            If CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
                ' The caption is a literal string rather than a resource, so it does not go
                ' through the localisation calls used elsewhere.
                Okna.Add("BarCRMButtonItemVyjazdy" _
                         , New bMDIMain.Okno(GetType(GridVyjazd), "Report správcu" _
                                             , My.Resources.groupbydate_16x16 _
                                             , "CRM", Nothing, Nothing, Nothing))
            Else
                If UzivatelPristup("VykazPrace", False) Then
                    Okna.Add("BarCRMButtonItemVykazPrac" _
                             , New bMDIMain.Okno(GetType(GridPraca), My.Resources.Výkaz_práce _
                                                 , My.Resources.VykazPrace _
                                                 , "CRM", Nothing, Nothing, Nothing))
                End If
            End If
        Else

        End If

        ' Attendance and its summary depend only on the module switch, with no access right, and
        ' share one icon.
        If ng.CrmModulyDochadzka Then
            Okna.Add("BarCrmAgendyDochadzka" _
                     , New bMDIMain.Okno(GetType(GridDochadzka), My.Resources.MdiNavDochadzka _
                                         , My.Resources.DayView_16x16 _
                                         , "CRM", Nothing, Nothing, Nothing))
            Okna.Add("BarCrmAgendySumarDochadzky" _
                     , New bMDIMain.Okno(GetType(GridDochadzkaSumar), My.Resources.MdiNavSumarDochadzky _
                                         , My.Resources.DayView_16x16 _
                                         , "CRM", Nothing, Nothing, Nothing))
        End If


        ' The access right name here contains a diacritic, and it must match the name that
        ' UzivatelPristup expects exactly.
        If ng.CrmModulyZakazky AndAlso UzivatelPristup("Zákazky", False) Then
            Okna.Add("BarCrmAgendyZakazky" _
                     , New bMDIMain.Okno(GridZakazkyForm, My.Resources.Zákazky _
                                         , My.Resources.zakazka _
                                         , "CRM", Nothing, Nothing, Nothing))
        End If

        ' RozsireneSchvalovanie chooses between a tree of workflow views under a Schvaľovanie
        ' group and the single approval form in the Else branch.
        If ng.CrmModulySchvalovanie AndAlso UzivatelPristup("Schvalovanie", False) Then

            If (ng.RozsireneSchvalovanie) Then
                ' Or evaluates both calls. Inside this branch the Schvalovanie right has already
                ' passed, so this block runs in every case.
                If (UzivatelPristup("Schvalovanie", False) Or UzivatelPristup("SchvalovanieSpravca", False)) Then
                    Okna.Add("BarSubItemRozsirSchval" _
                            , New bMDIMain.Okno(Nothing _
                                                , My.Resources.Schvaľovanie _
                                                , My.Resources.document_check _
                                                , "CRM", Nothing, Nothing, Nothing))
                    ' Each approval child passes My.Resources.Schvaľovanie as its parent caption,
                    ' which matches the group caption added just above. The sixth argument repeats
                    ' the child's own key.
                    Okna.Add("BarButtonItemSchvalovacieUkonyMoje" _
                         , New bMDIMain.Okno(GetType(GridWfsUkonyMoje) _
                                             , My.Resources.MdiNavMojeSchvalovanie _
                                             , My.Resources.forcetesting_16x16 _
                                             , "CRM", My.Resources.Schvaľovanie, "BarButtonItemSchvalovacieUkonyMoje", Nothing))
                    Okna.Add("BarButtonItemPrijate" _
                         , New bMDIMain.Okno(GetType(GridWfsPrijate) _
                                             , My.Resources.MdiNavPrijate _
                                             , My.Resources.document_text_ok _
                                             , "CRM", My.Resources.Schvaľovanie, "BarButtonItemPrijate", Nothing))

                    ' With RALRAREX, the approval group gets three more workflow views. They share the
                    ' same parent caption and icon.
                    If (CType(AplikaciaData, Data.AplikaciaDataEcosun).SpolocneAppData.RALRAREX) Then
                        Okna.Add("BarButtonItemNaOverenie" _
                       , New bMDIMain.Okno(GetType(GridWfsNaOverenie) _
                                           , My.Resources.MdiNavNaOverenie _
                                           , My.Resources.document_text_ok _
                                           , "CRM", My.Resources.Schvaľovanie, "BarButtonItemNaOverenie", Nothing))
                        Okna.Add("BarButtonItemPrebiehajuce" _
                       , New bMDIMain.Okno(GetType(GridWfsPrebiehajuce) _
                                           , My.Resources.MdiNavPrebiehajuce _
                                           , My.Resources.document_text_ok _
                                           , "CRM", My.Resources.Schvaľovanie, "BarButtonItemPrebiehajuce", Nothing))
                        Okna.Add("BarButtonItemDokoncene" _
                       , New bMDIMain.Okno(GetType(GridWfsDokoncene) _
                                           , My.Resources.MdiNavDokoncene _
                                           , My.Resources.document_text_ok _
                                           , "CRM", My.Resources.Schvaľovanie, "BarButtonItemDokoncene", Nothing))
                    End If

                End If

                ' The views of all documents and all approval steps need the SchvalovanieSpravca
                ' right. Holding only the basic approval right is not enough.
                If (UzivatelPristup("SchvalovanieSpravca", False)) Then
                    Okna.Add("BarButtonItemDokumentyNaSchvalenie" _
                        , New bMDIMain.Okno(GetType(GridWfs) _
                                            , My.Resources.MdiNavVsetkyDoklady _
                                            , My.Resources.document_text_ok _
                                            , "CRM", My.Resources.Schvaľovanie, "BarButtonItemDokumentyNaSchvalenie", Nothing))
                    Okna.Add("BarButtonItemSchvalovacieUkony" _
                     , New bMDIMain.Okno(GetType(GridWfsUkony) _
                                         , My.Resources.MdiNavVsetkyUkony _
                                         , My.Resources.document_check _
                                         , "CRM", My.Resources.Schvaľovanie, "BarButtonItemSchvalovacieUkony", Nothing))

                End If


                ' The settings group is added whenever the extended branch runs, even if the user
                ' has neither right for the two children below, which would leave it empty.
                Okna.Add("BarSubItemNastSchval" _
                            , New bMDIMain.Okno(Nothing _
                                                , My.Resources.MdiNavNastaveniaSchvalovania _
                                                , My.Resources.document_check _
                                                , "CRM", Nothing, Nothing, Nothing))
                ' Definitions and mail templates each accept either their own right or
                ' SchvalovanieSpravca. Both children use the settings group's caption as their
                ' parent.
                If (UzivatelPristup("SchvalovanieDefinicie", False) Or UzivatelPristup("SchvalovanieSpravca", False)) Then
                    Okna.Add("BarButtonItemDefSchvalovani" _
                     , New bMDIMain.Okno(GetType(GridWfsDefinicia) _
                                         , My.Resources.MdiNavDefinicieSchvalovani _
                                         , My.Resources.document_gear _
                                         , "CRM", My.Resources.MdiNavNastaveniaSchvalovania, "BarButtonItemDefSchvalovani", Nothing))
                End If
                If (UzivatelPristup("SchvalovanieSablonyMailov", False) Or UzivatelPristup("SchvalovanieSpravca", False)) Then
                    Okna.Add("BarButtonItemSablonyMailov" _
                        , New bMDIMain.Okno(GetType(GridWfsSablonyMailov) _
                                            , My.Resources.MdiNavSablonyMailov _
                                            , My.Resources.Mail_Template _
                                            , "CRM", My.Resources.MdiNavNastaveniaSchvalovania, "BarButtonItemSablonyMailov", Nothing))
                End If
            Else
                ' Without extended approval, one window from GridSchvalovanieForm replaces the
                ' whole tree, and it has no parent group.
                Okna.Add("BarCRMButtonItemSchvalovanie" _
                        , New bMDIMain.Okno(GridSchvalovanieForm, My.Resources.Schvaľovanie _
                                            , My.Resources.document_check _
                                            , "CRM", Nothing, Nothing, Nothing))
            End If
        End If


        If ng.CrmModulyReklamacie AndAlso UzivatelPristup("Reklamácie", False) Then
            Okna.Add("BarCRMButtonItemReklamacie" _
                     , New bMDIMain.Okno(GridReklamacieForm, My.Resources.Reklamácie _
                                         , My.Resources.reklamacia _
                                         , "CRM", Nothing, Nothing, Nothing))
        Else

        End If

        ' The switchboard group and its call and SMS history depend only on CrmXapiPouzivat, with
        ' no access right checked.
        If ng.CrmXapiPouzivat Then

            Okna.Add("BarSubItemUstrednaCRM" _
                     , New bMDIMain.Okno(Nothing _
                                         , My.Resources.MdiNavUstredna _
                                         , My.Resources.BO_Phone _
                                         , "CRM", Nothing, Nothing, Nothing))

            Okna.Add("BarCrmAgendyHistoriaHovorov" _
                     , New bMDIMain.Okno(GetType(GridHovory) _
                                         , My.Resources.MdiNavHistoriaHovorov _
                                         , My.Resources.BO_Phone _
                                         , "CRM", My.Resources.MdiNavUstredna, "BarCrmAgendyHistoriaHovorov", Nothing))

            Okna.Add("BarCrmAgendyHistoriaSMS" _
                     , New bMDIMain.Okno(GetType(GridSms) _
                                         , My.Resources.MdiNavHistoriaSms _
                                         , My.Resources.Mail_Template _
                                         , "CRM", My.Resources.MdiNavUstredna, "BarCrmAgendyHistoriaSMS", Nothing))
        Else

        End If

        ' With Welnedor, the system users and groups entries are moved into the CRM nav bar. Both
        ' keys must already be in Okna when this runs, because they are not added here.
        If AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
            Okna.Item("BarSYSTEMSystemUzivatelia").NavBar = "CRM"
            Okna.Item("BarSYSTEMSystemSkupiny").NavBar = "CRM"
        End If

        If AplikaciaDataEcoSun.SpolocneAppData.ObneDorDat Then
            ' This entry uses the same icon as complaints but depends only on the ObneDorDat flag.
            Okna.Add("BarProAgendyHodnotenia" _
                        , New bMDIMain.Okno(GridHodnoteniaForm, My.Resources.MdiNavHodnotenia _
                                            , My.Resources.reklamacia _
                                            , "CRM", Nothing, Nothing, Nothing))
        End If
        ' The code-list group is added for every user who reaches this point, regardless of module
        ' switches or rights.
        Okna.Add("BarCrmCiselniky" _
                   , New bMDIMain.Okno(Nothing, My.Resources.MdiNavCiselniky, My.Resources.CiselnikBase _
                                       , "CRM", Nothing, Nothing, Nothing))


        ' The case template list is always added as the child of the code-list group. It links to
        ' the group through the shared MdiNavCiselniky caption.
        Okna.Add("BarCrmCisSablonyPripadov" _
                 , New bMDIMain.Okno(GetType(GridPredpisPripad) _
                                     , My.Resources.MdiNavSablonyPripadov _
                                     , My.Resources.Project_Centre1 _
                                     , "CRM", My.Resources.MdiNavCiselniky _
                                     , "BarCrmCisSablonyPripadov", Nothing))

        ' The quick-actions group is always added, even when none of the quick actions below
        ' qualify. Every quick action repeats the same ml_string(1659, ...) call as its parent
        ' caption so the captions match.
        Okna.Add("BarCrmRychleVolby" _
                 , New bMDIMain.Okno(Nothing, MLString.ml_string(1659, "Rýchle voľby") _
                                     , My.Resources.ActionsInDetailView _
                                     , "CRM", Nothing, Nothing, Nothing))
        ' Beyond read access, a new task needs PristupAgendyNovy("Ulohy") to equal
        ' eOpravnenieAgendaUzivatelPZ.Zapis. Because the outer operator is And, PristupAgendyNovy
        ' is called even when the module is off.
        If (ng.CrmModulyUlohy AndAlso UzivatelPristup("Ulohy", False)) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = eOpravnenieAgendaUzivatelPZ.Zapis Then
            Okna.Add("BarCrmRychleNovaUloha" _
                           , New bMDIMain.Okno(Nothing, MLString.ml_string(64, "Nová úloha") _
                                               , My.Resources.BO_Task_New _
                                               , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaUloha", Nothing))
        Else

        End If
        ' This reads the flag from the case windows above, so this block must stay after them. If,
        ' for example, only the service-case window was added, the new-case action still appears.
        If obchodnePripady Then

            Dim prip As String = MLString.ml_string(1660, "Nový prípad")
            ' Pravnik and Welnedor use the file wording from Konstanty instead of the generic "new
            ' case" text.
            If AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                prip = EcoSun.Data.Konstanty.STR_NovySpis
            End If

            Okna.Add("BarCrmRychleNovyProjekt" _
                            , New bMDIMain.Okno(Nothing, prip _
                                                , My.Resources.ProjektOP_New _
                                                , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovyProjekt", Nothing))
        Else

        End If
        ' MenuCRM makes the visibility decision and receives the same case flag. The key is held
        ' in stl because it is passed both as the key and as the sixth argument, and this entry
        ' has no icon.
        If MenuCRM.ViditelnostRychlaVolbaNovyPripadSVyberom(Me, obchodnePripady) Then
            Dim stl = "BarCrmRychleNovyPripadSVyberom"
            Okna.Add(stl _
                     , New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovyPripadVyber, Nothing _
                                         , "CRM", MLString.ml_string(1659, "Rýchle voľby"), stl, Nothing))

        End If

        ' And evaluates both rights checks. A new organisation needs the Organizacie right and
        ' write level, with no module switch because the organisation window has none.
        If UzivatelPristup("Organizacie", False) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = eOpravnenieAgendaUzivatelPZ.Zapis Then
            Dim orgs As String = MLString.ml_string(1661, "Nová organizácia")
            ' Pravnik and Welnedor use the client wording from Konstanty.
            If AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                orgs = EcoSun.Data.Konstanty.STR_NovyKlient
            End If
            Okna.Add("BarCrmRychleNovaOrganizacia" _
                           , New bMDIMain.Okno(Nothing, orgs _
                                               , My.Resources.BO_Organization_New _
                                               , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaOrganizacia", Nothing))
        Else

        End If
        ' Same pattern as the new task: the reports module and right must pass, and write level on
        ' Spravy is required.
        If (ng.CrmModulySpravy AndAlso UzivatelPristup("Spravy", False)) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = eOpravnenieAgendaUzivatelPZ.Zapis Then
            Okna.Add("BarCrmRychleNovaSprava" _
                           , New bMDIMain.Okno(Nothing, MLString.ml_string(1662, "Nová správa") _
                                               , My.Resources.SpravaNew16x16 _
                                               , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaSprava", Nothing))
        Else

        End If
        ' The new-post action checks only the module switch, not the Posta right that the post
        ' windows require.
        If (ng.CrmModulyListovaPosta) Then
            Okna.Add("BarCrmRychleNovaPosta" _
                           , New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovaPosta _
                                               , My.Resources.Mail1_New _
                                               , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaPosta", Nothing))
        Else

        End If

        ' And calls UzivatelPristup even when the work-report switch is off. Unlike the report
        ' window, this action ignores RALRAREX.
        If (ng.CrmModulyVykazyPrac And UzivatelPristup("VykazPrace", False)) Then
            Okna.Add("BarCrmRychleNovyVykazPrace" _
                     , New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovyVykazPrace _
                                         , My.Resources.VykazPraceNew _
                                         , "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovyVykazPrace", Nothing))
        Else

        End If

        ' MenuCRM decides visibility for a new device and receives only the form, not the case
        ' flag.
        If (MenuCRM.ViditelnostRychlaVolbaNoveZariadenie(Me)) Then
            Dim stl = "BarCrmRychleNoveZariadenie"
            Okna.Add(stl _
                          , New bMDIMain.Okno(Nothing, My.Resources.MdiNavNoveZariadenie _
                                              , My.Resources.BO_Product _
                                              , "CRM", MLString.ml_string(1659, "Rýchle voľby"), stl, Nothing))

        End If

    End Sub

End Class
