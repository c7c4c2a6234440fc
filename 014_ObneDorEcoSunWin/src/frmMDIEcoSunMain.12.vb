' Builds the CRM part of the main MDI window's navigation by adding entries to Okna. Each entry
' depends on the module switches in the passed global settings and on the current user's agenda
' rights from UzivatelPristup. Entries with neither a form nor a parent act as group headers, and
' child entries name their group by passing the header's caption. The customer-relations and
' communication headers are added after their children, and only when a Boolean flag shows that at
' least one child was added. VytvoritAgenduProjekty records whether any case-type agenda was
' added, which later decides the new-case quick actions. The Kontakty, Číselníky and Rýchle voľby
' headers are added in every case.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

#Region "Declarations"

#End Region

#Region "Proceduras"


    ''' <summary>
    ''' ng supplies the CrmModuly switches. Most entries need both their switch and the named agenda
    ''' right, and one agenda name such as Ulohy can gate several entries and quick actions.
    ''' </summary>
    Private Sub InitMdiOknaNCRM(ng As tNastaveniaEcoSunGlobal)
        ' Set only by the case-type agendas (business, service, projects, orders, complaints). It
        ' is read at the end to offer the new-case quick actions, and it starts as False like any
        ' uninitialized VB Boolean.
        Dim VytvoritAgenduProjekty As Boolean
        Dim VytvoritAgenduVztahovZakaznika As Boolean = False
        ' Set by any communication or telephony entry. It decides whether the Komunikácia header
        ' is added.
        Dim VytvoritAgenduKomunikacia As Boolean
        ' Caption of the group being filled. Children pass it as their parent, and the header then
        ' uses it as its own caption, so the two strings always match. It is reassigned before the
        ' communication group.
        Dim pomR As String

        ' Added with no check, so this header appears even when none of the contact agendas below
        ' pass their checks.
        Okna.Add("BarCrmKontakty", New bMDIMain.Okno(Nothing, My.Resources.MdiNavKontakty, My.Resources.BO_Organization, "CRM", Nothing, Nothing, Nothing))



        ' Organizations have no module switch, so only the user's right decides.
        If UzivatelPristup("Organizacie", False) Then Okna.Add("BarCrmAgendyOrganizacie", New bMDIMain.Okno(GridOrganizaciaForm, My.Resources.Organizácie, My.Resources.BO_Organization, "CRM", My.Resources.MdiNavKontakty, "BarCrmAgendyOrganizacie", Nothing))

        If ng.CrmModulyPrevadzky AndAlso UzivatelPristup("Prevadzky", False) Then Okna.Add("BarCrmAgendyPrevadzky", New bMDIMain.Okno(GetType(GridPrevadzka), My.Resources.Prevádzky, My.Resources.Meeting, "CRM", My.Resources.MdiNavKontakty, "BarCrmAgendyPrevadzky", Nothing))


        ' Workers hang on the Osoby switch and right. There is no separate check for them.
        If ng.CrmModulyOsoby AndAlso UzivatelPristup("Osoby", False) Then
            Okna.Add("BarCrmAgendyOsoby", New bMDIMain.Okno(GetType(GridOsoba), My.Resources.Osoby, My.Resources.BO_Contact, "CRM", My.Resources.MdiNavKontakty, "BarCrmAgendyOsoby", Nothing))

            Okna.Add("BarCRMPracovnici", New bMDIMain.Okno(GetType(GridPracovnici), My.Resources.MdiNavPracovnici, My.Resources.employees, "CRM", My.Resources.MdiNavKontakty, "BarCRMPracovnici", Nothing))

        End If

        If ng.CrmModulyKontaktneCisla AndAlso UzivatelPristup("KontaktneCisla", False) Then Okna.Add("BarCrmAgendyCisla", New bMDIMain.Okno(GetType(GridCisla), My.Resources.Kontaktné_čísla, My.Resources.Telephone, "CRM", My.Resources.MdiNavKontakty, "BarCrmAgendyCisla", Nothing))

        'CRM procesy
        pomR = My.Resources.MdiNavVztahyZakaznikov
        VytvoritAgenduVztahovZakaznika = False
        VytvoritAgenduProjekty = False
        ' This agenda and the next four each set both flags, so any one of them is enough to
        ' create the customer-relations header and the new-case quick action.
        If ng.CrmModulyObchodnePripady AndAlso UzivatelPristup("ObchodnePripady", False) Then
            Dim n As String
            n = My.Resources.Obchodné_prípady
            Okna.Add("BarCrmAgendyObchodnePripady", New bMDIMain.Okno(GridObchodneForm, n, My.Resources.BO_Lead, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduProjekty = True : VytvoritAgenduVztahovZakaznika = True
        End If

        If ng.CrmModulyServisnePripady AndAlso UzivatelPristup("ServisnePripady", False) Then
            Okna.Add("BarCrmAgendyServisnePripady", New bMDIMain.Okno(GridServisneForm, My.Resources.Servisné_prípady, My.Resources.BO_servis, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduProjekty = True : VytvoritAgenduVztahovZakaznika = True
        End If


        If ng.CrmModulyProjekty AndAlso UzivatelPristup("Projekty", False) Then
            Okna.Add("BarCrmAgendyProjekty", New bMDIMain.Okno(GridProjektyForm, My.Resources.Projekty, My.Resources.Project_Centre1, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduProjekty = True : VytvoritAgenduVztahovZakaznika = True
        End If


        If ng.CrmModulyZakazky AndAlso UzivatelPristup("Zákazky", False) Then
            Okna.Add("BarCrmAgendyZakazky", New bMDIMain.Okno(GridZakazkyForm, My.Resources.Zákazky, My.Resources.zakazka, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduProjekty = True : VytvoritAgenduVztahovZakaznika = True
        End If

        If ng.CrmModulyReklamacie AndAlso UzivatelPristup("Reklamácie", False) Then
            Okna.Add("BarCRMButtonItemReklamacie", New bMDIMain.Okno(GridReklamacieForm, My.Resources.Reklamácie, My.Resources.reklamacia, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduProjekty = True : VytvoritAgenduVztahovZakaznika = True
        End If


        ' Tasks, calendar, dashboard, devices, work reports, documents and ratings set only the
        ' relations flag. On their own they do not enable the new-case quick action.
        If ng.CrmModulyUlohy AndAlso UzivatelPristup("Ulohy", False) Then
            Okna.Add("BarCrmAgendyUlohy", New bMDIMain.Okno(GetType(GridUloha), My.Resources.Úlohy, My.Resources.BO_Task, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduVztahovZakaznika = True
        End If

        ' The calendar reuses the Ulohy right, so a user without task access never sees it, even
        ' with the calendar module on.
        If ng.CrmModulyKalendar AndAlso UzivatelPristup("Ulohy", False) Then
            Okna.Add("BarCrmAgendyKalendar", New bMDIMain.Okno(GetType(frmKalendarSchodzky), My.Resources.Kalendár, My.Resources.BO_Appointment, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduVztahovZakaznika = True
        End If

        ' Both branches use the same key, so exactly one dashboard variant is added, chosen by the
        ' Zaldera flag.
        If ng.CrmModulyUlohy AndAlso UzivatelPristup("Ulohy", False) Then
            ' Reaches SpolocneAppData through the base AplikaciaData type of AplikaciaDataEcoSun.
            ' The documents check below reads it through AplikaciaData directly.
            If DirectCast(AplikaciaDataEcoSun, ObneDor.Fw.Data.AplikaciaData).SpolocneAppData.Zaldera Then
                Okna.Add("BarCrmAgendyCentrum", New bMDIMain.Okno(GetType(CrmCentrumZaldera), My.Resources.Centrum, My.Resources.Navigation_Item_Dashboard, "CRM", pomR, Nothing, Nothing))
            Else
                Okna.Add("BarCrmAgendyCentrum", New bMDIMain.Okno(GetType(CrmCentrum), My.Resources.Centrum, My.Resources.Navigation_Item_Dashboard, "CRM", pomR, Nothing, Nothing))
            End If
            VytvoritAgenduVztahovZakaznika = True
        End If
        If ng.CrmModulyZariadenia AndAlso UzivatelPristup("Zariadenia", False) Then
            Okna.Add("BarCrmAgendyZariadenia", New bMDIMain.Okno(GetType(GridZariadenie), My.Resources.Zariadenia, My.Resources.BO_Product, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduVztahovZakaznika = True
        End If
        ' The switch and the right are checked in two nested Ifs, which has the same effect as
        ' AndAlso.
        If ng.CrmModulyVykazyPrac Then
            If UzivatelPristup("VykazPrace", False) Then
                Okna.Add("BarCRMButtonItemVykazPrac", New bMDIMain.Okno(GetType(GridPraca), My.Resources.Výkaz_práce, My.Resources.VykazPrace, "CRM", pomR, Nothing, Nothing))
                VytvoritAgenduVztahovZakaznika = True
            End If
        End If
        ' Here And is used after AndAlso. It binds left to right at the same level, so the
        ' AldeRix flag is read even when the documents module is off.
        If ng.CrmModulyDokumenty AndAlso UzivatelPristup("Dokumenty", False) And Not AplikaciaData.SpolocneAppData.AldeRix Then
            Okna.Add("BarCrmAgendyDokumenty", New bMDIMain.Okno(GetType(GridDokument), MLString.ml_string(1515, "Dokumenty"), My.Resources.Attachment1, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduVztahovZakaznika = True
        End If

        'Hodnotenie od zákazníkov
        If DirectCast(AplikaciaDataEcoSun, ObneDor.Fw.Data.AplikaciaData).SpolocneAppData.ObneDorDat Then
            ' This entry depends only on the ObneDorDat flag, with no module switch and no right
            ' check.
            Okna.Add("BarProAgendyHodnotenia", New bMDIMain.Okno(GridHodnoteniaForm, My.Resources.MdiNavHodnotenia, My.Resources.reklamacia, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduVztahovZakaznika = True
        End If

        ' Added after its children and only if one was added. For example, with only Ulohy allowed
        ' and the calendar module off, the tasks and dashboard entries set the flag, so the header
        ' follows.
        If VytvoritAgenduVztahovZakaznika Then
            Okna.Add("BarCrmVztahy", New bMDIMain.Okno(Nothing, pomR, My.Resources.Project_Centre1, "CRM", Nothing, Nothing, Nothing))
        End If

        'komunikacia
        Dim dalsichPrvkov As Integer = 0 'Pocet dalších prvkov v agende okrem komunikácie
        ' Reset before the communication group. pomR now holds the Komunikácia caption, so the
        ' entries below attach there.
        VytvoritAgenduKomunikacia = False
        pomR = My.Resources.MdiNavKomunikacia

        ' The three mailing entries share the CrmModulyMailingy switch, but each checks its own
        ' right, so a user can get any subset of them.
        If ng.CrmModulyMailingy AndAlso UzivatelPristup("Mailingy", False) Then
            Okna.Add("BarCrmAgendyEMailingy", New bMDIMain.Okno(GetType(GridMailing), My.Resources.E_mailingy, My.Resources.Mail_Template, "CRM", pomR, "BarCrmAgendyEMailingy", Nothing))
            VytvoritAgenduKomunikacia = True
        End If

        If ng.CrmModulyMailingy AndAlso UzivatelPristup("DistZoznamy", False) Then
            Okna.Add("BarCrmAgendyDistribucneZoznamy", New bMDIMain.Okno(GetType(GridDistribucnyZoznam), My.Resources.Distribučné_zoznamy, My.Resources.Members_Select, "CRM", pomR, "BarCrmAgendyDistribucneZoznamy", Nothing))
            VytvoritAgenduKomunikacia = True
        End If

        If ng.CrmModulyMailingy AndAlso UzivatelPristup("PostMailingy", False) Then
            Okna.Add("BarCrmAgendyPostMailing", New bMDIMain.Okno(GetType(GridPostMailing), My.Resources.Poštové_mailingy, My.Resources.Letter, "CRM", pomR, "BarCrmAgendyPostMailing", Nothing))
            VytvoritAgenduKomunikacia = True
        End If
        If ng.CrmModulyListovaPosta AndAlso UzivatelPristup("Posta", False) Then
            Okna.Add("BarCrmAgendyPosta", New bMDIMain.Okno(GetType(GridPosta), My.Resources.Pošta, My.Resources.Mail1, "CRM", pomR, "BarCrmAgendyPosta", Nothing))
            VytvoritAgenduKomunikacia = True
        End If
        If ng.CrmModulySpravy AndAlso UzivatelPristup("Spravy", False) Then
            Okna.Add("BarCrmAgendySprava", New bMDIMain.Okno(GetType(GridSpravy), My.Resources.Správy, My.Resources.Sprava16x16, "CRM", pomR, Nothing, Nothing))
            VytvoritAgenduKomunikacia = True
        End If

        ' Telephony has no right check. Its header is added first and both history grids name it
        ' as parent. It still sets the communication flag, so turning on CrmXapiPouzivat alone
        ' also adds the Komunikácia header.
        If ng.CrmXapiPouzivat Then
            Okna.Add("BarSubItemUstrednaCRM", New bMDIMain.Okno(Nothing, My.Resources.MdiNavUstredna, My.Resources.BO_Phone, "CRM", Nothing, Nothing, Nothing))

            Okna.Add("BarCrmAgendyHistoriaHovorov", New bMDIMain.Okno(GetType(GridHovory), My.Resources.MdiNavHistoriaHovorov, My.Resources.BO_Phone, "CRM", My.Resources.MdiNavUstredna, "BarCrmAgendyHistoriaHovorov", Nothing))
            Okna.Add("BarCrmAgendyHistoriaSMS", New bMDIMain.Okno(GetType(GridSms), My.Resources.MdiNavHistoriaSms, My.Resources.Mail_Template, "CRM", My.Resources.MdiNavUstredna, "BarCrmAgendyHistoriaSMS", Nothing))
            VytvoritAgenduKomunikacia = True
        End If
        If VytvoritAgenduKomunikacia Then
            Okna.Add("BarCrmKomunikacia", New bMDIMain.Okno(Nothing, pomR, My.Resources.Contact_Mail_21, "CRM", Nothing, Nothing, Nothing))
        End If

        ' Číselníky and its one child, the case templates grid, are added for every user without
        ' module or right checks.
        Okna.Add("BarCrmCiselniky", New bMDIMain.Okno(Nothing, My.Resources.MdiNavCiselniky, My.Resources.CiselnikBase, "CRM", Nothing, Nothing, Nothing))
        Okna.Add("BarCrmCisSablonyPripadov", New bMDIMain.Okno(GetType(GridPredpisPripad), My.Resources.MdiNavSablonyPripadov, My.Resources.Project_Centre1, "CRM", My.Resources.MdiNavCiselniky, "BarCrmCisSablonyPripadov", Nothing))

        ' rýchle voľby
        Okna.Add("BarCrmRychleVolby", New bMDIMain.Okno(Nothing, MLString.ml_string(1659, "Rýchle voľby"), My.Resources.ActionsInDetailView, "CRM", Nothing, Nothing, Nothing))
        ' A quick new task needs the module, the Ulohy right and CRUD level on that agenda. Each
        ' quick action below names its parent with the same ml_string(1659) text as the Rýchle
        ' voľby header, so that text must stay identical in every call.
        If ng.CrmModulyUlohy AndAlso UzivatelPristup("Ulohy", False) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = eOpravnenieAgendaUzivatelPZ.CRUD Then
            Okna.Add("BarCrmRychleNovaUloha", New bMDIMain.Okno(Nothing, MLString.ml_string(64, "Nová úloha"), My.Resources.BO_Task_New, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaUloha", Nothing))
        End If

        ' Shown only when a case-type agenda was added. Tasks or other relation agendas alone do
        ' not count.
        If VytvoritAgenduProjekty Then
            Dim text As String = MLString.ml_string(1660, "Nový prípad")
            Okna.Add("BarCrmRychleNovyProjekt", New bMDIMain.Okno(Nothing, text, My.Resources.ProjektOP_New, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovyProjekt", Nothing))
        End If

        ' Visibility is decided in MenuCRM from this form and the case flag. The entry id is
        ' reused as the sixth argument.
        If MenuCRM.ViditelnostRychlaVolbaNovyPripadSVyberom(Me, VytvoritAgenduProjekty) Then
            Dim idPrvku As String = "BarCrmRychleNovyPripadSVyberom"
            Okna.Add(idPrvku, New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovyPripadVyber, Nothing, "CRM", MLString.ml_string(1659, "Rýchle voľby"), idPrvku, Nothing))
        End If

        ' No module switch applies here. The user needs the Organizacie right and CRUD level on
        ' that agenda.
        If UzivatelPristup("Organizacie", False) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = eOpravnenieAgendaUzivatelPZ.CRUD Then
            Dim text As String = MLString.ml_string(1661, "Nová organizácia")
            Okna.Add("BarCrmRychleNovaOrganizacia", New bMDIMain.Okno(Nothing, text, My.Resources.BO_Organization_New, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaOrganizacia", Nothing))

        End If

        ' Same rule as the new-task action: module, Spravy right and CRUD level are all required.
        If ng.CrmModulySpravy AndAlso UzivatelPristup("Spravy", False) And AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = eOpravnenieAgendaUzivatelPZ.CRUD Then
            Okna.Add("BarCrmRychleNovaSprava", New bMDIMain.Okno(Nothing, MLString.ml_string(1662, "Nová správa"), My.Resources.SpravaNew16x16, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaSprava", Nothing))
        End If
        ' Only the module switch is checked. The Pošta grid above also needs the Posta right, so
        ' this quick action can appear without the grid.
        If ng.CrmModulyListovaPosta Then
            Okna.Add("BarCrmRychleNovaPosta", New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovaPosta, My.Resources.Mail1_New, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovaPosta", Nothing))
        End If

        ' Uses the same two checks as the work report grid above, so this quick action and the
        ' grid appear together.
        If ng.CrmModulyVykazyPrac And UzivatelPristup("VykazPrace", False) Then
            Okna.Add("BarCrmRychleNovyVykazPrace", New bMDIMain.Okno(Nothing, My.Resources.MdiNavNovyVykazPrace, My.Resources.VykazPraceNew, "CRM", MLString.ml_string(1659, "Rýchle voľby"), "BarCrmRychleNovyVykazPrace", Nothing))
        End If
        ' Visibility is decided in MenuCRM from this form alone, and none of the flags computed
        ' here are passed to it.
        If MenuCRM.ViditelnostRychlaVolbaNoveZariadenie(Me) Then
            Dim idPrvku As String = "BarCrmRychleNoveZariadenie"
            Okna.Add(idPrvku, New bMDIMain.Okno(Nothing, My.Resources.MdiNavNoveZariadenie, My.Resources.BO_Product, "CRM", MLString.ml_string(1659, "Rýchle voľby"), idPrvku, Nothing))
        End If

    End Sub


#End Region

End Class
