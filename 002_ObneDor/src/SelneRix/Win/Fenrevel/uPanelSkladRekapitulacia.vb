' Shows a stock recapitulation for a stock card, for all cards, or for one goods group: opening
' balance, receipts, issues, totals, issues at sale price, revenue and margin. On load the filter
' controls (year, month, warehouses, summary type, goods group) are filled first, and only then is
' the loaded flag set and the data built. After that, each filter change ends in
' NastavDatovyZdroj. It builds an XPQuery of tKarta from the filters, groups it by Konstanta and
' passes it with Obdobie to tRekapitulacia, whose values InitValues writes into the read-only
' grids. Changing the year replaces Uow and re-fetches the card or catalog by its stored Oid.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Sklady, skladové karty, prehľad stavu a pohybov skladových kariet
''' </summary>
Public Class uPanelSkladRekapitulacia

    Inherits uPanelEmpty

    ''' <summary>
    ''' Every query and lookup in this panel goes through this unit of work; the year handler
    ''' replaces it with one for the chosen year.
    ''' </summary>
    Private Uow As UnitOfWorkSelneRix
    Private appWin As AplikaciaWin

    ''' <summary>
    ''' Backing tables that SpolFun fills for the year and month lookups; GetLastObjectFromList
    ''' reads the row count from the year table.
    ''' </summary>
    Private _dataTableRoky As DataTable
    Private _dataTableObdobia As DataTable

    Private _kartaDetail As DetailKarty
    Private _kartaStavDetail As tRekapitulacia
    ''' <summary>
    ''' Card type names, compared against tKarta.Typ.ToString() in the query.
    ''' </summary>
    Private _vybraneTypy() As Object
    ''' <summary>
    ''' Stays Nothing unless the first constructor is used; the warehouse list then checks only the
    ''' card's own warehouse.
    ''' </summary>
    Private _vybraneSklady As List(Of tSklad)

    Private _ZoznamTovarSkupin As List(Of ListTovarSkupiny)

    ''' <summary>
    ''' Loaded on first access from whichever Uow is current at that moment, then kept for the life
    ''' of the panel.
    ''' </summary>
    Private ReadOnly Property ZoznamTovarSkupin() As List(Of ListTovarSkupiny)
        Get
            If _ZoznamTovarSkupin Is Nothing Then
                _ZoznamTovarSkupin = DajZoznamTovarSkupin(Guid.Empty, Uow)
            End If
            Return _ZoznamTovarSkupin
        End Get
    End Property


    ''' <summary>
    ''' Holds the card or catalog being summarised, plus the Oids captured at construction, so the
    ''' objects can be fetched again after Uow is replaced.
    ''' </summary>
    Private Structure DetailKarty
        Private _karta As tKarta
        Private _katalog As tKatalog
        Public Property Karta() As tKarta
            Get
                Return _karta
            End Get
            Set(value As tKarta)
                ' A Nothing value is ignored, so a failed FindObject leaves the previous object in
                ' place.
                If value IsNot Nothing Then _karta = value
            End Set
        End Property

        Public Property Katalog() As tKatalog
            Get
                Return _katalog
            End Get
            Set(value As tKatalog)
                If value IsNot Nothing Then _katalog = value
            End Set
        End Property

        Public ReadOnly KartaOid As Guid
        Public ReadOnly KatalogOid As Guid

        ''' <summary>
        ''' Built from a card: KatalogOid stays Guid.Empty. The year handler uses a non-empty
        ''' KartaOid to decide whether to re-fetch the card or the catalog.
        ''' </summary>
        Public Sub New(lKarta As tKarta)
            If lKarta IsNot Nothing Then
                Karta = lKarta
                KartaOid = lKarta.Oid
                _katalog = lKarta.Katalog
            End If
        End Sub

        ''' <summary>
        ''' Built from a catalog: Karta stays Nothing and KartaOid stays Guid.Empty, which also
        ''' disables the warehouse filter.
        ''' </summary>
        Public Sub New(lKatalog As tKatalog)
            If lKatalog IsNot Nothing Then
                KatalogOid = lKatalog.Oid
                _katalog = lKatalog
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Jedna položka pre ComboBox so zoznamom tovarových skupín
    ''' </summary>
    Public Class ListTovarSkupiny
        Public Skupina As String = ""
        Public Nazov As String = ""
        Public Oid As Guid

        ''' <summary>
        ''' The combo shows this text, and FindByNazov matches typed text against the same form. For
        ''' example, Skupina "A1" with Nazov "Food" gives "A1 Food", while the two pseudo-items with
        ''' an empty Nazov end in a trailing space.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Skupina & " " & Nazov
        End Function

        ''' <summary>
        ''' Returns the first item whose Oid matches, or Nothing when none does.
        ''' </summary>
        Public Shared Function FindByOid(zoznam As List(Of ListTovarSkupiny), Oid As Guid) As ListTovarSkupiny
            For Each tovarSkupina In zoznam
                If tovarSkupina.Oid = Oid Then Return tovarSkupina
            Next
            Return Nothing
        End Function

        Public Shared Function FindByNazov(zoznam As List(Of ListTovarSkupiny), Nazov As String) As ListTovarSkupiny
            For Each tovarSkupina In zoznam
                If tovarSkupina.Skupina & " " & tovarSkupina.Nazov = Nazov Then Return tovarSkupina
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' Used when the caller already has a set of warehouses to pre-check.
    ''' </summary>
    Public Sub New(lKarta As tKarta, lAppWin As AplikaciaWin, lparentform As bXtraForm, lVybraneTypy As Object(), lVybraneSklady As List(Of tSklad))
        MyBase.New(lparentform)
        InitializeComponent()
        Uow = New UnitOfWorkSelneRix(lAppWin.AplikaciaData)

        appWin = lAppWin
        _kartaDetail = New DetailKarty(lKarta)
        _vybraneTypy = lVybraneTypy
        _vybraneSklady = lVybraneSklady
    End Sub

    Public Sub New(lKarta As tKarta, lAppWin As AplikaciaWin, lparentform As bXtraForm, lVybraneTypy As Object())
        MyBase.New(lparentform)
        InitializeComponent()
        Uow = New UnitOfWorkSelneRix(lAppWin.AplikaciaData)
        appWin = lAppWin
        _kartaDetail = New DetailKarty(lKarta)
        _vybraneTypy = lVybraneTypy

    End Sub

    ''' <summary>
    ''' Opens the panel for a catalog with every card type selected; no card is known, so the
    ''' warehouse filter stays disabled.
    ''' </summary>
    Public Sub New(lKatalog As tKatalog, lAppWin As AplikaciaWin, lparentform As bXtraForm)
        MyBase.New(lparentform)
        InitializeComponent()
        Uow = New UnitOfWorkSelneRix(lAppWin.AplikaciaData)
        appWin = lAppWin
        _kartaDetail = New DetailKarty(lKatalog)

        _vybraneTypy = System.Enum.GetNames(GetType(eTypKarty))
    End Sub

    Private Sub uPanelSkladRekapitulacia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The filters are filled before loaded is set, so EditValueChanged events raised while
        ' filling them return early in NastavDatovyZdroj instead of querying half-initialised
        ' controls.
        NastavHodnotyFiltrovPanelu()

        loaded = True
        NastavDatovyZdroj()
    End Sub

    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, lFormatNakupCeny As String)
        MyBase.SetValuesFormat(lFormatMnozstva, lFormatPredajCeny, lFormatNakupCeny)
        ' Stav, Prijem and Vydaj grids use the purchase price format; VydajPC, Trzby and Marza use
        ' the sale price format.
        GridReadOnlyDataStav.NastavFormatHodnoty(lFormatNakupCeny)
        GridReadOnlyDataPrijem.NastavFormatHodnoty(lFormatNakupCeny)
        GridReadOnlyDataVydaj.NastavFormatHodnoty(lFormatNakupCeny)
        GridReadOnlyDataCelkom.NastavFormatHodnoty(lFormatMnozstva)
        GridReadOnlyDataCelkomVydaj.NastavFormatHodnoty(lFormatMnozstva)
        GridReadOnlyDataVydajPC.NastavFormatHodnoty(lFormatPredajCeny)
        GridReadOnlyDataTrzby.NastavFormatHodnoty(lFormatPredajCeny)
        GridReadOnlyDataMarza.NastavFormatHodnoty(lFormatPredajCeny)
        GridReadOnlyDataCelkom.NastavFormatHodnoty(lFormatPredajCeny)
        GridReadOnlyDataCelkomVydaj.NastavFormatHodnoty(lFormatNakupCeny)
    End Sub


    ''' <summary>
    ''' Lets the owner switch to another card without recreating the panel. The new DetailKarty
    ''' takes its catalog from the card.
    ''' </summary>
    Public Sub NastavZmenuKarty(lKarta As tKarta)
        _kartaDetail = New DetailKarty(lKarta)
        NastavDatovyZdroj()
    End Sub

    Private Sub NastavDatovyZdroj()
        ' Skips the work until Load has filled the filter controls.
        If Not loaded Then Return

        Dim query = GetZoznamStavuKariet()
        ' tRekapitulacia receives the cards grouped by their Konstanta value, together with the
        ' period from Obdobie.
        Dim zdroj = (From x In query Group x By k = x.Konstanta Into Group)

        _kartaStavDetail = New tRekapitulacia(Uow, zdroj, Obdobie)
        InitValues()
        FormatValues()
    End Sub

    Private Function GetZoznamStavuKariet() As IQueryable(Of tKarta)
        Dim lSession = Uow
        Dim query = New XPQuery(Of tKarta)(lSession)

        ' Catalogs whose Charakter is 30 are always excluded, and only cards whose type name is
        ' among the selected types are kept.
        Dim x = From zas In query Where zas.Katalog.Charakter <> 30 AndAlso _vybraneTypy.Contains(zas.Typ.ToString())

        ' GetCheckedItems returns the checked values, here warehouse Oids, as one comma-separated
        ' string. When nothing is checked, no warehouse filter is applied.
        If Not String.IsNullOrEmpty(CStr(BCheckedComboBoxEditSklad.Properties.GetCheckedItems)) Then
            Dim skladyOid As List(Of String)
            ' For example, "a, b" splits to "a" and " b", and the following normalisation trims
            ' the second to "b" so it matches Oid.ToString().
            skladyOid = New List(Of String)(CStr(BCheckedComboBoxEditSklad.Properties.GetCheckedItems).Split(","c))
            skladyOid = GetNormalizedSkladOidList(skladyOid)
            x = From k In x Where skladyOid.Contains(k.Sklad.Oid.ToString)
        End If

        ' The indices follow the item order from NastavTypySumarov: 0 means this card's catalog
        ' only, 1 means all cards with no extra filter, and 2 means a goods group.
        If BComboBoxEditTypSumaru.SelectedIndex = 0 Then
            x = From k In x Where k.Katalog.Oid = _kartaDetail.Katalog.Oid
        ElseIf BComboBoxEditTypSumaru.SelectedIndex = 2 Then
            ' Indices 0 and 1 are the two pseudo-items that DajZoznamTovarSkupin puts first: cards
            ' with no group and cards with any group.
            If BComboBoxEditTovarSkupina.SelectedIndex = 0 Then
                x = From k In x Where k.Katalog.KartaSkupina Is Nothing
            ElseIf BComboBoxEditTovarSkupina.SelectedIndex = 1 Then
                x = From k In x Where k.Katalog.KartaSkupina IsNot Nothing
            Else
                ' EditValue is a ListTovarSkupiny when picked from the list, but text when typed;
                ' typed text is resolved through the same "Skupina Nazov" form that ToString
                ' produces.
                If TypeOf BComboBoxEditTovarSkupina.EditValue Is ListTovarSkupiny Then
                    x = From k In x Where k.Katalog.KartaSkupina.Oid = CType(BComboBoxEditTovarSkupina.EditValue, ListTovarSkupiny).Oid
                Else
                    x = From k In x Where k.Katalog.KartaSkupina.Oid = ListTovarSkupiny.FindByNazov(ZoznamTovarSkupin, CStr(BComboBoxEditTovarSkupina.EditValue)).Oid

                End If
            End If
        End If

        Return x
    End Function

    Private Sub SetCriteriaPodlaTypov(ByRef lQuery As IQueryable(Of tKarta))
        For i As Integer = 0 To _vybraneTypy.Length
        Next

    End Sub

    ''' <summary>
    ''' Odstráni medzery na začiatku a konci
    ''' </summary>
    Private Function GetNormalizedSkladOidList(skladyOid As List(Of String)) As List(Of String)
        ' Trims the given list in place and returns that same list.
        For i = 0 To skladyOid.Count - 1
            skladyOid(i) = skladyOid(i).Trim
        Next
        Return skladyOid
    End Function

    Private Sub InitValues()

        ' Each grid is cleared before rows are added, so repeated recalculations replace the rows
        ' rather than appending to them.
        GridReadOnlyDataStav.VymazRiadky()
        GridReadOnlyDataStav.PridajRiadok("Počiatočný stav", _kartaStavDetail.PociatocnyStav)
        GridReadOnlyDataStav.PridajRiadok("Príjem EXTERNÝ", _kartaStavDetail.PrijemExterny)

        GridReadOnlyDataPrijem.VymazRiadky()
        GridReadOnlyDataPrijem.PridajRiadok("Z toho príjem v NC", _kartaStavDetail.PrijemVNC)
        GridReadOnlyDataPrijem.PridajRiadok("Z toho ON", _kartaStavDetail.ObstarNaklady)
        GridReadOnlyDataPrijem.PridajRiadok("Príjem INT. OPC", _kartaStavDetail.PrijemIntOPC)
        GridReadOnlyDataPrijem.PridajRiadok("Príjem INTERNÝ", _kartaStavDetail.PrijemInterny)

        GridReadOnlyDataVydaj.VymazRiadky()
        GridReadOnlyDataVydaj.PridajRiadok("Výdaj EXTERNÝ", _kartaStavDetail.VydajExterny)
        GridReadOnlyDataVydaj.PridajRiadok("Výdaj INTERNÝ", _kartaStavDetail.VydajInterny)

        GridReadOnlyDataCelkom.VymazRiadky()
        GridReadOnlyDataCelkom.PridajRiadok("Celkom", _kartaStavDetail.CelkomA)
        GridReadOnlyDataCelkom.ColumnVlastnost.AppearanceCell.FontStyleDelta = FontStyle.Bold

        GridReadOnlyDataCelkomVydaj.VymazRiadky()
        GridReadOnlyDataCelkomVydaj.PridajRiadok(String.Empty, _kartaStavDetail.CelkomB)


        GridReadOnlyDataVydajPC.VymazRiadky()
        GridReadOnlyDataVydajPC.PridajRiadok(String.Empty, _kartaStavDetail.VydajPredCeny)

        GridReadOnlyDataTrzby.VymazRiadky()
        GridReadOnlyDataTrzby.PridajRiadok(String.Empty, _kartaStavDetail.Trzba)

        GridReadOnlyDataMarza.VymazRiadky()
        GridReadOnlyDataMarza.PridajRiadok(String.Empty, _kartaStavDetail.Marza)
    End Sub

#Region "Handle Events"

    Private Sub BLookUpEditMesiac_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMesiac.EditValueChanged

        ' A cleared month is replaced by the first row's value. That assignment raises this event
        ' again with a value, which then triggers the recalculation.
        If BLookUpEditMesiac.EditValue IsNot Nothing Then
            ObdobieMesiac = CInt(BLookUpEditMesiac.EditValue)
            NastavDatovyZdroj()
        Else
            BLookUpEditMesiac.EditValue = GetFirstObjectFromList(BLookUpEditMesiac)
        End If
    End Sub

    Private Sub BLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditRok.EditValueChanged
        If BLookUpEditRok.EditValue IsNot Nothing Then
            Dim rok As String = CStr(BLookUpEditRok.EditValue)
            Dim alternativnyRok As AppRok = Nothing
            ' A year found in HlavneRoky that is not a calendar year gets a unit of work keyed by
            ' the year string, and its month list is rebuilt from that year's periods. Other years
            ' are opened by their number.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(rok, alternativnyRok) AndAlso Not alternativnyRok.JeKalendarny Then
                Uow = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(Uow.AplikaciaData, rok, eAplikaciaTyp.Sklady, "1")
                SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, ObdobieMesiac, False, alternativnyRok)
            Else
                Uow = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditRok.EditValue), eAplikaciaTyp.Sklady, "1")
            End If
            ' The new unit of work needs its own copies of the objects, so the card, or for a
            ' catalog panel the catalog, is fetched again by the Oid captured in DetailKarty.
            If _kartaDetail.KartaOid <> Guid.Empty Then
                _kartaDetail.Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Oid = ?", _kartaDetail.KartaOid))
            Else
                _kartaDetail.Katalog = Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", _kartaDetail.KatalogOid))
            End If

            NastavDatovyZdroj()
        Else
            ' A cleared year falls back to the last row of the year list.
            BLookUpEditRok.EditValue = GetLastObjectFromList(BLookUpEditRok)
        End If

    End Sub

    Private Sub BCheckedComboBoxEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditSklad.EditValueChanged
        NastavDatovyZdroj()
    End Sub

    Private Sub BComboBoxEditTypSumaru_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditTypSumaru.EditValueChanged
        ' The goods group choice only matters for summary type 2, so the combo is enabled only
        ' then.
        BComboBoxEditTovarSkupina.Enabled = BComboBoxEditTypSumaru.SelectedIndex = 2
        NastavDatovyZdroj()
    End Sub

    Private Sub BComboBoxEditTovarSkupina_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditTovarSkupina.EditValueChanged
        NastavDatovyZdroj()
    End Sub

#End Region

    Private Sub NastavHodnotyFiltrovPanelu()
        ' The year list is preselected to the application's current year, and the months come from
        ' the current period, using the year's own periods when it is not calendar based.
        SpolFun.NastavRoky(_dataTableRoky, BLookUpEditRok, appWin.AplikaciaData.ROTDict.HlavneRoky, appWin.AplikaciaData.ROT.AppRok.Rok)
        Dim rot = appWin.AplikaciaData.ROT
        If rot.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, rot.Obdobie, False)
        Else
            SpolFun.NastavObdobia(_dataTableObdobia, BLookUpEditMesiac, rot.Obdobie, False, rot.AppRok)
        End If

        ' Warehouses are listed only for a card panel; a catalog panel has no warehouse to
        ' pre-check.
        If _kartaDetail.Karta IsNot Nothing Then
            If _vybraneSklady IsNot Nothing Then
                BCheckedComboBoxEditSklad.Properties.Items.AddRange(GetZoznamSkladov(_vybraneSklady))
            Else
                BCheckedComboBoxEditSklad.Properties.Items.AddRange(GetZoznamSkladov(_kartaDetail.Karta.Sklad))
            End If
        End If
        BCheckedComboBoxEditSklad.Enabled = _kartaDetail.Karta IsNot Nothing

        BComboBoxEditTovarSkupina.Properties.Items.AddRange(ZoznamTovarSkupin)

        ' Preselects the catalog's group, or otherwise item 0, the "no group" pseudo-item.
        If _kartaDetail.Katalog.KartaSkupina IsNot Nothing Then
            BComboBoxEditTovarSkupina.EditValue = ListTovarSkupiny.FindByOid(ZoznamTovarSkupin, _kartaDetail.Katalog.KartaSkupina.Oid)
        Else
            BComboBoxEditTovarSkupina.EditValue = ListTovarSkupiny.FindByOid(ZoznamTovarSkupin, ZoznamTovarSkupin(0).Oid)
        End If

        NastavTypySumarov()

    End Sub


    ''' <summary>
    ''' The item order is relied on by GetZoznamStavuKariet through SelectedIndex. The first item is
    ''' selected only when nothing is selected yet.
    ''' </summary>
    Public Sub NastavTypySumarov()
        BComboBoxEditTypSumaru.Properties.Items.Clear()
        BComboBoxEditTypSumaru.Properties.Items.Add("Za vybranú skladovú kartu")
        BComboBoxEditTypSumaru.Properties.Items.Add("Za všetky skladové karty")
        BComboBoxEditTypSumaru.Properties.Items.Add("Za tovarovú skupinu")

        If BComboBoxEditTypSumaru.SelectedIndex = -1 Then BComboBoxEditTypSumaru.SelectedIndex = 0


    End Sub

    Private Function GetFirstObjectFromList(lLookUpEdit As bLookUpEditBase) As Object
        Return GetObjectFromList(lLookUpEdit, 0)
    End Function

    Private Function GetLastObjectFromList(lLookUpEdit As bLookUpEditBase) As Object
        ' The last index is Rows.Count - 1 of the DataTable bound as the data source, so that
        ' source must be a DataTable.
        Return GetObjectFromList(lLookUpEdit, CType(lLookUpEdit.Properties.DataSource, DataTable).Rows.Count - 1)
    End Function

    Private Function GetObjectFromList(lLookUpEdit As bLookUpEditBase, lRowIndex As Integer) As Object
        ' Returns the ValueMember column of the given row, which is the value the lookup stores in
        ' EditValue.
        Return lLookUpEdit.Properties.GetDataSourceValue(lLookUpEdit.Properties.ValueMember, lRowIndex)
    End Function

    ''' <summary>
    ''' Loads all warehouses from Uow, sorts them by Cislo in memory, and checks those whose Oid is
    ''' in the given list. Value holds the Oid, which is what the warehouse filter later reads back
    ''' from GetCheckedItems.
    ''' </summary>
    Private Function GetZoznamSkladov(lVybraneSklady As List(Of tSklad)) As CheckedListBoxItem()

        Dim zoznamOidSkladovNaZobrazenie As List(Of Guid) = (From o In lVybraneSklady Select o.Oid).ToList

        Dim skladyVZoznamePredZoradenim As List(Of tSklad) = (From s In New XPQuery(Of tSklad)(Uow) Select s).ToList

        Dim zoradenySkladovyZoznam = (From s As tSklad In skladyVZoznamePredZoradenim
                                      Order By s.Cislo
                                      Select New CheckedListBoxItem With {.Tag = s, .Value = s.Oid,
                                                                          .Description = String.Format("{0} - {1}", s.Cislo, s.Nazov),
                                                                          .CheckState = If(zoznamOidSkladovNaZobrazenie.Contains(s.Oid), CheckState.Checked, CheckState.Unchecked)}).ToArray

        Return zoradenySkladovyZoznam
    End Function

    ''' <summary>
    ''' Same list as the overload above, but only the single given warehouse is checked.
    ''' </summary>
    Private Function GetZoznamSkladov(lVybranySklad As tSklad) As CheckedListBoxItem()

        Dim skladyVZoznamePredZoradenim As List(Of tSklad) = (From s In New XPQuery(Of tSklad)(Uow) Select s).ToList

        Dim zoradenySkladovyZoznam = (From s As tSklad In skladyVZoznamePredZoradenim
                                      Order By s.Cislo
                                      Select New CheckedListBoxItem With {.Tag = s, .Value = s.Oid,
                                                                          .Description = String.Format("{0} - {1}", s.Cislo, s.Nazov),
                                                                          .CheckState = If(lVybranySklad.Oid.Equals(s.Oid), CheckState.Checked, CheckState.Unchecked)}).ToArray

        Return zoradenySkladovyZoznam
    End Function

    ''' <summary>
    ''' Načíta hodnoty zoznamu tovarových skupín
    ''' </summary>
    ''' <param name="Uow">Unit of work na načítanie hodnôt</param>
    ''' <returns>Zoznam všetkých tovarových skupín</returns>
    Public Function DajZoznamTovarSkupin(ByVal loidTovSkupina As Guid, ByVal Uow As UnitOfWorkSelneRix) As List(Of ListTovarSkupiny)
        Dim zoznam As New List(Of ListTovarSkupiny)
        Dim itm As ListTovarSkupiny

        ' Groups are read from Uow sorted by Skupina and placed after the two pseudo-items.
        Dim zoznamTovSkup = (From tovSkupiny In (New XPQuery(Of tKartaSkupina)(Uow)).OrderBy(Function(p) p.Skupina)
                             Select tovSkupiny.Oid, tovSkupiny.Skupina, tovSkupiny.Nazov).ToList

        itm = New ListTovarSkupiny
        itm.Skupina = "(Nezaradene do skupiny)"
        ' Nothing assigned to a Guid is Guid.Empty, so both pseudo-items carry the same Oid, and
        ' FindByOid(Guid.Empty) returns this first one.
        itm.Oid = Nothing
        zoznam.Add(itm)

        itm = New ListTovarSkupiny
        itm.Skupina = "(Všetky skupiny)"
        itm.Oid = Guid.Empty
        zoznam.Add(itm)

        For Each tovSkupiny In zoznamTovSkup
            itm = New ListTovarSkupiny
            itm.Skupina = tovSkupiny.Skupina
            itm.Nazov = tovSkupiny.Nazov
            itm.Oid = CType(tovSkupiny.Oid, Guid)
            zoznam.Add(itm)

        Next
        ' The order is always "no group", "all groups", then the real groups; GetZoznamStavuKariet
        ' depends on indices 0 and 1.
        Return zoznam

    End Function

End Class

End Namespace
