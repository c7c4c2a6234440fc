' Shows pay analyses in a master grid, their results in one of three result grids, and the
' employment relations behind the selected result. The form creates one unit of work in its
' constructor, loads the analyses through it on Load and disposes it on closing. The child grids
' read the "PracovnePomery" and "Vysledky" members of the focused analysis. The analysis type
' decides which result group is visible. Moving the focus in a result grid filters the shared
' employment relation grid by salary category or by quartile.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class GridAnalyzaOdmenovania

    ''' <summary>
    ''' Unit of work behind the analysis collection and every child panel; it lives as long as the
    ''' form and is disposed in FormClosing.
    ''' </summary>
    Dim uow As UnitOfWorkEcosunPam

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Created before InitializeComponent, so it already exists when the Load handler builds
        ' the collection on it.
        uow = New UnitOfWorkEcosunPam(Me.AplikaciaData)
        InitializeComponent()
    End Sub

    Private Sub GridHodnotenieZamestnancov_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim lCollection As New XPCollectionSun(uow, GetType(Data.tPamAnalyza))

        ' The parent panel must be initialized before the child panels, because each child is
        ' given this panel as its parent.
        UPanelGridAnalyzaOdmenovania1.InitAsParent(lCollection, GetType(EditAnalyzaOdmenovania), AplikaciaWin, False, False, Nothing)
        UPanelGridAnalyzaPracPomer1.InitAsChildPanel(UPanelGridAnalyzaOdmenovania1, "PracovnePomery", Nothing, Me.AplikaciaWin, False, False)
        ' All three result panels bind the same "Vysledky" member; only their layout groups
        ' differ, and AktivujGridVysledku shows one of them.
        UPanelGridVysledokRozdiel.InitAsChildPanel(UPanelGridAnalyzaOdmenovania1, "Vysledky", Nothing, Me.AplikaciaWin, False, False)
        UPanelGridVysledokKvartil.InitAsChildPanel(UPanelGridAnalyzaOdmenovania1, "Vysledky", Nothing, Me.AplikaciaWin, False, False)
        UPanelGridVysledokMedian.InitAsChildPanel(UPanelGridAnalyzaOdmenovania1, "Vysledky", Nothing, Me.AplikaciaWin, False, False)
        Me.ActiveControl = UPanelGridAnalyzaOdmenovania1

        ' Syncs the visible result group with the analysis focused at startup; it does nothing if
        ' the collection is empty.
        AktivujGridVysledku(UPanelGridAnalyzaOdmenovania1.FocusedObject)

        ' Only the Rozdiel grid's filter is applied at load, whatever the focused analysis type
        ' is.
        FiltrujPracovnePomeryPodlaKategorie()
    End Sub

    Private Sub GridSpracovanieMzdy_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Objects loaded through this unit of work should not be used after the form closes.
        uow.Dispose()
    End Sub

    Public Sub ObnovNacitanieDatGridu()
        ' Refreshes only the master analysis grid; the child grids and the employment relation
        ' filter are not touched here.
        UPanelGridAnalyzaOdmenovania1.GridView.RefreshData()
    End Sub

    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        ' The requested permission name is ignored; every check asks for "PristupAgendaPAM".
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the panel's AnalyzaFocusedRowChanged event. With no focused
    ''' analysis, the previously shown result group stays visible.
    ''' </summary>
    Private Sub UPanelGridAnalyzaOdmenovania1_DockChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridAnalyzaOdmenovania1.AnalyzaFocusedRowChanged
        If e Is Nothing Then Exit Sub
        If UPanelGridAnalyzaOdmenovania1.FocusedObject IsNot Nothing Then
            AktivujGridVysledku(UPanelGridAnalyzaOdmenovania1.FocusedObject)
        End If
    End Sub


    Private Sub UPanelGridVysledokRozdiel_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVysledokRozdiel.FocusedRowChanged
        FiltrujPracovnePomeryPodlaKategorie()
    End Sub

    Private Sub UPanelGridVysledokRozdiel_RefreshDataFromParent() Handles UPanelGridVysledokRozdiel.RefreshDataFromParent
        FiltrujPracovnePomeryPodlaKategorie()
    End Sub

    Private Sub FiltrujPracovnePomeryPodlaKategorie()
        ' A data source that is not an XPCollectionSun, for example before the child panel is
        ' bound, leaves the grid unfiltered and unchanged.
        Dim lCollection As XPCollectionSun = TryCast(UPanelGridAnalyzaPracPomer1.DataSource, XPCollectionSun)
        If lCollection Is Nothing Then Exit Sub


        Dim lAnalyzaVysledok As tPamAnalyzaVysledok = TryCast(UPanelGridVysledokRozdiel.FocusedObject, tPamAnalyzaVysledok)
        ' No focused result or no salary category clears the filter and the category average, so
        ' all employment relations of the analysis show.
        If lAnalyzaVysledok Is Nothing OrElse lAnalyzaVysledok.PlatovaKategoria Is Nothing Then
            lCollection.Criteria = Nothing
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = Nothing
        Else
            ' Builds "PlatovaKategoria = ?" with the category Oid as parameter, keeping only
            ' relations in that category.
            lCollection.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "PlatovaKategoria"), lAnalyzaVysledok.PlatovaKategoria.Oid)
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = lAnalyzaVysledok.PriemerHruba
        End If

        ' RefreshData makes the grid apply the new criteria and redraw with the new category
        ' average.
        UPanelGridAnalyzaPracPomer1.GridView.RefreshData()
    End Sub

    Private Sub UPanelGridVysledokKvartil_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVysledokKvartil.FocusedRowChanged
        FiltrujPracovnePomeryPodlaKvartilu()
    End Sub

    Private Sub UPanelGridVysledokKvartil_RefreshDataFromParent() Handles UPanelGridVysledokKvartil.RefreshDataFromParent
        FiltrujPracovnePomeryPodlaKvartilu()
    End Sub

    ''' <summary>
    ''' Same flow as the category filter but keyed on the quartile; because all three filters write
    ''' to the same grid, the last focused result grid wins.
    ''' </summary>
    Private Sub FiltrujPracovnePomeryPodlaKvartilu()
        Dim lCollection As XPCollectionSun = TryCast(UPanelGridAnalyzaPracPomer1.DataSource, XPCollectionSun)
        If lCollection Is Nothing Then Exit Sub


        Dim lAnalyzaVysledok As tPamAnalyzaVysledok = TryCast(UPanelGridVysledokKvartil.FocusedObject, tPamAnalyzaVysledok)
        ' A quartile of 0 counts as no quartile and clears the filter.
        If lAnalyzaVysledok Is Nothing OrElse lAnalyzaVysledok.Kvartil = 0 Then
            lCollection.Criteria = Nothing
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = Nothing
        Else
            ' For example, Kvartil = 2 gives "Kvartil = ?" with 2, showing only relations in the
            ' second quartile.
            lCollection.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "Kvartil"), lAnalyzaVysledok.Kvartil)
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = lAnalyzaVysledok.PriemerHruba
        End If

        UPanelGridAnalyzaPracPomer1.GridView.RefreshData()
    End Sub

    Private Sub UPanelGridVysledokMedian_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVysledokMedian.FocusedRowChanged
        FiltrujPracovnePomeryPodlaKategorieMedian()
    End Sub

    Private Sub UPanelGridVysledokMedian_RefreshDataFromParent() Handles UPanelGridVysledokMedian.RefreshDataFromParent
        FiltrujPracovnePomeryPodlaKategorieMedian()
    End Sub

    ''' <summary>
    ''' Same logic as FiltrujPracovnePomeryPodlaKategorie, but it reads the focused row of the
    ''' median grid.
    ''' </summary>
    Private Sub FiltrujPracovnePomeryPodlaKategorieMedian()
        Dim lCollection As XPCollectionSun = TryCast(UPanelGridAnalyzaPracPomer1.DataSource, XPCollectionSun)
        If lCollection Is Nothing Then Exit Sub


        Dim lAnalyzaVysledok As tPamAnalyzaVysledok = TryCast(UPanelGridVysledokMedian.FocusedObject, tPamAnalyzaVysledok)
        If lAnalyzaVysledok Is Nothing OrElse lAnalyzaVysledok.PlatovaKategoria Is Nothing Then
            lCollection.Criteria = Nothing
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = Nothing
        Else
            lCollection.Criteria = CriteriaOperator.Parse(String.Format("{0} = ?", "PlatovaKategoria"), lAnalyzaVysledok.PlatovaKategoria.Oid)
            UPanelGridAnalyzaPracPomer1.PriemerHrubaKategorie = lAnalyzaVysledok.PriemerHruba
        End If

        UPanelGridAnalyzaPracPomer1.GridView.RefreshData()
    End Sub

    ''' <summary>
    ''' Hides all three result groups, then shows the one that matches the analysis type; an unknown
    ''' type falls back to the differences group.
    ''' </summary>
    Private Sub AktivujGridVysledku(ByVal lZaznam As tPamAnalyza)
        If lZaznam Is Nothing Then Exit Sub
        lcgRozdiely.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lcgMedian.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Select Case lZaznam.TypAnalyzy
            Case enumTypAnalyzy.Rozdiely_odmenovania
                Me.ActiveControl = UPanelGridVysledokRozdiel
                lcgRozdiely.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case enumTypAnalyzy.Kvartilove_pasmo
                Me.ActiveControl = UPanelGridVysledokKvartil
                lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case enumTypAnalyzy.Median_urovne
                Me.ActiveControl = UPanelGridVysledokMedian
                lcgMedian.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case Else
                Me.ActiveControl = UPanelGridVysledokRozdiel
                lcgRozdiely.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select

        ' Focus always ends on the master grid, so the result grid is active only briefly while
        ' its group becomes visible.
        Me.ActiveControl = UPanelGridAnalyzaOdmenovania1
    End Sub
End Class
End Namespace
