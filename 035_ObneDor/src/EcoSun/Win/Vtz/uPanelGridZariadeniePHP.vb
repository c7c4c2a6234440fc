' Grid panel for PHP devices, built on the general device grid, that adds PHP print reports,
' toolbar actions and a bulk placement repair. The constructor and PoInit register reports, and
' the tab visibility override always uses one fixed module key. The import/export and bulk
' revision buttons pass the focused grid row to separate windows. The placement button gives every
' PHP device with no object placement its organization's "Budova" placement, creating that
' placement and its default lookup records when missing, then pushes it down to the device's
' unplaced items and their spaces.
Imports DevExpress.Data.Extensions
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.CheckboxComboBoxEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadeniePHP
    Inherits uPanelGridZariadenieVTZ
    Public Sub New()
        MyBase.new()
        Me.InitializeComponent()
        ' In the designer the control stops here, so no reports or bar items are registered.
        If Systemove.IsDesignMode Then Return

        PrintReports.Add("Evid._karta_PHP", New ObjektTlace("rptEvKartaPHP", True, False))
        Me.PridajPolozkyNaHlavnyBar(Me.BarActions, 9)
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Runs after the base PoInit, adding to the same report list the constructor already
        ' filled; label reports get True for the second flag, unlike the record card and the bulk
        ' report.
        PrintReports.Add("Revízna_správa_PHP_-_hromadná", New ObjektTlace("rptHromadnaReviznaSpravaPHP", True, False))
        PrintReports.Add("Štítky_Zariadení_PHP_38_x_25", New ObjektTlace("rptStitokPHPZariadenia", True, True))
        PrintReports.Add("Štítky_Zariadení_PHP_51_x_30", New ObjektTlace("rptStitokPHPZariadenia51x30", True, True))
        PrintReports.Add("Štítky_Zariadení_PHP_100_x_39", New ObjektTlace("rptStitokPHPZariadenia100x39", True, True))
        PrintReports.Add("Štítky_Zariadení_PHP_100_x_50", New ObjektTlace("rptStitokPHPZariadenia100x50", True, True))
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The koho argument is ignored; the base always receives this fixed key.
        MyBase.NastavViditelnostZalozky("VtzModulyPHP")
    End Sub

    Private Sub BarButtonItemImportExportSafirs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportExportTerminal.ItemClick
        Dim o = CType(GridView.GetRow(GridView.FocusedRowHandle), tVtzZariadeniePHP)
        ' The focused row is passed unchecked; this window is modal, while the bulk report window
        ' below is opened non-modally with Show.
        Dim oImportExport = New OknoImportExportSafirs(Uow, oAplikaciaWin, o, Me)
        oImportExport.ShowDialog()
    End Sub

    Private Sub BarButtonItemHromadnaRS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHromadnaRS.ItemClick
        Dim o = CType(GridView.GetRow(GridView.FocusedRowHandle), tVtzZariadeniePHP)
        Dim oficha = New HromadnaReviznaSpravaPHP(Uow, oAplikaciaWin, o, Me)
        oficha.Show()
    End Sub

    Private Sub BarButtonItemHZmenaUmiest_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHZmenaUmiest.ItemClick
        Dim uowZmena = CType(Me.Uow, UnitOfWorkEcoSun)
        Dim umiestneniePriestorHasici As tUmiestneniePriestor = Nothing
        ' Loads every PHP device whose object placement is null, with an empty sort list, so order
        ' is unspecified.
        Dim hasici As XPCollectionSun(Of tVtzZariadeniePHP) = New XPCollectionSun(Of tVtzZariadeniePHP)(uowZmena,
                                                                    CriteriaOperator.Parse("UmiestnenieObjekt IS NULL"), New DevExpress.Xpo.SortProperty() {})

        For Each item As tVtzZariadeniePHP In hasici
            ' The placement is committed when created, so later devices of the same organization
            ' find and share it instead of creating another.
            item.UmiestnenieObjekt = NajdiUmiestnenieObjektuPodlaNazvu(uowZmena, item.Organizacia, "Budova")
            ' Each device, item and space commits on its own; a failure partway through leaves
            ' earlier changes saved.
            item.SaveAndCommit()

            For Each polozka As tVtzPolozkaZariadenia In item.Polozky
                ' Items that already have a placement, and their spaces, are left untouched.
                If polozka.UmiestnenieObjekt Is Nothing Then
                    polozka.UmiestnenieObjekt = item.UmiestnenieObjekt
                    If polozka.UmiestneniePriestor IsNot Nothing Then
                        umiestneniePriestorHasici = polozka.UmiestneniePriestor
                        ' A space shared by several items is filled and committed only once,
                        ' because later checks see it already set.
                        If umiestneniePriestorHasici.UmiestnenieObjekt Is Nothing Then
                            umiestneniePriestorHasici.UmiestnenieObjekt = item.UmiestnenieObjekt
                            umiestneniePriestorHasici.SaveAndCommit()
                        End If
                    End If
                    polozka.SaveAndCommit()
                End If
            Next
        Next

    End Sub

    Private Function NajdiUmiestnenieObjektuPodlaNazvu(ByVal uowUmiest As UnitOfWorkEcoSun, org As tOrganizacia, ByVal umiestnenie As String) As tUmiestnenie
        Dim umiestnenieObjektu As tUmiestnenie
        Dim druhobjektu As tDruhObjektu
        Dim vplyvProstredia As tVplyvProstredia

        ' The match is on organization and exact description.
        umiestnenieObjektu = uowUmiest.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia=? AND Popis=?", org, umiestnenie))

        If umiestnenieObjektu Is Nothing Then
            umiestnenieObjektu = New tUmiestnenie(uowUmiest)
            umiestnenieObjektu.Popis = umiestnenie
            umiestnenieObjektu.DruhVtz = EnumDruhVTZ.PHP
            umiestnenieObjektu.Organizacia = org

            ' Without a postal address the new placement's address fields stay unset.
            If org.PostovaAdresa IsNot Nothing Then
                umiestnenieObjektu.Ulica = org.PostovaAdresa.Ulica
                umiestnenieObjektu.Mesto = org.PostovaAdresa.Mesto
                umiestnenieObjektu.PSC = org.PostovaAdresa.PSC
                umiestnenieObjektu.Stat = org.PostovaAdresa.Stat
            End If

            ' Default object kind and environment records are looked up by code and created with
            ' fixed values only if absent, so one record is reused by all placements.
            druhobjektu = uowUmiest.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", "A"))
            If druhobjektu Is Nothing Then
                druhobjektu = New tDruhObjektu(uowUmiest)
                druhobjektu.KodObjektu = "A"
                druhobjektu.Nazov = "Murovaná obytná a kancelárska budova"
                druhobjektu.Interval = 60
                druhobjektu.SaveAndCommit()
            End If

            umiestnenieObjektu.DruhObjektu = druhobjektu

            vplyvProstredia = uowUmiest.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", "AA5"))
            If vplyvProstredia Is Nothing Then
                vplyvProstredia = New tVplyvProstredia(uowUmiest)
                vplyvProstredia.Kod = "AA5"
                vplyvProstredia.Nazov = "normálne"
                vplyvProstredia.Interval = 60
                vplyvProstredia.SaveAndCommit()
            End If

            umiestnenieObjektu.VplyvProstredia = vplyvProstredia
            umiestnenieObjektu.ZdravotnickeZariadenie = False
            umiestnenieObjektu.SaveAndCommit()

        End If

        ' An existing placement is returned unmodified; only a newly created one receives the
        ' defaults above.
        Return umiestnenieObjektu

    End Function
End Class
End Namespace
