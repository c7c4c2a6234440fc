' Builds the data for printing production-order reports and picks the report layout from the
' print-tree node's parent index. Tlac first sets the collection type and builds the collection,
' then calls the base print. If the base step and PripravMainKolekciu both succeed, it maps the
' parent index to a report name. ChcemPridatVlastne uses the same index-to-report mapping.
' PripravKolekciuNaTlac builds either plain orders from the grid, per-type totals for the summary
' report, or per-item rows of unfinished assigned orders. The date helpers return Date.MinValue
' for empty editors, and callers read that as "no bound".
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class TlacakVyrobnyPrikaz
    Inherits TlacakEcoSun
    ''' <summary>
    ''' Created in the constructor over the panel's grid; its VyberZGridu choice decides which
    ''' orders the summary report reads.
    ''' </summary>
    Dim lObjektRadioVybery As ObjektRadioVybery
    ''' <summary>
    ''' Panel taken from the print parameters; its grid supplies the selected or focused rows.
    ''' </summary>
    Dim uPanelGrid As uPanelGrid

    ''' <summary>
    ''' Parent index of the summary report node, used by JeTlacSupisuVP and by the report selection
    ''' in Tlac and ChcemPridatVlastne.
    ''' </summary>
    Dim indexTlacSupisVP As Integer = 314
    ''' <summary>
    ''' Parent index of the unfinished-and-assigned orders node, used the same way as
    ''' indexTlacSupisVP.
    ''' </summary>
    Dim indexTlacNedokonceneZaradeneVP As Integer = 3051


    ''' <summary>
    ''' Sort choices for report 306: číslo sets Filter1 to "cislo", názov sets it to "nazov", and
    ''' netriediť leaves Filter1 empty.
    ''' </summary>
    Private Enum eTriedenieVPpol
        <System.ComponentModel.Description("Netriediť")>
        netriediť
        <System.ComponentModel.Description("Podľa čísla karty")>
        číslo
        <System.ComponentModel.Description("Podľa názvu karty")>
        názov
    End Enum


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The panel must be taken before ObjektRadioVybery is built on it. The unit of work created
    ''' last is the one all queries and generated print rows in this class use.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        uPanelGrid = lParamParEcoSun.Panel
        lObjektRadioVybery = New ObjektRadioVybery(uPanelGrid)
        InitializeComponent()
        Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
    End Sub


    Private ReadOnly Property EditObjekt As tVyrobnyPrikaz
        Get
            ' Order on the grid's focused row; the default branch of PripravKolekciuNaTlac prints
            ' only this order.
            Return CType(Me.oTlacakParametreEcoSun.Panel.GridView.GetRow(Me.oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), tVyrobnyPrikaz)
        End Get
    End Property

    Private ReadOnly Property EditObjekty As List(Of tVyrobnyPrikaz)
        Get
            ' Converts each selected row handle, or the focused one when nothing is selected, to
            ' its order, keeping the handle order.
            Return uPanelGrid.GetSelectedOrFocusedRows().Select(Function(row As Integer) CType(uPanelGrid.GridView.GetRow(row), tVyrobnyPrikaz)).ToList
        End Get
    End Property

    Private ReadOnly Property JeTlacSupisuVP As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacSupisVP
        End Get
    End Property

    Private ReadOnly Property JeTlacNedokonceneZaradeneVP As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacNedokonceneZaradeneVP
        End Get
    End Property

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        Me.InitControls()
    End Sub

    ''' <summary>
    ''' TypCollection and MainCollection are assigned before MyBase.Tlac runs, and the wait cursor
    ''' covers the collection build. Returns False only when both preparation steps succeed but the
    ''' parent index has no report; every other path returns True.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Me.TypCollection = DajTypKolekcie()
        Me.MainCollection = PripravKolekciuNaTlac()
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If MyBase.Tlac(odkial, lcotlacim) Then
            If Me.PripravMainKolekciu(odkial) Then
                Select Case Me.oTlacakTree.ParentIndex
                    Case 306
                        ' Each known parent index has its own report name; ChcemPridatVlastne
                        ' repeats the same mapping.
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazD", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case 307
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazF", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case 308
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazTechnologickeKroky", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case 309
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazS", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case indexTlacSupisVP
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazSupis", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case indexTlacNedokonceneZaradeneVP
                        Me.PripravReport("RPT_FENREVEL_VyrobnyPrikazNedokonceneZaradene", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case Else
                        Return False
                End Select
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Acts only on Report-type nodes; an unknown parent index adds nothing.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If Me.oTlacakTree.TypStav = eTypStav.Report Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 306
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazD")
                Case 307
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazF")
                Case 308
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazTechnologickeKroky")
                Case 309
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazS")
                Case indexTlacSupisVP
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazSupis")
                Case indexTlacNedokonceneZaradeneVP
                    MyBase.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VyrobnyPrikazNedokonceneZaradene")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the row type that PripravKolekciuNaTlac produces for the same parent index.
    ''' </summary>
    Private Function DajTypKolekcie() As Type
        If Me.JeTlacSupisuVP Then
            Return GetType(tTlacakVpPoTypoch)
        ElseIf Me.JeTlacNedokonceneZaradeneVP Then
            Return GetType(tTlacakNedokonceneZaradeneVP)
        Else
            Return GetType(tVyrobnyPrikaz)
        End If
    End Function

    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Dim criteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim srotingCriteriaOperator As DevExpress.Xpo.SortProperty = Nothing
        ' Reset on every call so a sort key left from an earlier 306 print is not applied to
        ' another report.
        Me.parentTlacakParam.objtParametreReport.Filter1 = ""
        If Me.oTlacakTree.ParentIndex = 306 Then
            'Triedenie
            Dim lTriedenie As eTriedenieVPpol = Me.BImageComboBoxEditTriedenie.EditValue
            If lTriedenie = eTriedenieVPpol.číslo Then
                Me.parentTlacakParam.objtParametreReport.Filter1 = "cislo"
            ElseIf lTriedenie = eTriedenieVPpol.názov Then
                Me.parentTlacakParam.objtParametreReport.Filter1 = "nazov"
            End If
            'Sumovat
            If Me.BCheckEditSumovat.EditValue IsNot Nothing AndAlso Me.BCheckEditSumovat.EditValue Then
                Me.parentTlacakParam.objtParametreReport.Parameter1 = "true"
            Else
                Me.parentTlacakParam.objtParametreReport.Parameter1 = "false"
            End If
        End If
        ' Report 309 prints every selected order, matched by Oid and sorted by Cislo ascending.
        If Me.oTlacakTree.ParentIndex = 309 Then
            Dim selectedVPs = Me.EditObjekty()
            Dim vybraneVPsOID As IEnumerable(Of Guid) = From vp In selectedVPs Select vp.Oid
            criteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tVyrobnyPrikaz)(Function(f) vybraneVPsOID.Contains(f.Oid))
            srotingCriteriaOperator = New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Else
            If (Me.JeTlacSupisuVP) Then
                Dim lQVp As IQueryable(Of tVyrobnyPrikaz) = Nothing
                ' Order source: the selected grid rows by Oid, orders whose OznacX is "X", orders
                ' whose OznacVx contains the current user's Id, or all orders.
                Select Case Me.lObjektRadioVybery.VyberZGridu
                    Case eAkeZaznamyGridu.ako_vybrane
                        Dim selectedVPs = Me.EditObjekty()
                        Dim vybraneVPsOID As IEnumerable(Of Guid) = From vp In selectedVPs Select vp.Oid
                        lQVp = From vp In New DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)(Uow)
                               Where vybraneVPsOID.Contains(vp.Oid)
                    Case eAkeZaznamyGridu.ako_aktualny_zaznam
                        lQVp = From vp In New DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)(Uow)
                               Where vp.OznacX = "X"
                    Case eAkeZaznamyGridu.ako_filter
                        Dim uzivatel As String = Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                        lQVp = From vp In New DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)(Uow)
                               Where vp.OznacVx.Contains(uzivatel)
                    Case eAkeZaznamyGridu.ako_vsetky
                        lQVp = From vp In New DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)(Uow)
                End Select
                ' Each bound is added only when its editor holds a date (not Date.MinValue);
                ' bounds are inclusive on Datum and on DatumVyroby.
                If Me.DajParamDatumOd <> Date.MinValue Then
                    lQVp = From f In lQVp
                           Where f.Datum >= Me.DajParamDatumOd
                End If
                If Me.DajParamDatumDo <> Date.MinValue Then
                    lQVp = From f In lQVp
                           Where f.Datum <= Me.DajParamDatumDo
                End If
                If Me.DajParamDatumVyrobyOd <> Date.MinValue Then
                    lQVp = From f In lQVp
                           Where f.DatumVyroby >= Me.DajParamDatumVyrobyOd
                End If
                If Me.DajParamDatumVyrobyDo <> Date.MinValue Then
                    lQVp = From f In lQVp
                           Where f.DatumVyroby <= Me.DajParamDatumVyrobyDo
                End If
                Dim lSumovaťZaTyp = Me.DajParamSumovatZaTyp
                Dim lTlacakVP As New List(Of tTlacakVpPoTypoch)
                ' Groups orders by Typ using reference identity. Example: two type-A orders whose
                ' items sum to 15 and 7 give one row with Hodnota 22. Both orders are listed on
                ' that row unless summing by type is checked.
                For Each vp As tVyrobnyPrikaz In lQVp
                    Dim lTypVP As tTlacakVpPoTypoch = lTlacakVP.Where(Function(t) t.Typ Is vp.Typ).FirstOrDefault
                    If lTypVP Is Nothing Then
                        lTypVP = New tTlacakVpPoTypoch(Uow)
                        lTypVP.Typ = vp.Typ
                        ' Per-item price: when SkladKarta.Sklad.Neviazany is True, it uses
                        ' SkladKarta.CenaBezDph1. When that flag is False or any link in the chain
                        ' is Nothing, it uses the catalogue price: the item's own Katalog if there
                        ' is no SkladKarta, otherwise the SkladKarta's Katalog.
                        lTypVP.Hodnota += (From pol As tVyrobnyPrikazPol In vp.PolozkyVP Select If(pol.SkladKarta?.Sklad?.Neviazany, pol.SkladKarta.CenaBezDph1, If(pol.SkladKarta Is Nothing, pol.Katalog.CenaBezDph1, pol.SkladKarta.Katalog.CenaBezDph1))).Sum
                        ' When summing by type, the list is emptied right after creation, but the
                        ' first order's value is already in Hodnota.
                        lTypVP.VyrobnePrikazy = New List(Of tVyrobnyPrikaz) From {vp}
                        If lSumovaťZaTyp Then
                            lTypVP.VyrobnePrikazy.Clear()
                        End If
                        lTlacakVP.Add(lTypVP)
                    Else
                        lTypVP.Hodnota += (From pol As tVyrobnyPrikazPol In vp.PolozkyVP Select If(pol.SkladKarta?.Sklad?.Neviazany, pol.SkladKarta.CenaBezDph1, If(pol.SkladKarta Is Nothing, pol.Katalog.CenaBezDph1, pol.SkladKarta.Katalog.CenaBezDph1))).Sum
                        If Not lSumovaťZaTyp Then
                            lTypVP.VyrobnePrikazy.Add(vp)
                        End If
                    End If
                Next

                Dim cc As XPCollectionSunDisplay
                ' The collection is filled with the in-memory total rows built above, not with a
                ' query.
                cc = New XPCollectionSunDisplay(Uow, GetType(tTlacakVpPoTypoch), False)
                cc.AddRange(lTlacakVP.ToList)
                Return cc
            End If

            If Me.JeTlacNedokonceneZaradeneVP Then
                Dim lTlacakNedokonceneZaradeneVP As New List(Of tTlacakNedokonceneZaradeneVP)

                ' These bounds come from the remembered-value editors, which are separate from the
                ' Datum filters used by the summary report.
                Dim datumOd As Date = Me.DajParamDatumOdHodnotaPamatat
                Dim datumDo As Date = Me.DajParamDatumDoHodnotaPamatat
                ' Lists each calendar year the range touches; a range within a single year gives
                ' one entry.
                Dim listRokov As List(Of Integer) = Enumerable.Range(datumOd.Year, datumDo.Year - datumOd.Year + 1).ToList

                '1) Stanovenie uowKontrola 
                'Tu možno nastáva najväčšie riziko, že sa dotiahnu nejaké dáta, ktoré sa neskôr nepoužijú
                Dim cisloRoka, cisloObdobia As Integer
                Dim cisloObdobiaStr As String 'kmeňový string obdobia
                ' For a calendar year, the period comes straight from ROT. Otherwise it is derived
                ' from the start date of the current period, e.g. a period starting in month 3
                ' gives cisloObdobia 3 and cisloObdobiaStr "03".
                If Me.oAplikaciaWin.ROT.AppRok.JeKalendarny Then
                    cisloRoka = Me.oAplikaciaWin.ROT.AppRok.Rok
                    cisloObdobia = Me.oAplikaciaWin.ROT.Obdobie
                    cisloObdobiaStr = Me.oAplikaciaWin.ROT.ObdobieStr
                Else
                    Dim datumOd1 As Date = Me.oAplikaciaWin.ROT.AppRok.ZaciatokObdobia(Me.oAplikaciaWin.ROT.Obdobie)
                    cisloRoka = datumOd1.Year
                    cisloObdobia = datumOd1.Month
                    cisloObdobiaStr = datumOd1.Month.ToString.PadLeft(2, "0"c)
                End If
                ' Report header text showing the date range and the period whose prices are used,
                ' e.g. "… s cenami za 03/" followed by the year.
                Dim hlavickaFilter = $"VP od {datumOd.ToString("dd.MM.yyyy")} - do {datumDo.ToString("dd.MM.yyyy")} s cenami za {cisloObdobiaStr}/{cisloRoka}"
                Dim uowKontrola As UnitOfWorkEcoSun
                ' The calendar-year case opens the year from the derived values. The other case
                ' passes ROT's own year and ObdobieStr, while the header still shows the derived
                ' month and year.
                If Me.oAplikaciaWin.ROT.AppRok.JeKalendarny Then
                    uowKontrola = Uow.DajUowRok(cisloRoka, True, cisloObdobiaStr)
                Else
                    uowKontrola = Uow.DajUowRok(Me.Uow.AplikaciaData.ROT.AppRok.Rok, True, Me.Uow.AplikaciaData.ROT.ObdobieStr)
                End If
                ' The Using disposes the year unit of work once all values have been copied into
                ' the print rows.
                Using uowK = uowKontrola
                    ' Selects orders whose Stav is not "V", that are Zaradeny, and whose Datum
                    ' date part lies within the inclusive range. ToList loads them so the count
                    ' can size the progress bar.
                    Dim vsetky_vp = (From x In New DevExpress.Xpo.XPQuery(Of tVyrobnyPrikaz)(uowK) Where x.Stav <> "V" AndAlso x.Zaradeny AndAlso x.Datum.Date >= datumOd AndAlso x.Datum.Date <= datumDo).ToList
                    Dim c_all = vsetky_vp.Count
                    Dim c_act As Integer = 0
                    AplikaciaWin.ProgressBarInit($"Čítam VP za {datumOd.ToString("dd.MM.yyyy")} - {datumDo.ToString("dd.MM.yyyy")}", c_all)
                    For Each vp In vsetky_vp
                        c_act += 1
                        ' The bar advances once per order; the per-item update on the next level
                        ' only changes the text at the same position.
                        AplikaciaWin.ProgressBarUpdate($"[{c_act}/{c_all}] - VP {vp.Cislo}", c_act)
                        For Each pol As tVyrobnyPrikazPol In vp.PolozkyVP
                            AplikaciaWin.ProgressBarUpdate($"[{c_act}/{c_all}] - VP {vp.Cislo} - pol {pol.Cislo}", c_act)
                            ' Rows are created in Me.Uow, not in uowK, so they stay usable after
                            ' uowK is disposed.
                            Dim t As New tTlacakNedokonceneZaradeneVP(Me.Uow)
                            t.HlavickaFilter = hlavickaFilter
                            t.VPCislo = vp.Cislo
                            t.VPDatum = vp.Datum
                            ' Requires every item to have a SkladKarta, since its number, name and
                            ' components are read directly.
                            t.KatalogCislo = pol.SkladKarta.Cislo
                            t.KatalogNazov = pol.SkladKarta.Nazov
                            ' Order fields use ?. so items without an ObjednavkaPol leave them
                            ' Nothing.
                            t.ObjCislo = pol.ObjednavkaPol?.DokladOPF?.CisloOBJ
                            t.ObjPocetObjednane = pol.ObjednavkaPol?.Objednane_mj
                            t.ObjPocetDodane = pol.ObjednavkaPol?.Dodane_mj
                            t.ObjPocetKorekcia = pol.ObjednavkaPol?.DodaneKorekcia_mj
                            t.ObjPocetDodaneCelkom = pol.ObjednavkaPol?.DodaneCelkom
                            t.ObjPocetPotrebneDodat = pol.ObjednavkaPol?.PotrebneDodat_mj
                            t.VpPolPocetVyrobit = pol.Prijem_mj
                            t.VpPolPocetVyrobene = pol.Vyrobene
                            t.VpPolPocetKorekcia = pol.Korekcia_mj
                            t.VpPolPocetZostavaVyrobit = pol.ZostavaVyrobit
                            ' Per-piece value sums Spolu over components that are not Rezijna and
                            ' have a Komponent. Example: components 4 and 6 plus a 2 marked
                            ' Rezijna give 10; with ZostavaVyrobit 3, the total on the next step
                            ' is 30.
                            For Each komponent In pol.SkladKarta.Komponenty
                                If komponent.Rezijna Then
                                ElseIf komponent.Komponent IsNot Nothing Then
                                    t.VpPolHodnotaObdobie1ks += komponent.Spolu
                                End If
                            Next
                            t.VpPolHodnotaObdobieSpolu = t.VpPolHodnotaObdobie1ks * t.VpPolPocetZostavaVyrobit

                            lTlacakNedokonceneZaradeneVP.Add(t)
                        Next
                    Next
                    ' Closed after all orders are processed, before the collection is built.
                    AplikaciaWin.ProgressBarClose()
                End Using
                Dim cc As XPCollectionSunDisplay
                cc = New XPCollectionSunDisplay(Uow, GetType(tTlacakNedokonceneZaradeneVP), False)
                cc.AddRange(lTlacakNedokonceneZaradeneVP.ToList)
                Return cc
            End If


            ' Default branch, used for 306, 307 and 308: only the focused order, by Oid, with no
            ' sort.
            criteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", Me.EditObjekt.Oid)
        End If
        Return New XPCollectionSunDisplay(Me.Uow, GetType(tVyrobnyPrikaz), criteriaOperator, srotingCriteriaOperator)
    End Function

    ''' <summary>
    ''' Returns the new criteria alone when there is no original; otherwise both are joined with
    ''' And.
    ''' </summary>
    Private Function DoplnCriteria(ByVal povodneCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal noveCriterii As DevExpress.Data.Filtering.CriteriaOperator) As DevExpress.Data.Filtering.CriteriaOperator
        If povodneCriteria Is Nothing Then
            Return noveCriterii
        End If
        Return DevExpress.Data.Filtering.CriteriaOperator.And(povodneCriteria, noveCriterii)
    End Function

    ''' <summary>
    ''' Checked state of the option that prints totals by type without listing the orders.
    ''' </summary>
    Private Function DajParamSumovatZaTyp() As Boolean
        Return Me.BCheckEditTlacitSumarneZaTypPohybu.Checked
    End Function

    Private Function DajParamDatumOd() As Date
        Return DajDatum(Me.BDateEditDatumOd)
    End Function

    Private Function DajParamDatumDo() As Date
        Return DajDatum(Me.BDateEditDatumDo)
    End Function

    ''' <summary>
    ''' Range start for the unfinished-and-assigned report; DajParamDatumDoHodnotaPamatat gives its
    ''' end.
    ''' </summary>
    Private Function DajParamDatumOdHodnotaPamatat() As Date
        Return DajDatum(Me.BDateEditDatumOdHodnotaPamatat)
    End Function

    Private Function DajParamDatumDoHodnotaPamatat() As Date
        Return DajDatum(Me.BDateEditDatumDoHodnotaPamatat)
    End Function

    Private Function DajParamDatumVyrobyOd() As Date
        Return DajDatum(Me.BDateEditDatumVyrobyOd)
    End Function

    Private Function DajParamDatumVyrobyDo() As Date
        Return DajDatum(Me.BDateEditDatumVyrobyDo)
    End Function

    ''' <summary>
    ''' An empty editor or the default date returns Nothing, which as a Date is Date.MinValue, the
    ''' "not set" value callers test for. Any other value has its time part removed, so an inclusive
    ''' upper bound includes the whole day only when the compared value is also a bare date.
    ''' </summary>
    Private Function DajDatum(ByVal pole As bDateEdit) As Date
        If pole.EditValue Is Nothing OrElse CDate(pole.EditValue) = Nothing Then
            Return Nothing
        Else
            Return CDate(pole.EditValue).Date
        End If
    End Function

End Class
End Namespace
