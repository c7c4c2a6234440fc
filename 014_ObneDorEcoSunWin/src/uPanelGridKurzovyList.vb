' Provides a grid panel whose rows can be narrowed by two toolbar filters: a currency lookup built
' from tMena records plus a "(Všetky)" entry, and a combo of named date ranges. Each filter's
' change handler rebuilds its own criteria and calls NastavCriteriaPanelu, which joins both with
' AND into the server collection source's fixed filter and raises VybralNieco with display texts.
' The constructor fills the date labels, RestoreControls loads the saved choices into PomObj, and
' PoInit fills both editors from them. NastavMenuZvonka locks both editors to an externally chosen
' currency and stops filtering and saving. With Option Compare Text, label comparisons ignore
' case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base

Public Class uPanelGridKurzovyList
    ''' <summary>
    ''' Currency part of the grid filter; it stays Nothing when no currency is chosen, and
    ''' GroupOperator.Combine then leaves it out of the AND.
    ''' </summary>
    Protected CriteriaKategoria As CriteriaOperator = Nothing
    Protected CriteriaDatum As CriteriaOperator = Nothing
    ''' <summary>
    ''' When False, both change handlers still rebuild their criteria fields but neither applies the
    ''' filter nor raises VybralNieco.
    ''' </summary>
    Public UplatnitCriteria As Boolean = True
    ''' <summary>
    ''' Set only by NastavMenuZvonka. While True, the panel skips reading and writing the settings
    ''' file and skips setting the fixed filter, and NastavKategoriuMeny selects the currency from
    ''' menaOid.
    ''' </summary>
    Dim SielZComba As Boolean = False
    ''' <summary>
    ''' Holds the persisted currency Oid and date label; mamNacitane tells PoInit whether
    ''' RestoreControls loaded them.
    ''' </summary>
    Protected WithEvents PomObj As New OdkladaciObjektPanelKL
    ''' <summary>
    ''' Date labels in a fixed order; DajFilterPOdlaDatumov maps each range to its index in this
    ''' list.
    ''' </summary>
    Dim hodnotyDatumov As New List(Of String)
    Public LayParamKategoriaPohladu As tMena
    ''' <summary>
    ''' Placeholder entry, added only to the lookup's collection, that stands for "no currency
    ''' filter".
    ''' </summary>
    Dim Vsetky As tMena
    ''' <summary>
    ''' Unit of work that owns the lookup collection and the placeholder; a new one is created on
    ''' each NastavKategoriuMeny call.
    ''' </summary>
    Public UowKategoria As UnitOfWorkEcoSun
    ''' <summary>
    ''' Currency text sent with VybralNieco, built as "KodMeny - Nazov", e.g. code "USD" and name
    ''' "dolár" give "USD - dolár".
    ''' </summary>
    Dim LMenaKod As String = String.Empty
    ''' <summary>
    ''' Period text sent with VybralNieco, e.g. "  Obdobie: Minulý rok".
    ''' </summary>
    Dim lzonamdatumov As String = String.Empty

    Public Sub New()
        InitializeComponent()
        ' The labels are filled only at run time, so the designer never fills the combo.
        If Not Systemove.IsDesignMode Then
            NastavHodnotyRychlyFilterDatum(hodnotyDatumov)
        End If
    End Sub

    Private Sub BarButtonNacitajzECB_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNacitajzECB.ItemClick
        ' Opens the dialog modally, then refreshes the grid after it closes so the grid shows any
        ' rows it changed.
        Dim f = New NacitanieKurzListkalite(oAplikaciaWin)
        f.ShowDialog()
        RefreshGrid()
        Exit Sub
    End Sub

    Private Sub uPanelGridPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Places the currency and date editors side by side at positions 9 and 10 of the main
            ' bar, only at run time.
            BarHlavny.ItemLinks.Insert(9, BarEditItemMENY)
            BarEditItemMENY.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            BarHlavny.ItemLinks.Insert(10, BarEditItemRychlyFilterDatum)
            BarEditItemRychlyFilterDatum.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The date filter is set before the currency. Each EditValue assignment fires its change
        ' handler, which applies the filter built so far.
        NastavRychlyFilterDatum()
        NastavKategoriuMeny()

        ' Puts the dialog button at position 1 of the main bar.
        BarHlavny.ItemLinks.Insert(1, BarButtonNacitajzECB)
        BarButtonNacitajzECB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

    ''' <summary>
    ''' Raised with the current currency text and period text after either filter is applied, and
    ''' only when UplatnitCriteria is True.
    ''' </summary>
    Public Event VybralNieco(ByVal lvybrMena As String, ByVal lvybranyDatum As String)

    ''' <summary>
    ''' Builds the currency lookup over all tMena records plus the placeholder, then chooses the
    ''' initial selection. Each assignment to BarEditItemMENY.EditValue triggers
    ''' BarEditItemMENY_EditValueChanged.
    ''' </summary>
    Public Sub NastavKategoriuMeny()
        UowKategoria = New UnitOfWorkEcoSun(oAplikaciaData)
        Dim xpc = New XPCollectionSun(UowKategoria, GetType(tMena))
        Vsetky = New tMena(UowKategoria)
        Vsetky.KodMeny = "(Všetky)"
        xpc.Add(Vsetky)

        Dim hodnotamena As String = "KodMeny"
        Dim nazovmeny As String = "Nazov"

        Dim popLCStypprace = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(hodnotamena)
        popLCStypprace.Caption = "Kód meny"
        Me.RepositoryItemLookUpEditZamestnanec.Columns.Add(popLCStypprace)
        RepositoryItemLookUpEditZamestnanec.DisplayMember = hodnotamena
        RepositoryItemLookUpEditZamestnanec.Columns(hodnotamena).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        Dim popLCm2 = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(nazovmeny)
        Me.RepositoryItemLookUpEditZamestnanec.Columns.Add(popLCm2)
        RepositoryItemLookUpEditZamestnanec.Columns(hodnotamena).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.RepositoryItemLookUpEditZamestnanec.SortColumnIndex = 0
        RepositoryItemLookUpEditZamestnanec.BestFit()

        RepositoryItemLookUpEditZamestnanec.DataSource = xpc

        ' Without an external currency, use the saved Oid when one was loaded, and fall back to
        ' the placeholder when none was loaded or the key is no longer found.
        If Not SielZComba Then
            If PomObj.mamNacitane = False Then
                BarEditItemMENY.EditValue = Vsetky
                LayParamKategoriaPohladu = Nothing
            Else
                BarEditItemMENY.EditValue = CType(UowKategoria.GetObjectByKey(GetType(tMena), PomObj.KategoriaMena), tMena)
                If BarEditItemMENY.EditValue Is Nothing Then
                    BarEditItemMENY.EditValue = Vsetky
                    LayParamKategoriaPohladu = Nothing
                End If
            End If
        Else
            ' menaOid must be a Guid string set by NastavMenuZvonka before this runs; Guid.Parse
            ' throws on any other format.
            BarEditItemMENY.EditValue = UowKategoria.GetObjectByKey(GetType(tMena), Guid.Parse(menaOid))
        End If
    End Sub

    Private Sub NastavHodnotyRychlyFilterDatum()
        ' Relies on the constructor having filled hodnotyDatumov first.
        RepositoryItemComboBoxFilterDatum.Items.AddRange(hodnotyDatumov)
    End Sub

    ''' <summary>
    ''' Matches volbaVyber against the labels by index and writes a criteria over the property named
    ''' by AkyDatum into CriteriaDatum. Index 0 ("Všetky") and unknown text leave CriteriaDatum
    ''' unchanged, so callers reset it first. Indexes 1 to 18 are read without a count check. Today
    ''' and yesterday use Now, while the rolling ranges count from HodnotaDatumu. For example,
    ''' "Posledných 30 dní" at day D covers D−30 through D inclusive, which is 31 calendar days.
    ''' </summary>
    Public Shared Sub DajFilterPOdlaDatumov(volbaVyber As String, ByRef CriteriaDatum As CriteriaOperator, hodnotyDatumov As List(Of String), AkyDatum As String, HodnotaDatumu As DateTime)
        If hodnotyDatumov IsNot Nothing Then
            ' Index 1 is labelled "Aktuálny deň"; the range is a single day, today, on both
            ' bounds.
            If volbaVyber = hodnotyDatumov(1) Then
                'Dnes'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", Now.Date, Now.Date)
            ElseIf volbaVyber = hodnotyDatumov(2) Then
                'Aktuálny týždeň'
                CriteriaDatum = CriteriaOperator.Parse("(IsThisWeek(" & AkyDatum & "))")
            ElseIf volbaVyber = hodnotyDatumov(3) Then
                'Aktuálny mesiac'
                CriteriaDatum = CriteriaOperator.Parse("(IsThisMonth(" & AkyDatum & "))")
            ElseIf volbaVyber = hodnotyDatumov(4) Then
                'Aktuálny rok'
                CriteriaDatum = CriteriaOperator.Parse("(IsThisYear(" & AkyDatum & "))")
            ElseIf volbaVyber = hodnotyDatumov(5) Then
                'Včera'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", Now.AddDays(-1).Date, Now.AddDays(-1).Date)
            ElseIf volbaVyber = hodnotyDatumov(6) Then
                'Minulý týždeň'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= GetDate(LocalDateTimeLastWeek()) AND GetDate(" & AkyDatum & ") < GetDate(LocalDateTimeThisWeek()))")
            ElseIf volbaVyber = hodnotyDatumov(7) Then
                'Minulý mesiac'
                Dim zaciatokaktualnehoMesiaca = New Date(Now.Year, Now.Month, 1)
                ' The lower bound is the first day of the previous month and the upper bound is
                ' exclusive at the start of this month, so the whole prior month matches. In
                ' January, AddMonths(-1) yields December of the year before.
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") < GetDate(LocalDateTimeThisMonth()))", zaciatokaktualnehoMesiaca.AddMonths(-1))
            ElseIf volbaVyber = hodnotyDatumov(8) Then
                'Minulý rok'
                Dim zaciatokaktualnehoRoka = New Date(Now.Year, 1, 1)
                ' Covers the whole previous year, from its first day up to the exclusive start of
                ' this year.
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") < GetDate(LocalDateTimeThisYear()))", zaciatokaktualnehoRoka.AddYears(-1))
            ElseIf volbaVyber = hodnotyDatumov(9) Then
                'Posledných 30 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") <= ? AND GetDate(" & AkyDatum & ") >= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(-30).Date)
            ElseIf volbaVyber = hodnotyDatumov(10) Then
                'Posledných 60 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") <= ? AND GetDate(" & AkyDatum & ") >= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(-60).Date)
            ElseIf volbaVyber = hodnotyDatumov(11) Then
                'Posledných 90 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") <= ? AND GetDate(" & AkyDatum & ") >= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(-90).Date)
            ElseIf volbaVyber = hodnotyDatumov(12) Then
                'Posledných 120 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") <= ? AND GetDate(" & AkyDatum & ") >= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(-120).Date)
            ElseIf volbaVyber = hodnotyDatumov(13) Then
                'Posledných 365 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") <= ? AND GetDate(" & AkyDatum & ") >= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(-365).Date)
            ElseIf volbaVyber = hodnotyDatumov(14) Then
                'Nasledujúcich 14 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(14).Date)
            ElseIf volbaVyber = hodnotyDatumov(15) Then
                'Nasledujúcich 30 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(30).Date)
            ElseIf volbaVyber = hodnotyDatumov(16) Then
                'Nasledujúcich 60 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(60).Date)
            ElseIf volbaVyber = hodnotyDatumov(17) Then
                'Nasledujúcich 90 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(90).Date)
            ElseIf volbaVyber = hodnotyDatumov(18) Then
                'Nasledujúcich 120 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(120).Date)
            ElseIf hodnotyDatumov.Count > 19 AndAlso volbaVyber = hodnotyDatumov(19) Then
                'Nasledujúcich 365 dní'
                CriteriaDatum = CriteriaOperator.Parse("(GetDate(" & AkyDatum & ") >= ? AND GetDate(" & AkyDatum & ") <= ?)", HodnotaDatumu.Date, HodnotaDatumu.AddDays(365).Date)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Appends the labels without clearing the list. Their order sets the indexes
    ''' DajFilterPOdlaDatumov relies on, e.g. "Minulý mesiac" is 7, so inserting a label shifts
    ''' every later range.
    ''' </summary>
    Public Shared Sub NastavHodnotyRychlyFilterDatum(hodnotyDatumov As List(Of String))
        hodnotyDatumov.Add("Všetky")
        hodnotyDatumov.Add("Aktuálny deň")
        hodnotyDatumov.Add("Aktuálny týždeň")
        hodnotyDatumov.Add("Aktuálny mesiac")
        hodnotyDatumov.Add("Aktuálny rok")
        hodnotyDatumov.Add("Včera")
        hodnotyDatumov.Add("Minulý týždeň")
        hodnotyDatumov.Add("Minulý mesiac")
        hodnotyDatumov.Add("Minulý rok")
        hodnotyDatumov.Add("Posledných 30 dní")
        hodnotyDatumov.Add("Posledných 60 dní")
        hodnotyDatumov.Add("Posledných 90 dní")
        hodnotyDatumov.Add("Posledných 120 dní")
        hodnotyDatumov.Add("Posledných 365 dní")

        hodnotyDatumov.Add("Nasledujúcich 14 dní")
        hodnotyDatumov.Add("Nasledujúcich 30 dní")
        hodnotyDatumov.Add("Nasledujúcich 60 dní")
        hodnotyDatumov.Add("Nasledujúcich 90 dní")
        hodnotyDatumov.Add("Nasledujúcich 120 dní")
        hodnotyDatumov.Add("Nasledujúcich 365 dní")
    End Sub

    ''' <summary>
    ''' Fills the combo, then selects the saved label if one was loaded, or index 0 ("Všetky", no
    ''' date filter) otherwise. Setting EditValue applies the filter through the change handler.
    ''' </summary>
    Private Sub NastavRychlyFilterDatum()
        NastavHodnotyRychlyFilterDatum()

        If PomObj.mamNacitane = False Then
            BarEditItemRychlyFilterDatum.EditValue = CObj(RepositoryItemComboBoxFilterDatum.Items(0)).ToString
        Else
            If DataSpolFun.MaHodnotu(PomObj.TypFilterDatum) Then
                BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
            Else
                BarEditItemRychlyFilterDatum.EditValue = RepositoryItemComboBoxFilterDatum.Items(0).ToString
            End If
        End If

    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)

    End Sub

    ''' <summary>
    ''' Loads PomObj only when a file name is given, the file exists and the panel isn't driven
    ''' externally. It then sets mamNacitane so that PoInit later reuses the saved choices.
    ''' </summary>
    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        If Not String.IsNullOrEmpty(AkySubor) Then
            If Not SielZComba Then
                PomObj.Subor = AkySubor
                If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                    PomObj.Nacitaj()
                    PomObj.mamNacitane = True

                    ' Guid.Empty marks "no currency saved", matching what SaveControls writes when
                    ' the selection isn't a tMena.
                    If Not PomObj.KategoriaMena.Equals(Guid.Empty) Then
                        BarEditItemMENY.EditValue = Uow.GetObjectByKey(GetType(tMena), PomObj.KategoriaMena)
                    End If
                    If Not String.IsNullOrEmpty(PomObj.TypFilterDatum) Then
                        BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the combined currency and date criteria only outside Edit and ReadOnlyEdit modes and
    ''' only to an XPServerCollectionSourceSun. Assignment replaces the previous fixed filter, and
    ''' with both parts Nothing the filter is cleared. For example, a currency plus "Aktuálny
    ''' mesiac" gives "[Mena.Oid] = ? And IsThisMonth(Datum)".
    ''' </summary>
    Overridable Sub NastavCriteriaPanelu()
        Dim povodnaCriteria As CriteriaOperator = MyBase.Criteria
        Dim tempCriteria As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, CriteriaKategoria, CriteriaDatum)

        If Not (MyBase.Rezim = ePanelRezim.Edit Or MyBase.Rezim = ePanelRezim.ReadOnlyEdit) Then
            If TypeOf MyBase.DataSource Is XPServerCollectionSourceSun Then
                Dim zdroj = CType(MyBase.DataSource, XPServerCollectionSourceSun)
                If Not SielZComba Then zdroj.FixedFilterCriteria = tempCriteria
            End If
            ObnovStatusBar()
        End If
    End Sub

    Dim menaOid As String
    ''' <summary>
    ''' Locks both editors and stores the currency Oid. It must run before PoInit, because
    ''' NastavKategoriuMeny reads menaOid only when SielZComba is already set.
    ''' </summary>
    Sub NastavMenuZvonka(ByVal lmenaOid As String)
        SielZComba = True
        BarEditItemMENY.Enabled = False
        BarEditItemRychlyFilterDatum.Enabled = False
        menaOid = lmenaOid
    End Sub

    Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)

    End Sub

    ''' <summary>
    ''' Persists the selected tMena's Oid, or Guid.Empty for any other value, together with the date
    ''' label when it has one. Nothing is written while the panel is driven externally.
    ''' </summary>
    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)

        If Not SielZComba Then
            If Not String.IsNullOrEmpty(AkySubor) Then
                PomObj.Subor = AkySubor
                Dim vybranaMena As Object = BarEditItemMENY.EditValue
                If vybranaMena IsNot Nothing AndAlso TypeOf vybranaMena Is tMena Then
                    PomObj.KategoriaMena = CType(BarEditItemMENY.EditValue.Oid, Guid)
                Else
                    PomObj.KategoriaMena = Guid.Empty
                End If
                If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BarEditItemRychlyFilterDatum.EditValue) Then
                    PomObj.TypFilterDatum = CObj(BarEditItemRychlyFilterDatum.EditValue).ToString
                End If
                PomObj.Uloz()
            Else

                PomObj.Uloz()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets both currency fields first, so a Nothing or non-tMena value clears the currency
    ''' filter. In that case LMenaKod keeps its previous text.
    ''' </summary>
    Private Sub BarEditItemMENY_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemMENY.EditValueChanged
        CriteriaKategoria = Nothing
        LayParamKategoriaPohladu = Nothing
        Dim vybranaMena As Object = sender.EditValue
        If vybranaMena IsNot Nothing AndAlso TypeOf vybranaMena Is tMena Then
            Dim hodnotaOid As Guid = CType(sender.EditValue.Oid, Guid)
            ' Only a tMena with a non-empty Oid adds an "[Mena.Oid] = ?" condition and becomes the
            ' selected currency.
            If hodnotaOid <> Guid.Empty Then
                CriteriaKategoria = CriteriaOperator.Parse("[Mena.Oid] = ? ", sender.editvalue.oid)
                LayParamKategoriaPohladu = CType(sender.editvalue, tMena)
                LMenaKod = LayParamKategoriaPohladu.KodMeny & " - " & LayParamKategoriaPohladu.Nazov
            Else
                LMenaKod = String.Empty
            End If
        End If
        If UplatnitCriteria Then
            NastavCriteriaPanelu()

            RaiseEvent VybralNieco(LMenaKod, lzonamdatumov)
        End If
    End Sub

    Private Sub BarEditItemRychlyFilterDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRychlyFilterDatum.EditValueChanged
        ' Reset is needed because DajFilterPOdlaDatumov leaves the criteria untouched for
        ' "Všetky", which would otherwise keep the previous range.
        CriteriaDatum = Nothing
        Dim VybrHodnota As String = sender.EditValue.ToString

        ' Filters the "Datum" property, with the current time as the reference date for the
        ' rolling ranges.
        DajFilterPOdlaDatumov(VybrHodnota, CriteriaDatum, hodnotyDatumov, "Datum", Now)
        lzonamdatumov = "  Obdobie: " & VybrHodnota
        If UplatnitCriteria Then
            NastavCriteriaPanelu()
            RaiseEvent VybralNieco(LMenaKod, lzonamdatumov)
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Opens the dialog modally, then refreshes the grid after it closes so the grid shows any
        ' rows it changed.
        Dim f = New NacitanieKurzListka(oAplikaciaWin)
        f.ShowDialog()
        RefreshGrid()
        Exit Sub
    End Sub
End Class
