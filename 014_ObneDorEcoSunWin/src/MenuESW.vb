''' <summary>
''' Defines a DevExpress bar menu for the ESW area that attaches to the main MDI window. The
''' constructor that takes a window stores it as frmMDIEcoSunMain. NastavVisibility and every click
''' handler depend on that stored window, so a menu built with the parameterless designer
''' constructor has no window to call. NastavVisibility hides items based on application-wide flags.
''' Each click goes to the window's ClickSpustForm, except the key button, which goes through
''' MostikyWinEcosun, and the import button, which runs ImportESW directly.
''' </summary>
Public Class MenuESW

    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain

    Sub New(lMainHlavneOkno As Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)

        ' This call is required by the designer.
        InitializeComponent()

        ' The window is read back from the inherited MainHlavneOkno and converted to
        ' frmMDIEcoSunMain, so the window passed in must be of that type.
        MainHlavneOknoEcoSun = MainHlavneOkno
        ' Forces the bar manager to initialise now, after the designer has created its items.
        BarManagerMdi.ForceInitialize()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Exposes this menu's own bar manager so the base class works with these bars.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    Public Overrides Sub NastavVisibility()

        If (MainHlavneOknoEcoSun.AplikaciaData.SpolocneAppData.ESW = True) Then
            If (MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("WebIdentifikacia") = Fw.Data.ePristup.Zakazany) Then
            Else
                Me.BarButtonItemWebIDX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Else
            Me.BarButtonItemWebIDX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' There is no Else branch, so this method never makes BarSubItem4 visible again.
        If (MainHlavneOknoEcoSun.AplikaciaData.SpolocneAppData.ObrarelCentrala = True) Then
            Me.BarSubItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub BarOknoESW_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemESWKluc.ItemClick
        MostikyWinEcosun.Instance.MostikEsw.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 1, Nothing)
    End Sub
    ''' <summary>
    ''' One handler serves seven buttons; only the event arguments passed on tell them apart.
    ''' </summary>
    Private Sub ESW_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemESWLicencieZiadost.ItemClick, BarButtonItemESWLicencieZoznam.ItemClick, BarButtonItemESWDemoDownload.ItemClick, BarButtonItemESWMonitor.ItemClick, BarButtonItemTimeTrakProj.ItemClick, BarESWGeneratorUP.ItemClick, BarButtonItemWebIDX.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarButtonItemESWLicencieOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemESWLicencieOrganizacie.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarButtonItemAktivacieVFP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktivacieVFP.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarESWmoduly_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarESWmoduly.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarButtonItemESWImport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemESWImport.ItemClick
        ' A new ImportESW is created on each click and given the EcoSun application data.
        Dim ImportESWObj As New ImportESW
        ImportESWObj.aiw(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEFakturaDemoReg.ItemClick, btnEFakturaZaujem.ItemClick, btnEFakturaPredcasneReg.ItemClick

        MainHlavneOknoEcoSun.ClickSpustForm(e)

    End Sub

End Class
