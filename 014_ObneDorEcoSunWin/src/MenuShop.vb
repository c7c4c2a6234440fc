''' <summary>
''' Builds the shop module's menu on a DevExpress bar manager inside the EcoSun MDI main window. The
''' window-aware constructor keeps the main window, and every handler and the visibility pass use
''' it. Most item clicks go to the window's ClickSpustForm. The SHOP1 item goes to the Fenrevel
''' bridge with its Tag as an integer. NastavVisibility hides menu items based on licences and user
''' access.
''' </summary>
Public Class MenuShop
    Inherits ObneDor.Fw.Win.MenuMain

    ''' <summary>
    ''' Set only by the window-aware constructor, so it stays Nothing when the parameterless
    ''' constructor is used.
    ''' </summary>
    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain

    Sub New(ByVal lMainHlavneOkno As ObneDor.Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)

        ' Volá sa pre návrhára.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        MainHlavneOknoEcoSun = MainHlavneOkno

        '========================================================================
        '-- Je nutné pre automatické nastavenie tooltipov pre itemy menu !!! ----.
        BarManagerMdi.ForceInitialize()
        '========================================================================

    End Sub

    ''' <summary>
    ''' Builds only the designer components. It stores no main window and does not call
    ''' ForceInitialize.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    Private Sub BarButtonItemVfpWinOASIS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVfpWinSHOP1.ItemClick
        ' The item's Tag is converted to an Integer and passed as the option number, together with
        ' the application object and Nothing.
        Call ObneDor.EcoSun.Win.MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, CType(e.Item.Tag, Integer), Nothing)
    End Sub

    Private Sub BarShoper_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarShopDennaUzavierka.ItemClick,
        BarShopCiselnikyZakaznickeKartyTypy.ItemClick, BarShopCiselnikyZakaznickeKarty.ItemClick, BarShopCiselnikySkladoveKarty.ItemClick,
        BarShopCiselnikyPocitace.ItemClick, BarShopCiselnikyFiskalnePokladne.ItemClick, BarShopCiselnikyDruhyPlatidiel.ItemClick,
        BarShopPredajZasuvka.ItemClick, BarShopPredajPokladna.ItemClick, BarShopPrehladPredaja.ItemClick, BarShopPrehladPolozky.ItemClick,
        BarShopEvidenciaZoznamSkladov.ItemClick, BarShopEvidenciaNeskladove.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Public Overrides Sub NastavVisibility()
        ' The base pass runs first, so the hides below override whatever it set.
        MyBase.NastavVisibility()

        ' Example: with Mini false, Nove24 true and ModSHOPZakaznickeKarty false, the result is
        ' False and both customer-card items hide. With Mini true, they hide whatever the other
        ' licences say.
        Dim lZakaznickeKartyVisible As Boolean = Not Fw.Base.Licencie.Mini AndAlso (Not Fw.Base.Licencie.Nove24 OrElse DirectCast(MainHlavneOknoEcoSun.AplikaciaDataEcoSun.Licencie, EcoSun.Data.tLicencieBase).ModSHOPZakaznickeKarty)
        BarShopCiselnikyZakaznickeKarty.Visibility = NastavVisibility(lZakaznickeKartyVisible)
        BarShopCiselnikyZakaznickeKartyTypy.Visibility = NastavVisibility(lZakaznickeKartyVisible)

        ' Any access level other than Zobraz hides the shop submenus and the main window's system
        ' bars.
        If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_SYSTEMMENU") <> Fw.Data.ePristup.Zobraz Then
            BarSubItemSHOPCiselniky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarSubItemSHOPImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarSubItemSHOPPrehlady.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            MainHlavneOknoEcoSun.BarSYSTEMOkna.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            MainHlavneOknoEcoSun.BarSYSTEMSystem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            MainHlavneOknoEcoSun.BarSYSTEMPomoc.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            MainHlavneOknoEcoSun.BarSYSTEMVyvojar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

End Class
