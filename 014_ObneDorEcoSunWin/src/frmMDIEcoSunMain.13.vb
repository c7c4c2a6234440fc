' Builds the PRO part of the main window's navigation by registering entries in the shared Okna
' collection under string keys. Each entry pairs a form type or form object with a caption, an
' icon and the "PRO" group, and can also carry a parent caption, a key and a FormParam. Entries
' with a Nothing form act as submenu containers, and their children name them by repeating the
' container's caption. Whether an entry exists depends on module flags in the global settings, on
' UzivatelPristup permission codes and on application-wide flags in SpolocneAppData. The method
' only adds entries, so the final menu is whatever set the flags and permissions let through.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.bMDIMain
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraScheduler
Imports System.Drawing.Printing

Partial Public Class frmMDIEcoSunMain
    Inherits Fw.Win.bMDIMain

#Region " Inicializácia okien "

    ''' <summary>
    ''' Runs straight through with no early exit, adding entries in menu order. A child can be added
    ''' before its container: the Pracovnici entry points at BarProCiselniky, and that key is only
    ''' registered near the end. The local bolObchod carries state from the agenda section down to
    ''' the quick-action section, so those two parts must stay in this order.
    ''' </summary>
    Private Sub InitMdiOknaPRO(ByVal ng As Data.tNastaveniaEcoSunGlobal)


        '20.01.2015  
        If ng.ProModulyUlohy Then
            ' Zaldera picks a different form type under the same key and caption.
            If UzivatelPristup("Ulohy") Then
                If AplikaciaDataEcoSun.SpolocneAppData.Zaldera Then
                    Okna.Add("BarProAgendyCentrum", New Okno(GetType(CrmCentrumZaldera), MLString.ml_string(1648, "Centrum"), My.Resources.Navigation_Item_Dashboard, "PRO"))
                Else
                    Okna.Add("BarProAgendyCentrum", New Okno(GetType(CrmCentrum), MLString.ml_string(1648, "Centrum"), My.Resources.Navigation_Item_Dashboard, "PRO"))
                End If
            End If
        End If

        ' Only the Organizacie permission gates this entry; no ng module flag is checked.
        If UzivatelPristup("Organizacie") Then Okna.Add("BarProAgendyOrganizacie", New Okno(GridOrganizaciaForm, MLString.ml_string(1542, "Organizácie"), My.Resources.BO_Organization, "PRO"))

        If ng.ProModulyPrevadzky AndAlso UzivatelPristup("Prevadzky") Then
            Okna.Add("BarProAgendyPrevadzky", New Okno(GetType(GridPrevadzka), MLString.ml_string(429, "Prevádzky"), My.Resources.Meeting, "PRO"))
        End If

        If ng.ProModulyOsoby AndAlso UzivatelPristup("Osoby") Then '27.7.2010

            ' The parent caption is left out and the key is passed as Nothing, so this entry sits
            ' at top level under PRO.
            Okna.Add("BarProAgendyOsoby", New Okno(GetType(GridOsoba), MLString.ml_string(427, "Osoby"), My.Resources.BO_Contact, "PRO", , Nothing))
            ' The Osoby module and permission gate this entry, but it goes into the Číselníky
            ' submenu by parent caption and by the BarProCiselniky key.
            Okna.Add("BarProCiselnikyPracovnici", New Okno(GetType(GridPracovnici), My.Resources.MdiNavPracovnici, My.Resources.employees, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselniky"))
        End If

        If ng.ProModulyKontaktneCisla Then
            If UzivatelPristup("KontaktneCisla") Then Okna.Add("BarProAgendyCisla", New Okno(GetType(GridCisla), My.Resources.Kontaktné_čísla, My.Resources.Telephone, "PRO"))
        End If

        ' Only the Osvedcenia module flag gates this entry; no permission code is checked.
        If ng.ProModulyOsvedcenia Then Okna.Add("BarProAgendyOsvedceniaOsob", New Okno(GetType(GridOsvedcenieOsoba), My.Resources.MdiNavOsvedceniaOsob, My.Resources.BO_Contract, "PRO", , Nothing))

        ' Becomes True when Obchodné prípady, Servisné prípady or, outside AldeRix, Projekty is
        ' added. It alone decides the new-case quick action. The per-carrier windows of the
        ' AldeRix branch never set it.
        Dim bolObchod As Boolean
        ' StrNazov only carries a localized caption into the next Okna.Add and is reused for
        ' Projekty; it holds no state between blocks.
        Dim StrNazov As String

        If ng.ProModulyObchodnePripady AndAlso UzivatelPristup("ObchodnePripady") Then
            StrNazov = MLString.ml_string(1540, "Obchodné prípady")
            Okna.Add("BarProAgendyObchodnePripady", New Okno(GridObchodneForm, StrNazov, My.Resources.BO_Lead, "PRO"))
            bolObchod = True
        End If

        If ng.ProModulyServisnePripady AndAlso UzivatelPristup("ServisnePripady") Then
            Okna.Add("BarProAgendyServisnePripady", New Okno(GridServisneForm, MLString.ml_string(1564, "Servisné prípady"), My.Resources.BO_servis, "PRO"))
            bolObchod = True
        End If

        ' In AldeRix mode the Projekty module flag is not consulted. Carrier types read from the
        ' database decide which project windows exist, each behind its own permission code.
        If Me.AplikaciaData.SpolocneAppData.AldeRix Then
            '13.3.2014 každý typ nosiča má samostatné menu ,dostupné pre userov podľa používateľských oprávnení

            Using unitofwork As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                ' The carrier list is read and looped over inside the Using block, so all of it is
                ' consumed before the unit of work is disposed.
                Dim TypyNosicov = AldeRixData.TypyNosicov(unitofwork)
                For Each nosic As TypNosica In TypyNosicov
                    If UzivatelPristup(nosic.KodOpravneniaAgenda) Then
                        ' The same GridProjektyForm is registered once per carrier, and each copy
                        ' is told apart by the carrier Kod in its FormParam. For example, a
                        ' carrier with Kod "X" gets the key BarProAgendyProjektyX and
                        ' FormParam(SunEcoSun, "X").
                        Dim oknoNosica = New Okno(GridProjektyForm, nosic.Nazov, My.Resources.Project_Centre1, "PRO", , , New Fw.Win.FormParam(eAplikaciaTyp.SunEcoSun, nosic.Kod))
                        ' FormId2 repeats the carrier code, so a window opened from this entry
                        ' carries its carrier in two places, the FormParam and FormId2.
                        oknoNosica.FormId2 = nosic.Kod
                        ' Prefixing the key with BarProAgendyProjekty keeps every carrier key
                        ' distinct from the all-carriers key, which has no suffix.
                        Okna.Add("BarProAgendyProjekty" & nosic.Kod, oknoNosica)
                    End If
                Next
            End Using
            'pridaj okno pre uzivatelov ktori maju opravnenie na vsetky NOSICE
            If Me.AplikaciaData.AktualnyUzivatel.Pristup("NosiceVsetky") = ePristup.rwd Then
                ' Requires rwd access on NosiceVsetky, not just UzivatelPristup. It reuses the key
                ' of the non-AldeRix Projekty window, and only one of the two branches runs.
                Dim oknoNosica = New Okno(GridProjektyForm, "Všetky nosiče", My.Resources.Project_Centre1, "PRO", , , New Fw.Win.FormParam(eAplikaciaTyp.SunEcoSun, "All"))
                ' "All" takes the place of a carrier code in both FormId2 and the FormParam for
                ' this combined entry.
                oknoNosica.FormId2 = "All"
                Okna.Add("BarProAgendyProjekty", oknoNosica)
            End If
        Else
            ' Without AldeRix there is a single Projekty entry with no FormParam, gated by the
            ' module flag and the Projekty permission.
            If ng.ProModulyProjekty Then
                If UzivatelPristup("Projekty") Then
                    StrNazov = MLString.ml_string(433, "Projekty")
                    Okna.Add("BarProAgendyProjekty", New Okno(GridProjektyForm, StrNazov, My.Resources.Project_Centre1, "PRO"))
                    bolObchod = True
                End If
            End If
        End If

        If ng.ProModulyUlohy Then
            ' This reuses the Ulohy flag and permission that gated Centrum, so a user who gets the
            ' task list gets Centrum as well.
            If UzivatelPristup("Ulohy") Then Okna.Add("BarProAgendyUlohy", New Okno(GetType(GridUloha), MLString.ml_string(436, "Úlohy"), My.Resources.BO_Task, "PRO"))
        End If


        '23.03.2008
        If ng.ProModulyZariadenia Then
            ' The Zariadenia permission gates all entries in this block, including the counters
            ' list and the dispatch map.
            If UzivatelPristup("Zariadenia") Then
                Okna.Add("BarProAgendyZariadenia", New Okno(GetType(GridZariadenie), MLString.ml_string(438, "Zariadenia"), My.Resources.BO_Product, "PRO"))
                '28.11.2009
                If Me.AplikaciaData.SpolocneAppData.Xerox Then
                    ' The counters list also needs the application-wide Xerox flag in
                    ' SpolocneAppData.
                    Okna.Add("BarProAgendyPocitadla", New Okno(GetType(GridPocitadla), My.Resources.MdiNavPocitadla, My.Resources.linenumbering_16x16, "PRO"))
                End If
                '5.12.2009 "dispacing" a alerty
                Okna.Add("BarProAgendyMapaZariadeni", New Okno(GetType(MapaBingKalendarZariadenia), My.Resources.MdiNavDispecing, My.Resources.GoogleMaps, "PRO"))
            End If
        End If

        '8.6.2012
        If ng.ProModulyZmluvy Then
            If UzivatelPristup("Zmluvy") Then
                ' This container has a Nothing form; the three contract entries below hang under
                ' it by passing the same MdiNavZmluvy caption as their parent caption.
                Okna.Add("BarProZmluvy", New Okno(Nothing, My.Resources.MdiNavZmluvy, My.Resources.BO_Contract, "PRO"))
                Okna.Add("BarButtonItemZmluvy", New Okno(GetType(GridZmluvy), My.Resources.MdiNavZmluvyOdberatelske, My.Resources.BO_Contract, "PRO", My.Resources.MdiNavZmluvy))
                Okna.Add("BarButtonItemNavrhZmluvy", New Okno(GetType(GridNavrhyZmluv), My.Resources.MdiNavNavrhyZmluv, My.Resources.contract, "PRO", My.Resources.MdiNavZmluvy))
                Okna.Add("BarButtonItemZmluvyDodavatel", New Okno(GetType(GridZmluvyDodavatel), My.Resources.MdiNavZmluvyDodavatelske, My.Resources.contract_to_customer, "PRO", My.Resources.MdiNavZmluvy))
            End If
        End If


        '28.6.2008
        If ng.ProModulyKalendar Then
            ' The calendar is gated by the Kalendar module flag but checks the Ulohy permission,
            ' not a permission of its own.
            If UzivatelPristup("Ulohy") Then Okna.Add("BarProAgendyKalendar", New Okno(GetType(frmKalendarSchodzky), MLString.ml_string(1023, "Kalendár"), My.Resources.BO_Appointment, "PRO"))
        End If

        If ng.ProModulySpravy AndAlso UzivatelPristup("Spravy") Then
            Okna.Add("BarProAgendySprava", New Okno(GetType(GridSpravy), MLString.ml_string(1572, "Správy"), My.Resources.Sprava16x16, "PRO"))
        End If
        '11.1.2016
        '21.11.2012
        Dim itemList = 0
        ' All three mailing entries share the Mailingy module flag, and each has its own
        ' permission code.
        If ng.ProModulyMailingy AndAlso UzivatelPristup("Mailingy") Then
            Okna.Add("BarProAgendyEMailingy", New Okno(GetType(GridMailing), MLString.ml_string(1537, "E-mailingy"), My.Resources.Mail_Template, "PRO", My.Resources.Mailingy, "BarProAgendyEMailingy"))
        Else
            itemList += 1
        End If

        If ng.ProModulyMailingy AndAlso UzivatelPristup("DistZoznamy") Then
            Okna.Add("BarProAgendyDistribucneZoznamy", New Okno(GetType(GridDistribucnyZoznam), MLString.ml_string(1514, "Distribučné zoznamy"), My.Resources.Members_Select, "PRO", My.Resources.Mailingy, "BarProAgendyDistribucneZoznamy"))
        Else
            itemList += 1
        End If

        If ng.ProModulyMailingy AndAlso UzivatelPristup("PostMailingy") Then
            Okna.Add("BarProAgendyPostMailing", New Okno(GetType(GridPostMailing), MLString.ml_string(1556, "Poštové mailingy"), My.Resources.Letter, "PRO", My.Resources.Mailingy, "BarProAgendyPostMailing"))
        Else
            itemList += 1
        End If

        ' The container is added when at least one mailing entry exists. For example, with the
        ' module on and only DistZoznamy allowed, two entries are skipped, itemList is 2 and the
        ' container is added. With the module off, all three are skipped, itemList is 3 and
        ' nothing is added.
        If Not itemList = 3 Then Okna.Add("BarSubItemMailingPRO", New Okno(Nothing, My.Resources.Mailingy, My.Resources.Contact_Mail_21, "PRO", , "BarProAgendyEMailingy"))

        If ng.ProModulyListovaPosta Then
            If UzivatelPristup("Posta") Then
                ' The letter-post container and its Pošta list are added together, and both need
                ' the module flag and the Posta permission.
                Okna.Add("BarSubItemPostaPRO", New Okno(Nothing, My.Resources.Listová_pošta, My.Resources.Mail1, "PRO", , "BarProAgendyPosta"))
                Okna.Add("BarProAgendyPosta", New Okno(GetType(GridPosta), My.Resources.Pošta, My.Resources.Mail1, "PRO", My.Resources.Listová_pošta, "BarProAgendyPosta"))
                '8.6.2012
                If Not AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                    ' The received and sent mail lists are added only when the Welnedor flag is
                    ' off; Pošta itself is always present inside this block.
                    Okna.Add("BarProInPosta", New Okno(GetType(GridPostaDosla), My.Resources.MdiNavPostaPrijata, My.Resources.MailIn, "PRO", My.Resources.Listová_pošta, "BarProInPosta"))
                    Okna.Add("BarProOutPosta", New Okno(GetType(GridPostaVysla), My.Resources.MdiNavPostaOdoslana, My.Resources.MailOut, "PRO", My.Resources.Listová_pošta, "BarProOutPosta"))
                End If
            End If
        End If

        ' Documents never appear in AldeRix mode, whatever the module flag or permission.
        If (ng.ProModulyDokumenty AndAlso UzivatelPristup("Dokumenty")) And Not Me.AplikaciaData.SpolocneAppData.AldeRix Then
            Okna.Add("BarProAgendyDokumenty", New Okno(GetType(GridDokument), MLString.ml_string(1515, "Dokumenty"), My.Resources.Attachment1, "PRO"))
            'tu je vid. pre rocne dok.
            If Systemove.VyvojarskyMod Then   '11.9.2012
                ' The second document entry exists only in developer mode. It reuses GridDokument
                ' and tells it apart with FormParam(0, "R") and a key ending in 1.
                Okna.Add("BarProAgendyDokumenty1", New Okno(GetType(GridDokument), My.Resources.MdiNavDokumentyRocne, My.Resources.Attachment1, "PRO", , Nothing, New FormParam(0, "R")))
            End If
        End If

        '2013-08-06 vykaz prace
        If ng.ProModulyVykazyPrac Then
            ' With RALRAREX the Vyjazdy window replaces the work report, and that window has no
            ' permission check.
            If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
                ' The caption here is a literal string and not a localized resource, unlike the
                ' other entries.
                Okna.Add("BarProAgendyVyjazdy", New Okno(GetType(GridVyjazd), "Report správcu", My.Resources.GroupByDate_16x16, "PRO"))
            Else
                If UzivatelPristup("VykazPrace") Then
                    ' Outside RALRAREX the work report needs the VykazPrace permission, under the
                    ' same module flag.
                    Okna.Add("BarProAgendyVykazPrac", New Okno(GetType(GridPraca), My.Resources.Výkaz_práce, My.Resources.VykazPrace, "PRO"))
                End If
            End If
        End If


        '2014-02-12
        If ng.ProModulyDochadzka Then
            ' The attendance list and the attendance summary need only the Dochadzka module flag;
            ' no permission code is checked.
            Okna.Add("BarProAgendyDochadzka", New Okno(GetType(GridDochadzka), My.Resources.MdiNavDochadzka, My.Resources.DayView_16x16, "PRO"))
            Okna.Add("BarProAgendySumarDochadzky", New Okno(GetType(GridDochadzkaSumar), My.Resources.MdiNavSumarDochadzky, My.Resources.DayView_16x16, "PRO"))
        End If


        '27.10.2009
        If ng.ProModulyZakazky AndAlso UzivatelPristup("Zákazky") Then Okna.Add("BarProAgendyZakazky", New Okno(GridZakazkyForm, My.Resources.Zákazky, My.Resources.Zakazka, "PRO"))

        '27.10.2010 Schvalovanie 
        If ng.ProModulySchvalovanie AndAlso UzivatelPristup("Schvalovanie") Then
            ' The approval module and the Schvalovanie permission are already required here.
            ' RozsireneSchvalovanie then chooses between a full submenu structure and a single
            ' window.
            If ng.RozsireneSchvalovanie Then
                If UzivatelPristup("Schvalovanie") Or UzivatelPristup("SchvalovanieSpravca") Then
                    ' This is the container for the user's own approval lists; the entries below
                    ' name it through the Schvaľovanie caption and their own keys.
                    Okna.Add("BarSubItemRozsireneSchvalovanie", New Okno(Nothing, My.Resources.Schvaľovanie, My.Resources.Document_Check, "PRO", Nothing, Nothing))
                    Okna.Add("BarProSchvalovacieUkonyMoje", New Okno(GetType(GridWfsUkonyMoje), My.Resources.MdiNavMojeSchvalovanie, My.Resources.ForceTesting_16x16, "PRO", My.Resources.Schvaľovanie, "BarProSchvalovacieUkonyMoje"))
                    Okna.Add("BarProDokumentyPrijate", New Okno(GetType(GridWfsPrijate), My.Resources.MdiNavPrijate, My.Resources.DocumentText_OK, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyPrijate"))
                    ' RALRAREX adds three more workflow lists to the approval submenu.
                    If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.RALRAREX Then
                        Okna.Add("BarProDokumentyNaOverenie", New Okno(GetType(GridWfsNaOverenie), My.Resources.MdiNavNaOverenie, My.Resources.DocumentText_OK, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyNaOverenie"))
                        Okna.Add("BarProDokumentyPrebiehajuce", New Okno(GetType(GridWfsPrebiehajuce), My.Resources.MdiNavPrebiehajuce, My.Resources.DocumentText_OK, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyPrebiehajuce"))
                        Okna.Add("BarProDokumentyDokoncene", New Okno(GetType(GridWfsDokoncene), My.Resources.MdiNavDokoncene, My.Resources.DocumentText_OK, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyDokoncene"))
                    End If
                End If
                ' SchvalovanieSpravca adds the lists of all documents and all actions to the same
                ' submenu.
                If UzivatelPristup("SchvalovanieSpravca") Then
                    Okna.Add("BarProDokumentyNaSchvalenie", New Okno(GetType(GridWfs), My.Resources.MdiNavVsetkyDoklady, My.Resources.DocumentText_OK, "PRO", My.Resources.Schvaľovanie, "BarProDokumentyNaSchvalenie"))
                    Okna.Add("BarProSchvalovacieUkony", New Okno(GetType(GridWfsUkony), My.Resources.MdiNavVsetkyUkony, My.Resources.Document_Check, "PRO", My.Resources.Schvaľovanie, "BarProSchvalovacieUkony"))
                End If
                If UzivatelPristup("Schvalovanie") Then
                    Okna.Add("BarProZiadanky", New Okno(GetType(GridZiadanky), My.Resources.MdiNavZiadanky, My.Resources.AssignTo_16x16, "PRO", My.Resources.Schvaľovanie, "BarProZiadanky"))
                End If
                ' In extended mode the approval-settings container is added whenever the block is
                ' reached. Each of its two children has its own permission test, and either one is
                ' also allowed by SchvalovanieSpravca.
                Okna.Add("BarSubItemNastaveniaSchvalovania", New Okno(Nothing, My.Resources.MdiNavNastaveniaSchvalovania, My.Resources.Document_Check, "PRO", Nothing, Nothing))
                If UzivatelPristup("SchvalovanieDefinicie") Or UzivatelPristup("SchvalovanieSpravca") Then
                    Okna.Add("BarProDefinicieSchvalovania", New Okno(GetType(GridWfsDefinicia), My.Resources.MdiNavDefinicieSchvalovani, My.Resources.document_gear, "PRO", My.Resources.MdiNavNastaveniaSchvalovania, "BarProDefinicieSchvalovania"))
                End If
                If UzivatelPristup("SchvalovanieSablonyMailov") Or UzivatelPristup("SchvalovanieSpravca") Then
                    Okna.Add("BarProSablonyMailov", New Okno(GetType(GridWfsSablonyMailov), My.Resources.MdiNavSablonyMailov, My.Resources.Mail_Template, "PRO", My.Resources.MdiNavNastaveniaSchvalovania, "BarProSablonyMailov"))
                End If
            Else
                ' In simple mode one approval window takes the place of the whole submenu
                ' structure.
                Okna.Add("BarProAgendySchvalovanie", New Okno(GridSchvalovanieForm, My.Resources.Schvaľovanie, My.Resources.Document_Check, "PRO"))
            End If
        End If
        ''27.10.2010 Schvalovanie 

        '18.7.2016
        If ng.ProModulyHodnotenia Then
            ' Only the Hodnotenia module flag gates the ratings entry, and it uses the same icon
            ' as Reklamácie.
            Okna.Add("BarProAgendyHodnotenia", New Okno(GridHodnoteniaForm, My.Resources.MdiNavHodnotenia, My.Resources.reklamacia, "PRO"))
        End If


        '22.10.2010 Reklamacie
        If ng.ProModulyReklamacie AndAlso UzivatelPristup("Reklamácie") Then
            Okna.Add("BarProAgendyReklamacie", New Okno(GridReklamacieForm, My.Resources.Reklamácie, My.Resources.reklamacia, "PRO"))
        End If


        '20.6.2013
        If ng.ProModulyOOPP Then
            ' Only the OOPP flag gates the protective-equipment list. The same flag later adds its
            ' two catalogs under Číselníky.
            Okna.Add("BarProAgendyOopp", New Okno(GetType(GridPracovnyProstriedok), My.Resources.MdiNavOchranneProstriedky, My.Resources.BOEmployee_16x16, "PRO"))
        End If

        If ng.ProModulySkolenia Then
            '2015-03-20
            Okna.Add("BarProAgendySkolenia", New Okno(GetType(GridSkoleniaNove), My.Resources.MdiNavSkolenia, My.Resources.BOPosition2_16x16, "PRO"))
            ' Only the Skolenia module flag gates both training entries; no permission code is
            ' checked.
            Okna.Add("BarProAgendyZaznamySkoleni", New Okno(GetType(GridZaznamyAbsolvovaneSkolenia), My.Resources.MdiNavOsvedceniaSkoleniaPrehliadky, My.Resources.BO_Contract, "PRO"))


        End If

        'xapi
        If ng.CrmXapiPouzivat Then
            ' CrmXapiPouzivat alone gates the phone submenu and its call and SMS history lists,
            ' with no module flag and no permission.
            Okna.Add("BarSubItemUstrednaPro", New Okno(Nothing, My.Resources.MdiNavUstredna, My.Resources.BO_Phone, "PRO"))
            '29.4.2014
            Okna.Add("BarProAgendyHistoriaHovorov", New Okno(GetType(GridHovory), My.Resources.MdiNavHistoriaHovorov, My.Resources.BO_Phone, "PRO", My.Resources.MdiNavUstredna, "BarProAgendyHistoriaHovorov"))
            Okna.Add("BarProAgendyHistoriaSMS", New Okno(GetType(GridSms), My.Resources.MdiNavHistoriaSms, My.Resources.Mail_Template, "PRO", My.Resources.MdiNavUstredna, "BarProAgendyHistoriaSMS"))
        End If

        ' The Číselníky container is always added, with no flag or permission check, so children
        ' registered earlier and later in the method always have a parent.
        Okna.Add("BarProCiselniky", New Okno(Nothing, My.Resources.MdiNavCiselniky, My.Resources.CiselnikBase, "PRO"))

        If AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then
            ' The carrier-type catalog exists only in AldeRix mode, which matches the per-carrier
            ' project entries built above.
            Okna.Add("BarProKategoriaPripadu", New Okno(GetType(GridKategoriaPripadu), "Typy nosičov", My.Resources.Categories_16x16, "PRO", My.Resources.MdiNavCiselniky, "BarProKategoriaPripadu"))
        End If

        ' The case-template catalog is added unconditionally under Číselníky.
        Okna.Add("BarProCiselnikySablonyPripadov", New Okno(GetType(GridPredpisPripad), My.Resources.MdiNavSablonyPripadov, My.Resources.Project_Centre1, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselnikySablonyPripadov"))
        If ng.ProModulyOOPP Then
            ' These two OOPP catalogs pass BarProCiselniky as their key, while the case-template
            ' catalog above passes its own key.
            Okna.Add("BarProCiselnikyKartyOOPP", New Okno(GetType(GridOoppKarta), My.Resources.MdiNavOoppProdukty, My.Resources.CiselnikBase, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselniky"))
            Okna.Add("BarProCiselnikySkupinyOOPP", New Okno(GetType(GridOoppSkupina), My.Resources.MdiNavOoppSkupiny, My.Resources.CiselnikBase, "PRO", My.Resources.MdiNavCiselniky, "BarProCiselniky"))
        End If


        ' The quick-actions container is always added, even when no quick action below qualifies.
        Okna.Add("BarProRychleVolby", New Okno(Nothing, MLString.ml_string(1659, "Rýchle voľby"), My.Resources.ActionsInDetailView, "PRO"))
        ' Because And does not short-circuit, PristupAgendyNovy("Ulohy") is called even when the
        ' module or permission test is already False. The entry needs all three conditions,
        ' including RW rights on the agenda.
        If (ng.ProModulyUlohy AndAlso UzivatelPristup("Ulohy")) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = eOpravnenieAgendaUzivatelPZ.RW Then
            Okna.Add("BarProRychleNovaUloha", New Okno(Nothing, MLString.ml_string(64, "Nová úloha"), My.Resources.BO_Task_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaUloha"))
        End If

        If bolObchod Then
            ' The caption defaults to the localized new-case text; only the AldeRix check below
            ' can replace it.
            Dim MagickyRetazec = MLString.ml_string(1660, "Nový prípad")
            If Me.AplikaciaData.SpolocneAppData.AldeRix Then
                ' AldeRix changes only the caption; the key stays the same.
                MagickyRetazec = EcoSun.Data.Konstanty.STR_NovyNosic
            End If
            ' This quick action depends only on bolObchod. So it appears when any of Obchodné
            ' prípady, Servisné prípady or non-AldeRix Projekty was added, with no RW check of its
            ' own.
            Okna.Add("BarProRychleNovyProjekt", New Okno(Nothing, MagickyRetazec, My.Resources.ProjektOP_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovyProjekt"))
        End If

        ' No module flag is checked here; the Organizacie permission plus RW rights on the agenda
        ' are enough.
        If (UzivatelPristup("Organizacie")) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = eOpravnenieAgendaUzivatelPZ.RW Then
            Dim MagickyRetazec = MLString.ml_string(1661, "Nová organizácia")
            ' Pravnik or Welnedor switch the caption to STR_NovyKlient; the key stays the same.
            If AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                MagickyRetazec = EcoSun.Data.Konstanty.STR_NovyKlient
            End If
            ' The key BarProRychleNovaOrganizacia is the same whichever caption was chosen above.
            Okna.Add("BarProRychleNovaOrganizacia", New Okno(Nothing, MagickyRetazec, My.Resources.BO_Organization_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaOrganizacia"))
        End If

        '27.12.2012
        If (ng.ProModulySpravy AndAlso UzivatelPristup("Spravy")) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = eOpravnenieAgendaUzivatelPZ.RW Then
            ' The new-message quick action follows the same rule as the Správy entry, plus RW
            ' rights on the Spravy agenda.
            Okna.Add("BarProRychleNovaSprava", New Okno(Nothing, MLString.ml_string(1662, "Nová správa"), My.Resources.SpravaNew16x16, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaSprava"))
        End If


        ' The new-post quick action needs only the ListovaPosta module flag, while the post lists
        ' above also need the Posta permission.
        If (ng.ProModulyListovaPosta) Then Okna.Add("BarProRychleNovaPosta", New Okno(Nothing, My.Resources.MdiNavNovaPosta, My.Resources.Mail1_New, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovaPosta"))


        '2013-08-06 vykaz prace
        If (ng.ProModulyVykazyPrac) And UzivatelPristup("VykazPrace") Then Okna.Add("BarProRychleNovyVykazPrace", New Okno(Nothing, My.Resources.MdiNavNovyVykazPrace, My.Resources.VykazPraceNew, "PRO", MLString.ml_string(1659, "Rýchle voľby"), "BarProRychleNovyVykazPrace"))

    End Sub

#End Region

End Class
