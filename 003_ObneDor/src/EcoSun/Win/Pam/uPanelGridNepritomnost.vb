' Filters an absence grid by absence type and by whether each record's date range overlaps the
' current application period. PoInit must run first: it computes the period bounds that every
' period filter uses. It then either shows two toolbar lookups or, inside the named payroll form,
' hides them and applies the period filter at once. The two lookup handlers each rebuild one half
' of the criteria and combine it with the other half; the checkbox swaps the whole filter
' directly.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridNepritomnost

    ''' <summary>
    ''' Absence-type criterion, or Nothing when "Všetky" (all) is chosen.
    ''' </summary>
    Dim lCriteria1 As CriteriaOperator = Nothing
    ''' <summary>
    ''' Period-overlap criterion, or Nothing when "Všetky" is chosen in the year lookup.
    ''' </summary>
    Dim lCriteria2 As CriteriaOperator = Nothing
    ''' <summary>
    ''' First and last day of the period month, set in PoInit; until then both hold Date's default
    ''' value.
    ''' </summary>
    Dim lComparationDateFrom As Date = Nothing
    Dim lComparationDateTo As Date = Nothing

    Private Sub uPanelGridPraca_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' Places the two lookups at link positions 9 and 10 of the main bar, so the year lookup
        ' directly follows the type lookup.
        Me.BarHlavny.ItemLinks.Insert(9, Me.BarEditItemNepritomnostFilter)
        Me.BarHlavny.ItemLinks.Insert(10, Me.BarEditItemRok)
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        lComparationDateFrom = New Date(CType(oAplikaciaData.ROT.AppRok.Rok, Integer), oAplikaciaData.ROT.Obdobie, 1)
        ' Computes the first day of the next month, rolling over the year for period 12: period 12
        ' gives January 1 of the next year.
        lComparationDateTo = New Date(CType(IIf(oAplikaciaData.ROT.Obdobie = 12, CType(oAplikaciaData.ROT.AppRok.Rok, Integer) + 1, oAplikaciaData.ROT.AppRok.Rok), Integer), CType(IIf(oAplikaciaData.ROT.Obdobie = 12, 1, oAplikaciaData.ROT.Obdobie + 1), Integer), 1)
        ' Stepping back one day gives the month's last day, whatever its length; for period 12
        ' that is December 31.
        lComparationDateTo = lComparationDateTo.AddDays(-1)

        ' Only the named payroll form gets a fixed filter; standalone use gets the interactive
        ' lookups.
        If IsNothing(Me.ParentForm) OrElse Me.ParentForm.Name <> "GridSpracovanieMzdy" Then
            Me.BarEditItemNepritomnostFilter.Visibility = BarItemVisibility.Always
            Me.BarEditItemRok.Visibility = BarItemVisibility.Always
            Me.BarEditItemNepritomnostFilter.EditValue = "Všetky"
            Me.BarEditItemRok.EditValue = oAplikaciaData.ROT.AppRok.Rok.ToString()

            ' Fills the type lookup from the records currently loaded.
            NastavNepritomnostFilter()

            Dim lListRok As New List(Of String)
            lListRok.Add("Všetky")
            lListRok.Add(oAplikaciaData.ROT.AppRok.Rok.ToString)

            Me.RepositoryItemGridLookUpEdit1.DataSource = lListRok
            Me.RepositoryItemGridLookUpEdit1.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.FrameResize

        Else

            Me.BarEditItemNepritomnostFilter.Visibility = BarItemVisibility.Never
            Me.BarEditItemRok.Visibility = BarItemVisibility.Never

            ' A record overlaps the period when it starts on or before the last day and ends on or
            ' after the first day, or has no end date.
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("ObdobieOd<=? And(ObdobieDo>=? Or Isnull(ObdobieDo))", lComparationDateTo, lComparationDateFrom)

        End If

    End Sub

    ''' <summary>
    ''' Builds the distinct absence types found in the current rows, with underscores shown as
    ''' spaces, sorted, and "Všetky" put first.
    ''' </summary>
    Public Sub NastavNepritomnostFilter()

        Dim lXpcoll As XPCollectionSun = CType(Me.GridView.DataSource, XPCollectionSun)
        Dim lListDruhNepritomnosti As New List(Of String)
        For Each row As tPamNepritomnost In lXpcoll
            If Not lListDruhNepritomnosti.Contains(row.DruhNepritomnosti.ToString.Replace("_", " ")) Then
                lListDruhNepritomnosti.Add(row.DruhNepritomnosti.ToString.Replace("_", " "))
            End If
        Next

        ' Sorted before "Všetky" is inserted, so that entry stays at the top.
        lListDruhNepritomnosti.Sort()

        lListDruhNepritomnosti.Insert(0, "Všetky")

        Me.RepositoryItemLookUpEditNepritomnostFilter.DataSource = lListDruhNepritomnosti

    End Sub

    Private Sub BarEditItemNepritomnostFilter_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemNepritomnostFilter.EditValueChanged

        If Not IsNothing(CType(sender, BarEditItem).EditValue) AndAlso CType(sender, BarEditItem).EditValue.ToString = "Všetky" Then
            lCriteria1 = Nothing
        Else
            ' Turns spaces back into underscores to recover the enum member name.
            Dim lDruhNepritomnosti As enumDruhNepritomnosti = CType(System.Enum.Parse(GetType(enumDruhNepritomnosti), CType(sender, BarEditItem).EditValue.ToString.Replace(" ", "_")), enumDruhNepritomnosti)
            lCriteria1 = CriteriaOperator.Parse("[DruhNepritomnosti] = ? ", lDruhNepritomnosti)
        End If


        ' When both parts exist they are joined with And; when both are Nothing the criteria
        ' becomes Nothing and all rows show.
        If Not IsNothing(lCriteria1) And Not IsNothing(lCriteria2) Then
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria1 And lCriteria2
        ElseIf Not IsNothing(lCriteria1) Then
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria1
        Else
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria2
        End If

        ' Rebuilds the type list from the newly filtered rows, so it offers only types still
        ' present.
        NastavNepritomnostFilter()
    End Sub

    Private Sub BarEditItemRok_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRok.EditValueChanged

        If Not IsNothing(CType(sender, BarEditItem).EditValue) AndAlso CType(sender, BarEditItem).EditValue.ToString = "Všetky" Then
            lCriteria2 = Nothing
        Else
            ' Any value other than "Všetky" applies the period-overlap criterion.
            lCriteria2 = CriteriaOperator.Parse("ObdobieOd<=? And(ObdobieDo>=? Or Isnull(ObdobieDo))", lComparationDateTo, lComparationDateFrom)
        End If


        If Not IsNothing(lCriteria1) And Not IsNothing(lCriteria2) Then
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria1 And lCriteria2
        ElseIf Not IsNothing(lCriteria1) Then
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria1
        Else
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = lCriteria2
        End If

        NastavNepritomnostFilter()
    End Sub

    ''' <summary>
    ''' Checked removes all filtering; unchecked restores the period filter alone. Neither state
    ''' changes lCriteria1 or lCriteria2.
    ''' </summary>
    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVsetkyNepritomnosti.CheckedChanged
        If Me.BarCheckItemVsetkyNepritomnosti.Checked Then
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = Nothing
        Else
            CType(Me.GridView.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("ObdobieOd<=? And(ObdobieDo>=? Or Isnull(ObdobieDo))", lComparationDateTo, lComparationDateFrom)
        End If
        Me.GridView.RefreshData()
    End Sub


End Class
End Namespace
