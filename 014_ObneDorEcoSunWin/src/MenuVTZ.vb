' Builds the menu for the VTZ part of the EcoSun MDI main window on top of MenuMain. The
' constructor ties the menu to the main window, and the other members depend on that link through
' MainHlavneOknoEcoSun. NastavVisibility shows or hides bars from the global VTZ module flags and
' the user's access rights. Most menu items share one click handler that passes the click on to
' the main window, which opens the form. Separate handlers start the Excel imports and the VTZ
' grid import dialog.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
'''     MenuVTZ odvodene od MenuMain
''' </summary>
Public Class MenuVTZ
    Inherits MenuMain


    ''' <summary>
    ''' Typed reference to the main window, used by every handler and by NastavVisibility; only the
    ''' constructor that takes a window sets it.
    ''' </summary>
    Dim MainHlavneOknoEcoSun As frmMDIEcoSunMain

    ''' <summary>
    ''' Use this constructor at run time: it links the menu to a live main window before any handler
    ''' can run.
    ''' </summary>
    Public Sub New(ByVal lMainHlavneOkno As bMDIMain)
        MyBase.New(lMainHlavneOkno)

        InitializeComponent()
        ' MainHlavneOkno is read after MyBase.New has taken the window. CType throws
        ' InvalidCastException if that window is not a frmMDIEcoSunMain.
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)


        ' Forces the bar manager to build its bars and items now, so NastavVisibility and the
        ' click handlers work on fully set-up items.
        BarManagerMdi.ForceInitialize()
    End Sub

    ''' <summary>
    ''' The designer calls this constructor. It leaves MainHlavneOknoEcoSun as Nothing, so any
    ''' handler or NastavVisibility called on such an instance throws NullReferenceException.
    ''' </summary>
    Public Sub New()

        ' Tento kód vyžaduje Windows Form Designer.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().

    End Sub


    ''' <summary>
    ''' Gives the base class this menu's own bar manager instead of a shared one.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    Private Sub BarButtonItemImportPrac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Each import handler makes a new ImportExcel over the EcoSun application data; only the
        ' TypExcelImportu value passed to ImportXLS differs between them.
        Dim File = New ImportExcel(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)

        File.ImportXLS(TypExcelImportu.XlsImportOsoby)


    End Sub

    Private Sub BarButtonItemImportOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Dim File = New ImportExcel(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        File.ImportXLS(TypExcelImportu.XlsImportOrganizacie)


    End Sub

    Private Sub BarButtonItemImportPouzivatelia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Dim File = New ImportExcel(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)

        File.ImportXLS(TypExcelImportu.XlsImportUzivatelia)


    End Sub

    Private Sub BarButtonItemImportZariadenia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Dim File = New ImportExcel(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)

        File.ImportXLS(TypExcelImportu.XlsImportZariadenia)


    End Sub

    ''' <summary>
    ''' Sets which items are shown from the global settings, for example VtzModulySkolenia alone
    ''' controls five items (definitions, replacement, trained persons, plan, statistics).
    ''' NastavVisibility(flag) is a different overload that turns a flag into a visibility value.
    ''' </summary>
    Public Overrides Sub NastavVisibility()


        Dim [Global] As tNastaveniaEcoSunGlobal
        [Global] = MainHlavneOknoEcoSun.AplikaciaDataEcoSun.Nastavenia.Global
        BarVTZAgendyDraha.Visibility = NastavVisibility([Global].VtzModulyDraha)
        BarVTZAgendyElektricke.Visibility = NastavVisibility([Global].VtzModulyElektrickeZariadenia)
        BarButtonVTZVonkajsieVplyvy.Visibility = NastavVisibility([Global].VtzModulyElektrickeZariadenia)
        BarVTZAgendyPHP.Visibility = NastavVisibility([Global].VtzModulyPHP)
        BarVTZAgendyPlynove.Visibility = NastavVisibility([Global].VtzModulyPlynoveZariadenia)
        BarVTZAgendyTlakove.Visibility = NastavVisibility([Global].VtzModulyTlakoveZariadenia)
        BarVTZAgendyZdvihacie.Visibility = NastavVisibility([Global].VtzModulyZdvihacieZariadenia)
        BarVTZAgendyUzavery.Visibility = NastavVisibility([Global].VtzModulyPoziarneUzavery)
        BarVTZAgendyHydrant.Visibility = NastavVisibility([Global].VtzModulyNastenneHydranty)
        BarVTZAgendyNezaradene.Visibility = NastavVisibility([Global].VtzModulyNezaradeneZariadenia)
        BarVTZAgendyKalibracia.Visibility = NastavVisibility([Global].VtzModulyKalibraciaZariadenia)
        BarVTZAgendyVykazyPrac.Visibility = NastavVisibility([Global].VtzModulyVykazyPrac)
        BarVTZAgendyPrehliadky.Visibility = NastavVisibility([Global].VtzModulyPrehliadky)
        BarVTZAgendyNedostatky.Visibility = NastavVisibility([Global].VtzModulyNedostatky)
        BarVTZAgendyNadrze.Visibility = NastavVisibility([Global].VtzModulyPoziarneNadrze)
        BarVTZAgendyPoruchy.Visibility = NastavVisibility([Global].VtzModulyPoruchy)
        BarButtonVTZCisDefPrehliadky.Visibility = NastavVisibility([Global].VtzModulyPrehliadky)
        BarButtonVTZDruhyNedostatkov.Visibility = NastavVisibility([Global].VtzModulyNedostatky)
        BarButtonVTZDefinicieSkoleni.Visibility = NastavVisibility([Global].VtzModulySkolenia)
        BarButtonVTZNahradzovanieSkoleni.Visibility = NastavVisibility([Global].VtzModulySkolenia)
        BarButtonVTZDefinicieMerani.Visibility = NastavVisibility([Global].VtzModulyMerania)
        BarButtonVTZSablonyRS.Visibility = NastavVisibility([Global].VtzModulyRevizneSpravy)
        BarButtonVTZTextyRS.Visibility = NastavVisibility([Global].VtzModulyRevizneSpravy)
        BarButtonVTZHromadneRS.Visibility = NastavVisibility([Global].VtzModulyRevizneSpravy)
        BarVTZAgendyOsvedceniaOsob.Visibility = NastavVisibility([Global].VtzModulyOsvedcenia)
        BarVTZAgendySkoleneOsoby.Visibility = NastavVisibility([Global].VtzModulySkolenia)
        BarVTZAgendyPlanSkoleni.Visibility = NastavVisibility([Global].VtzModulySkolenia)
        BarVTZAgendyStatistikaSkoleni.Visibility = NastavVisibility([Global].VtzModulySkolenia)

        ' When calibration is on, the unclassified-devices agenda is renamed rather than hidden;
        ' its visibility still comes from VtzModulyNezaradeneZariadenia.
        If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Kalibracia Then
            BarVTZAgendyNezaradene.Caption = "Kalibračné zariadenia"
        End If


        ' The access checks can only hide Organizacie and Prevadzky; nothing here makes them
        ' visible again once hidden.
        If MainHlavneOknoEcoSun.UzivatelPristup("Organizacie", False) = False Then
            BarVTZAgendyOrganizacie.Visibility = BarItemVisibility.Never
        End If
        If MainHlavneOknoEcoSun.UzivatelPristup("Prevadzky", False) = False Then
            Me.BarVTZAgendyPrevadzky.Visibility = BarItemVisibility.Never
        End If

    End Sub


    ''' <summary>
    ''' One handler serves every listed agenda and code-list item; the main window gets the whole
    ''' event args, so it can tell which item was clicked. A new item needs adding to this Handles
    ''' list to open anything.
    ''' </summary>
    Private Sub BarOknoCiselnikdefinicie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarVTZAgendyOrganizacie.ItemClick, BarVTZAgendyDraha.ItemClick, BarVTZAgendyElektricke.ItemClick, BarVTZAgendyPHP.ItemClick, BarVTZAgendyPlynove.ItemClick, BarVTZAgendyTlakove.ItemClick, BarVTZAgendyZdvihacie.ItemClick, BarVTZAgendyNezaradene.ItemClick, BarVTZAgendyPrehliadky.ItemClick, BarVTZAgendySkoleneOsoby.ItemClick, BarVTZAgendyOsvedceniaOsob.ItemClick, BarVTZAgendyUzavery.ItemClick, BarVTZAgendyHydrant.ItemClick, BarVTZAgendyObjekty.ItemClick, BarButtonVTZTextyRS.ItemClick, BarVTZAgendyVykazyPrac.ItemClick, BarVTZAgendyPoruchy.ItemClick, BarButtonVTZCisDefPrehliadky.ItemClick, BarButtonVTZDefinicieSkoleni.ItemClick, BarVTZAgendyPlanSkoleni.ItemClick, BarVTZAgendyStatistikaSkoleni.ItemClick, BarButtonVTZSkupiny.ItemClick, BarButtonVTZDruhyNedostatkov.ItemClick, BarButtonVTZDefinicieMerani.ItemClick, BarButtonVTZNahradzovanieSkoleni.ItemClick, BarVTZAgendyKalibracia.ItemClick, BarButtonVTZVonkajsieVplyvy.ItemClick, BarVTZAgendyOrgObjZarPre.ItemClick, BarButtonVTZDefinicieKontrol.ItemClick, BarButtonVTZHromadneRS.ItemClick, BarVTZAgendyPrevadzky.ItemClick, BarButtonVTZSablonyRS.ItemClick, BarVTZAgendyNedostatky.ItemClick, BarVTZAgendyZariadenia.ItemClick, BarVTZAgendyNadrze.ItemClick

        MainHlavneOknoEcoSun.ClickSpustForm(e)

    End Sub

    Private Sub BarButtonItem5_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonImportVtz.ItemClick

    End Sub

    Private Sub BarButtonItemxls2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemxls2.ItemClick
        ' Opens a modal import grid driven by a VTZ-specific import object, both built on the main
        ' window's AplikaciaWin; the call blocks until the dialog closes.
        Dim lGridImportXLS As New GridImportXLSNovy(Me.MainHlavneOknoEcoSun.AplikaciaWin, New ImportXLSObjectVTZ(Me.MainHlavneOknoEcoSun.AplikaciaWin))
        lGridImportXLS.ShowDialog()
    End Sub
End Class
