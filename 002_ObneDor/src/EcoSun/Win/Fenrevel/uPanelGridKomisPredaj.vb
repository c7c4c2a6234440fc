' Builds a grid panel that lists commission sale rows for a warehouse, filtered by supplier,
' period and an internal-movements switch. Init creates the unit of work and the toolbar helpers,
' applies any preselected suppliers and loads the first data set. After that, the helper events
' and the date editors each call NastavDatovyZdroj, which rebuilds the whole collection from a
' tKartaKomisPrehladHeader. The _loaded flag keeps those calls idle until the Load handler has
' finished. The export button writes one XLS file per supplier, each filtered on that supplier's
' key.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridKomisPredaj
#Region "Premenne"
    ''' <summary>
    ''' Replaced by a new collection on every refresh, not updated in place.
    ''' </summary>
    Private KomisDataSource As XPCollectionSun
    Private _appWin As AplikaciaWin
    Private WithEvents _vyberDodavatelaHelper As VyberDodavatelovKomisPredajHelper
    Private WithEvents _vyberTypuObdobiaHelper As VyberTypuObdobiaHelper
    Private _zahrnutInternePohyby As Boolean
    Private _vybranySklad As Guid
    Private _vybranyTypObdobia As uPanelVyberObdobia.eSposobVyberuObdobia
    ''' <summary>
    ''' Read only when the period type is Vybrane, and then converted with CInt, so it must hold
    ''' numeric text.
    ''' </summary>
    Private _vybraneObdobie As String
    ''' <summary>
    ''' Gates NastavDatovyZdroj; while False, editor change events do not rebuild the data.
    ''' </summary>
    Private _loaded As Boolean
    Private WithEvents _zahrnutInternePohybyHelper As ZahrnutInternePohybyHelper
#End Region

    Public Sub New()
        ' Volanie navrhara vzhadu.
        InitializeComponent()

        ' Doplte akkovek inicializan kd po volan InitializeComponent().
    End Sub

    Public Overloads Sub Init(ByVal lAppWin As AplikaciaWinEcoSun, ByVal lVybraniDodavatelia() As Object, ByVal lVybranySklad As Guid)

        ' The panel gets its own unit of work, which is used for the overview header and for the
        ' supplier queries.
        MyBase.Uow = New UnitOfWorkEcoSun(lAppWin.AplikaciaDataEcoSun)
        _appWin = lAppWin

        _vyberDodavatelaHelper = New VyberDodavatelovKomisPredajHelper(Me, BarEditItemDodavatel)
        ' Runs before the period and internal-movement helpers exist and before _loaded is set, so
        ' checking items here does not reload the data.
        SetDodavateliaList(lVybraniDodavatelia)

        _vybranySklad = lVybranySklad

        _vyberTypuObdobiaHelper = New VyberTypuObdobiaHelper(Me, BarEditItemObdobie)
        _vybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky

        _zahrnutInternePohybyHelper = New ZahrnutInternePohybyHelper(Me, BarEditItemInternePohyby)

        DC_Postfix = "KomisPredaj"
        ' Passing True forces the first load even though _loaded is still False at this point.
        NastavDatovyZdroj(True)
    End Sub


    Private Sub uPanelGridKomisPredaj_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not (Systemove.IsDesignMode) Then
            If Not _loaded Then
                _loaded = False

                VypniVsetko()
                PridajPolozkuNaHlavnyBar(BarButtonItemExportXLS, 1)

                ' Setting the dates raises EditValueChanged, but _loaded is still False here, so
                ' no reload happens. For example, today's date gives an interval from yesterday to
                ' today.
                If BarEditItemDatumDo.EditValue Is Nothing Then
                    BarEditItemDatumDo.EditValue = Date.Today
                End If

                If BarEditItemDatumOd.EditValue Is Nothing Then
                    BarEditItemDatumOd.EditValue = Date.Today.AddDays(-1)
                End If

                ' Only from this point do period, date, supplier and flag changes rebuild the data
                ' source.
                _loaded = True
            End If
        End If
    End Sub


#Region "Functions for grid"

#Region "Vyber Panel Events"
    Private Sub BarButtonItemExportXLS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportXLS.ItemClick
        Dim result As Boolean = True
        ' If nothing is checked, every supplier in the list is exported; otherwise only the
        ' checked ones are.
        Dim dajCheckedItemHodnoty As Boolean = Not IsNothing(RepositoryItemCheckedComboBoxEditDodavatel.GetCheckedItems())

        'Ak sú zaškrtnutí dodávatelia
        For Each checkedListItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In RepositoryItemCheckedComboBoxEditDodavatel.Items
            If dajCheckedItemHodnoty = True Then
                If checkedListItem.CheckState = CheckState.Checked Then
                    ' The plain And calls ExportToXLS for every supplier even after an earlier
                    ' export fails, and result ends up False if any one fails. Each file is
                    ' filtered to rows whose organization column equals the item's Tag key.
                    result = result And ExportToXLS(Me, checkedListItem.Value, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", _vyberDodavatelaHelper.OrganizaciaColumnName), checkedListItem.Tag))
                End If
            Else
                result = result And ExportToXLS(Me, checkedListItem.Value, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", _vyberDodavatelaHelper.OrganizaciaColumnName), checkedListItem.Tag))
            End If
        Next

        ' The success prompt also needs the grid to have rows. An empty grid shows the warning
        ' even if every export call returned True.
        If GridView.DataRowCount > 0 AndAlso result Then
            If Info.Yn("Export prebehol úspešne. Prajete si otvoriť umiestnenie exportu?") Then
                Process.Start(oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy)
            End If

        Else
            Info.Vystraha("Export neprebehol úspešne")
        End If
    End Sub


    Private Sub BarEditItemObdobie_SelectionChanged(ByVal lVybranyTypObdobia As uPanelVyberObdobia.eSposobVyberuObdobia, ByVal lVybraneObdobie As String) Handles _vyberTypuObdobiaHelper.SelectionChanged
        _vybranyTypObdobia = lVybranyTypObdobia
        _vybraneObdobie = lVybraneObdobie
        ' The date-range bar is shown only for the Interval mode, the one mode that reads the two
        ' date editors.
        BarDateIntervalFilter.Visible = (lVybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Interval)
        NastavDatovyZdroj()
    End Sub

    Private Sub BarEditItemDatumOd_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemDatumOd.EditValueChanged
        NastavDatovyZdroj()
    End Sub

    Private Sub BarEditItemDatumDo_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemDatumDo.EditValueChanged
        NastavDatovyZdroj()
    End Sub

    Private Sub DodavateliaChanged() Handles _vyberDodavatelaHelper.DodavateliaChanged
        NastavDatovyZdroj()
    End Sub

#End Region
    ''' <summary>
    ''' The period type chooses which NastavRiadkyPrehladu overload fills the rows. Each overload
    ''' also receives the supplier list, the internal-movement flag and the warehouse.
    ''' </summary>
    Private Sub NastavDatovyZdroj(Optional ByVal lInitializing As Boolean = False)

        If lInitializing OrElse _loaded Then
            KomisDataSource = New XPCollectionSun(Uow, GetType(tKartaKomisPrehladPolozka), False)

            Dim lKomisPrehrehl As New tKartaKomisPrehladHeader(Uow)

            Select Case _vybranyTypObdobia
                Case uPanelVyberObdobia.eSposobVyberuObdobia.Aktualne
                    ' Uses the application's current period text, converted to an integer.
                    lKomisPrehrehl.NastavRiadkyPrehladu(GetCheckedDodavatelia, _zahrnutInternePohyby, _vybranySklad, CInt(Uow.AplikaciaData.ROT.ObdobieStr))
                Case uPanelVyberObdobia.eSposobVyberuObdobia.Vybrane
                    lKomisPrehrehl.NastavRiadkyPrehladu(GetCheckedDodavatelia, _zahrnutInternePohyby, _vybranySklad, CInt(_vybraneObdobie))
                Case uPanelVyberObdobia.eSposobVyberuObdobia.Interval
                    ' CDate converts the editor values, which the Load handler defaults to
                    ' yesterday and today.
                    lKomisPrehrehl.NastavRiadkyPrehladu(GetCheckedDodavatelia, _zahrnutInternePohyby, _vybranySklad, CDate(BarEditItemDatumOd.EditValue), CDate(BarEditItemDatumDo.EditValue))
                Case uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky
                    lKomisPrehrehl.NastavRiadkyPrehladu(GetCheckedDodavatelia, _zahrnutInternePohyby, _vybranySklad)
            End Select

            KomisDataSource.AddRange(lKomisPrehrehl.Polozky)

            ' The first call binds the collection through InitAsParent. Later calls only swap the
            ' grid's data source and refresh the layout.
            If Not PanelLoaded Then
                InitAsParent(KomisDataSource, Nothing, _appWin, False, False, Nothing)
            Else
                GridControl.DataSource = KomisDataSource
                GridControl.MainView.LayoutChanged()
            End If
        End If
    End Sub


#End Region


#Region "ZahrnutieInternychPohybov"

    Private Sub BarEditItemInternePohyby_CheckedChanged(ByVal lZahrnutInternePohyby As Boolean) Handles _zahrnutInternePohybyHelper.ZahrnutInternePohybyChanged
        _zahrnutInternePohyby = lZahrnutInternePohyby
        NastavDatovyZdroj()
    End Sub

#End Region

#Region "InitezaciaDodavatelia"


#Region "Okno Dodavatelia"

    ''' <summary>
    ''' Checks each list item whose Tag equals one of the given keys. Keys with no matching item are
    ''' ignored, and each element must be a Guid or the loop cast fails.
    ''' </summary>
    Private Sub SetDodavateliaList(ByVal lVybraneKluce As Object())
        If lVybraneKluce IsNot Nothing Then
            For Each oneKluc As Guid In lVybraneKluce
                'Nastavenie vybranych dodavatelov
                Dim checkItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem = RepositoryItemCheckedComboBoxEditDodavatel.Items.Where(Function(i As DevExpress.XtraEditors.Controls.CheckedListBoxItem) CType(i.Tag, Guid) = oneKluc).Select(Function(i) i).FirstOrDefault()
                If checkItem IsNot Nothing Then
                    checkItem.CheckState = CheckState.Checked
                End If
            Next
            ' Copies the checked items into the bar editor so the selection is visible.
            BarEditItemDodavatel.EditValue = RepositoryItemCheckedComboBoxEditDodavatel.GetCheckedItems()
        End If
    End Sub

    ''' <summary>
    ''' Returns the Tag keys of the checked items in list order; the list is empty when nothing is
    ''' checked.
    ''' </summary>
    Private Function DajZoznamDodavatelov() As List(Of Guid)
        Dim oDodavateliaZoZoznamu = New List(Of Guid)

        For Each checkItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In RepositoryItemCheckedComboBoxEditDodavatel.Items
            'Ak je vybratý daný dodávateľ
            If checkItem.CheckState = CheckState.Checked Then
                oDodavateliaZoZoznamu.Add(CType(checkItem.Tag, Guid))
            End If
        Next

        Return oDodavateliaZoZoznamu
    End Function


    ''' <summary>
    ''' An empty selection means all suppliers: the else branch returns every organization that is
    ''' the main supplier of some commission card's catalog.
    ''' </summary>
    Private Function GetCheckedDodavatelia() As List(Of tOrganizacia)
        Dim vybraneKluce As New List(Of Guid)
        Dim oDodavateliaZoZoznamu = New List(Of tOrganizacia)

        vybraneKluce = DajZoznamDodavatelov()


        If vybraneKluce.Count > 0 Then
            ' Keeps only cards whose catalog has a main supplier, limits them to the checked
            ' organizations, and reduces the result to distinct organizations.
            oDodavateliaZoZoznamu = (From kk As tKartaKomis In New XPQuery(Of tKartaKomis)(Uow) _
                                     Where kk.Katalog.HlavnyDodavatel IsNot Nothing AndAlso _
                                           vybraneKluce.Contains(kk.Katalog.HlavnyDodavatel.Organizacia.Oid) _
                                     Order By kk.Katalog.HlavnyDodavatel.Organizacia.Nazov _
                                     Select kk.Katalog.HlavnyDodavatel.Organizacia).Distinct.ToList()
        Else
            oDodavateliaZoZoznamu = (From kk As tKartaKomis In New XPQuery(Of tKartaKomis)(Uow) _
                                     Where kk.Katalog.HlavnyDodavatel IsNot Nothing _
                                     Order By kk.Katalog.HlavnyDodavatel.Organizacia.Nazov _
                                     Select kk.Katalog.HlavnyDodavatel.Organizacia).Distinct.ToList()
        End If

        Return oDodavateliaZoZoznamu
    End Function
#End Region


#End Region

End Class
End Namespace
