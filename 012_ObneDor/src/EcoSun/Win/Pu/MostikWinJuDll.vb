' Builds the "JU" user interface for the desktop client by registering its MDI menu windows,
' linking data types to their edit forms, and routing numbered commands to dialogs and to the
' print window. InitMdiOkna fills the shared bMDIMain.Okna collection. Each group entry has no
' grid type, and it is added before the entries that name its caption as their parent. Which
' entries appear depends on the VAT-payer flag, on two user access rights and on two layout
' settings. VolajVolbu takes an integer command code and an optional MostikParams. It passes them
' to private helpers, most of which open a modal form and return once it closes.
' InicializujEditForm writes shared EditForm properties, so its mappings apply to the whole
' process rather than to one instance.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.aplikaciaDataNew
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class MostikWinJuDll
    Inherits MostikWinJu

    ''' <summary>
    ''' Takes the application window and casts it to AplikaciaWinEcoSun, so any other window type
    ''' fails the cast at once. Child entries pass the group caption as the parent argument, and
    ''' their next argument repeats the dictionary key. For example, "BarJUUctovneKnihyPokladna"
    ''' names "Agendy" as its parent and passes its own key again.
    ''' </summary>
    Public Overrides Sub InitMdiOkna(laplikaciwin As AplikaciaWin)
        Dim aplikaciaDataEcosun1 As AplikaciaDataEcosun
        Dim sa As SpolocneAppData = CType(laplikaciwin, AplikaciaWinEcoSun).AplikaciaData.SpolocneAppData
        Dim lNastEco As tNastaveniaEcoSunGlobal

        ' The Ecosun data object supplies the VAT-payer flag, the global settings and the access
        ' checks used below.
        aplikaciaDataEcosun1 = CType(CType(laplikaciwin, AplikaciaWinEcoSun).AplikaciaData, AplikaciaDataEcosun)
        lNastEco = aplikaciaDataEcosun1.Nastavenia.Global
        bMDIMain.Okna.Add("BarJUUctovneKnihy", New bMDIMain.Okno(Nothing, "Agendy", My.Resources.Resources.UctovneKnihy, "JU", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyPokladna", New bMDIMain.Okno(GetType(GridPenaznyDennikPokladna), "Pokladňa", My.Resources.Resources.pokladnaMenu, "JU", "Agendy", "BarJUUctovneKnihyPokladna", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyPokladnaNezaradene", New bMDIMain.Okno(GetType(GridPenaznyDennikPokladnaNezaradene), "Pokladňa nezaradené", My.Resources.Resources.pokladnaNezarad, "JU", "Agendy", "BarJUUctovneKnihyPokladnaNezaradene", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyBanka", New bMDIMain.Okno(GetType(GridPenaznyDennikBanka), "Banka", My.Resources.Resources.bankaMenu, "JU", "Agendy", "BarJUUctovneKnihyBanka", Nothing))
        bMDIMain.Okna.Add("BarJUBankaPredkontaciePreHomebanking", New bMDIMain.Okno(GetType(GridPredkontaciaHB), "Predkontácie pre Homebanking", My.Resources.Resources.bankaPredkont, "JU", "Agendy", "BarJUBankaPredkontaciePreHomebanking", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyInyPrijemVydaj", New bMDIMain.Okno(GetType(GridPenaznyDennikInyPrijemVydaj), "Iný príjem/výdaj", My.Resources.Resources.uctovnaDavka, "JU", "Agendy", "BarJUUctovneKnihyInyPrijemVydaj", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihySocialnyFond", New bMDIMain.Okno(GetType(GridPenaznyDennikPolSocialnyFond), "Sociálny fond", My.Resources.Resources.employees, "JU", "Agendy", "BarJUUctovneKnihySocialnyFond", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyDennik", New bMDIMain.Okno(GetType(GridPenaznyDennikDoklad), "Peňažný denník doklady", My.Resources.Resources.dennik, "JU", "Agendy", "BarJUUctovneKnihyDennik", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyDennikPol", New bMDIMain.Okno(GetType(GridPenaznyDennikPol), "Peňažný denník položky", My.Resources.Resources.pol, "JU", "Agendy", "BarJUUctovneKnihyDennikPol", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihyDennikRozuctovanie", New bMDIMain.Okno(GetType(GridPenaznyDennikRozuctovanie), "Peňažný denník rozúčtovanie", My.Resources.Resources.pol, "JU", "Agendy", "BarJUUctovneKnihyDennikRozuctovanie", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihySaldo", New bMDIMain.Okno(GetType(GridSaldo), "Saldokonto", My.Resources.Resources.saldokonto, "JU", "Agendy", "BarJUUctovneKnihySaldo", Nothing))
        bMDIMain.Okna.Add("BarJUUctovneKnihySaldoPolozkove", New bMDIMain.Okno(GetType(GridSaldoPol), "Saldo položkové", My.Resources.Resources.saldopol, "JU", "Agendy", "BarJUUctovneKnihySaldoPolozkove", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyAgenda", New bMDIMain.Okno(GetType(GridJuAgenda), "Číselník agend", My.Resources.Resources.Grid_Footers, "JU", "Agendy", "BarJUCiselnikyAgenda", Nothing))
        ' The VAT group and all of its entries are registered only for a VAT payer. Otherwise no
        ' window keyed "BarJUDPH..." or "BarJUCiselniky...DPH..." exists.
        If aplikaciaDataEcosun1.PlatcaDPH Then
            bMDIMain.Okna.Add("BarJUDPH", New bMDIMain.Okno(Nothing, "DPH", My.Resources.Resources.DphMenu, "JU", Nothing, Nothing, Nothing))
            bMDIMain.Okna.Add("BarJUDPHVykazDPH", New bMDIMain.Okno(GetType(GridDphVykaz), "Daňové priznania DPH", My.Resources.Resources.DphPriznanie, "JU", "DPH", "BarJUDPHVykazDPH", Nothing))
            bMDIMain.Okna.Add("BarJUDPHKontrolnyVyka", New bMDIMain.Okno(GetType(GridKontrolnyVykaz), "Kontrolné výkazy DPH", My.Resources.Resources.DphKV, "JU", "DPH", "BarJUDPHKontrolnyVyka", Nothing))
            bMDIMain.Okna.Add("BarJUDPHSuhrnnyVykaz", New bMDIMain.Okno(GetType(GridSuhrnnyVykaz), "Súhrnné výkazy DPH", My.Resources.Resources.DphKV, "JU", "DPH", "BarJUDPHSuhrnnyVykaz", Nothing))
            bMDIMain.Okna.Add("BarJUDphOssVykaz", New bMDIMain.Okno(GetType(GridOssVykaz), "Daňové priznania OSS únia", My.Resources.Resources.DphKV, "JU", "DPH", "BarJUDphOssVykaz", Nothing))
            bMDIMain.Okna.Add("BarJUDPHPolozkyDPH", New bMDIMain.Okno(GetType(GridDphPolozky), "Položky DPH", My.Resources.Resources.DphPolozky, "JU", "DPH", "BarJUDPHPolozkyDPH", Nothing))
            bMDIMain.Okna.Add("BarJUDPHDefiniciaVykazuDPH", New bMDIMain.Okno(GetType(GridDphVykazDefinicia), "Definície DP DPH", My.Resources.Resources.DphDefPriznanie, "JU", "DPH", "BarJUDPHDefiniciaVykazuDPH", Nothing))
            bMDIMain.Okna.Add("BarJUDPHDefiniciaKV", New bMDIMain.Okno(GetType(GridKontrolnyVykazDefinicia), "Definície KV DPH", My.Resources.Resources.DphDefKV, "JU", "DPH", "BarJUDPHDefiniciaKV", Nothing))
            bMDIMain.Okna.Add("BarJUCiselnikyDPHPlnenie", New bMDIMain.Okno(GetType(GridDphPlnenie), "DPH plnenia", My.Resources.Resources.DphPlnenie, "JU", "DPH", "BarJUCiselnikyDPHPlnenie", Nothing))
            bMDIMain.Okna.Add("BarJUCiselnikySadzbaDPH", New bMDIMain.Okno(GetType(GridDphSadzba), "Sadzby DPH", My.Resources.Resources.SadzbaDPH, "JU", "DPH", "BarJUCiselnikySadzbaDPH", Nothing))
        End If
        ' This asset group is added unconditionally. It therefore exists even when the user has
        ' neither of the two asset access rights checked below, because the entries further down
        ' still belong to it.
        bMDIMain.Okna.Add("BarJUMajetok", New bMDIMain.Okno(Nothing, "Evidencia majetku", My.Resources.Resources.asset, "JU", Nothing, Nothing, Nothing))
        ' The third argument is passed as False. The depreciated-asset grid, its movements and the
        ' yearly depreciation items appear only when the "PuOdpisovanyMajetok" right is granted.
        If frmMDIEcoSunMain.UzivatelPristupS("PuOdpisovanyMajetok", aplikaciaDataEcosun1, False) Then
            bMDIMain.Okna.Add("BarJUMajetokOdpisovany", New bMDIMain.Okno(GetType(GridOdpisovanyMajetok), "Odpisovaný majetok", My.Resources.Resources.asset, "JU", "Evidencia majetku", "BarJUMajetokOdpisovany", Nothing))
            bMDIMain.Okna.Add("BarButtonItemPohybyMajetku", New bMDIMain.Okno(GetType(GridPohybyMajetku), "Pohyby odpisovaného majetku", My.Resources.Resources.asset_search, "JU", "Evidencia majetku", "BarButtonItemPohybyMajetku", Nothing))
            bMDIMain.Okna.Add("BarButtonItemRocneOdpisy", New bMDIMain.Okno(GetType(GridRocneOdpisy), "Položkové ročné odpisy", My.Resources.Resources.asset_info, "JU", "Evidencia majetku", "BarButtonItemRocneOdpisy", Nothing))
        End If
        ' Gated separately, so a user may see other assets without seeing depreciated assets, or
        ' the other way round.
        If frmMDIEcoSunMain.UzivatelPristupS("PuOstatnyMajetok", CType(aplikaciaDataEcosun1, AplikaciaData), False) Then
            bMDIMain.Okna.Add("BarJUMajetokOstatny", New bMDIMain.Okno(GetType(GridOstatnyMajetok), "Ostatný majetok", My.Resources.Resources.asset_employee, "JU", "Evidencia majetku", "BarJUMajetokOstatny", Nothing))
        End If

        ' From here on the asset group's entries (tax depreciation groups, movement and asset
        ' kinds, motor vehicle tax) are registered regardless of access rights.
        bMDIMain.Okna.Add("BarJUMajetokDanoveOdpSk", New bMDIMain.Okno(GetType(GridDanoveOdpisSkupinyMajetok), "Daňové odpisové skupiny", My.Resources.Resources.asset_info, "JU", "Evidencia majetku", "BarJUMajetokDanoveOdpSk", Nothing))
        bMDIMain.Okna.Add("BarJUMajetokDruhyPohybov", New bMDIMain.Okno(GetType(GridDruhPohybuMajetku), "Druhy pohybov", My.Resources.Resources.asset_ok, "JU", "Evidencia majetku", "BarJUMajetokDruhyPohybov", Nothing))
        bMDIMain.Okna.Add("BarJUMajetokDruhy", New bMDIMain.Okno(GetType(GridDruhMajetku), "Druhy majetku", My.Resources.Resources.asset_ok, "JU", "Evidencia majetku", "BarJUMajetokDruhy", Nothing))
        bMDIMain.Okna.Add("BarJUDzmvDP", New bMDIMain.Okno(GetType(GridDmvVykaz), "Daň z motorových vozidiel", My.Resources.Resources.vehicle_car_coins, "JU", "Evidencia majetku", "BarJUDzmvDP", Nothing))
        bMDIMain.Okna.Add("BarJUDzmvVozidla", New bMDIMain.Okno(GetType(GridVozidla), "Motorové vozidlá", My.Resources.Resources.vehicle_car, "JU", "Evidencia majetku", "BarJUDzmvVozidla", Nothing))
        bMDIMain.Okna.Add("BarJUDzmvSadzby", New bMDIMain.Okno(GetType(GridDmvSadzba), "Sadzby dane z motorových vozidiel", My.Resources.Resources.vehicle_car_note, "JU", "Evidencia majetku", "BarJUDzmvSadzby", Nothing))
        bMDIMain.Okna.Add("BarJUVykazy", New bMDIMain.Okno(Nothing, "Výkazy", My.Resources.Resources.UctZavierka, "JU", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarJuVykazyUctZav", New bMDIMain.Okno(GetType(GridUctZavVykazJU), "Účtovné závierky", My.Resources.Resources.UctZavierka, "JU", "Výkazy", "BarJuVykazyUctZav", Nothing))
        bMDIMain.Okna.Add("BarJUVykazyDPFOB", New bMDIMain.Okno(GetType(GridDanovePriznanieVykazJU), "Daňové priznanie FOB", My.Resources.Resources.UctZavierka, "JU", "Výkazy", "BarJUVykazyDPFOB", Nothing))

        ' The grid class comes from a global setting. For example, NovyVzhladOrganizacieZoznam =
        ' True opens GridOrganizaciaN, and False opens GridOrganizacia, under the same key and
        ' caption.
        Dim typ = If(lNastEco.NovyVzhladOrganizacieZoznam, GetType(GridOrganizaciaN), GetType(GridOrganizacia))
        bMDIMain.Okna.Add("BarJUCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", My.Resources.Resources.CiselnikBase, "JU", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyOrganizacie", New bMDIMain.Okno(typ, "Organizácie", Global.ObneDor.My.Resources.Resources.BO_Organization, "JU", "Číselníky", "BarJUCiselnikyOrganizacie", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyHospodarskeStrediska", New bMDIMain.Okno(GetType(GridHS), "Hospodárske strediská", My.Resources.Resources.HS, "JU", "Číselníky", "BarJUCiselnikyHospodarskeStrediska", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyPohyby", New bMDIMain.Okno(GetType(GridJuPohyby), "Číselník pohybov", My.Resources.Resources.Grid_Footers, "JU", "Číselníky", "BarJUCiselnikyPohyby", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyDruhyDokladov", New bMDIMain.Okno(GetType(GridDruhUctDokladu), "Druhy účt. dokladov", My.Resources.Resources.DruhyDokladov, "JU", "Číselníky", "BarJUCiselnikyDruhyDokladov", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyPredkontacie", New bMDIMain.Okno(GetType(GridPredkontaciaJu), "Predkontácie", My.Resources.Resources.Predkontacie, "JU", "Číselníky", "BarJUCiselnikyPredkontacie", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyKurzovyListok", New bMDIMain.Okno(GetType(GridKurzovyListok), "Kurzový lístok", My.Resources.Resources.KurzListok, "JU", "Číselníky", "BarJUCiselnikyKurzovyListok", Nothing))
        ' Same pattern for orders: NovyVzhladPripadyZoznam picks GridPripadZakazka over
        ' GridZakazka.
        Dim typZ = If(lNastEco.NovyVzhladPripadyZoznam, GetType(GridPripadZakazka), GetType(GridZakazka))
        bMDIMain.Okna.Add("BarJUCiselnikyZakazky", New bMDIMain.Okno(typZ, "Zákazky", My.Resources.Resources.zakazka, "JU", "Číselníky", "BarJUCiselnikyZakazky", Nothing))
        bMDIMain.Okna.Add("BarJUCiselnikyUctovneRoky", New bMDIMain.Okno(GetType(GridUctovnyRok), "Účtovné roky", My.Resources.Resources.calendar_selection_month, "JU", "Číselníky", "BarJUCiselnikyUctovneRoky", Nothing))
    End Sub

    ''' <summary>
    ''' Links each data type to the form class that edits it by assigning shared EditForm
    ''' properties. Running it again only overwrites the same values.
    ''' </summary>
    Public Overrides Sub InicializujEditForm()
        tUcetAnalytika.EditForm = GetType(EditUcetAnalytika)
        tUcetSyntetika.EditForm = GetType(EditUcetSyntetika)
        tUcetAnalytika.EditForm = GetType(EditUcetAnalytika)

        tPokladna.EditForm = GetType(EditPokladna)
        tPokladnicnyDoklad.EditForm = GetType(EditPokladnicnyDoklad)
        ' Receipt items point to the same form type as the receipt header, EditPokladnicnyDoklad.
        tPokladnicnyDokladPol.EditForm = GetType(EditPokladnicnyDoklad)

        tBanka.EditForm = GetType(EditBanka)

        tPredkontaciaPU.EditForm = GetType(EditPredkontaciaPu)
        tPredkontaciaJU.EditForm = GetType(EditPredkontaciaJu)

        tDennikDoklad.EditForm = GetType(EditDennik)
        tDennikDokladSablona.EditForm = GetType(EditDennikSablona)
        tHlavnaKniha.EditForm = GetType(EditHK)

        tDphDefiniciaVykaz.EditForm = GetType(EditDphVykazDefinicia)
        tDphVykaz.EditForm = GetType(EditDphVykaz)

        tAgendaPenaznyDennik.EditForm = GetType(EditAgendaPenaznyDennik)
        tPohybCleneniePenaznyDennik.EditForm = GetType(EditPohybCleneniePenaznyDennik)
        tPenaznyDennikDoklad.EditForm = GetType(EditPenaznyDennik)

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
    ''' Dispatches on a numeric command code. The codes handled are 1, 2, 3, 6, 11, 13, 14, 15, 16,
    ''' 17 and 18; any other value falls through the Select and does nothing. Only some branches
    ''' read param.
    ''' </summary>
    Public Overrides Sub VolajVolbu(lAplikaciaWin As AplikaciaWin, ByVal oc As Integer, ByVal param As MostikParams)
        Select Case oc
            Case 1
                ImportZVfpJU(lAplikaciaWin, param)
            Case 2
                ' Opens the print window with no expanded section, no panel and no print
                ' parameters, and it forces the "ju" application type.
                SpustiTlacak(lAplikaciaWin, 0, Nothing, Nothing, eAplikaciaTyp.ju)
            Case 3
                ' Calls the GenerujHK of MostikWinPuDll, not the one declared in this class.
                MostikWinPuDll.GenerujHK(lAplikaciaWin.AplikaciaData)
            Case 6
                ShowDoklad(lAplikaciaWin, param)
            Case 11
                SpustiRocnu(lAplikaciaWin, param)
            Case 13
                ' Unlike the other branches, this form is shown modeless as an MDI child of the
                ' main form. The method returns right away instead of waiting for the form to
                ' close.
                Dim frm As New GridUzatvaraciaDavka(lAplikaciaWin)
                frm.NeukladatDoZoznamuOkien = True
                frm.MdiParent = AplikaciaWin.MainForm
                frm.Show()
            Case 14
                ImportZExceluPU(lAplikaciaWin, param)
            Case 15
                GenerovanieUctovnejDavkyMajetku(lAplikaciaWin)
            Case 16
                Dim frmGenerDokladKK As New FormGenerDokladKK(lAplikaciaWin)
                frmGenerDokladKK.ShowDialogSun(AplikaciaWin.MainForm)
            Case 17
                ' Codes 17 and 18 differ only in the batch type passed to the generation form: 1
                ' or 2.
                GenerovanieUctovnejDavky(lAplikaciaWin, 1)
            Case 18
                GenerovanieUctovnejDavky(lAplikaciaWin, 2)

        End Select
    End Sub

    ''' <summary>
    ''' Returns silently when the parameters or their caller value are missing. Only caller value 10
    ''' opens the Excel import grid with a fresh import object; any other value does nothing.
    ''' </summary>
    Private Sub ImportZExceluPU(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)
        If lMostikParams Is Nothing Then Exit Sub
        If lMostikParams.VolaciObjekt Is Nothing Then Exit Sub
        Select Case lMostikParams.VolaciObjekt
            Case 10
                Dim formImportXls = New GridImportXLSNovy(lAplikaciaWin, New ImportXLSObjectPU(lAplikaciaWin))
                formImportXls.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' A missing parameter object returns silently; otherwise its RocnaSposob chooses how the
    ''' year-end form runs.
    ''' </summary>
    Private Sub SpustiRocnu(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)
        If lMostikParams Is Nothing Then Exit Sub

        Dim frm As New FormRocnaJu(lAplikaciaWin, lMostikParams.RocnaSposob)
        frm.ShowDialog()
        ' WinForms does not dispose a form shown with ShowDialog when it closes, so it is disposed
        ' explicitly once the dialog returns.
        frm.Dispose()
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Opens the source document behind a VAT record in read-only mode. Only a ParentObject of type
    ''' tDph is handled. Any other type, or a tDph with no linked document, ends in the "not found"
    ''' warning. A null lMostikParams is not checked before ParentObject is read.
    ''' </summary>
    Private Sub ShowDoklad(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)
        If lMostikParams.ParentObject Is Nothing Then Exit Sub

        Dim uow As UnitOfWorkEcoSun
        Dim drp = New EditDetailParametre
        Dim typeForm As Type = Nothing
        Dim form As _frmEditDetail

        ' View mode with Commit set to True, so the document is opened only for viewing.
        drp.EditMod = Fw.Win.EditMod.Pozerat
        drp.Commit = True
        drp.AplikaciaWin = lAplikaciaWin
        Dim oid As Guid = Guid.Empty

        If TypeOf lMostikParams.ParentObject Is tDph Then
            ' A new unit of work is created only for the tDph case and is marked as the form's own
            ' through UseMyUow.
            uow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            drp.Uow = uow
            drp.UseMyUow = True

            Dim dph = CType(lMostikParams.ParentObject, tDph)
            ' The first linked document found wins, checked in this order: cash receipt, then
            ' journal document, then cash book document. For example, a tDph with both
            ' PokladnaDoklad and DennikDoklad set opens EditPokladnicnyDoklad.
            If dph.PokladnaDoklad IsNot Nothing Then
                drp.EditObjectType = GetType(tPokladnicnyDoklad)
                typeForm = GetType(EditPokladnicnyDoklad)
                drp.EditObject = dph.PokladnaDoklad
            ElseIf dph.DennikDoklad IsNot Nothing Then
                drp.EditObjectType = GetType(tDennikDoklad)
                typeForm = GetType(EditDennik)
                drp.EditObject = dph.DennikDoklad
            ElseIf dph.PenaznyDennikDoklad IsNot Nothing Then
                drp.EditObjectType = GetType(tPenaznyDennikDoklad)
                typeForm = GetType(EditPenaznyDennik)
                drp.EditObject = dph.PenaznyDennikDoklad
            End If
        End If

        ' The check is on EditObject, not on typeForm; both are set together above. A form is
        ' therefore created only when a document was found.
        If drp.EditObject IsNot Nothing Then
            ' Reflection picks the form constructor that takes one EditDetailParametre argument.
            ' The chosen form type must have such a constructor, or CreateInstance throws.
            form = CType(Activator.CreateInstance(typeForm, drp), _frmEditDetail)
            form.ShowDialog()
        Else
            Info.Vystraha("Doklad nebol nájdený!")
        End If
    End Sub

    ''' <summary>
    ''' Opens the posting-batch generation form modally. lTypUctDavky is passed through unchanged;
    ''' VolajVolbu supplies 1 or 2.
    ''' </summary>
    Private Sub GenerovanieUctovnejDavky(lAplikaciaWin As AplikaciaWin, lTypUctDavky As Decimal)
        Dim frm As New FormGenerovanieUctDavkyPu(lAplikaciaWin, lTypUctDavky)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the asset posting-batch generation form modally. Unlike GenerovanieUctovnejDavky, it
    ''' takes no batch type.
    ''' </summary>
    Private Sub GenerovanieUctovnejDavkyMajetku(lAplikaciaWin As AplikaciaWin)
        Dim frm As New FormGenerovanieUctDavkyMajetok(lAplikaciaWin)
        frm.ShowDialog()
    End Sub

    Private Sub ImportZVfpPU(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)

        ' The import form is shown modally and then disposed explicitly, the same as the year-end
        ' form.
        Dim frm As New ImportWinPU2(lAplikaciaWin)
        frm.ShowDialog()
        frm.Dispose()
        frm = Nothing

    End Sub

    Private Sub ImportZVfpJU(lAplikaciaWin As AplikaciaWin, lMostikParams As MostikParams)

        ' Command code 1 reaches this import. The form is disposed after its dialog closes, and
        ' the parameters are not read.
        Dim frm As New ImportWinJU(lAplikaciaWin)
        frm.ShowDialog()
        frm.Dispose()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' Builds the print overview object from the panel and the window, opens it in a modal
    ''' TlacakForm and hands the caller's print parameters to that form. kohoRozbalit is passed
    ''' through to TlacakObjektJu.
    ''' </summary>
    Public Overrides Sub SpustiTlacak(lAplikaciaWin As AplikaciaWin, ByVal kohoRozbalit As Integer, ByVal lodkazPanelu As Fw.Win.uPanelGrid, ByVal lparamPreTlacak As paramPreTlacak, ByVal VynutenyTypAplikacie As eAplikaciaTyp)
        Dim l_TlacakParametreEcoSun = New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
        ' The custom report is taken from lparamPreTlacak only when that object is present;
        ' otherwise Nothing is passed.
        Dim lprehlad As New TlacakObjektJu(l_TlacakParametreEcoSun, kohoRozbalit, If(lparamPreTlacak IsNot Nothing, lparamPreTlacak.AkuVlastnuZostavu, Nothing), lAplikaciaWin)
        ' Entries 800 and 801 are taken out of the full list before the form is built, so they
        ' never appear in this print window.
        lprehlad.ZoznamVsetky.Remove(800)
        lprehlad.ZoznamVsetky.Remove(801)
        Dim frm As New TlacakForm(lAplikaciaWin, lprehlad)
        frm.oParamPreTlacak = lparamPreTlacak
        ' NeprepinajNic is set before ShowDialog, so it is already set when the dialog opens.
        frm.NeprepinajNic = True
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared, so it can be called without an instance. When DoDatumu is omitted it holds the Date
    ''' default (Nothing), which is 1 January of year 1. That value is passed on to
    ''' HlavnaKnihaWin.Generuj together with Nothing and False.
    ''' </summary>
    Public Overloads Shared Sub GenerujHK(ByVal lAplikaciaData As AplikaciaData,
                             Optional ByVal DoDatumu As Date = Nothing)
        Dim hlavnaKnihaWin = New HlavnaKnihaWin(lAplikaciaData)

        hlavnaKnihaWin.Generuj(DoDatumu, Nothing, False)
    End Sub

End Class
End Namespace
