' Registers the navigation entries for the PRO section of the MDI main form by adding keyed Okno
' objects to Okna. Each entry carries a form type, or Nothing for a group header, plus a caption,
' an icon, the "PRO" tag and the caption of its parent group. Which entries appear depends on
' module switches in tNastaveniaEcoSunGlobal, on the user's rights from UzivatelPristup and on
' customer flags in SpolocneAppData. Children find their group through its caption text, not its
' key, so a header's caption and its children's parent argument must stay identical.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win.bMDIMain
Imports ObneDor.Fw.Db

Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain


#Region " InitMdiOkna "

    ''' <summary>
    ''' Runs top to bottom, one group at a time. Each group tests its own conditions, and entries
    ''' for a group may be added before its header.
    ''' </summary>
    Private Sub InitMdiOknaNPRO(ng As tNastaveniaEcoSunGlobal)
        ' Podprevadzka is reused as a "this group got at least one child" flag. It is reset before
        ' Procesy, Evidencie and Komunikacia so that each header depends only on its own children.
        Dim Podprevadzka As Boolean = False

        ''''''''''''''''''''''''''''''PRO''''''''''''''''''''''''''''''''''
        Dim ParentPro = My.Resources.MdiNavKontakty
        ' Unlike the Procesy, Evidencie and Komunikacia headers, the Kontakty header is added
        ' unconditionally and before its children, so it shows even when the user may open none of
        ' the contact agendas.
        Okna.Add("BarProKontakty", New Okno(Nothing, ParentPro, My.Resources.BO_Organization, "PRO", Nothing, Nothing, Nothing))
        ' GridOrganizaciaForm is passed directly instead of through GetType, as are the other
        ' *Form arguments below. The entry still needs only the Organizacie right, with no module
        ' switch.
        If UzivatelPristup("Organizacie", False) Then Okna.Add("BarProAgendyOrganizacie", New Okno(GridOrganizaciaForm, MLString.ml_string(1542, "Organizácie"), My.Resources.BO_Organization, "PRO", ParentPro, Nothing, Nothing))
        ' Requires both the module switch and the right. AndAlso skips the rights lookup when the
        ' module is off.
        If ng.ProModulyPrevadzky AndAlso UzivatelPristup("Prevadzky", False) Then Okna.Add("BarProAgendyPrevadzky", New Okno(GetType(GridPrevadzka), MLString.ml_string(429, "Prevádzky"), My.Resources.Meeting, "PRO", ParentPro, Nothing, Nothing))
        ' One test gates two entries. With the Osoby module and right, both Osoby and Pracovnici
        ' appear; without them, neither does.
        If ng.ProModulyOsoby AndAlso UzivatelPristup("Osoby", False) Then
            Okna.Add("BarProAgendyOsoby", New Okno(GetType(GridOsoba), MLString.ml_string(427, "Osoby"), My.Resources.BO_Contact, "PRO", ParentPro, Nothing, Nothing))
            ' This entry has ParentPro as its parent caption and "BarProCiselniky" as its sixth
            ' argument, while most other entries pass Nothing or their own key there.
            Okna.Add("BarProCiselnikyPracovnici", New Okno(GetType(GridPracovnici), My.Resources.MdiNavPracovnici, My.Resources.employees, "PRO", ParentPro, "BarProCiselniky", Nothing))
        End If
        ' Contact numbers use their own module switch and the KontaktneCisla right.
        If ng.ProModulyKontaktneCisla AndAlso UzivatelPristup("KontaktneCisla", False) Then Okna.Add("BarProAgendyCisla", New Okno(GetType(GridCisla), My.Resources.Kontaktné_čísla, My.Resources.Telephone, "PRO", ParentPro, Nothing, Nothing))

        'Procesy---------------------------------------------------
        Dim ParentProcesy As String = My.Resources.MdiNavProcesy
        ' Reset so the Procesy header below reflects only Procesy children, not the contact
        ' entries above.
        Podprevadzka = False
        Dim vPodprevadzkaPripady As Boolean = False

        If ng.ProModulyObchodnePripady AndAlso UzivatelPristup("ObchodnePripady", False) Then
            Dim s = MLString.ml_string(1540, "Obchodné prípady")
            Okna.Add("BarProAgendyObchodnePripady", New Okno(GridObchodneForm, s, My.Resources.BO_Lead, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
            vPodprevadzkaPripady = True
        End If

        ' Same pattern as the block above: module switch, right, then both flags raised.
        If ng.ProModulyServisnePripady AndAlso UzivatelPristup("ServisnePripady", False) Then
            Okna.Add("BarProAgendyServisnePripady", New Okno(GridServisneForm, MLString.ml_string(1564, "Servisné prípady"), My.Resources.BO_servis, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
            vPodprevadzkaPripady = True
        End If

        If ng.ProModulyProjekty AndAlso UzivatelPristup("Projekty", False) Then
            Dim s = MLString.ml_string(433, "Projekty")
            Okna.Add("BarProAgendyProjekty", New Okno(GridProjektyForm, s, My.Resources.Project_Centre1, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
            vPodprevadzkaPripady = True
        End If
        ' The right name passed here contains a diacritic ("Zákazky"). It must match the right
        ' name exactly as UzivatelPristup receives it.
        If ng.ProModulyZakazky AndAlso UzivatelPristup("Zákazky", False) Then
            Okna.Add("BarProAgendyZakazky", New Okno(GridZakazkyForm, My.Resources.Zákazky, My.Resources.zakazka, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
            vPodprevadzkaPripady = True
        End If

        ' Complaints also use a right name with a diacritic and raise both flags.
        If ng.ProModulyReklamacie AndAlso UzivatelPristup("Reklamácie", False) Then
            Okna.Add("BarProAgendyReklamacie", New Okno(GridReklamacieForm, My.Resources.Reklamácie, My.Resources.reklamacia, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
            vPodprevadzkaPripady = True
        End If

        ' Centrum is registered under the Ulohy module and the Ulohy right, not under a right of
        ' its own.
        If ng.ProModulyUlohy AndAlso UzivatelPristup("Ulohy", False) Then
            ' Both branches use the key BarProAgendyCentrum. Only the form type changes with the
            ' Zaldera flag.
            If AplikaciaDataEcoSun.SpolocneAppData.Zaldera Then
                Okna.Add("BarProAgendyCentrum", New Okno(GetType(CrmCentrumZaldera), MLString.ml_string(1648, "Centrum"), My.Resources.Navigation_Item_Dashboard, "PRO", ParentProcesy, Nothing, Nothing))
            Else
                Okna.Add("BarProAgendyCentrum", New Okno(GetType(CrmCentrum), MLString.ml_string(1648, "Centrum"), My.Resources.Navigation_Item_Dashboard, "PRO", ParentProcesy, Nothing, Nothing))
            End If
            ' Centrum raises only Podprevadzka. A user with only tasks gets the Procesy header but
            ' no new-case quick action.
            Podprevadzka = True
        End If
        If ng.ProModulyUlohy AndAlso UzivatelPristup("Ulohy", False) Then
            Okna.Add("BarProAgendyUlohy", New Okno(GetType(GridUloha), MLString.ml_string(436, "Úlohy"), My.Resources.BO_Task, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True
        End If
        ' The calendar has its own module switch but reuses the Ulohy right.
        If ng.ProModulyKalendar AndAlso UzivatelPristup("Ulohy", False) Then
            Okna.Add("BarProAgendyKalendar", New Okno(GetType(frmKalendarSchodzky), MLString.ml_string(1023, "Kalendár"), My.Resources.BO_Appointment, "PRO", ParentProcesy, Nothing, Nothing))
            Podprevadzka = True

        End If

        ' Example: if none of the eight Procesy conditions held, Podprevadzka is still False. No
        ' Procesy header is added, and no empty group appears.
        If Podprevadzka Then Okna.Add("BarProProcesy", New Okno(Nothing, ParentProcesy, My.Resources.Project_Centre1, "PRO", Nothing, Nothing, Nothing))


        'Evidencie--------------------------------------------------
        Dim ParentEvid = My.Resources.MdiNavEvidencie
        ' Reset for the Evidencie group.
        Podprevadzka = False
        If ng.ProModulyZariadenia AndAlso UzivatelPristup("Zariadenia", False) Then
            Okna.Add("BarProAgendyZariadenia", New Okno(GetType(GridZariadenie), MLString.ml_string(438, "Zariadenia"), My.Resources.BO_Product, "PRO", ParentEvid, Nothing, Nothing))
            Podprevadzka = True
            ' Counters are added only under the Zariadenia module and right, and only when the
            ' Xerox flag is set.
            If AplikaciaData.SpolocneAppData.Xerox Then Okna.Add("BarProAgendyPocitadla", New Okno(GetType(GridPocitadla), My.Resources.MdiNavPocitadla, My.Resources.linenumbering_16x16, "PRO", ParentEvid, Nothing, Nothing))
            ' The dispatch map has parent Nothing, so it does not sit under Evidencie. It is still
            ' added only with the Zariadenia module and right.
            Okna.Add("BarProAgendyMapaZariadeni", New Okno(GetType(MapaBingKalendarZariadenia), My.Resources.MdiNavDispecing, My.Resources.GoogleMaps, "PRO", Nothing, Nothing, Nothing))
        End If

        ' The nested If behaves like ProModulyVykazyPrac AndAlso UzivatelPristup("VykazPrace").
        If ng.ProModulyVykazyPrac Then
            If UzivatelPristup("VykazPrace", False) Then
                Okna.Add("BarProAgendyVykazPrac", New Okno(GetType(GridPraca), My.Resources.Výkaz_práce, My.Resources.VykazPrace, "PRO", ParentEvid, Nothing, Nothing))
                Podprevadzka = True
            End If
        End If

        ' And and AndAlso share precedence and are evaluated left to right. With AldeRix set,
        ' documents are hidden whatever the module flag or right.
        If ng.ProModulyDokumenty AndAlso UzivatelPristup("Dokumenty", False) And Not AplikaciaData.SpolocneAppData.AldeRix Then
            ' Only this block needs the Dokumenty right. All later Evidencie entries test their
            ' module switch alone.
            Okna.Add("BarProAgendyDokumenty", New Okno(GetType(GridDokument), MLString.ml_string(1515, "Dokumenty"), My.Resources.Attachment1, "PRO", ParentEvid, Nothing, Nothing))
            Podprevadzka = True
            ' In developer mode a second documents entry opens the same GridDokument. It gets its
            ' own key, a different caption and a FormParam with eAplikaciaTyp.Evidencia and "R".
            If Systemove.VyvojarskyMod Then Okna.Add("BarProAgendyDokumenty1", New Okno(GetType(GridDokument), My.Resources.MdiNavDokumentyRocne, My.Resources.Attachment1, "PRO", ParentEvid, Nothing, New Fw.Win.FormParam(eAplikaciaTyp.Evidencia, "R")))
        End If

        ' Attendance has no rights check. The module switch alone adds both the detail and the
        ' summary entries.
        If ng.ProModulyDochadzka Then
            Okna.Add("BarProAgendyDochadzka", New Okno(GetType(GridDochadzka), My.Resources.MdiNavDochadzka, My.Resources.DayView_16x16, "PRO", ParentEvid, Nothing, Nothing))
            Okna.Add("BarProAgendySumarDochadzky", New Okno(GetType(GridDochadzkaSumar), My.Resources.MdiNavSumarDochadzky, My.Resources.DayView_16x16, "PRO", ParentEvid, Nothing, Nothing))
            Podprevadzka = True
        End If

        ' In a single-line If, every statement after the colon belongs to the Then clause.
        ' Podprevadzka is therefore raised only when the entry was actually added.
        If ng.ProModulyOsvedcenia Then Okna.Add("BarProAgendyOsvedceniaOsob", New Okno(GetType(GridOsvedcenieOsoba), My.Resources.MdiNavOsvedceniaOsob, My.Resources.BO_Contract, "PRO", ParentEvid, Nothing, Nothing)) : Podprevadzka = True

        ' The same single-line form applies here and on the next line. The ratings entry reuses
        ' the complaint icon.
        If ng.ProModulyHodnotenia Then Okna.Add("BarProAgendyHodnotenia", New Okno(GridHodnoteniaForm, My.Resources.MdiNavHodnotenia, My.Resources.reklamacia, "PRO", ParentEvid, Nothing, Nothing)) : Podprevadzka = True
        If ng.ProModulyOOPP Then Okna.Add("BarProAgendyOopp", New Okno(GetType(GridPracovnyProstriedok), My.Resources.MdiNavOchranneProstriedky, My.Resources.boemployee_16x16, "PRO", ParentEvid, Nothing, Nothing)) : Podprevadzka = True
        ' Training adds two entries together, gated only by the module switch.
        If ng.ProModulySkolenia Then
            Okna.Add("BarProAgendySkolenia", New Okno(GetType(GridSkoleniaNove), My.Resources.MdiNavSkolenia, My.Resources.boposition2_16x16, "PRO", ParentEvid, Nothing, Nothing))
            Okna.Add("BarProAgendyZaznamySkoleni", New Okno(GetType(GridZaznamyAbsolvovaneSkolenia), My.Resources.MdiNavSkoleniaOsvedceniaPrehliadky, My.Resources.BO_Contract, "PRO", ParentEvid, Nothing, Nothing))
            Podprevadzka = True
        End If

        ' The Evidencie header depends on any of the Evidencie entries above. The dispatch map
        ' does not count, because its parent is Nothing.
        If Podprevadzka Then Okna.Add("BarProEvid", New Okno(Nothing, ParentEvid, My.Resources.BO_Product_Group, "PRO", Nothing, Nothing, Nothing))


        'Komunikacia-------------------------------------------------
        Dim ParentKom As String = My.Resources.MdiNavKomunikacia
        ' Reset for the Komunikacia group.
        Podprevadzka = False
        ' Three mailing entries share the ProModulyMailingy switch but each checks a different
        ' right. A user can get any subset of them.
        If ng.ProModulyMailingy AndAlso UzivatelPristup("Mailingy", False) Then Okna.Add("BarProAgendyEMailingy", New Okno(GetType(GridMailing), MLString.ml_string(1537, "E-mailingy"), My.Resources.Mail_Template, "PRO", ParentKom, "BarProAgendyEMailingy", Nothing)) : Podprevadzka = True
        If ng.ProModulyMailingy AndAlso UzivatelPristup("DistZoznamy", False) Then Okna.Add("BarProAgendyDistribucneZoznamy", New Okno(GetType(GridDistribucnyZoznam), MLString.ml_string(1514, "Distribučné zoznamy"), My.Resources.Members_Select, "PRO", ParentKom, "BarProAgendyDistribucneZoznamy", Nothing)) : Podprevadzka = True
        If ng.ProModulyMailingy AndAlso UzivatelPristup("PostMailingy", False) Then Okna.Add("BarProAgendyPostMailing", New Okno(GetType(GridPostMailing), MLString.ml_string(1556, "Poštové mailingy"), My.Resources.Letter, "PRO", ParentKom, "BarProAgendyPostMailing", Nothing)) : Podprevadzka = True
        ' Letter post has its own module switch and the Posta right.
        If ng.ProModulyListovaPosta AndAlso UzivatelPristup("Posta", False) Then Okna.Add("BarProAgendyPosta", New Okno(GetType(GridPosta), My.Resources.Pošta, My.Resources.Mail1, "PRO", ParentKom, "BarProAgendyPosta", Nothing)) : Podprevadzka = True
        If ng.ProModulySpravy AndAlso UzivatelPristup("Spravy", False) Then Okna.Add("BarProAgendySprava", New Okno(GetType(GridSpravy), MLString.ml_string(1572, "Správy"), My.Resources.Sprava16x16, "PRO", ParentKom, Nothing, Nothing)) : Podprevadzka = True
        If Podprevadzka Then Okna.Add("BarProKomunikacia", New Okno(Nothing, ParentKom, My.Resources.Contact_Mail_21, "PRO", Nothing, Nothing, Nothing))


        ' The phone switchboard group has no rights check. Its header is added before its two
        ' children, and both children name MdiNavUstredna as their parent caption.
        If ng.CrmXapiPouzivat Then
            Okna.Add("BarSubItemUstrednaPro", New Okno(Nothing, My.Resources.MdiNavUstredna, My.Resources.BO_Phone, "PRO", Nothing, Nothing, Nothing))
            Okna.Add("BarProAgendyHistoriaHovorov", New Okno(GetType(GridHovory), My.Resources.MdiNavHistoriaHovorov, My.Resources.BO_Phone, "PRO", My.Resources.MdiNavUstredna, "BarProAgendyHistoriaHovorov", Nothing))
            Okna.Add("BarProAgendyHistoriaSMS", New Okno(GetType(GridSms), My.Resources.MdiNavHistoriaSms, My.Resources.Mail_Template, "PRO", My.Resources.MdiNavUstredna, "BarProAgendyHistoriaSMS", Nothing))
        End If

        ' Zmluvy
        If ng.ProModulyZmluvy AndAlso UzivatelPristup("Zmluvy", False) Then
            ' Contracts add a header and three children in one block. With the module and right,
            ' all four appear; otherwise none does.
            Okna.Add("BarProZmluvy", New Okno(Nothing, My.Resources.MdiNavZmluvy, My.Resources.BO_Contract, "PRO", Nothing, Nothing, Nothing))
            Okna.Add("BarButtonItemZmluvy", New Okno(GetType(GridZmluvy), My.Resources.MdiNavZmluvyOdberatelske, My.Resources.BO_Contract, "PRO", My.Resources.MdiNavZmluvy, Nothing, Nothing))
            Okna.Add("BarButtonItemNavrhZmluvy", New Okno(GetType(GridNavrhyZmluv), My.Resources.MdiNavNavrhyZmluv, My.Resources.contract, "PRO", My.Resources.MdiNavZmluvy, Nothing, Nothing))
            Okna.Add("BarButtonItemZmluvyDodavatel", New Okno(GetType(GridZmluvyDodavatel), My.Resources.MdiNavZmluvyDodavatelske, My.Resources.contract_to_customer, "PRO", My.Resources.MdiNavZmluvy, Nothing, Nothing))
        End If

        ' The outer test already requires the Schvalovanie right. A user holding only
        ' SchvalovanieSpravca or SchvalovanieDefinicie therefore gets none of the approval
        ' entries.
        If ng.ProModulySchvalovanie AndAlso UzivatelPristup("Schvalovanie", False) Then
            If UzivatelPristup("Schvalovanie", False) Or UzivatelPristup("SchvalovanieSpravca", False) Then
                ' This header's caption, My.Resources.Schvaľovanie, is the parent caption every
                ' approval child below refers to.
                Okna.Add("BarSubItemRozsireneSchvalovanie", New Okno(Nothing, My.Resources.Schvaľovanie, My.Resources.document_check, "PRO", Nothing, Nothing, Nothing))
                Okna.Add("BarProSchvalovacieUkonyMoje", New Okno(GetType(GridWfsUkonyMoje), My.Resources.MdiNavMojeSchvalovanie, My.Resources.forcetesting_16x16, "PRO", My.Resources.Schvaľovanie, "BarProSchvalovacieUkonyMoje", Nothing))
                Okna.Add("BarProDokumentyPrijate", New Okno(GetType(GridWfsPrijate), My.Resources.MdiNavPrijate, My.Resources.document_text_ok, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyPrijate", Nothing))

                ' CType throws InvalidCastException if AplikaciaData is not an
                ' AplikaciaDataEcosun. The three status lists appear only with the RALRAREX flag.
                If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
                    ' With RALRAREX, three more status lists join the header and the two entries
                    ' above.
                    Okna.Add("BarProDokumentyNaOverenie", New Okno(GetType(GridWfsNaOverenie), My.Resources.MdiNavNaOverenie, My.Resources.document_text_ok, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyNaOverenie", Nothing))
                    Okna.Add("BarProDokumentyPrebiehajuce", New Okno(GetType(GridWfsPrebiehajuce), My.Resources.MdiNavPrebiehajuce, My.Resources.document_text_ok, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyPrebiehajuce", Nothing))
                    Okna.Add("BarProDokumentyDokoncene", New Okno(GetType(GridWfsDokoncene), My.Resources.MdiNavDokoncene, My.Resources.document_text_ok, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyDokoncene", Nothing))
                End If
            End If
            ' Administrators additionally see all documents and all approval actions.
            If UzivatelPristup("SchvalovanieSpravca", False) Then
                Okna.Add("BarProDokumentyNaSchvalenie", New Okno(GetType(GridWfs), My.Resources.MdiNavVsetkyDoklady, My.Resources.document_text_ok, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyNaSchvalenie", Nothing))
                Okna.Add("BarProSchvalovacieUkony", New Okno(GetType(GridWfsUkony), My.Resources.MdiNavVsetkyUkony, My.Resources.document_check, "PRO", My.Resources.Schvaľovanie, "BarProSchvalovacieUkony", Nothing))
            End If
            ' Requests are under the same approval header and need only the Schvalovanie right.
            If UzivatelPristup("Schvalovanie", False) Then Okna.Add("BarProZiadanky", New Okno(GetType(GridZiadanky), My.Resources.MdiNavZiadanky, My.Resources.assignto_16x16, "PRO", My.Resources.Schvaľovanie, "BarProZiadanky", Nothing))

            ' Definitions and mail templates are each offered to holders of their specific right
            ' or of SchvalovanieSpravca.
            If UzivatelPristup("SchvalovanieDefinicie", False) Or UzivatelPristup("SchvalovanieSpravca", False) Then Okna.Add("BarProDefinicieSchvalovania", New Okno(GetType(GridWfsDefinicia), My.Resources.MdiNavDefinicieSchvalovani, My.Resources.document_gear, "PRO", My.Resources.Schvaľovanie, "BarProDefinicieSchvalovania", Nothing))
            If UzivatelPristup("SchvalovanieSablonyMailov", False) Or UzivatelPristup("SchvalovanieSpravca", False) Then Okna.Add("BarProSablonyMailov", New Okno(GetType(GridWfsSablonyMailov), My.Resources.MdiNavSablonyMailov, My.Resources.Mail_Template, "PRO", My.Resources.Schvaľovanie, "BarProSablonyMailov", Nothing))
        End If

        'Ciselniky-------------------------------------------------
        Okna.Add("BarProCiselniky", New Okno(Nothing, My.Resources.MdiNavCiselniky, My.Resources.CiselnikBase, "PRO", Nothing, Nothing, Nothing))
        ' This caption is a literal string, not looked up through MLString.ml_string like the
        ' other captions.
        If AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then
            Okna.Add("BarProKategoriaPripadu", New Okno(GetType(GridKategoriaPripadu), "Typy nosičov", My.Resources.Categories_16x16, "PRO", My.Resources.MdiNavCiselniky, "BarProKategoriaPripadu", Nothing))
        End If
        ' Case templates have no module or rights check and always appear under the codebooks
        ' header.
        Okna.Add("BarProCiselnikySablonyPripadov", New Okno(GetType(GridPredpisPripad), My.Resources.MdiNavSablonyPripadov, My.Resources.Project_Centre1, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselnikySablonyPripadov", Nothing))

        'Krajove menu pre OOPP
        If ng.ProModulyOOPP = True Then
            ' Both OOPP codebook entries name MdiNavCiselniky as parent and "BarProCiselniky" as
            ' sixth argument.
            Okna.Add("BarProCiselnikyKartyOOPP", New Okno(GetType(GridOoppKarta), My.Resources.MdiNavOoppProdukty, My.Resources.CiselnikBase, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselniky", Nothing))
            Okna.Add("BarProCiselnikySkupinyOOPP", New Okno(GetType(GridOoppSkupina), My.Resources.MdiNavOoppSkupiny, My.Resources.CiselnikBase, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselniky", Nothing))
        End If

        'Rychle volby-------------------------------------------------------------------------------
        Okna.Add("BarProRychleVolby", New Okno(Nothing, MLString.ml_string(1659, "Rýchle voľby"), My.Resources.ActionsInDetailView, "PRO", Nothing, Nothing, Nothing))
        ' Parent captions for quick actions repeat ml_string(1659) so that they match the header
        ' caption added just above. The trailing And does not short-circuit, so
        ' PristupAgendyNovy("Ulohy") is called even when the module is off. The whole test is then
        ' still False.
        If ng.ProModulyUlohy AndAlso UzivatelPristup("Ulohy", False) And
                AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = eOpravnenieAgendaUzivatelPZ.Pridanie Then Okna.Add("BarProRychleNovaUloha", New Okno(Nothing, MLString.ml_string(64, "Nová úloha"), My.Resources.BO_Task_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaUloha", Nothing))
        If vPodprevadzkaPripady Then Okna.Add("BarProRychleNovyProjekt", New Okno(Nothing, MLString.ml_string(1660, "Nový prípad"), My.Resources.ProjektOP_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovyProjekt", Nothing))
        ' Needs both the Organizacie right and an agenda access level equal to Pridanie. No module
        ' switch applies.
        If UzivatelPristup("Organizacie", False) And
            AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = eOpravnenieAgendaUzivatelPZ.Pridanie Then Okna.Add("BarProRychleNovaOrganizacia", New Okno(Nothing, MLString.ml_string(1661, "Nová organizácia"), My.Resources.BO_Organization_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaOrganizacia", Nothing))
        ' Same three-part pattern as the new-task action: module switch, right, and Pridanie
        ' access level.
        If ng.ProModulySpravy AndAlso UzivatelPristup("Spravy", False) And
                AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = eOpravnenieAgendaUzivatelPZ.Pridanie Then Okna.Add("BarProRychleNovaSprava", New Okno(Nothing, MLString.ml_string(1662, "Nová správa"), My.Resources.SpravaNew16x16, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaSprava", Nothing))
        If ng.ProModulyListovaPosta Then Okna.Add("BarProRychleNovaPosta", New Okno(Nothing, My.Resources.MdiNavNovaPosta, My.Resources.Mail1_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaPosta", Nothing))


        ' Uses plain And, so UzivatelPristup("VykazPrace") is evaluated even when the module is
        ' off. The entry is still added only when both are True.
        If ng.ProModulyVykazyPrac And UzivatelPristup("VykazPrace", False) Then Okna.Add("BarProRychleNovyVykazPrace", New Okno(Nothing, My.Resources.MdiNavNovyVykazPrace, My.Resources.VykazPraceNew, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovyVykazPrace", Nothing))
    End Sub


#End Region


End Class
