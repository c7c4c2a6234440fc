' Shows, for the catalog item of one stock card, a grid of 13 rows (indices 0 to 12) with the
' received price, the stock state and their product as the value. The panel owns a
' UnitOfWorkEcoSun created in the constructor; changing the period replaces it and re-reads the
' card by Oid. NastavDatovyZdroj is the central rebuild: it refreshes the session, checks that
' cards exist for the catalog, and then either sums every card of the catalog or reads one card of
' the selected warehouse. The loaded flag keeps the warehouse handler and SetValuesFormat from
' rebuilding while the filters are first filled.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaPriemCeny
    Inherits ObneDor.Fw.Win.uPanelEmpty

    ''' <summary>
    ''' These are both the DataTable column names and grid column keys; COLUMN_3_NAME also serves as
    ''' the prefix of the member names Stav00 to Stav12 in NastavTabulkuPreSumareVyber, so renaming
    ''' it breaks that lookup.
    ''' </summary>
    Const COLUMN_1_NAME As String = "Mesiac"
    Const COLUMN_2_NAME As String = "PriemCena"
    Const COLUMN_3_NAME As String = "Stav"
    Const COLUMN_4_NAME As String = "Hodnota"

    ''' <summary>
    ''' Pomocná triedo na vytvorenie DataTable pre zobrazenie príjmových cien karty
    ''' </summary>
    ''' <remarks></remarks>
    Private _dataTableHelper As New DataTableHelper

    ''' <summary>
    ''' Last non-Nothing card assigned through Karta, restored when Nothing is assigned.
    ''' </summary>
    Private kartaZaloha As tKarta = Nothing
    Private _dataTable As DataTable = Nothing
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Vráti Tabuľku pre zobrazenie príjmových cien
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property TablePriemCeny() As DataTable
        Get
            ' The helper is reused for the panel's lifetime, so columns are added only on first
            ' access and every call returns the same DataSource.
            If _dataTableHelper.Columns.Count = 0 Then
                _dataTableHelper.AddColumn(COLUMN_1_NAME, eDataType.DT_INT32)
                _dataTableHelper.AddColumn(COLUMN_2_NAME, eDataType.DT_DECIMAL)
                _dataTableHelper.AddColumn(COLUMN_3_NAME, eDataType.DT_DECIMAL)
                _dataTableHelper.AddColumn(COLUMN_4_NAME, eDataType.DT_DECIMAL)
            End If

            Return _dataTableHelper.DataSource
        End Get
    End Property

    Private Property Karta() As tKarta
        Get
            Return _karta
        End Get
        Set(ByVal value As tKarta)

            ' Assigning Nothing, for example when FindObject misses after a period change, keeps
            ' the previous card instead of clearing it.
            If value Is Nothing Then
                _karta = kartaZaloha
            Else
                _karta = value
                kartaZaloha = value
            End If
        End Set
    End Property

    Private _karta As tKarta = Nothing

    Private _ZoznamSkladov As List(Of ListSklad)

    Private ReadOnly Property ZoznamSkladov() As List(Of ListSklad)
        Get
            ' Loaded once with the Uow current at first access; later Uow replacements do not
            ' refresh this cached list.
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, eAplikaciaTyp.EcoSun)
            End If

            Return _ZoznamSkladov
        End Get
    End Property

    Public Sub New(lKarta As tKarta, lAppData As AplikaciaData, lparentform As bXtraForm)
        MyBase.New(lparentform)
        ' Táto metóda je potrebná pri návrhári Windows Forms.
        InitializeComponent()

        ' The designer constructs the control without application data, so the unit of work and
        ' card are set only at run time.
        If Not DesignMode Then
            Uow = New UnitOfWorkEcoSun(lAppData)
            Karta = lKarta
        End If
    End Sub

    Public Sub ObnovKartu(lKarta As tKarta)
        Karta = lKarta

        ' The grid is detached while filters and rows are rebuilt, then bound again to the same
        ' table.
        GridControl1.DataSource = Nothing

        NastavHodnotyFiltrovPanelu()
        NastavDatovyZdroj()

        GridControl1.DataSource = TablePriemCeny
    End Sub

    Private Sub uPanelKartaPriemCeny_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            ' The first assignment of the period lookup in NastavHodnotyFiltrovPanelu can raise
            ' EditValueChanged, but the warehouse handler skips work until loaded is True.
            loaded = False

            GridControl1.DataSource = TablePriemCeny
            NastavHodnotyFiltrovPanelu()
            loaded = True
        End If
    End Sub

    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)

        ' Before load the table is built by the load path, so only the column formats are applied
        ' here.
        If loaded Then
            NastavDatovyZdroj()
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = TablePriemCeny
        End If

        ' The price column takes the purchase-price format; both state and value columns take the
        ' quantity format.
        GridView1.Columns(COLUMN_2_NAME).DisplayFormat.FormatString = lFormatNakupCeny

        GridView1.Columns(COLUMN_3_NAME).DisplayFormat.FormatString = lFormatMnozstva
        GridView1.Columns(COLUMN_4_NAME).DisplayFormat.FormatString = lFormatMnozstva

    End Sub

    Private Sub BComboBoxEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditSklad.EditValueChanged
        If loaded Then
            NastavDatovyZdroj()
        End If
    End Sub

    Private Sub BLookUpEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        Dim name As String = CStr(BLookUpEditObdobie.EditValue)

        Dim ar As AppRok = Nothing

        ' A main year that is not calendar-based is opened by its name; any other value is
        ' converted with CInt and opened as a numeric year.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(name, ar) AndAlso
            Not ar.JeKalendarny Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, name, eAplikaciaTyp.EcoSun, "1")
        Else
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.EcoSun, "1")
        End If

        ' Objects from the old unit of work cannot be used with the new one, so the card is looked
        ' up again by Oid.
        Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", Karta.Oid))

        ' NanplnBComboBoxEditSklad appends items, so the list is cleared first to avoid
        ' duplicates.
        BComboBoxEditSklad.Properties.Items.Clear()
        NanplnBComboBoxEditSklad()
        NastavDatovyZdroj()
    End Sub

    Private Sub NastavDatovyZdroj()

        ' Dropping the identity map makes the following queries read fresh values from the
        ' database instead of cached objects.
        If Uow IsNot Nothing Then Uow.DropIdentityMap()

        Dim qPriemCeny As XPQuery(Of tKatalog) = New XPQuery(Of tKatalog)(Uow)

        ' Holds the tKatalog record itself, or Nothing when no catalog matches the card's catalog
        ' Oid.
        Dim priemCenyOid = (From pc In qPriemCeny
                            Where pc.Oid = Karta.Katalog.Oid).SingleOrDefault

        Dim qZasoby As XPQuery(Of tKarta) = New XPQuery(Of tKarta)(Uow)

        Dim zasobyQuery As IQueryable(Of tKarta) = From zas In qZasoby
                                                   Where zas.Katalog.Oid = Karta.Katalog.Oid

        ' With no card for the catalog the table is emptied and a warning names the selected
        ' warehouse and the period year.
        If (From x In qZasoby
            Where x.Katalog.Oid = Karta.Katalog.Oid).Count = 0 Then
            _dataTableHelper.RemoveAllRows()
            Info.Vystraha(String.Format("Pre sklad '{0}' a obdobie {1} nebola nájdená žiadna skladová karta",
                                        CType(BComboBoxEditSklad.EditValue, ListSklad).Nazov, CInt(BLookUpEditObdobie.EditValue)))
        Else
            ' With no warehouse selected the rows stay as they were and the grid is only rebound.
            If BComboBoxEditSklad.EditValue IsNot Nothing Then
                ' The first entry of the warehouse list selects the summed view over all cards of
                ' the catalog.
                If BComboBoxEditSklad.EditValue.Equals(ZoznamSkladov(0)) Then
                    NastavTabulkuPreSumareKomplet(zasobyQuery, priemCenyOid)
                Else
                    zasobyQuery = From x In zasobyQuery
                                  Where x.Sklad.Oid = CType(BComboBoxEditSklad.EditValue, ListSklad).Oid
                    NastavTabulkuPreSumareVyber(zasobyQuery, priemCenyOid)
                End If
            End If

            GridControl1.DataSource = Nothing
            GridControl1.DataSource = TablePriemCeny
        End If
    End Sub

    Private Sub NastavTabulkuPreSumareKomplet(lZasobyQuery As IQueryable(Of tKarta), lPriemCenyQuery As tKatalog)
        ' Vymazanie vsetkých riadkov tabuľky
        _dataTableHelper.RemoveAllRows()

        ' Every card in the query shares one catalog Oid, so this yields one group and thus 13
        ' rows; for example two cards with Stav03 of 5 and 7 and CenaPriem03 of 2 give row 3 as
        ' price 2, state 12, value 24.
        Dim query = From item In lZasobyQuery
                    Group By item.Katalog.Oid
                    Into g = Group,
                        SumStav00 = Sum(item.Stav00),
                        SumStav01 = Sum(item.Stav01),
                        SumStav02 = Sum(item.Stav02),
                        SumStav03 = Sum(item.Stav03),
                        SumStav04 = Sum(item.Stav04),
                        SumStav05 = Sum(item.Stav05),
                        SumStav06 = Sum(item.Stav06),
                        SumStav07 = Sum(item.Stav07),
                        SumStav08 = Sum(item.Stav08),
                        SumStav09 = Sum(item.Stav09),
                        SumStav10 = Sum(item.Stav10),
                        SumStav11 = Sum(item.Stav11),
                        SumStav12 = Sum(item.Stav12)

        For Each z In query

            _dataTableHelper.AddRow({0, lPriemCenyQuery.CenaPriem00, z.SumStav00, z.SumStav00 * lPriemCenyQuery.CenaPriem00})
            _dataTableHelper.AddRow({1, lPriemCenyQuery.CenaPriem01, z.SumStav01, z.SumStav01 * lPriemCenyQuery.CenaPriem01})
            _dataTableHelper.AddRow({2, lPriemCenyQuery.CenaPriem02, z.SumStav02, z.SumStav02 * lPriemCenyQuery.CenaPriem02})
            _dataTableHelper.AddRow({3, lPriemCenyQuery.CenaPriem03, z.SumStav03, z.SumStav03 * lPriemCenyQuery.CenaPriem03})
            _dataTableHelper.AddRow({4, lPriemCenyQuery.CenaPriem04, z.SumStav04, z.SumStav04 * lPriemCenyQuery.CenaPriem04})
            _dataTableHelper.AddRow({5, lPriemCenyQuery.CenaPriem05, z.SumStav05, z.SumStav05 * lPriemCenyQuery.CenaPriem05})
            _dataTableHelper.AddRow({6, lPriemCenyQuery.CenaPriem06, z.SumStav06, z.SumStav06 * lPriemCenyQuery.CenaPriem06})
            _dataTableHelper.AddRow({7, lPriemCenyQuery.CenaPriem07, z.SumStav07, z.SumStav07 * lPriemCenyQuery.CenaPriem07})
            _dataTableHelper.AddRow({8, lPriemCenyQuery.CenaPriem08, z.SumStav08, z.SumStav08 * lPriemCenyQuery.CenaPriem08})
            _dataTableHelper.AddRow({9, lPriemCenyQuery.CenaPriem09, z.SumStav09, z.SumStav09 * lPriemCenyQuery.CenaPriem09})
            _dataTableHelper.AddRow({10, lPriemCenyQuery.CenaPriem10, z.SumStav10, z.SumStav10 * lPriemCenyQuery.CenaPriem10})
            _dataTableHelper.AddRow({11, lPriemCenyQuery.CenaPriem11, z.SumStav11, z.SumStav11 * lPriemCenyQuery.CenaPriem11})
            _dataTableHelper.AddRow({12, lPriemCenyQuery.CenaPriem12, z.SumStav12, z.SumStav12 * lPriemCenyQuery.CenaPriem12})
        Next

    End Sub

    Private Sub NastavTabulkuPreSumareVyber(lQuery As IQueryable(Of tKarta), lPriemCenyQuery As tKatalog)
        ' Vymazanie vsetkých riadkov tabuľky
        _dataTableHelper.RemoveAllRows()

        Dim item As tKarta
        ' Only the first card of the filtered query is used.
        If lQuery.ToList.Count > 0 Then
            item = lQuery.ToList(0)
        Else
            'Vytvorenie prázdnej zálohy pre prípadény prístup k stavom registrov (ak by lQuery neobsahoval žiadny prvok)
            item = New tKarta(Uow)
        End If

        'Vyplnenie tabuľky príjmových cien
        For i As Integer = 0 To 12
            ' Formats 3 as "03", producing the member names CenaPriem03 and Stav03 read through
            ' GetMemberValue.
            Dim m As String = i.ToString("D2")
            Dim priemcena_i As Decimal
            ' Without a catalog record every price and therefore every value is 0.
            If lPriemCenyQuery IsNot Nothing Then
                priemcena_i = CDec(lPriemCenyQuery.GetMemberValue("CenaPriem" & m))
            Else
                priemcena_i = 0D
            End If
            Dim stav_i As Decimal = CDec(item.GetMemberValue(COLUMN_3_NAME & m))
            Dim hodnota_i As Decimal = priemcena_i * stav_i

            ' Pridanie riadka s danými hodnotami
            _dataTableHelper.AddRow({i, priemcena_i, stav_i, hodnota_i})
        Next

    End Sub

    Private Sub NastavHodnotyFiltrovPanelu()
        NanplnBComboBoxEditSklad()
        ' Fills the period lookup from the main years and preselects the year of the current
        ' application data.
        SpolFun.NastavRoky(_dataTable, BLookUpEditObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok)
    End Sub

    Private Sub NanplnBComboBoxEditSklad()
        BComboBoxEditSklad.Properties.Items.AddRange(ZoznamSkladov)
        ' Preselects the warehouse of the current card by matching its Oid in the list.
        BComboBoxEditSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, Karta.Sklad.Oid)
    End Sub

    Private Sub uPanelKartaPriemCeny_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Releases the helper, the period table and the unit of work owned by the panel.
        If _dataTableHelper IsNot Nothing Then _dataTableHelper.Dispose()
        If _dataTable IsNot Nothing Then _dataTable.Dispose()
        If Uow IsNot Nothing Then Uow.Dispose()
    End Sub

    Private Sub BSimpleButtonPriemCeny_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPriemCeny.Click
        ' Prints the whole layout, titled with the caption of the containing form.
        PrintComponenet(BLayoutControl1, String.Format("Prehľad priemerných cien na karte {0}", FindForm.Text), True)
    End Sub
End Class
End Namespace
