' Builds a master-detail window over tPamPracovnyPomer records for the current year and period
' held in AplikaciaData.ROT. On load, a server-mode source feeds the master panel, and three child
' panels bind to it so they follow the focused master row. One unit of work lives as long as the
' form and is shared by the master source and by UPanelDisplayMzdy1. ObnovDisplayPanel reloads
' that display panel, then shows any log entries collected on the main MDI form in a dialog.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam

Public Class GridSpracovanieMiezdAktMes
    Inherits bXtraForm

    ''' <summary>
    ''' Also passed to UPanelDisplayMzdy1.Nacitaj, so it must stay open until FormClosing disposes
    ''' it.
    ''' </summary>
    Dim uow As New UnitOfWorkEcosunPam(AplikaciaData)
    
    Public FilterAktMesiac As CriteriaOperator
    

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
    End Sub

    Private Sub GridSpracovanieMiezdAktMes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim VstupnyPanelDataSource = New XPServerCollectionSourceSun(uow, GetType(tPamPracovnyPomer))

        Me.Text = String.Format("Spracovanie miezd {0} / {1}", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie)

        VstupnyPanelDataSource.DisplayablePropertiesSun = "Cislo;Zamestnanec.Titul;Zamestnanec.Meno;Zamestnanec.Priezvisko;Zamestnanec.TitulZa;Zaciatok;Koniec"
        UPanelGridPracovnyPomerVypocet1.InitAsParent(VstupnyPanelDataSource, GetType(EditPracovnyPomer2), AplikaciaWin, False, False)
        ' Runs after InitAsParent. It replaces the fixed filter set at that point with one that
        ' PamHsUzivatelFilter combines from it and the unit of work.
        VstupnyPanelDataSource.FixedFilterCriteria = PamHsUzivatelFilter.SpojSCriteriaPracovnehoPomeru(uow, VstupnyPanelDataSource.FixedFilterCriteria)

        UPanelGridOdchylkyPodlaCisla1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "Odchylky", GetType(EditOdchylkyPodlaCisla), AplikaciaWin, False, False)
        ' Limits the deviations child collection to the current year and period, with the year
        ' passed as a string. ObnovDisplayPanel applies the same criteria again.
        CType(UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("Rok= ? And Mesiac=?", AplikaciaData.ROT.AppRok.Rok.ToString, AplikaciaData.ROT.Obdobie)

        UPanelGridNepritomnost1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "Nepritomnost", GetType(EditNepritomnost), AplikaciaWin, False, False)

        UPanelGridMzdovePlozky1.InitAsChildPanel(UPanelGridPracovnyPomerVypocet1, "ZakladneMzdovePolozky", GetType(EditMzdovePolozky), AplikaciaWin, False, False)

        ' The deviations panel hides filter, find and the functions menu, while the other two
        ' child panels hide print instead of functions.
        UPanelGridOdchylkyPodlaCisla1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridOdchylkyPodlaCisla1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridOdchylkyPodlaCisla1.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridNepritomnost1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridNepritomnost1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridNepritomnost1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridMzdovePlozky1.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridMzdovePlozky1.BarButtonItemFind.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridMzdovePlozky1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Turns on LogViewBolZobrazeny on the main form before loading the display panel for the
    ''' focused master row, then refreshes the master grid. If LogCollectionCount is then nonzero,
    ''' it opens a ViewLog dialog limited by LogCriteria. The cast assumes the MDI main form is a
    ''' frmMDIEcoSunMain.
    ''' </summary>
    Public Sub ObnovDisplayPanel()
        Dim lfrmMDIEcoSunMain = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain)
        lfrmMDIEcoSunMain.LogViewBolZobrazeny = True
        Dim lRow As tPamPracovnyPomer
        lRow = CType(UPanelGridPracovnyPomerVypocet1.GridView.GetRow(UPanelGridPracovnyPomerVypocet1.GridView.FocusedRowHandle), tPamPracovnyPomer)

        CType(UPanelGridOdchylkyPodlaCisla1.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Rok", "Mesiac"), AplikaciaData.ROT.AppRok.Rok.ToString, AplikaciaData.ROT.Obdobie)


        UPanelDisplayMzdy1.Nacitaj(uow, CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, lRow)

        UPanelGridPracovnyPomerVypocet1.GridView.RefreshData()

        If lfrmMDIEcoSunMain.LogCollectionCount <> 0 Then
            Dim Vypis As New ViewLog(AplikaciaWin)
            Vypis.MyCriteriaCllection = lfrmMDIEcoSunMain.LogCriteria
            ' Modal, so Dispose runs only after the user closes the log.
            Vypis.ShowDialog()
            Vypis.Dispose()
        End If
    End Sub

    Private Sub GridSpracovanieMiezdAktMes_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the shared unit of work, after which neither the panels' sources nor
        ' UPanelDisplayMzdy1 may use it.
        uow.Dispose()
    End Sub

    Public Sub ObnovNacitanieDatGridu()
        ' Re-reads only the master grid rows and does not reload the display panel.
        UPanelGridPracovnyPomerVypocet1.GridView.RefreshData()

    End Sub

    ''' <summary>
    ''' Ignores lAkeOpravnenie and always checks "PristupAgendaPAM", so every permission query on
    ''' this form depends on that single right.
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function
End Class
End Namespace
