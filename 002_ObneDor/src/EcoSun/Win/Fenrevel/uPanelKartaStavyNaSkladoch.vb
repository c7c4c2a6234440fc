' Shows, for one card, every card record that shares its catalog, with one grid row per record,
' for a period chosen in the filter bar. The constructor creates the unit of work, and the Load
' handler binds the grid once. ObnovKartu and a period change rebind through NastavDatovyZdroj. A
' period change first swaps the unit of work for one tied to the chosen year and finds the card
' again by its catalog Oid. The loaded flag keeps the period and format handlers from rebinding
' before the first Load has finished.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaStavyNaSkladoch
    Inherits uPanelGrid

    ''' <summary>
    ''' This default value holds no card and is replaced in the constructor.
    ''' </summary>
    Private kartaDetail As DetailKarty = New DetailKarty()

    ''' <summary>
    ''' Katalog is read-only and set only in the constructor. On a period change just Karta is
    ''' replaced, so the catalog Oid stays the key that finds the card again in another year's unit
    ''' of work.
    ''' </summary>
    Private Structure DetailKarty
        Public Property Karta As tKarta
        Public ReadOnly Katalog As tKatalog

        Public Sub New(lKarta As tKarta)
            If lKarta IsNot Nothing Then
                Karta = lKarta
                Katalog = lKarta.Katalog
            End If
        End Sub

    End Structure

    Private _dataSource As XPCollectionSun = Nothing
    Private appWin As AplikaciaWin
    Private _dataTable As DataTable = Nothing
    Private loaded As Boolean
    Private _ZoznamSkladov As List(Of ListSklad)
    ''' <summary>
    ''' The list is built on first access with the unit of work current at that moment, and it is
    ''' cached from then on. Later swaps of Uow on a period change do not rebuild it.
    ''' </summary>
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)

        Get
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, eAplikaciaTyp.Fenrevel)
            End If
            Return _ZoznamSkladov
        End Get

    End Property

    Public Sub New(lKarta As tKarta, ByVal lAppWin As AplikaciaWin, ByVal lPozadovanyTabIndex As Integer)
        InitializeComponent()
        appWin = lAppWin
        Uow = New UnitOfWorkEcoSun(appWin.AplikaciaData)
        Uow.ParamObjekt = New ParametreObdobiaPreUow(appWin.AplikaciaData.ROT.Obdobie, 12)
        DC_Postfix = "KSNS"
        TypLayout = "KSNS"
        NechcemEditEnter = True
        BarHlavny.Visible = False
        kartaDetail = New DetailKarty(lKarta)
    End Sub

    Public Sub ObnovKartu(lKarta As tKarta)
        kartaDetail = New DetailKarty(lKarta)
        NastavHodnotyFiltrovPanelu()
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' The loaded check makes the first binding run only once. Setting loaded to True after binding
    ''' lets the period and format handlers rebind from then on.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode = False Then
            If loaded = False Then
                loaded = False
                Me.NastavBarNadpis("Stavy na skladoch")
                NastavHodnotyFiltrovPanelu()
                NastavDatovyZdroj()
                loaded = True
            End If
        End If
    End Sub

    Private Sub uPanelKartaPohybyZaSklady_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        GridControl.Select()
    End Sub

    ''' <summary>
    ''' Each call builds a new collection of tKarta whose Katalog.Oid equals the current card's
    ''' catalog Oid. It reads kartaDetail.Katalog, so a card with a catalog must already be set.
    ''' </summary>
    Private Sub NastavDatovyZdroj()
        If Uow IsNot Nothing Then
        End If
        _dataSource = New XPCollectionSun(Uow, GetType(tKarta), CriteriaOperator.Parse("Katalog.Oid = ?", kartaDetail.Katalog.Oid))
        Me.InitAsParent(_dataSource, Nothing, appWin, True, True, Nothing)
        ' After rebinding, no row is focused or selected. GetSelectedRows returns an array, so
        ' unselecting inside the loop does not disturb the loop.
        GridView.FocusedRowHandle = -1
        For Each rowHandle As Integer In GridView.GetSelectedRows()
            GridView.UnselectRow(rowHandle)
        Next
    End Sub

    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView.RowStyle
    End Sub

    Private Sub Grid_CustomSummary(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate
        ' For custom total summaries, each processed row overwrites TotalValue with its Zostatok.
        ' The result is the value of the last row visited, not an accumulated sum.
        If e.IsTotalSummary AndAlso e.Row IsNot Nothing Then
            Dim lPZ As tPohybyZaSklady = DirectCast(e.Row, tPohybyZaSklady)
            e.TotalValue = lPZ.Zostatok
        End If
    End Sub

    ''' <summary>
    ''' Only arguments that differ from their defaults change the column, and a column name that is
    ''' not found is ignored.
    ''' </summary>
    Private Sub nastavStlpce(ByVal lNazov As String, Optional ByVal lDisplayFormat As FormatType = FormatType.None, Optional ByVal lFormatString As String = "", Optional ByVal lGroupFormat As FormatType = FormatType.None)
        Dim lStlp As GridColumn = GridView.Columns(lNazov)
        If lStlp IsNot Nothing Then
            If lDisplayFormat <> FormatType.None Then lStlp.DisplayFormat.FormatType = lDisplayFormat
            If lGroupFormat <> FormatType.None Then lStlp.GroupFormat.FormatType = lGroupFormat
            If String.IsNullOrEmpty(lFormatString) = False Then lStlp.DisplayFormat.FormatString = lFormatString
        End If
    End Sub

    Public Overrides Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)
        'Pri zmene obdobia sa mení aj formát množstva
        If loaded Then NastavDatovyZdroj()
        If GridView.Columns("Stav") IsNot Nothing Then
            GridView.Columns("Stav").DisplayFormat.FormatString = lFormatMnozstva
            GridView.Columns("Stav").GroupFormat.FormatString = lFormatMnozstva
        End If
        ' A GroupIndex of -1 removes any grouping by warehouse number.
        If GridView.Columns("Sklad.Cislo") IsNot Nothing Then GridView.Columns("Sklad.Cislo").GroupIndex = -1
    End Sub

    Private Sub NastavGroupSummary(ByVal lFormatMnozstva As String)
        ' Group footers appear only for expanded groups. Clearing first leaves the single Stav sum
        ' as the only group summary.
        GridView.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        GridView.GroupSummary.Clear()
        Dim summaryItemStien As New DevExpress.XtraGrid.GridGroupSummaryItem
        summaryItemStien.FieldName = "Stav"
        summaryItemStien.SummaryType = DevExpress.Data.SummaryItemType.Sum
        summaryItemStien.DisplayFormat = lFormatMnozstva
        summaryItemStien.ShowInGroupColumnFooter = GridView.Columns("Stav")
        GridView.GroupSummary.Add(summaryItemStien)
    End Sub

    ''' <summary>
    ''' This expects the Stav column to exist. It replaces any earlier summaries of that column with
    ''' one sum in the footer.
    ''' </summary>
    Private Sub NastavTotalSummary(ByVal lFormatMnozstva As String)
        GridView.OptionsView.ShowFooter = True
        Dim lStlp As New DevExpress.XtraGrid.GridColumnSummaryItem
        lStlp.FieldName = "Stav"
        lStlp.SummaryType = DevExpress.Data.SummaryItemType.Sum
        lStlp.DisplayFormat = lFormatMnozstva
        GridView.Columns("Stav").Summary.Clear()
        GridView.Columns("Stav").Summary.Add(lStlp)
    End Sub

    Private Sub BarEditItemObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemObdobie.EditValueChanged
        If loaded Then
            ' The value is first tried as a key of the main years. A key that is found and is not
            ' a calendar year builds the unit of work from the string. In every other case the
            ' value goes through CInt, which throws if the text is not numeric.
            Dim vychodziRok As String = BarEditItemObdobie.EditValue
            Dim lAppRok As AppRok = Nothing
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(vychodziRok, lAppRok) AndAlso Not lAppRok.JeKalendarny Then
                Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, vychodziRok, eAplikaciaTyp.Fenrevel, "1")
            Else
                Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BarEditItemObdobie.EditValue), eAplikaciaTyp.Fenrevel, "1")
            End If
            ' The card is looked up again in the new unit of work through the unchanged catalog
            ' Oid before the grid is rebound.
            kartaDetail.Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ?", kartaDetail.Katalog.Oid))
            NastavDatovyZdroj()
        End If
    End Sub

    Public Sub ZvyraznitMinusStav()
        Dim lCondition As String = String.Format(String.Format("[{0}]<0", "Stav"))
        Dim lStyleCondition As DevExpress.XtraGrid.StyleFormatCondition = Nothing
        Dim lColumnStav As GridColumn = GridView.Columns("Stav")
        ' An existing condition with the same expression on Stav only gets its colour refreshed.
        ' Repeated calls therefore never add a second condition.
        lStyleCondition = UzJeConditionExpresion(lCondition, lColumnStav)
        If lStyleCondition IsNot Nothing Then
            lStyleCondition.Appearance.ForeColor = ColorZapornyStav(Me)
        Else
            lStyleCondition = New DevExpress.XtraGrid.StyleFormatCondition()
            ' Only the Stav cell is coloured when the value is negative, not the whole row.
            lStyleCondition.ApplyToRow = False
            lStyleCondition.Appearance.ForeColor = ColorZapornyStav(Me)
            lStyleCondition.Appearance.Options.UseForeColor = True
            lStyleCondition.Column = lColumnStav
            lStyleCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            lStyleCondition.Expression = lCondition
            GridView.FormatConditions.Add(lStyleCondition)
        End If
    End Sub


    Private Sub uPanelKartaPohybyZaSklady_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If _dataTable IsNot Nothing Then _dataTable.Dispose()
        If _dataSource IsNot Nothing Then _dataSource.Dispose()
        If Uow IsNot Nothing Then Uow.Dispose()
        appWin = Nothing
    End Sub

    ''' <summary>
    ''' NastavRoky fills the period editor with the main years and preselects the current year.
    ''' Filling it can raise EditValueChanged, which the loaded check ignores during the first Load.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()
        NastavRoky(_dataTable, BarEditItemObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData)
        BarFilter.Visible = True
        BarEditItemSklad.Visibility = BarItemVisibility.Never
        BarEditItemObdobie.Visibility = BarItemVisibility.Always
    End Sub

End Class
End Namespace
