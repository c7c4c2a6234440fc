' Builds the main-window menu of the desktop application on the framework's MenuMain and routes
' its clicks to the hosting MDI window held in MainHlavneOknoSelneRix. Quick-create items pass
' their own item name to SpustiRychluVolbu, and agenda items pass their click arguments to
' ClickSpustForm, so the window decides what opens. NastavVisibility runs in stages: it first sets
' visibility from the global module settings, then applies customer-specific hiding and renaming,
' and then hides items the current user may not access. The import items build importer objects
' from the window's application data and run them straight away. Every handler dereferences the
' window field, so the menu must be built with the constructor that takes the main window.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Win
Public Class MenuPRO
	Inherits ObneDor.Fw.Win.MenuMain

	''' <summary>
	''' The hosting window, typed as the SelneRix main form so its application data, access checks
	''' and form launchers can be reached; it is set only by the constructor that takes a window.
	''' </summary>
	Dim MainHlavneOknoSelneRix As frmMDISelneRixMain

	''' <summary>
	''' Main constructor: the base stores the window, then the designer builds the bar items, and
	''' only then is the window field filled.
	''' </summary>
	Public Sub New(lMainHlavneOkno As bMDIMain)
		MyBase.New(lMainHlavneOkno)

		InitializeComponent()
		' Reads the base's MainHlavneOkno and converts it implicitly to frmMDISelneRixMain; if the
		' stored window is another type, the conversion throws here, at construction time.
		MainHlavneOknoSelneRix = MainHlavneOkno

		' Makes the DevExpress bar manager finish setting up its bars and links now instead of
		' lazily, so later code that reads or changes item visibility works on items that already
		' exist.
		Me.BarManagerMdi.ForceInitialize()
	End Sub

	''' <summary>
	''' Designer constructor: MainHlavneOknoSelneRix stays Nothing here, so any click handler or
	''' NastavVisibility would fail on an instance built this way.
	''' </summary>
	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub
	''' <summary>
	''' Exposes this designer's BarManagerMdi to the base class, so framework code works with this
	''' menu's bars and not with a manager of its own.
	''' </summary>
	Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
		Get
			Return BarManagerMdi
		End Get
	End Property

	Private Sub BarSystemImportCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSystemImportCRM.ItemClick

	End Sub
	''' <summary>
	''' The Handles clause decides which item is handled, not the method name; each quick-create
	''' handler passes that item's own name as the key, so renaming a bar item means changing this
	''' string as well.
	''' </summary>
	Public Sub BarCrmRychleNovyProjekt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovyProjekt.ItemClick
		MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovyProjekt")
	End Sub

	Public Sub BarCrmRychleNovaOrganizacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovaOrganizacia.ItemClick
        MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovaOrganizacia")
	End Sub

    Public Sub BarCrmRychleNovaUloha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovaUloha.ItemClick
        MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovaUloha")
	End Sub
	Public Sub BarCrmRychleNovaSprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovaSprava.ItemClick
        MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovaSprava")
	End Sub
	Public Sub BarCrmRychleNovaPosta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovaPosta.ItemClick
        MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovaPosta")
	End Sub
	Public Sub BarCrmRychleNovyVykazPrace_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProRychleNovyVykazPrace.ItemClick
        MainHlavneOknoSelneRix.SpustiRychluVolbu("BarProRychleNovyVykazPrace")
	End Sub

	''' <summary>
	''' One shared handler for all agenda, register and approval items; it forwards the event
	''' arguments, which carry the clicked item, so ClickSpustForm can pick the form from that item
	''' alone.
	''' </summary>
	Private Sub BarProAgendyCentrum_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProAgendyOrganizacie.ItemClick, BarProAgendyOsoby.ItemClick, BarProAgendyZakazky.ItemClick, BarProAgendyReklamacie.ItemClick, BarProAgendyPrevadzky.ItemClick, BarProAgendyCisla.ItemClick, BarProAgendyObchodnePripady.ItemClick, BarProAgendyZariadenia.ItemClick, BarProAgendyServisnePripady.ItemClick, BarProAgendyProjekty.ItemClick, BarProAgendyUlohy.ItemClick, BarProAgendySprava.ItemClick, BarProAgendyKalendar.ItemClick, BarProAgendyVykazPrac.ItemClick, BarProAgendyDochadzka.ItemClick, BarProAgendyDokumenty.ItemClick, BarProAgendyEMailingy.ItemClick, BarProAgendyDistribucneZoznamy.ItemClick, BarProAgendyPostMailing.ItemClick, BarProAgendyPosta.ItemClick, BarProInPosta.ItemClick, BarProOutPosta.ItemClick, BarProAgendySchvalovanie.ItemClick, BarProAgendyHistoriaHovorov.ItemClick, BarProAgendyHistoriaSMS.ItemClick, BarProDokumentyNaSchvalenie.ItemClick, BarProAgendyOsvedceniaOsob.ItemClick, BarProAgendyOopp.ItemClick, BarProAgendySumarDochadzky.ItemClick, BarProAgendyCentrum.ItemClick, BarProCiselnikyPracovnici.ItemClick, BarProAgendyHodnotenia.ItemClick, BarButtonItemZmluvy.ItemClick, BarButtonItemNavrhZmluvy.ItemClick, BarProZiadanky.ItemClick, BarProCiselnikySablonyPripadov.ItemClick, BarProDefinicieSchvalovania.ItemClick, BarProSchvalovacieUkony.ItemClick, BarProSchvalovacieUkonyMoje.ItemClick, BarProSablonyMailov.ItemClick, BarProAgendyZaznamySkoleni.ItemClick, BarProCiselnikySkupinyOOPP.ItemClick
        MainHlavneOknoSelneRix.ClickSpustForm(e)
	End Sub

    ''' <summary>
    ''' Same routing as the shared agenda handler, kept separate for the OOPP card register item.
    ''' </summary>
    Private Sub BarProCiselnikyPodprvok_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProCiselnikyKartyOOPP.ItemClick
        MainHlavneOknoSelneRix.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' This import is built from AplikaciaData, while the Excel imports use AplikaciaDataSelneRix.
    ''' The log is shown after Importuj returns and before Dispose.
    ''' </summary>
    Private Sub BarSystemImportDODOD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSystemImportDODOD.ItemClick

        Dim lImportZOasisu As New ImportZOasisu(MainHlavneOknoSelneRix.AplikaciaData)
        lImportZOasisu.Importuj()
        lImportZOasisu.ukazLogovySubor()
		lImportZOasisu.Dispose()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub BarSystemImportExcelOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		' The four Excel handlers differ only in the TypExcelImportu value they pass, which picks
		' the kind of record ImportXLS loads.
		Dim lImportExcel As New ImportExcel(MainHlavneOknoSelneRix.AplikaciaDataSelneRix)
		lImportExcel.ImportXLS(Data.TypExcelImportu.XlsImportOrganizacie)
	End Sub

	Private Sub BarSystemImportExcelPouzivatelia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		Dim lImportExcel As New ImportExcel(MainHlavneOknoSelneRix.AplikaciaDataSelneRix)
		lImportExcel.ImportXLS(Data.TypExcelImportu.XlsImportUzivatelia)
	End Sub

	Private Sub BarSystemImportExcelOsoby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		Dim lImportExcel As New ImportExcel(MainHlavneOknoSelneRix.AplikaciaDataSelneRix)
		lImportExcel.ImportXLS(Data.TypExcelImportu.XlsImportOsoby)
	End Sub

	Private Sub BarSystemImportExcelZariadenia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

		Dim lImportExcel As New ImportExcel(MainHlavneOknoSelneRix.AplikaciaDataSelneRix)
		lImportExcel.ImportXLS(Data.TypExcelImportu.XlsImportZariadenia)
	End Sub

	''' <summary>
	''' Runs in three stages: first, visibility comes from module flags through the Boolean overload
	''' of NastavVisibility; next come customer-specific hiding and captions; last come access
	''' checks. The later stages only ever set Never, so they can hide an item but never bring it
	''' back.
	''' </summary>
	Public Overrides Sub NastavVisibility()
		' The global settings object holds the module flags; every check below reads it through
		' this local.
		Dim lNatavnenieUzemia As Data.tNastaveniaEcoSunGlobal = MainHlavneOknoSelneRix.AplikaciaDataSelneRix.Nastavenia.Global

		BarProAgendyPrevadzky.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyPrevadzky)
		BarProAgendyCisla.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyKontaktneCisla)
		' The certificates flag controls two items, certificates and training records, just as the
		' contracts flag on the next lines controls both contracts and contract proposals.
		BarProAgendyOsvedceniaOsob.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyOsvedcenia)
		BarProAgendyZaznamySkoleni.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyOsvedcenia)
		BarProAgendyObchodnePripady.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyObchodnePripady)
		BarProAgendyServisnePripady.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyServisnePripady)
		BarProAgendyProjekty.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyProjekty)
		BarProAgendyUlohy.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyUlohy)
		BarProAgendyCentrum.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyCentrum)
		BarProAgendyZariadenia.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyZariadenia)
		BarButtonItemZmluvy.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyZmluvy)
		BarButtonItemNavrhZmluvy.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyZmluvy)
		BarProAgendyKalendar.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyKalendar)
		BarProAgendySprava.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulySpravy)
		' Documents are hidden whenever AldeRix is set, even if the module is licensed.
		BarProAgendyDokumenty.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyDokumenty And Not MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.AldeRix)

		' Quick-create items follow the same module flags as their agendas; the access and write
		' checks near the end can only hide them further.
		BarProRychleNovyProjekt.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyProjekty)
		BarProRychleNovaUloha.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyUlohy)
		BarProRychleNovaSprava.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulySpravy)

		BarProAgendyOopp.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyOOPP)
		BarProCiselnikyKartyOOPP.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyOOPP)
		BarProCiselnikySkupinyOOPP.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyOOPP)

		' When either flag is set, four agendas are hidden and projects, organizations and persons
		' get other captions; since nothing later sets an item back to visible, these items stay
		' hidden whatever the user's rights are.
		If MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Pravnik Or MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Bukna Then
            BarProAgendyZariadenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarProAgendyPrevadzky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarProAgendyObchodnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarProAgendyServisnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarProAgendyProjekty.Caption = Data.Konstanty.STR_Spisy
            BarProAgendyOrganizacie.Caption = Data.Konstanty.STR_Klienti
            BarProAgendyOsoby.Caption = Data.Konstanty.STR_Kontakty
            BarProRychleNovyProjekt.Caption = Data.Konstanty.STR_NovySpis
            BarProRychleNovaOrganizacia.Caption = Data.Konstanty.STR_NovyKlient
        End If
        ' Only the captions change here; visibility stays as the module flags set it.
        If MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Brarotor Then
            BarProAgendyObchodnePripady.Caption = My.Resources.Kampane
            BarProAgendyZariadenia.Caption = My.Resources.Obrazovky
        End If
        ' This runs after the Brarotor block, so when both are set, this caption wins for business
        ' cases.
        If MainHlavneOknoSelneRix.AplikaciaDataSelneRix.SpolocneAppData.Neografia Then
            BarProAgendyObchodnePripady.Caption = My.Resources.Cenové_ponuky
        End If


		' The Centrum item was already tied to its own module flag; this adds a second need, the
		' task module plus access to Ulohy. An empty Then branch leaves the earlier visibility
		' unchanged.
		If lNatavnenieUzemia.ProModulyUlohy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Ulohy", False) Then

		Else
			BarProAgendyCentrum.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' Organizations have no module flag, so only the access right decides this item.
		If Not MainHlavneOknoSelneRix.UzivatelPristup("Organizacie", False) Then
			BarProAgendyOrganizacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		If lNatavnenieUzemia.ProModulyPrevadzky AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Prevadzky", False) Then

		Else
			BarProAgendyPrevadzky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' ProModulyOsoby was not applied in the first stage, so until this point the persons item
		' keeps its designer visibility.
		If lNatavnenieUzemia.ProModulyOsoby AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Osoby", False) Then

		Else
			BarProAgendyOsoby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyKontaktneCisla AndAlso MainHlavneOknoSelneRix.UzivatelPristup("KontaktneCisla", False) Then

		Else
			BarProAgendyCisla.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If


		' Becomes True when business cases, service cases or projects are both licensed and open
		' to the user; it is read near the end to decide about quick new project.
		Dim lZakazka As Boolean = False

		If lNatavnenieUzemia.ProModulyObchodnePripady AndAlso MainHlavneOknoSelneRix.UzivatelPristup("ObchodnePripady", False) Then
			lZakazka = True
		Else
			BarProAgendyObchodnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		If lNatavnenieUzemia.ProModulyServisnePripady AndAlso MainHlavneOknoSelneRix.UzivatelPristup("ServisnePripady", False) Then
			lZakazka = True
		Else
			BarProAgendyServisnePripady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyProjekty AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Projekty", False) Then
			lZakazka = True
		Else
			BarProAgendyProjekty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyUlohy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Ulohy", False) Then

		Else
			BarProAgendyUlohy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyZariadenia AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Zariadenia", False) Then

		Else
			BarProAgendyZariadenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Besides the two items set from the module flag, this also hides supplier contracts,
		' which the first stage never touched.
		If Not lNatavnenieUzemia.ProModulyZmluvy OrElse Not MainHlavneOknoSelneRix.UzivatelPristup("Zmluvy", False) Then
			BarButtonItemZmluvy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarButtonItemNavrhZmluvy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarButtonItemZmluvyDodavatel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' The calendar is gated by the Ulohy access right, not by a calendar right of its own.
		If lNatavnenieUzemia.ProModulyKalendar AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Ulohy", False) Then

		Else
			BarProAgendyKalendar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulySpravy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Spravy", False) Then

		Else
			BarProAgendySprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Incremented in each Else branch below, so it ends as the number of the three mailing
		' items that were hidden, from 0 to 3.
		Dim lPocetPovolenychMailingov As Integer = 0
		' All three mailing items share the ProModulyMailingy flag but check their own access
		' keys: Mailingy, DistZoznamy and PostMailingy.
		If lNatavnenieUzemia.ProModulyMailingy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Mailingy", False) Then
		Else
			lPocetPovolenychMailingov += 1
			BarProAgendyEMailingy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyMailingy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("DistZoznamy", False) Then
		Else
			lPocetPovolenychMailingov += 1
			BarProAgendyDistribucneZoznamy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyMailingy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("PostMailingy", False) Then
		Else
			lPocetPovolenychMailingov += 1
			BarProAgendyPostMailing.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' A single module-and-access check hides the mail agenda together with its incoming and
		' outgoing lists.
		If lNatavnenieUzemia.ProModulyListovaPosta AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Posta", False) Then
		Else
			BarProAgendyPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProInPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProOutPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulyDokumenty AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Dokumenty", False) Then

		Else
			BarProAgendyDokumenty.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Work reports, orders, complaints, approval and evaluations check only their module flag
		' here, with no access right.
		If Not lNatavnenieUzemia.ProModulyVykazyPrac Then
			BarProAgendyVykazPrac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
		' Unlike the hide-only checks around it, the overload sets visibility either way, so
		' attendance and its summary follow the flag directly.
		BarProAgendyDochadzka.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyDochadzka)
        BarProAgendySumarDochadzky.Visibility = NastavVisibility(lNatavnenieUzemia.ProModulyDochadzka)

		If Not lNatavnenieUzemia.ProModulyZakazky Then
			BarProAgendyZakazky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If Not lNatavnenieUzemia.ProModulyReklamacie Then
			BarProAgendyReklamacie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		If Not lNatavnenieUzemia.ProModulySchvalovanie Then
			BarProAgendySchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If Not lNatavnenieUzemia.ProModulyHodnotenia Then
			BarProAgendyHodnotenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' Extended approval items need the RozsireneSchvalovanie setting plus either their own
		' right or the SchvalovanieSpravca admin right; with Or, both access calls run even when
		' the first is True.
		If lNatavnenieUzemia.RozsireneSchvalovanie AndAlso (MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieDefinicie", False) Or MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieSpravca", False)) Then

		Else
			BarProDefinicieSchvalovania.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.RozsireneSchvalovanie AndAlso (MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieSablonyMailov", False) Or MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieSpravca", False)) Then

		Else
			BarProSablonyMailov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' Without general approval rights, the approval submenu, my approval tasks and the four
		' document-state lists are hidden together.
		If lNatavnenieUzemia.RozsireneSchvalovanie AndAlso (MainHlavneOknoSelneRix.UzivatelPristup("Schvalovanie", False) Or MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieSpravca", False)) Then

		Else
			BarSubItemRozsireneSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProSchvalovacieUkonyMoje.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProDokumentyPrijate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProDokumentyNaOverenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProDokumentyPrebiehajuce.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProDokumentyDokoncene.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Documents awaiting approval and the full list of approval tasks are left visible only
		' for the SchvalovanieSpravca admin right.
		If lNatavnenieUzemia.RozsireneSchvalovanie AndAlso MainHlavneOknoSelneRix.UzivatelPristup("SchvalovanieSpravca", False) Then

		Else
			BarProDokumentyNaSchvalenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProSchvalovacieUkony.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' When the CRM telephony setting is off, the exchange submenu and the call and SMS history
		' items are hidden.
		If Not lNatavnenieUzemia.CrmXapiPouzivat Then
			BarSubItemUstrednaPro.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProAgendyHistoriaHovorov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
			BarProAgendyHistoriaSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' And binds tighter than AndAlso, so this reads as module AndAlso (access And permission).
		' Example: module on and read access granted but agenda permission not Zapis gives False,
		' so quick new task is hidden.
		If lNatavnenieUzemia.ProModulyUlohy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Ulohy", False) And MainHlavneOknoSelneRix.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Ulohy") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Zapis Then

		Else
			BarProRychleNovaUloha.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' This can only hide. Example: projects are unlicensed but service cases are licensed and
		' accessible, so lZakazka is True, yet quick new project stays hidden from the first stage
		' because nothing shows it again.
		If lZakazka Then

		Else
			BarProRychleNovyProjekt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Quick new organization needs read access and Zapis permission on Organizacie; no module
		' flag is involved.
		If MainHlavneOknoSelneRix.UzivatelPristup("Organizacie", False) And MainHlavneOknoSelneRix.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Organizacie") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Zapis Then

		Else
			BarProRychleNovaOrganizacia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		If lNatavnenieUzemia.ProModulySpravy AndAlso MainHlavneOknoSelneRix.UzivatelPristup("Spravy", False) And MainHlavneOknoSelneRix.AplikaciaData.AktualnyUzivatel.PristupAgendyNovy("Spravy") = Fw.Data.eOpravnenieAgendaUzivatelPZ.Zapis Then

		Else
			BarProRychleNovaSprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If
		' Quick new mail checks only the mail module, while the mail agenda above also needs the
		' Posta access right.
		If Not lNatavnenieUzemia.ProModulyListovaPosta Then
			BarProRychleNovaPosta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

		' Quick new work report follows the same module-only rule as the work-report agenda.
		If Not lNatavnenieUzemia.ProModulyVykazyPrac Then
			BarProRychleNovyVykazPrace.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
		End If

	End Sub

	Private Sub BarButtonItemXLS2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXLS2.ItemClick
		' Opens the newer grid-based XLS import with a CRM import object, both built from the
		' window's AplikaciaWin; ShowDialog blocks the menu until the dialog closes.
		Dim f As New GridImportXLSNovy(MainHlavneOknoSelneRix.AplikaciaWin, New ImportXLSObjectCRM(MainHlavneOknoSelneRix.AplikaciaWin))
		f.ShowDialog()
	End Sub

End Class
End Namespace
