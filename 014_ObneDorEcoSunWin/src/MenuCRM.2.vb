' Builds the CRM menu for the MDI main window and turns clicks on its DevExpress bar items into
' actions of that window. The constructor that takes the window passes it to the base menu and
' keeps a typed reference to it as frmMDIEcoSunMain, and the handlers then act through that
' reference. Most items open a form by handing their click event to ClickSpustForm. Quick-create
' items pass their own item name to SpustiRychluVolbu. Two import items run an import directly.
Partial Public Class MenuCRM
    Inherits ObneDor.Fw.Win.MenuMain

    ' Konštruktor triedy, zabezpečuje inicializáciu MENU pre MDI
    Public Sub New(ByVal lMainHlavneOkno As Fw.Win.bMDIMain)
        ' VB requires MyBase.New to come first, so the window reaches the base menu before
        ' InitializeComponent and the typed cast below run.
        MyBase.New(lMainHlavneOkno)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' definicia premenný okna type MDI frmMDIEcoSunMain
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)
        ' Pridajte akukoľvek inicializáciu po volaní InitializeComponent().
        BarManagerMdi.ForceInitialize()
    End Sub
    ''' <summary>
    ''' This constructor only builds the designer components. It leaves MainHlavneOknoEcoSun unset,
    ''' so the click handlers depend on the other constructor.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The override returns this menu's own designer-built BarManagerMdi wherever the base type
    ''' asks for BarManager.
    ''' </summary>
    Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    ''' <summary>
    ''' Invoices and orders share one handler. Which form opens depends on the clicked item carried
    ''' in e, not on which event fired.
    ''' </summary>
    Private Sub BarButtonDokladyFaktury_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDokladyFaktury.ItemClick, BarButtonDokladyObjednavky.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Each quick-create handler passes its item name as a literal string, with Nothing as the
    ''' second argument. Renaming a bar item therefore does not change the text sent to
    ''' SpustiRychluVolbu; the literal must be edited separately.
    ''' </summary>
    Sub BarCrmRychleNovyProjekt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovyProjekt.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovyProjekt", Nothing)
    End Sub
    Sub BarCrmRychleNovaOrganizacia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovaOrganizacia.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovaOrganizacia", Nothing)
    End Sub
    Sub BarCrmRychleNovaUloha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovaUloha.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovaUloha", Nothing)
    End Sub
    Sub BarCrmRychleNovaSprava_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovaSprava.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovaSprava", Nothing)
    End Sub
    Sub BarCrmRychleNovaPosta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovaPosta.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovaPosta", Nothing)
    End Sub
    Sub BarCrmRychleNovyVykazPrace_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovyVykazPrace.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovyVykazPrace", Nothing)
    End Sub
    ''' <summary>
    ''' This item follows the same pattern, passing its own name as the quick-choice key.
    ''' </summary>
    Private Sub BarCrmRychleNovyPripadSVyberom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNovyPripadSVyberom.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNovyPripadSVyberom", Nothing)
    End Sub
    Private Sub BarCrmRychleNoveZariadenie_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCrmRychleNoveZariadenie.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarCrmRychleNoveZariadenie", Nothing)
    End Sub
    Private Sub BarSystemImportDODOD_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSystemImportDODOD.ItemClick

        ' The importer is built on the application's data object. It then imports, shows its log
        ' file and is disposed, in that order, all before the click returns.
        Dim lImportZOasisu As New ImportZOasisu(MainHlavneOknoEcoSun.AplikaciaData)
        lImportZOasisu.Importuj()
        lImportZOasisu.ukazLogovySubor()
        lImportZOasisu.Dispose()
    End Sub

    Private Sub BarButtonImportHelios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportHelios.ItemClick
        ' The Helios import form is built on the application's window object rather than its data
        ' object.
        Dim lImportZOasisu As New FormImportHelios(MainHlavneOknoEcoSun.AplikaciaWin)
        ' ShowDialog is modal, so the menu waits here until the import form is closed.
        lImportZOasisu.ShowDialog()
    End Sub
    Private Sub BarSystemImportCRM_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSystemImportCRM.ItemClick
    End Sub
    ''' <summary>
    ''' Like the other agenda handlers, this passes e unchanged to ClickSpustForm. Adding an item to
    ''' the Handles list is enough to make it open a form.
    ''' </summary>
    Private Sub BarCRMAgendy1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
             Handles BarCrmAgendyOrganizacie.ItemClick, BarCrmAgendyOsoby.ItemClick, BarCrmAgendyPrevadzky.ItemClick, _
                 BarCrmAgendyProjekty.ItemClick, BarCrmAgendyUlohy.ItemClick, BarCrmAgendyKalendar.ItemClick, _
                         BarCrmAgendyZariadenia.ItemClick, _
                         BarCrmAgendyDennyPlan.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    ''' <summary>
    ''' The body is the same as the other agenda handlers, so moving an item between these Handles
    ''' lists does not change what it opens.
    ''' </summary>
    Private Sub BarCRMAgendy3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
            Handles BarCrmAgendyCentrum.ItemClick, BarCrmAgendyObchodnePripady.ItemClick, BarCrmAgendyObchodnePripadyStrom.ItemClick, _
                    BarCrmAgendyServisnePripady.ItemClick, BarCrmAgendyZasahy.ItemClick, BarCrmAgendySprava.ItemClick, BarCrmAgendyDokumenty.ItemClick, _
                        BarButtonItemPasanti.ItemClick, _
                BarCrmAgendyHotelDochadzka.ItemClick, BarCrmAgendyVycislenie.ItemClick, BarCrmAgendyZamestnanci.ItemClick, BarCrmAgendyRozvrhSmien.ItemClick, _
                BarCrmAgendySumarDochadzky.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' This is the longest item list, and it still uses the same single call. The form chosen
    ''' depends only on the clicked item in e.
    ''' </summary>
    Private Sub BarCRMAgendy2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
            Handles BarCrmAgendyCisla.ItemClick, BarCrmAgendyKomodity.ItemClick, BarCrmAgendyZakazky.ItemClick, BarCRMButtonItemSchvalovanie.ItemClick, BarCRMButtonItemReklamacie.ItemClick, _
            BarCrmAgendyDennik.ItemClick, BarCRMButtonItemVykazPrac.ItemClick, BarCrmAgendyEMailingy.ItemClick, BarCrmAgendyDistribucneZoznamy.ItemClick, _
    BarCrmAgendyPostMailing.ItemClick, _
            BarCrmAgendyPosta.ItemClick, _
            BarCrmInPosta.ItemClick, _
            BarCrmOutPosta.ItemClick, _
            BarCrmAgendyHistoriaHovorov.ItemClick, _
            BarCrmAgendyHistoriaSMS.ItemClick, _
            BarCrmCisKategorieOrganizacii.ItemClick, _
            BarCrmCisKategoriePripadov.ItemClick, _
            BarCrmCisSablonyPripadov.ItemClick, _
            BarCrmAgendyDochadzka.ItemClick, _
            BarCRMPracovnici.ItemClick, _
            BarButtonItemDokumentyNaSchvalenie.ItemClick, _
            BarButtonItemSchvalovacieUkonyMoje.ItemClick, _
            BarCRMButtonItemVyjazdy.ItemClick, _
            BarButtonItemSablonyMailov.ItemClick, _
            BarButtonItemDefSchvalovani.ItemClick

        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

End Class
