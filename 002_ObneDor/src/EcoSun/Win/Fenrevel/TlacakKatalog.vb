' Builds the print dialog for catalogue reports, whose only handled node is the price-revaluation
' protocol. That protocol is a report over price-history records taken from the grid the dialog
' was opened from. Load hides every optional control and shows the date range, price level,
' grid-selection and zero-stock options only for that node; the warehouse picker is shown only
' when the grid does not hold catalogues. Tlac validates the dates, builds the typed collection
' from the chosen options, and then lets the base class print. All queries share the unit of work
' created in the constructor. Option Compare Text makes VB string equality and ordering in this
' file case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Print-parameter panel bound to the grid panel passed in the EcoSun parameters; it reads the
''' grid's focused, selected or marked rows to limit the report.
''' </summary>
Public Class TlacakKatalog

    Private lObjektRadioVybery As ObjektRadioVybery
    Private uPanelGrid As uPanelGrid

    ''' <summary>
    ''' Tree parent index of the price-revaluation protocol node; Tlac and ChcemPridatVlastne test
    ''' the literal 840, so both must change together with this value.
    ''' </summary>
    Private indexTlacPrecenovaciProtokol As Integer = 840

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' konštruktor
    ''' </summary>
    ''' <param name="lParamParEcoSun">parametre EcoSun</param>
    ''' <param name="lstruTlacakTree">node informácie</param>
    ''' <param name="lAplikaciaWinEcoSun">aplikácia EcoSun</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' The grid panel must be taken before ObjektRadioVybery is built, because the radio helper
        ' is created over it.
        Me.uPanelGrid = lParamParEcoSun.Panel

        lObjektRadioVybery = New ObjektRadioVybery(uPanelGrid)

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Uow = New Data.UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

    End Sub

#Region "Get properties"

    Private ReadOnly Property JeTlacPrecenovaciProtokol As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacPrecenovaciProtokol
        End Get
    End Property

    Private ReadOnly Property DajFocusedRow As XPObjectObneDor
        Get
            ' Returns the row object at the grid's focused handle.
            Return oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle)
        End Get
    End Property

    Private ReadOnly Property DajFocusedOrSelectedRows As List(Of XPObjectObneDor)
        Get
            ' Maps each selected or focused row handle to its row object; the cast assumes every
            ' grid row is an XPObjectObneDor.
            Return (From row In uPanelGrid.GetSelectedOrFocusedRows
                    Select CType(uPanelGrid.GridView.GetRow(row), XPObjectObneDor)).ToList
        End Get
    End Property

    ''' <summary>
    ''' While False, DajZvolenyVyberZGridu reports Vsetky and the radio choice is ignored.
    ''' </summary>
    Private Property jeVyberZGriduVlastny As Boolean = False

#End Region 'Get

#Region "Form methods"

    Private Sub TlacakKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Every optional item is hidden first, so a node other than the protocol shows none of
        ' them.
        Dim lLayoutControlItems = {BLayoutControlItemVyberZGridu,
                                    BLayoutControlSklady,
                                    layCenHladina,
                                    layVynechatNuloveStavy,
                                    layPouzitOdDoDatumy,
                                    layDatumOd,
                                    layDatumDo,
                                    layRadioGroupZaznamOPrijmeAVydaji}
        lLayoutControlItems.SetVisibility(False, False)
        If JeTlacPrecenovaciProtokol Then
            ZapniViditelnostMoznostiVyberuZGridu()
            ZapniViditelnostDatumyOdDo()
            ZapniViditelnostVyberuCenovejHladiny()

            ' Warehouses apply only to card grids; for a catalogue grid the picker stays hidden
            ' and the description prints Všetky.
            If uPanelGrid.ObjectType IsNot GetType(tKatalog) Then
                ZapniViditelnostVyberuSkladov()
            End If

            ZapniViditelnostVynechatNuloveStavy()
        End If
    End Sub

    Private Sub ZapniViditelnostMoznostiVyberuZGridu()
        Call {BLayoutControlItemVyberZGridu}.SetVisibility(True, True)
    End Sub

    Private Sub ZapniViditelnostVyberuSkladov()
        Call {BLayoutControlSklady}.SetVisibility(True, True)
        ' Warehouses with an empty number are left out of the picker, sorted by number, shown as
        ' CisloNazov and keyed by Oid.
        Dim lSklady = From s In New XPQuery(Of tSklad)(Uow)
                      Where Not String.IsNullOrEmpty(s.Cislo)
                      Order By s.Cislo
        BCheckedComboBoxSklady.BindCheckedComboBox(lSklady, "CisloNazov", "Oid", Nothing, Nothing)
    End Sub

    Private Sub ZapniViditelnostVyberuCenovejHladiny()
        Call {layCenHladina}.SetVisibility(True, True)
        BImageComboBoxEditCenHladina.BindImageComboBoxEditEnum(GetType(tCennik.eHladina), Nothing, Nothing, False)
    End Sub

    Private Sub ZapniViditelnostDatumyOdDo()
        Call {layPouzitOdDoDatumy, layDatumOd, layDatumDo}.SetVisibility(True, True)
        ' The date edits start disabled until the checkbox handler below enables them.
        BDateEditDatumOd.Enabled = False
        BDateEditDatumDo.Enabled = False
    End Sub

    Private Sub BCheckEditPouzitOdDoDatumy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPouzitOdDoDatumy.CheckedChanged
        ' Keeps both date edits enabled exactly when the range checkbox is on, which is also when
        ' DajZvolenyDatumOd/Do return the edit values.
        Dim lPouzitDatumy As Boolean = DajJeZapnutePouzitDatumOdDo()
        BDateEditDatumOd.Enabled = lPouzitDatumy
        BDateEditDatumDo.Enabled = lPouzitDatumy
    End Sub

    Private Sub ZapniViditelnostVynechatNuloveStavy()
        Call {layVynechatNuloveStavy}.SetVisibility(True, True)
    End Sub

    ''' <summary>
    ''' tlačí sa
    ''' </summary>
    ''' <param name="odkial">grupa nastavení tlače</param>
    ''' <param name="lcotlacim">aký typ tlače</param>
    ''' <returns>True, ak prebehne bez chyby, inak False</returns>
    ''' <remarks></remarks>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace,
                                   ByVal lcotlacim As eTypTlace) As Boolean
        Cursor.Current = Cursors.WaitCursor

        ' Validation runs before any query, so an out-of-year range prints nothing and returns
        ' False.
        If Not Validuj() Then Return False

        ' TypCollection and MainCollection are set before MyBase.Tlac is called.
        TypCollection = DajTypKolekcie()
        MainCollection = PripravKolekciuNaTlac()

        Cursor.Current = Cursors.Default

        If MyBase.Tlac(odkial, lcotlacim) Then

            Dim selectedNodeIndex As Integer = oTlacakTree.ParentIndex
            Select Case selectedNodeIndex

                Case 840
                    ' Filter2 receives the parameter summary before the report is prepared.
                    parentTlacakParam.objtParametreReport.Filter2 = DajPopisParametrovPrecenovaciehoProtokolu()
                    PripravReport("RPT_FENREVEL_KatalogPrecenovaciProtokol", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                Case Else
                    Return False

            End Select

        End If

        ' Reached also when MyBase.Tlac returns False; only an unknown node index inside a
        ' successful base call returns False.
        Return True

    End Function

    ''' <summary>
    ''' pridá report
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ChcemPridatVlastne()
        ' Adds a user report only for nodes in the Vlastny state under the protocol index.
        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case oTlacakTree.ParentIndex
                Case 840
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_KatalogPrecenovaciProtokol")
            End Select
        End If
    End Sub

#End Region 'Form methods

    ''' <summary>
    ''' Zistí typ objektu, ktorý sa chce tlačiť.
    ''' </summary>
    ''' <returns>Typ objektu</returns>
    Private Function DajTypKolekcie() As Type
        If JeTlacPrecenovaciProtokol Then
            Return GetType(tHistoriaCeny)
        Else
            Return GetType(tKatalog)
        End If
    End Function

    ''' <summary>
    ''' Pripraví kolekciu objektov, ktoré sa chcú tlačiť.
    ''' </summary>
    ''' <returns>Pripravená kolekcia na tlač</returns>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        ' The non-protocol branch only creates the collection for TypCollection and adds no items
        ' here.
        If JeTlacPrecenovaciProtokol Then

            AplikaciaWin.WaitCursorStart()

            Dim lPouzitOdDoDatumy As Boolean = DajJeZapnutePouzitDatumOdDo()
            Dim lDatumOd As Date = DajZvolenyDatumOd().Date
            Dim lDatumDo As Date = DajZvolenyDatumDo().Date
            Dim lCenHladina = DajZvolenuCenHladinu()
            Dim lCenHladinaInt = CInt(lCenHladina)
            Dim lVyberDat = DajZvolenyVyberZGridu()

            ' Builds one composed query; each Where below narrows it and nothing reaches the
            ' database until data.ToList.
            Dim data = New XPQuery(Of tHistoriaCeny)(Me.Uow).
                        Select(Function(x) x)
            If lPouzitOdDoDatumy Then
                ' Comparing only the date part includes both end days whole, so a change late in
                ' the afternoon of the Do day still matches.
                data = data.
                        Where(Function(h) (h.DatZmCeny.Date >= lDatumOd AndAlso h.DatZmCeny.Date <= lDatumDo))
            End If
            ' Vsetky selects the price types 1 through 8; any other level matches TypCeny against
            ' the enum's integer value.
            If lCenHladina = tCennik.eHladina.Vsetky Then
                data = data.
                        Where(Function(h) (h.TypCeny >= 1 AndAlso h.TypCeny <= 8))
            Else
                data = data.
                        Where(Function(h) (h.TypCeny = lCenHladinaInt))
            End If

            ' Restricts history to catalogues taken from the grid: directly for a catalogue grid,
            ' or through cards in the chosen warehouses for a card grid; other grid types add no
            ' restriction.
            Select Case uPanelGrid.DataObjectType
                Case GetType(tKatalog)
                    Dim lOidKatalogyFiltrovane As List(Of Guid) = DajKatalogyOidFiltrovanePodlaVlastnehoVyberuZGridu()
                    data = data.
                            Where(Function(x) lOidKatalogyFiltrovane.Contains(x.Katalog))
                Case GetType(tKarta)
                    Dim lOidKatalogyCezKartyFiltrovane As List(Of Guid) = DajKatalogyOidCezKartyFiltrovanePodlaVlastnehoVyberuZGridu()
                    data = data.
                            Where(Function(x) lOidKatalogyCezKartyFiltrovane.Contains(x.Katalog))
            End Select


            If DajVynechatNuloveStavy() Then
                ' Optional stock filter applied last, on top of the date, level and grid filters.
                data = DoplnFilterKladnehoStavu(data)
            End If


            Dim ret = New XPCollectionSunDisplay(Me.Uow,
                                                        GetType(tHistoriaCeny),
                                                        False)
            ret.AddRange(data.ToList)

            AplikaciaWin.WaitCursorEnd()

            Return ret
        Else
            Return New XPCollectionSunDisplay(Me.Uow,
                                                   Me.TypCollection,
                                                   False)
        End If

    End Function

    ''' <summary>
    ''' Catalogue Oids for the grid choice: focused or selected rows, rows with OznacX "X", rows
    ''' whose OznacVx contains the current user's Id, or by default all catalogues.
    ''' </summary>
    Private Function DajKatalogyOidFiltrovanePodlaVlastnehoVyberuZGridu() As List(Of Guid)

        Select Case DajZvolenyVyberZGridu()
            Case eAkeZaznamyGridu.Sfokusovane_oznacene
                Return (From k In DajFocusedOrSelectedRows Select k.Oid).ToList

            Case eAkeZaznamyGridu.Oznacene
                Return (From k In New XPQuery(Of tKatalog)(Uow)
                        Where k.OznacX = "X"
                        Select k.Oid).ToList

            Case eAkeZaznamyGridu.Vlastne_oznacene
                Dim lUzOid As String = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                Return (From k In New XPQuery(Of tKatalog)(Uow)
                        Where k.OznacVx IsNot Nothing AndAlso k.OznacVx.Contains(lUzOid)
                        Select k.Oid).ToList

            Case Else
                Return (From k In New XPQuery(Of tKatalog)(Uow)
                        Select k.Oid).ToList

        End Select

    End Function

    ''' <summary>
    ''' Works like the catalogue version, but reads cards, keeps only those in the chosen warehouses
    ''' and returns each card's catalogue Oid. One catalogue can appear several times; the Contains
    ''' filter in PripravKolekciuNaTlac is unaffected.
    ''' </summary>
    Private Function DajKatalogyOidCezKartyFiltrovanePodlaVlastnehoVyberuZGridu() As List(Of Guid)
        Dim lZvoleneSkladOid As List(Of Guid) = (From s In DajZvoleneSklady.Item2 Select s.Oid).ToList
        Select Case DajZvolenyVyberZGridu()
            Case eAkeZaznamyGridu.Sfokusovane_oznacene
                ' The cast to tKarta means this case requires a card grid; the warehouse test runs
                ' in memory on the loaded rows.
                Return (From x As tKarta In DajFocusedOrSelectedRows
                        Where lZvoleneSkladOid.Contains(x.Sklad.Oid)
                        Select x.Katalog.Oid).ToList

            Case eAkeZaznamyGridu.Oznacene
                Return (From k In New XPQuery(Of tKarta)(Uow)
                        Where k.OznacX = "X" AndAlso
                              lZvoleneSkladOid.Contains(k.Sklad.Oid)
                        Select k.Katalog.Oid).ToList

            Case eAkeZaznamyGridu.Vlastne_oznacene
                Dim lUzOid As String = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                Return (From k In New XPQuery(Of tKarta)(Uow)
                        Where k.OznacVx IsNot Nothing AndAlso
                              k.OznacVx.Contains(lUzOid) AndAlso
                              lZvoleneSkladOid.Contains(k.Sklad.Oid)
                        Select (k.Katalog.Oid)).ToList

            Case Else
                Return (From k In New XPQuery(Of tKarta)(Uow)
                        Where lZvoleneSkladOid.Contains(k.Sklad.Oid)
                        Select k.Katalog.Oid).ToList

        End Select
    End Function

    Private Function DoplnFilterKladnehoStavu(ByVal zaznamy As IQueryable(Of tHistoriaCeny)) As IQueryable(Of tHistoriaCeny)

        ' IsAssignableFrom also accepts subclasses of tKarta and tKatalog as the grid's object
        ' type.
        If GetType(tKarta).IsAssignableFrom(uPanelGrid.ObjectType) Then

            Dim lZvoleneSkladOid As List(Of Guid) = DajZvoleneSkladyOid()
            Dim lKartyKladnyStav As IQueryable(Of tKarta) = From k In New XPQuery(Of tKarta)(Uow)
                        Where lZvoleneSkladOid.Contains(k.Sklad.Oid) AndAlso
                        k.Stav > 0

            ' A history row is kept when it matches a card with positive stock in the chosen
            ' warehouses. It matches by card Oid; without a card link, by catalogue Oid; without
            ' either link, by catalogue number, with its warehouse empty or equal to the card's.
            Return zaznamy.Where(Function(x) lKartyKladnyStav.Any(Function(k) (x.SkladKarta = k.Oid) OrElse
                                                                                (x.SkladKarta = Guid.Empty AndAlso x.Katalog = k.Katalog.Oid) OrElse
                                                                                (x.SkladKarta = Guid.Empty AndAlso x.Katalog = Guid.Empty AndAlso x.KartaCislo = k.Katalog.Cislo AndAlso
                                                                                 (x.Sklad = Guid.Empty OrElse x.Sklad = k.Sklad.Oid))))

        ElseIf GetType(tKatalog).IsAssignableFrom(uPanelGrid.ObjectType) Then

            Dim lKatalogyKladnyStav As IQueryable(Of tKatalog) = From k In New XPQuery(Of tKatalog)(Uow)
                        Where k.Stav > 0

            ' For catalogue grids a row matches a catalogue with positive stock by Oid, or, when
            ' both its catalogue and card links are empty, by catalogue number.
            Return zaznamy.Where(Function(x) lKatalogyKladnyStav.Any(Function(k) (x.Katalog = k.Oid) OrElse
                                                                                (x.Katalog = Guid.Empty AndAlso x.SkladKarta = Guid.Empty AndAlso x.KartaCislo = k.Cislo)))
        Else
            ' Any other grid type leaves the query unchanged, so the zero-stock option has no
            ' effect.
            Return zaznamy
        End If
    End Function

    ''' <summary>
    ''' Joins two criteria with And; when the first is Nothing the second is returned alone.
    ''' </summary>
    Private Function DoplnCriteria(ByVal povodneCriteria As CriteriaOperator,
                                   ByVal noveCriteria As CriteriaOperator) As CriteriaOperator

        If povodneCriteria Is Nothing Then
            Return noveCriteria
        End If

        Return CriteriaOperator.And(povodneCriteria, noveCriteria)

    End Function

#Region "Validácie"

    Private Function Validuj() As Boolean

        ' Dates are checked only when the range is switched on; otherwise no date filter is used.
        If DajJeZapnutePouzitDatumOdDo Then
            If oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                ' For a calendar accounting year both dates must lie in the same year, and that
                ' year's text must equal the application's Rok.
                If (DajZvolenyDatumOd.Year <> DajZvolenyDatumDo.Year OrElse
                    DajZvolenyDatumOd.Year.ToString <> oAplikaciaWin.AplikaciaDataEcoSun.Rok) Then
                    Info.Zakaz(String.Format("Dátumy od-do musia byť v roku, v ktorom je záložka kariet. ({0})", oAplikaciaWin.AplikaciaDataEcoSun.Rok))
                    Return False
                End If
            Else

                With oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok

                    ' For a non-calendar accounting year each date must fall inside the year's own
                    ' start and end, which the message shows.
                    If (Not .ObsahujeDatum(DajZvolenyDatumOd) OrElse
                        Not .ObsahujeDatum(DajZvolenyDatumDo)) Then
                        Info.Zakaz(String.Format("Dátumy od-do musia byť v rozsahu účtovného roka {0} ({1:d} - {2:d}).",
                                                 .Rok,
                                                 .RokuZaciatok,
                                                 .RokuKoniec))
                        Return False
                    End If

                End With
            End If
        End If

        Return True

    End Function

#End Region 'Validácie

    Private Function DajPopisParametrovPrecenovaciehoProtokolu() As String

        Dim lPoleParametrov As New List(Of String)

        ' Stays Všetky for catalogue grids and when every warehouse is chosen; otherwise it is a
        ' comma list sorted by number, or Žiadne when the list is empty.
        Dim lZoznamSkladov As String = "Všetky"
        If uPanelGrid.ObjectType IsNot GetType(tKatalog) Then
            Dim lVsetkySklady = DajZvoleneSklady()
            If Not lVsetkySklady.Item1 Then lZoznamSkladov =
                If(lVsetkySklady.Item2.Count <> 0,
                String.Join(", ", lVsetkySklady.Item2.OrderBy(Function(s) s.Cislo).Select(Function(s) s.CisloNazov)),
                "Žiadne")
        End If

        lPoleParametrov.Add(String.Format("Cenová hladina: {0}", DajZvolenuCenHladinu.GetDescription))

        If DajJeZapnutePouzitDatumOdDo() Then
            lPoleParametrov.Add(String.Format("Dátum od: {0:dd.MM.yyyy} do: {1:dd.MM.yyyy}",
                                              DajZvolenyDatumOd(),
                                              DajZvolenyDatumDo))
        End If

        If DajVynechatNuloveStavy() Then
            lPoleParametrov.Add("Zobrazený iba kladný stav")
        End If

        ' Example: a price level with only the zero-stock option gives "Cenová hladina:
        ' <description>   |   Zobrazený iba kladný stav", then a new line with "Sklady: Všetky".
        Return String.Join("   |   ", lPoleParametrov) + Environment.NewLine +
               String.Format("Sklady: {0}",
                             lZoznamSkladov)
    End Function

    ''' <summary>
    ''' Zistí zvolenú cenovú hladinu. Ak nie je nič zvolené tak vráti tCennik.eHladina.Predajna
    ''' </summary>
    ''' <returns>Zvolená cenová hladina.</returns>
    Private Function DajZvolenuCenHladinu() As tCennik.eHladina
        ' The integer from the combo's EditValue is returned as the eHladina enum.
        Return CInt(BImageComboBoxEditCenHladina.EditValue)
    End Function

    ''' <summary>
    ''' Vráti zvolené sklady, ak nie sú sklady zvolené tak všetky sklady.
    ''' </summary>
    ''' <returns>Zoznam Oid zvolených skladov.</returns>
    Private Function DajZvoleneSkladyOid() As List(Of Guid)
        ' When the checked values come back as Nothing, all warehouse Oids are returned, including
        ' those without a number that the picker hides.
        If BCheckedComboBoxSklady.GetCheckedValues(True, False, False) Is Nothing Then
            Return (From s In New XPQuery(Of tSklad)(Uow) Select s.Oid).ToList
        Else
            ' Keeps only checked values that are real warehouse Oids, so the result never holds an
            ' Oid that is not in the database.
            Return (From s In New XPQuery(Of tSklad)(Uow)
                    Where BCheckedComboBoxSklady.GetCheckedValues(True, False, False).Cast(Of Guid)().Contains(s.Oid)
                    Select s.Oid).ToList
        End If
    End Function

    ''' <summary>
    ''' Zistí, či sú zvolené všetky sklady, a vráti zoznam zvolených skladov.
    ''' </summary>
    ''' <returns>Boolean = či sú zvolené všetky sklady; zoznam zvolených skladov.</returns>
    Private Function DajZvoleneSklady() As (Boolean, List(Of tSklad))
        Dim lZvoleneSkladyOid = DajZvoleneSkladyOid()
        Dim lVsetkySklady = New XPQuery(Of tSklad)(Uow).Select(Function(s) s)
        Dim coll As List(Of tSklad) = (From s In lVsetkySklady
                                       Where lZvoleneSkladyOid.Contains(s.Oid)).ToList
        ' Item1 compares counts: with 5 warehouses and all 5 matched it is True; with 3 matched it
        ' is False and Item2 holds those 3.
        Return (lVsetkySklady.Count = coll.Count, coll)
    End Function

    Private Function DajZvolenyVyberZGridu() As eAkeZaznamyGridu
        If jeVyberZGriduVlastny Then
            Return lObjektRadioVybery.VyberZGridu
        Else
            Return eAkeZaznamyGridu.Vsetky
        End If
    End Function

    Private Function DajVynechatNuloveStavy() As Boolean
        Return BCheckEditVynechatNuloveStavy.Checked
    End Function

    Private Function DajJeZapnutePouzitDatumOdDo() As Boolean
        Return BCheckEditPouzitOdDoDatumy.Checked
    End Function

    Private Function DajZvolenyDatumOd() As Date
        If DajJeZapnutePouzitDatumOdDo() Then
            ' Callers read the dates only when the range is on; otherwise this returns Date's
            ' default value.
            Return CType(BDateEditDatumOd.EditValue, Date)
        Else
            Return Nothing
        End If
    End Function

    Private Function DajZvolenyDatumDo() As Date
        ' Mirrors DajZvolenyDatumOd for the end of the range, with the same default when the range
        ' is off.
        If DajJeZapnutePouzitDatumOdDo() Then
            Return CType(BDateEditDatumDo.EditValue, Date)
        Else
            Return Nothing
        End If
    End Function


End Class
End Namespace
