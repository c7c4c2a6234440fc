''' <summary>
''' Provides the EcoSun menu for the main MDI window. The constructor that takes the window passes
''' it to the base menu, builds the designer bars, keeps the window as a frmMDIEcoSunMain and forces
''' the bar manager to initialize. The BarManager property exposes this menu's own bar manager.
''' Every listed menu item's click goes to one handler, which passes the click to the main window's
''' ClickSpustForm.
''' </summary>
Public Class MenuESC : Inherits ObneDor.Fw.Win.MenuMain

    Dim MainHlavneOknoEcoSun As frmMDIEcoSunMain

    Public Sub New(ByVal lMainHlavneOkno As ObneDor.Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)

        ' This call is required by the Windows Form Designer.
        Call Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MainHlavneOknoEcoSun = Me.MainHlavneOkno
        Me.BarManagerMdi.ForceInitialize()

    End Sub
    'Tento konstruktor je potrebny kvoli dizajnovaniu formulara
    Public Sub New()
        ' Only the designer uses this path, so MainHlavneOknoEcoSun stays unset.
        Call Me.InitializeComponent()
    End Sub

#Region "Vlastné funkcie"
#End Region

#Region "Properties"
    Public Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return Me.BarManagerMdi
        End Get
    End Property
#End Region

#Region "public functions"

    ''' <summary>
    ''' Empty override, so the item visibility set by the designer stays as it is.
    ''' </summary>
    Public Overrides Sub NastavVisibility()
    End Sub

#End Region

#Region "PRIVATE FUNCTIONS"

    '  Udalost : sprava kliknuti na jednu z poloziek v menu
    Private Sub BarOknoOrganizaciiESC_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles _
                   BarESCCiselnikyStravneSR.ItemClick, _
                   BarESCCiselnikyStravneZahranicie.ItemClick, _
                   BarESCCiselnikyDruhyVozidiel.ItemClick, _
                   BarESCCiselnikyDruhyPHL.ItemClick, _
                   BarESCCiselnikyCenyPHL.ItemClick, _
                   BarESCCiselnikyNahradyVozidiel.ItemClick, _
                   BarEscKnihaJazd.ItemClick, _
                   BarESCCiselnikySposobCestovania.ItemClick, _
                   BarESCCiselnikyTabulkaVzdialenosti.ItemClick, _
                   BarESCCiselnikyUcelSC.ItemClick, _
                   BarESCCiselnikyZoznamMiest.ItemClick, _
                   BarEscPrevadzaMotorovehoVozidla.ItemClick, _
                   BarButtonItemOrganizacieESC.ItemClick, _
                   BarEscNakupPHL.ItemClick, _
                   BarEscOstatneNaklady.ItemClick, _
                   BarEscCestovnePrikazy.ItemClick, _
                   BarEscVodici.ItemClick, _
                   BarEscMotoroveVozidla.ItemClick

        ' The click's event data reaches the main window unchanged.
        Me.MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

#End Region

End Class
