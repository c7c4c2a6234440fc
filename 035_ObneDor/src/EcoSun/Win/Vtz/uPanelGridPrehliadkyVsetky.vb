' Adds three quick filters to an inherited grid panel: responsible user, a date range on Termin,
' and completion state. Each filter's change handler rebuilds only its own criteria fragment. When
' UplatnitCriteria is set, NastavCriteriaPanelu joins the fragments with AND into the data
' source's fixed filter. The choices persist through PomObj: SaveControls copies them in and calls
' Uloz, RestoreControls loads them and sets mamNacitane, and the setup methods called from PoInit
' read that flag to choose between stored values and the "(Všetky)" defaults.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Public Class uPanelGridPrehliadkyVsetky
    Inherits uPanelGridPrehliadky

    ''' <summary>
    ''' Holds the stored filter choices; its mamNacitane flag is True only after RestoreControls has
    ''' loaded an existing file.
    ''' </summary>
    Protected WithEvents PomObj As New OdkladaciObjektPanelPrehliadky
    ''' <summary>
    ''' Each criteria field holds one filter's fragment, and Nothing means that filter adds no
    ''' restriction. GroupOperator.Combine skips null operands, so any mix of active filters
    ''' combines correctly.
    ''' </summary>
    Dim CriteriaZodpovedny As CriteriaOperator = Nothing
    Dim CriteriaDatum As CriteriaOperator = Nothing
    Dim CriteriaDokoncene As CriteriaOperator = Nothing
    ''' <summary>
    ''' When False, the handlers still update their fragment but do not push it to the data source,
    ''' so several filters can be changed and then applied with one explicit call to
    ''' NastavCriteriaPanelu.
    ''' </summary>
    Public UplatnitCriteria As Boolean = True

    Public Sub New()
        ' Toto volanie je vyžadované prekladačom objektu Windows Form.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    Private Sub uPanelGridPrehliadkyVsetky_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Skipped in the designer, so the bar layout there is not changed.
        If Systemove.IsDesignMode Then Return

        ' The three inserts at consecutive indexes put the quick-filter editors next to each
        ' other, in this order.
        Me.BarHlavny.ItemLinks.Insert(10, BarEditItemZodpovedny)
        BarEditItemZodpovedny.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Me.BarHlavny.ItemLinks.Insert(11, RychlyFilterDatum)
        RychlyFilterDatum.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Me.BarHlavny.ItemLinks.Insert(12, RychlyFilterDokoncene)
        RychlyFilterDokoncene.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

    Overrides Sub PoInit()
        MyBase.PoInit()
        NastavRychlyFilterDatum()
        NastavRychlyFilterZodpovedny()
        Me.NastavRychlyFilterDokoncene()
    End Sub

    ''' <summary>
    ''' The lookup reads users with a surname through its own unit of work, so the selected
    ''' tUzivatel belongs to that session.
    ''' </summary>
    Public Sub NastavRychlyFilterZodpovedny()
        Dim oUow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
        Dim xpColl As New XPCollectionSun(oUow, GetType(tUzivatel), CriteriaOperator.Parse("Priezvisko IS NOT NULL"))

        ' An extra, unsaved user labelled "(Všetky)" is added to the list to serve as the "all
        ' users" choice and as the fallback selection.
        Dim Vsetci As New tUzivatel(oUow)
        Vsetci.Priezvisko = "(Všetky)"
        xpColl.Add(Vsetci)

        Dim DisplayMember As String = "Priezvisko"
        Dim lookUpColumn As New DevExpress.XtraEditors.Controls.LookUpColumnInfo(DisplayMember)
        lookUpColumn.Caption = "Priezvisko"
        Me.RepositoryItemLookUpEdit1.Columns.Add(lookUpColumn)
        Me.RepositoryItemLookUpEdit1.DisplayMember = DisplayMember
        Me.RepositoryItemLookUpEdit1.Columns(DisplayMember).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 0
        Me.RepositoryItemLookUpEdit1.BestFit()
        Me.RepositoryItemLookUpEdit1.DataSource = xpColl

        ' A stored user is looked up by key. If the key is Guid.Empty or no longer matches a user,
        ' the placeholder is selected instead.
        If PomObj.mamNacitane = False Then
            Me.BarEditItemZodpovedny.EditValue = Vsetci
        Else
            Me.BarEditItemZodpovedny.EditValue = CType(oUow.GetObjectByKey(GetType(tUzivatel), PomObj.KategoriaZodpovedny), tUzivatel)
            If Me.BarEditItemZodpovedny.EditValue Is Nothing Then
                Me.BarEditItemZodpovedny.EditValue = Vsetci
            End If
        End If
    End Sub

    Private Sub NastavHodnotyRychlyFilterDatum()
        ' The texts must match the literals compared in RychlyFilterDatum_EditValueChanged
        ' exactly. Item 0, "(Všetky)", matches none of them and so produces no date criteria.
        Dim TypFilter As New System.Collections.Generic.List(Of String)
        TypFilter.Add("(Všetky)")
        TypFilter.Add("Aktuálny deň")
        TypFilter.Add("Aktuálny týždeň")
        TypFilter.Add("Aktuálny mesiac")
        TypFilter.Add("Včera")
        TypFilter.Add("Minulý týždeň")
        TypFilter.Add("Minulý mesiac")
        Me.RepositoryItemComboBox2.Items.AddRange(TypFilter)
    End Sub

    Private Sub NastavHodnotyRychlyFilterDokoncene()
        ' These texts must match RychlyFilterDokoncene_EditValueChanged exactly; item 0 leaves the
        ' fragment empty.
        Dim TypFilter As New System.Collections.Generic.List(Of String)
        TypFilter.Add("(Všetky)")
        TypFilter.Add("Dokončené")
        TypFilter.Add("Nedokončené")
        Me.RepositoryItemComboBox3.Items.AddRange(TypFilter)
    End Sub

    Private Sub NastavRychlyFilterDatum()
        NastavHodnotyRychlyFilterDatum()
        ' A stored value is used only if a file was loaded and that value is present; otherwise
        ' the first item becomes the default.
        If PomObj.mamNacitane = False Then
            Me.RychlyFilterDatum.EditValue = Me.RepositoryItemComboBox2.Items(0).ToString
        Else
            If DataSpolFun.MaHodnotu(PomObj.TypFilterDatum) Then
                Me.RychlyFilterDatum.EditValue = PomObj.TypFilterDatum
            Else
                Me.RychlyFilterDatum.EditValue = Me.RepositoryItemComboBox2.Items(0).ToString
            End If
        End If
    End Sub

    Private Sub NastavRychlyFilterDokoncene()
        NastavHodnotyRychlyFilterDokoncene()
        If PomObj.mamNacitane = False Then
            Me.RychlyFilterDokoncene.EditValue = Me.RepositoryItemComboBox3.Items(0).ToString
        Else
            If DataSpolFun.MaHodnotu(PomObj.TypFilterDokoncene) Then
                Me.RychlyFilterDokoncene.EditValue = PomObj.TypFilterDokoncene
            Else
                Me.RychlyFilterDokoncene.EditValue = Me.RepositoryItemComboBox3.Items(0).ToString
            End If
        End If
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)

        ' State is read only when a file name is given and the file exists. Setting mamNacitane
        ' makes later setup methods prefer the loaded values.
        If String.IsNullOrEmpty(AkySubor) = False Then
            PomObj.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                PomObj.Nacitaj()
                PomObj.mamNacitane = True

                ' Guid.Empty is the value SaveControls writes when no user was selected.
                If PomObj.KategoriaZodpovedny.Equals(System.Guid.Empty) = False Then
                    Me.BarEditItemZodpovedny.EditValue = PomObj.KategoriaZodpovedny
                End If
                If String.IsNullOrEmpty(PomObj.TypFilterDatum) = False Then
                    RychlyFilterDatum.EditValue = PomObj.TypFilterDatum
                End If
                If String.IsNullOrEmpty(PomObj.TypFilterDokoncene) = False Then
                    RychlyFilterDokoncene.EditValue = PomObj.TypFilterDokoncene
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Example: with user U chosen, date "(Všetky)" and "Dokončené", the result is "Zodpovedny = U
    ''' AND Dokoncene = 1". If all three fragments are Nothing, cAll is Nothing and the fixed filter
    ''' is cleared.
    ''' </summary>
    Public Overridable Sub NastavCriteriaPanelu()
        Dim [cAll] As CriteriaOperator
        [cAll] = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.And, CriteriaZodpovedny, CriteriaDatum)
        [cAll] = DevExpress.Data.Filtering.GroupOperator.Combine(GroupOperatorType.And, [cAll], Me.CriteriaDokoncene)

        ' The filter is not applied in new or edit mode, and only a XPServerCollectionSourceSun
        ' receives it. The status bar is refreshed whenever the mode allows.
        If Me.Rezim <> ePanelRezim.eNovy And Me.Rezim <> ePanelRezim.eEditovat Then
            If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then
                Dim ItemsDataSource As XPServerCollectionSourceSun = Me.DataSource
                ItemsDataSource.FixedFilterCriteria = [cAll]
            End If
            ObnovStatusBar()
        End If
    End Sub

    Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)

        If String.IsNullOrEmpty(AkySubor) = False Then
            PomObj.Subor = AkySubor

            ' The late-bound .Oid expects the editor value to be an object with an Oid, as the
            ' tUzivatel items are.
            Dim oCurrent As Object = Me.BarEditItemZodpovedny.EditValue
            If oCurrent IsNot Nothing Then
                PomObj.KategoriaZodpovedny = Me.BarEditItemZodpovedny.EditValue.Oid
            Else
                PomObj.KategoriaZodpovedny = System.Guid.Empty
            End If

            ' Date and completion are written only when they have a value; otherwise PomObj keeps
            ' what it held before.
            If DataSpolFun.MaHodnotu(RychlyFilterDatum.EditValue) Then
                PomObj.TypFilterDatum = RychlyFilterDatum.EditValue.ToString
            End If
            If DataSpolFun.MaHodnotu(RychlyFilterDokoncene.EditValue) Then
                PomObj.TypFilterDokoncene = RychlyFilterDokoncene.EditValue.ToString
            End If

            ' Uloz is called in both branches, so state is written even without a file name.
            PomObj.Uloz()
        Else
            PomObj.Uloz()
        End If
    End Sub

    Private Sub BarEditItemVykonavatel_EditValueChanged(sender As Object, e As System.EventArgs) Handles BarEditItemZodpovedny.EditValueChanged
        CriteriaZodpovedny = Nothing
        Dim val As Object = sender.EditValue
        ' Criteria are built only for a tUzivatel with a non-empty Oid. Any other editor value
        ' leaves the user filter cleared.
        If val IsNot Nothing AndAlso TypeOf val Is tUzivatel Then
            If CType(sender.EditValue.Oid, System.Guid) <> System.Guid.Empty Then
                CriteriaZodpovedny = CriteriaOperator.Parse("Zodpovedny = ?", sender.editvalue.oid)
            End If
        End If
        If UplatnitCriteria Then NastavCriteriaPanelu()
    End Sub

    Private Sub RychlyFilterDatum_EditValueChanged(sender As Object, e As System.EventArgs) Handles RychlyFilterDatum.EditValueChanged
        CriteriaDatum = Nothing

        Dim val As String = sender.EditValue.ToString
        ' GetDate drops the time part, so using today's date as both bounds keeps only rows whose
        ' Termin falls today; "Včera" below does the same one day earlier.
        If val = "Aktuálny deň" Then CriteriaDatum = CriteriaOperator.Parse("GetDate(Termin) >= ? AND GetDate(Termin) <= ?", Now.Date, Now.Date)
        If val = "Aktuálny týždeň" Then CriteriaDatum = CriteriaOperator.Parse("IsThisWeek(Termin)")
        If val = "Aktuálny mesiac" Then CriteriaDatum = CriteriaOperator.Parse("IsThisMonth(Termin)")
        If val = "Včera" Then CriteriaDatum = CriteriaOperator.Parse("GetDate(Termin) >= ? AND GetDate(Termin) <= ?", Now.AddDays(-1).Date, Now.AddDays(-1).Date)
        ' The range starts at the first day of last week and stops before the first day of this
        ' week, so the current week is excluded.
        If val = "Minulý týždeň" Then CriteriaDatum = CriteriaOperator.Parse("GetDate(Termin) >= GetDate(LocalDateTimeLastWeek()) AND GetDate(Termin) < GetDate(LocalDateTimeThisWeek())")
        If val = "Minulý mesiac" Then
            ' Example: on the 15th of month 3, date1 is the 1st of month 3, and AddMonths(-1)
            ' gives the 1st of month 2. Rows therefore fall from the 1st of month 2 up to, but not
            ' including, the 1st of month 3.
            Dim date1 As New DateTime(Now.Year, Now.Month, 1)
            CriteriaDatum = CriteriaOperator.Parse("GetDate(Termin) >= ? AND GetDate(Termin) < GetDate(LocalDateTimeThisMonth())", date1.AddMonths(-1))
        End If

        If UplatnitCriteria Then NastavCriteriaPanelu()
    End Sub

    Private Sub RychlyFilterDokoncene_EditValueChanged(sender As Object, e As System.EventArgs) Handles RychlyFilterDokoncene.EditValueChanged
        CriteriaDokoncene = Nothing

        Dim val As String = sender.EditValue.ToString
        If val = "Dokončené" Then CriteriaDokoncene = CriteriaOperator.Parse("Dokoncene = 1")
        ' A null Dokoncene counts as not completed, so rows that never had the flag set still
        ' appear under "Nedokončené".
        If val = "Nedokončené" Then CriteriaDokoncene = CriteriaOperator.Parse("Dokoncene IS NULL OR Dokoncene = 0")

        If UplatnitCriteria Then NastavCriteriaPanelu()
    End Sub

End Class
End Namespace
