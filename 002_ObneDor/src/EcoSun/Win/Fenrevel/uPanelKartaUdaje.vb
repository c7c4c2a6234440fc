' Shows stock limits, tax rates, period movements, current stock levels and sale prices for one
' catalog item, filtered by warehouse, year and period. On load the filter editors are filled
' first, and then NastavDatovyZdroj runs. NastavDatovyZdroj builds an XPO query over the item's
' cards, narrowed to the chosen warehouse unless the all-warehouses entry is selected. It
' aggregates the results into three private structures, and InitValues writes those into read-only
' grids. The loaded flag keeps editor change events from refreshing anything until the load
' handler has finished filling the filters.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaUdaje
    Inherits Fw.Win.uPanelEmpty

    ''' <summary>
    ''' Keys of the four price-table columns, added in this order in the constructor; every array
    ''' passed to AddRow in NastavDatovyZdrojCien must follow the same order.
    ''' </summary>
    Private Const COLUMN_1_NAME As String = "cislo"
    Private Const COLUMN_2_NAME As String = "bezDPH"
    Private Const COLUMN_3_NAME As String = "sDPH"
    Private Const COLUMN_4_NAME As String = "marza"

    ''' <summary>
    ''' Unit of work for every query in the panel. It is replaced when a different year is chosen,
    ''' its identity map is dropped on each refresh, and it is disposed together with the panel.
    ''' </summary>
    Dim Uow As Data.UnitOfWorkEcoSun
    ''' <summary>
    ''' Overwritten by NastavStruktury with the first card of the current query, so it is Nothing
    ''' when the item has no card in the selected year.
    ''' </summary>
    Dim karta As Data.tKarta
    Dim katalog As Data.tKatalog
    Dim appWin As Fw.Win.AplikaciaWin
    Dim _dataTableRoky As DataTable
    Dim _dataTableObdobia As DataTable
    Dim _dataTableHelper As New Data.DataTableHelper
    Dim _detailKarta As DetailKarta
    Dim _detailKartaStav As DetailKartaStav 'karta aj rezervacie
    Dim _detailPriemernaCena As DetailPriemernaCena
    Dim _ZoznamSkladov As List(Of ListSklad)
    ''' <summary>
    ''' Rebuilt on each NastavDatovyZdroj and then read by NastavStruktury, the three structures and
    ''' NastavDatovyZdrojCien, so those must run after it is built.
    ''' </summary>
    Dim queryKarta As IQueryable(Of Data.tKarta)

    ''' <summary>
    ''' Creates a private unit of work from the application data. A period of -1 means the
    ''' application's current period is used when the filters are filled. The price-table columns
    ''' are defined only here.
    ''' </summary>
    Public Sub New(ByVal lKarta As Data.tKarta, ByVal lAppWin As Fw.Win.AplikaciaWin, ByVal lparentform As Fw.Win.bXtraForm, ByVal lObdobieMesiac As Integer)
        MyBase.New(lparentform)
        InitializeComponent()

        Uow = New Data.UnitOfWorkEcoSun(lAppWin.AplikaciaData)
        karta = lKarta
        katalog = lKarta.Katalog
        appWin = lAppWin

        MyBase.ObdobieMesiac = lObdobieMesiac

        _dataTableHelper.AddColumn(COLUMN_1_NAME, Data.eDataType.Numeric)
        _dataTableHelper.AddColumn(COLUMN_2_NAME, Data.eDataType.Money)
        _dataTableHelper.AddColumn(COLUMN_3_NAME, Data.eDataType.Money)
        _dataTableHelper.AddColumn(COLUMN_4_NAME, Data.eDataType.Money)
    End Sub

    ''' <summary>
    ''' Switches the panel to another card, then refills the filters and refreshes. The refresh only
    ''' happens once the panel has loaded.
    ''' </summary>
    Public Sub ObnovKartu(ByVal lKarta As Data.tKarta)
        karta = lKarta
        katalog = lKarta.Katalog

        NastavHodnotyFiltrovPanelu()
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' loaded is set only after the filters are filled, so the EditValueChanged events raised while
    ''' filling them skip the refresh; the single refresh then runs explicitly.
    ''' </summary>
    Private Sub uPanelKartaUdaje_Load(sender As Object, e As EventArgs) Handles Me.Load
        NastavHodnotyFiltrovPanelu()

        loaded = True
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' Reads the structures built by NastavStruktury, so it must only run after NastavDatovyZdroj
    ''' has rebuilt them.
    ''' </summary>
    Private Sub InitValues()
        If Not loaded Then Exit Sub
        If karta Is Nothing Then Exit Sub

        Dim jednajCena As String = ""
        Dim content1 As String = ""
        ' For a unit count of 10 and unit code "ks", the caption becomes "Cena za 10 ks" and the
        ' purchase-price label gets the suffix " za 10 ks". For a count of 1 the caption is just
        ' "Cena za ks".
        If karta.Katalog.GetPocetMJ <> 1 Then
            jednajCena = karta.Katalog.GetPocetMJ.ToString & " "
            content1 = String.Format(" za {0} {1}", karta.Katalog.GetPocetMJ, katalog.MJ?.Kod)
        End If
        LayoutControlItemCeny.Text = String.Format("Cena za {1}{0}", katalog.MJ?.Kod, jednajCena)

        'udaje
        GridReadOnlyDataUdaje.VymazRiadky()
        GridReadOnlyDataUdaje.PridajRiadok("Spodný limit zásob", _detailKarta.SpodnyLimit)
        GridReadOnlyDataUdaje.PridajRiadok("Doporuč. stav zásob", _detailKarta.DoporucZasoba)

        GridReadOnlyDataDane.VymazRiadky()
        GridReadOnlyDataDane.PridajRiadok("DPH", karta?.DajDphSadzba()?.Percento)
        ' The excise tax row is always filled with 0.
        GridReadOnlyDataDane.PridajRiadok("Spotrebná daň", 0)
        ' Tax values are shown as whole numbers followed by a percent sign.
        GridReadOnlyDataDane.ColumnHodnota.DisplayFormat.FormatString = "{0:0 \%;;\}"
        GridReadOnlyDataDane.ColumnHodnota.MinWidth = 50

        'pohyby za obdobie
        GridReadOnlyDataPrijemVydaj.VymazRiadky()
        ' Obdobie labels the rows and is also the period the structures were built for.
        GridReadOnlyDataPrijemVydaj.PridajRiadok($"Poč. stav. {Obdobie}", _detailKartaStav.Stav00)
        GridReadOnlyDataPrijemVydaj.PridajRiadok($"+ Príjem {Obdobie}", _detailKartaStav.Prijem)
        GridReadOnlyDataPrijemVydaj.PridajRiadok($"- Výdaj {Obdobie}", _detailKartaStav.Vydaj)
        GridReadOnlyDataPrijemVydaj.PridajRiadok("- Denný", karta?.VydajDenny)

        GridReadOnlyDataStavy.VymazRiadky()
        GridReadOnlyDataStavy.PridajRiadok($"Okamžitý stav", _detailKartaStav.OkamzityStav)
        GridReadOnlyDataStavy.PridajRiadok($"Rezervované", _detailKartaStav.Rezervovane)
        GridReadOnlyDataStavy.PridajRiadok($"Disponibliné množstvo", _detailKartaStav.DisponibilneMnozstvo)
        GridReadOnlyDataStavy.PridajRiadok($"Kontrahované", _detailKartaStav.Kontrahovane)



        'ceny
        GridReadOnlyDataCeny.VymazRiadky()
        ' Price rows are added only for users with the "VidietMarzu" access permitted; for
        ' everyone else this grid stays empty after being cleared.
        If appWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.Povoleny Then
            GridReadOnlyDataCeny.PridajRiadok($"Posledná cena nákupná{content1}", _detailKarta.CenaNakupBezDbh)
            GridReadOnlyDataCeny.PridajRiadok($"Posledná cena nákupná s ON", _detailKarta.CenaNakupBezDbhON)
            GridReadOnlyDataCeny.PridajRiadok($"Priemerná cena", _detailPriemernaCena.PriemernaCena)
            GridReadOnlyDataCeny.PridajRiadok($"Priemerná cena bez ON", _detailPriemernaCena.PriemernaCenaBezON)
            GridReadOnlyDataCeny.ColumnVlastnost.Width = GridReadOnlyDataCeny.ColumnVlastnost.GetBestWidth
        End If

        'tabulka cien
        GridControlCeny.DataSource = _dataTableHelper.DataSource
        GridViewCeny.Columns(COLUMN_4_NAME).DisplayFormat.FormatString = "{0:0.00 \%;;\}"

    End Sub

    ''' <summary>
    ''' Nastavi formaty hodnot ako text
    ''' </summary>
    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)
        If loaded Then NastavDatovyZdroj()

        'udaje, stavy formaty mnozstiev
        GridReadOnlyDataUdaje.NastavFormatHodnoty(lFormatMnozstva)
        GridReadOnlyDataPrijemVydaj.NastavFormatHodnoty(lFormatMnozstva)
        GridReadOnlyDataStavy.NastavFormatHodnoty(lFormatMnozstva)

        'ceny
        If appWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = Fw.Data.ePristup.Povoleny Then
            GridReadOnlyDataCeny.NastavFormatHodnoty(lFormatPredajCeny)
            GridReadOnlyDataCeny.NastavFormatRiadku(0, lFormatNakupCeny, Data.eDataType.Money)
            GridViewCeny.Columns(COLUMN_2_NAME).DisplayFormat.FormatString = lFormatPredajCeny
            GridViewCeny.Columns(COLUMN_3_NAME).DisplayFormat.FormatString = lFormatPredajCeny
            GridViewCeny.Columns(COLUMN_4_NAME).DisplayFormat.FormatString = "{0:0.00 \%;;\}"
        End If
    End Sub

    Private Sub BSimpleButtonRezerv_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRezerv.Click
        ZavolajOknoPolozkyObjednavok(True)
    End Sub

    Private Sub BSimpleButtonKontra_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontra.Click
        ZavolajOknoPolozkyObjednavok(False)
    End Sub

    Private Sub BSimpleButtonPrepocet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocet.Click
        ' The negative-stock setting is ignored only while this card is recalculated, and the data
        ' is reloaded afterwards.
        CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = True
        karta?.PrepocetJednejKomplet(True)

        CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = False
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' With the all-warehouses entry (empty Oid) the dialog is opened for the whole catalog item;
    ''' otherwise it is opened for the current card. The panel is reloaded once the dialog closes.
    ''' </summary>
    Private Sub ZavolajOknoPolozkyObjednavok(ByVal lRezervovane As Boolean)

        Dim formPolozkyObjednavok As GridPolozkyObjednavok = Nothing
        If CType(BComboBoxEditSklad.EditValue, ListSklad).Oid = Guid.Empty Then
            formPolozkyObjednavok = New GridPolozkyObjednavok(katalog, lRezervovane, appWin, False)
        Else
            formPolozkyObjednavok = New GridPolozkyObjednavok(karta, lRezervovane, appWin)
        End If

        formPolozkyObjednavok.ShowDialog()
        formPolozkyObjednavok.Dispose()

        CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = True
        CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = False
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' Loaded from the database on first access and cached for the panel's lifetime.
    ''' </summary>
    Private ReadOnly Property ZoznamSkladov() As List(Of ListSklad)
        Get
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, Fw.Base.eAplikaciaTyp.Oasis)
            End If
            Return _ZoznamSkladov
        End Get
    End Property

    ''' <summary>
    ''' Adds the warehouses to the combo and preselects the card's own warehouse.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()
        'sklady 
        BComboBoxEditSklad.Properties.Items.AddRange(ZoznamSkladov)

        BComboBoxEditSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, karta.Sklad.Oid)

        'rok,obdobie
        Dim rok = appWin.AplikaciaData.ROT.AppRok.Rok
        ' A period above -1 given to the panel wins over the application's current period.
        Dim obdobie As Integer = CInt(IIf(ObdobieMesiac > -1, ObdobieMesiac, appWin?.AplikaciaData?.ROT?.Obdobie))

        ' When the setting asks for an overview by the current date, today's year and period
        ' replace the defaults. For a non-calendar year, the year containing today is looked up,
        ' and the defaults stay if none is found.
        If CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.PrehladStavovPodlaAktDatumu Then
            If appWin.AplikaciaData.ROT.AppRok.JeKalendarny Then
                rok = Now.Year.ToString
                obdobie = Now.Month
            Else
                Dim appRok = appWin.AplikaciaData.ROTDict.RokPreDatum(Now.Date)
                If appRok IsNot Nothing Then
                    rok = appRok.Rok
                    appRok.TryObdobieZDatumu(Now.Date, obdobie)
                End If
            End If
        End If

        'rok
        Fw.Win.SpolFun.NastavRoky(_dataTableRoky, BLookUpEditRok, appWin.AplikaciaData.ROTDict.HlavneRoky, rok)

        'obdobie
        Dim appRokObdobieTyp As Fw.Base.AppRok = Nothing
        ' Non-calendar years get their own list of periods; calendar years use the standard one.
        If appWin.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(rok, appRokObdobieTyp) AndAlso Not appRokObdobieTyp.JeKalendarny Then
            Fw.Win.SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, obdobie, False, appRokObdobieTyp)
        Else
            Fw.Win.SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, obdobie, False)
        End If
    End Sub

    Private Sub BComboBoxEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditSklad.EditValueChanged
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' Changing the year swaps in a unit of work for that year, so all later queries read that
    ''' year's cards.
    ''' </summary>
    Private Sub BLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditRok.EditValueChanged
        If BLookUpEditRok.EditValue IsNot Nothing Then

            Dim selectedRok = CStr(BLookUpEditRok.EditValue)
            Dim appRokObdobieTyp As Fw.Base.AppRok = Nothing
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(selectedRok, appRokObdobieTyp) AndAlso Not appRokObdobieTyp.JeKalendarny Then
                'naplň uow informáciami pre ROT
                Uow = Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, selectedRok, Fw.Base.eAplikaciaTyp.Oasis, "1")

                Dim obdobie As Integer = 1
                Integer.TryParse(BLookUpEditMesiac.EditValue, obdobie)
                ' Clamps the current period into the new year's range. With 12 periods, 14 becomes
                ' 12; an unparsable value leaves TryParse at 0, which becomes 1.
                obdobie = Math.Max(1, Math.Min(obdobie, appRokObdobieTyp.PocetObdobi))
                Fw.Win.SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, obdobie, False, appRokObdobieTyp)
            Else
                'naplň uow informáciami pre ROT
                Uow = Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditRok.EditValue), Fw.Base.eAplikaciaTyp.Oasis, "1")
            End If

            NastavDatovyZdroj()
        Else
            ' A cleared year is replaced with the last year in the list, which raises this event
            ' again with a value.
            BLookUpEditRok.EditValue = GetLastObjectFromList(BLookUpEditRok)
        End If
    End Sub

    Private Sub BLookUpEditMesiac_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMesiac.EditValueChanged
        If loaded Then
            If BLookUpEditMesiac.EditValue IsNot Nothing Then
                ' ObdobieMesiac is stored because NastavDatovyZdrojCien builds the average-price
                ' member name from it.
                ObdobieMesiac = CInt(BLookUpEditMesiac.EditValue)
                NastavDatovyZdroj()
            Else
                ' A cleared period is replaced with the first period in the list.
                BLookUpEditMesiac.EditValue = GetFirstObjectFromList(BLookUpEditMesiac)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Central refresh: rebuilds the query, the structures and all grids for the current warehouse,
    ''' year and period.
    ''' </summary>
    Public Sub NastavDatovyZdroj()
        If Not loaded Then Exit Sub

        ' Dropping the identity map makes the queries below load fresh objects instead of cached
        ' ones.
        If Uow IsNot Nothing Then Uow.DropIdentityMap()

        Dim selectedSklad = CType(BComboBoxEditSklad.EditValue, ListSklad)
        Dim selectedRok As String
        Dim appRokObdobieTyp As Fw.Base.AppRok = Nothing
        ' Non-calendar year keys are used as they stand; other years are normalised through an
        ' integer. The result is used only in the warning text.
        If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(CStr(BLookUpEditRok.EditValue), appRokObdobieTyp) AndAlso Not appRokObdobieTyp.JeKalendarny Then
            selectedRok = CStr(BLookUpEditRok.EditValue)
        Else
            selectedRok = CInt(BLookUpEditRok.EditValue).ToString
        End If
        Dim selectedObdobie = CInt(BLookUpEditMesiac.EditValue)

        queryKarta = From item In New DevExpress.Xpo.XPQuery(Of Data.tKarta)(Uow)
                     Where item.Katalog.Oid = katalog.Oid
        ' With no warehouse selected, the Nullable comparison yields Nothing and the If is not
        ' entered, just as for the empty Oid. In both cases the query keeps the cards of all
        ' warehouses.
        If Not selectedSklad?.Oid.Equals(Guid.Empty) Then
            queryKarta = From x In queryKarta
                         Where x.Sklad.Oid = selectedSklad.Oid
        End If


        'naplnenie struktur 
        NastavStruktury()

        ' No card for the item in this year: a warning is shown and the value grids are cleared.
        If karta Is Nothing Then
            Fw.Win.Info.Vystraha($"Pozor, karta nie je evidovaná v roku {selectedRok}")
            GridReadOnlyDataUdaje.VymazRiadky()
            GridReadOnlyDataDane.VymazRiadky()
            GridReadOnlyDataPrijemVydaj.VymazRiadky()
            GridReadOnlyDataStavy.VymazRiadky()
            GridReadOnlyDataCeny.VymazRiadky()
        Else
            NastavDatovyZdrojCien()
            InitValues()
        End If
    End Sub

    ''' <summary>
    ''' Builds one price-table row for each of the eight price levels, skipping any level whose
    ''' CharakterCeny setting is 20.
    ''' </summary>
    Private Sub NastavDatovyZdrojCien()
        _dataTableHelper.RemoveAllRows()

        Dim initConunt As Integer = queryKarta.Count
        If initConunt = 0 Then Exit Sub

        Dim nastavenia = CType(appWin.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim firstKarta = queryKarta.FirstOrDefault

        For index As Integer = 1 To 8
            If CInt(nastavenia.GetMemberValue($"CharakterCeny{index}")) = 20 Then Continue For

            Dim Marza As Decimal = 0
            Dim CenaBezDph As Decimal = 0
            Dim CenaDph As Decimal = 0
            ' Only a single card in an unbound warehouse has its own prices; in every other case
            ' the catalog item's prices are shown.
            If initConunt = 1 AndAlso firstKarta.Sklad.Neviazany Then
                CenaBezDph = firstKarta.GetMemberValue($"CenaBezDph{index}Neviazana")
                CenaDph = firstKarta.GetMemberValue($"CenaDph{index}Neviazana")
            Else
                CenaBezDph = firstKarta.Katalog.GetMemberValue($"CenaBezDph{index}")
                CenaDph = firstKarta.Katalog.GetMemberValue($"CenaDph{index}")
            End If

            Marza = 0
            ' The period's average price is read from a member named with the two-digit period, so
            ' period 3 reads CenaPriem03. It is scaled by the unit count so it matches the
            ' per-unit prices.
            Dim tempCena As Decimal = CDec(firstKarta.Katalog.GetMemberValue($"CenaPriem{ObdobieMesiac.ToString("0#")}"))
            If firstKarta.Katalog.GetPocetMJ <> 1 Then tempCena *= firstKarta.Katalog.GetPocetMJ
            ' Margin as a percentage of average cost. Price 12 and cost 10 give (12 - 10) / 10 *
            ' 100 = 20. It stays 0 unless both values are positive.
            If tempCena > 0 And CenaBezDph > 0 Then
                Marza = (CenaBezDph - tempCena) / tempCena * 100
            End If

            _dataTableHelper.AddRow(New Object() {index, CenaBezDph, CenaDph, Marza})
        Next
    End Sub

    ''' <summary>
    ''' All three structures read the same query for the same period. Afterwards karta points at the
    ''' first matching card.
    ''' </summary>
    Private Sub NastavStruktury()
        If Not loaded Then Exit Sub

        _detailKarta = New DetailKarta(queryKarta, Obdobie)
        _detailKartaStav = New DetailKartaStav(queryKarta, Obdobie)
        _detailPriemernaCena = New DetailPriemernaCena(queryKarta, Obdobie)

        karta = (From k In queryKarta Select k).FirstOrDefault
    End Sub

    'pomocne metody
    Private Function GetFirstObjectFromList(ByVal lLookUpEdit As Fw.Win.bLookUpEditBase) As Object
        Return GetObjectFromList(lLookUpEdit, 0)
    End Function

    Private Function GetLastObjectFromList(ByVal lLookUpEdit As Fw.Win.bLookUpEditBase) As Object
        ' The last row index is the row count of the lookup's DataTable minus one.
        Return GetObjectFromList(lLookUpEdit, CType(lLookUpEdit.Properties.DataSource, DataTable).Rows.Count - 1)
    End Function

    Private Function GetObjectFromList(ByVal lLookUpEdit As Fw.Win.bLookUpEditBase, ByVal lRowIndex As Integer) As Object
        Return lLookUpEdit.Properties.GetDataSourceValue(lLookUpEdit.Properties.ValueMember, lRowIndex)
    End Function

    Private Sub BComboBoxEditSklad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BComboBoxEditSklad.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Releases the lookup tables, the price helper and the unit of work owned by the panel.
    ''' </summary>
    Private Sub uPanelKartaUdaje_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        appWin = Nothing
        _dataTableRoky?.Dispose()
        _dataTableRoky = Nothing

        _dataTableObdobia?.Dispose()
        _dataTableObdobia = Nothing

        _dataTableHelper?.Dispose()
        _dataTableHelper = Nothing

        Uow?.Dispose()
        Uow = Nothing
    End Sub

    ''' <summary>
    ''' Quantity limits and purchase prices for the selected cards. Limits are summed over all
    ''' cards, so limits 5 and 3 give 8.
    ''' </summary>
    Private Structure DetailKarta

        Public SpodnyLimit As Decimal
        Public DoporucZasoba As Decimal
        Public CenaNakupBezDbh As Decimal
        Public CenaNakupBezDbhON As Decimal
        Public IsEmpty As Boolean

        ''' <summary>
        ''' With one card its own purchase prices are used; with several, the period's catalog
        ''' average is used instead.
        ''' </summary>
        Public Sub New(ByVal lQueryKarta As IQueryable(Of Data.tKarta), ByVal lObdobie As String)
            IsEmpty = lQueryKarta.Count = 0
            If Not IsEmpty Then
                If lQueryKarta.Count = 1 Then
                    NaplnStrukturu(lQueryKarta.SingleOrDefault, False, lObdobie)
                Else
                    Dim data = lQueryKarta.ToList
                    For Each karta As Data.tKarta In data
                        NaplnStrukturu(karta, True, lObdobie)
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' Each call adds to the limit totals. With lSumar the prices come from the catalog's
        ''' period average, and the ON price adds the catalog's ON member for that period.
        ''' </summary>
        Private Sub NaplnStrukturu(ByVal lKarta As Data.tKarta, ByVal lSumar As Boolean, lObdobie As String)
            SpodnyLimit += lKarta.SpodnyLimit
            DoporucZasoba += lKarta.DoporucZasoba

            If lSumar Then
                CenaNakupBezDbh = lKarta.Katalog.GetMemberValue($"CenaPriem{lObdobie}")
                CenaNakupBezDbhON = CenaNakupBezDbh + lKarta.Katalog.GetMemberValue($"ON{lObdobie}")
            Else

                ' An unbound warehouse keeps its own purchase prices on the card; otherwise the
                ' catalog's prices apply.
                If lKarta.Sklad.Neviazany Then
                    CenaNakupBezDbh = lKarta.CenaNakupBezDph
                    CenaNakupBezDbhON = lKarta.CenaNakupBezDphOn
                Else
                    CenaNakupBezDbh = lKarta.Katalog.CenaNakupBezDph
                    CenaNakupBezDbhON = lKarta.Katalog.CenaNakupBezDphOn
                End If

            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Stock quantities for the period, summed over every card of the query.
    ''' </summary>
    Private Structure DetailKartaStav
        Public Stav00 As Decimal
        Public Stav As Decimal
        Public Prijem As Decimal
        Public Vydaj As Decimal
        Public Rezervovane As Decimal
        Public OkamzityStav As Decimal
        Public DisponibilneMnozstvo As Decimal
        Public Kontrahovane As Decimal

        Public IsEmpty As Boolean

        Private obdobie As String

        ''' <summary>
        ''' The period is stored for NastavStruktury, which builds member names from it.
        ''' </summary>
        Public Sub New(ByVal lQueryKarta As IQueryable(Of Data.tKarta), ByVal lObdobie As String)

            IsEmpty = lQueryKarta.ToList.Count = 0
            If Not IsEmpty Then
                obdobie = lObdobie
                If lQueryKarta.Count = 1 Then
                    NaplnStrukturu(lQueryKarta.SingleOrDefault)
                Else
                    Dim data = lQueryKarta.ToList
                    For Each karta As Data.tKarta In data
                        NaplnStrukturu(karta)
                    Next
                End If
            End If

        End Sub

        Private Sub NaplnStrukturu(ByVal lKarta As Data.tKarta)
            ' The opening balance is the previous period's closing state. Period "03" reads
            ' Stav02, and period "01" reads Stav00.
            Dim stavObd00 As String = (CInt(obdobie) - 1).ToString("D2")
            Stav00 += lKarta.GetMemberValue($"Stav{stavObd00}")

            ' Receipts add the PE, PI and PIOP members for the period; issues add the VE and VI
            ' members.
            Prijem += CDec(lKarta.GetMemberValue("PE" + obdobie)) + CDec(lKarta.GetMemberValue("PI" + obdobie)) + CDec(lKarta.GetMemberValue("PIOP" + obdobie))
            Vydaj += CDec(lKarta.GetMemberValue("VE" + obdobie)) + CDec(lKarta.GetMemberValue("VI" + obdobie))
            Rezervovane += lKarta.Rezervovane
            ' The current state is the period's stock minus today's issues.
            OkamzityStav += CDec(lKarta.GetMemberValue($"Stav{obdobie}")) - CType(lKarta, Data.XpoEcoSunStav).VydajDenny
            DisponibilneMnozstvo += lKarta.DisponibilnyStav
            Kontrahovane += lKarta.Kontrahovane

        End Sub

    End Structure

    ''' <summary>
    ''' Average prices come from the catalog item of the first card only. If that card has no
    ''' catalog, both prices stay 0.
    ''' </summary>
    Private Structure DetailPriemernaCena

        Public PriemernaCena As Decimal
        Public PriemernaCenaBezON As Decimal

        Public IsEmpty As Boolean

        Public Sub New(ByVal lQueryKarta As IQueryable(Of Data.tKarta), ByVal lObdobie As String)
            IsEmpty = lQueryKarta.Count = 0
            If Not IsEmpty Then
                Dim karta = lQueryKarta.ToList.Item(0)
                Dim katalog = karta.Katalog
                PriemernaCena = katalog?.GetMemberValue($"CenaPriem{lObdobie}")
                PriemernaCenaBezON = katalog?.GetMemberValue($"CenaPriemBezON{lObdobie}")
            End If

        End Sub

    End Structure

End Class
End Namespace
