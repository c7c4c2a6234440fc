' Collects an organization, an optional operation (prevadzka) and a date range, then opens a
' billing report preview over the matching tZariadenie records. The constructor that takes a grid
' panel stores the panel, gives EditCollection a first value and calls InitProperties.
' InitProperties binds both lookups through the panel's unit of work and defaults the dates to the
' previous month. The click handler picks its filter from the panel's exact runtime type and
' passes five string parameters to the report. Changing the organization narrows the operation
' lookup.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace SelneRix.Win.Vtz
Public Class EditVyberFakturacia

    ''' <summary>
    ''' Taken from the calling panel's Uow, so lookups and report data share that panel's session.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkSelneRix
    ''' <summary>
    ''' Set only by the panel constructor; the click handler reads its runtime type, so it must be
    ''' set before a click.
    ''' </summary>
    Private VolanyPanel As uPanelGrid
    ''' <summary>
    ''' Passed to the binding helpers and replaced on each click by the filtered device collection
    ''' that feeds the report.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Used when the form is opened from a grid panel; only this path runs InitProperties.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        VolanyPanel = lVolanyPanel
        ' Created before InitProperties because the BindSearchLookUpEdit calls there pass
        ' EditCollection to the shared helper.
        EditCollection = New XPCollectionSun(VolanyPanel.Uow, GetType(tVtzZariadenieElektricke), False)
        '
        InitProperties()
        '
    End Sub

    ''' <summary>
    ''' Binds lookups and sets the default period; it needs VolanyPanel to be set already.
    ''' </summary>
    Private Sub InitProperties()
        EditUnitOfWork = VolanyPanel.Uow
        '
        BindSearchLookUpEdit(BSearchLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), CType(tVtzZariadenieElektricke.Fields.Organizacia, OperandProperty).PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})
        '
        BindSearchLookUpEdit(BSearchLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), CType(tVtzZariadenieElektricke.Fields.Prevadzka, OperandProperty).PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName})
        '
        datumOd = New Date(Now.Year, Now.Month, 1).AddMonths(-1)
        ' Start of the default period is the first day of the previous month; in March it is 1
        ' February.
        BDateEditDatumOd.EditValue = datumOd
        datumDo = New Date(Now.Year, Now.Month, 1)
        ' First day of the current month minus one day gives the last day of the previous month,
        ' so in March it is 28 or 29 February.
        datumDo = datumDo.AddDays(-1)
        BDateEditDatumDo.EditValue = datumDo

    End Sub

    ''' <summary>
    ''' Refilters the operation lookup so it lists entries for the selected organization.
    ''' </summary>
    Private Sub NastavLookupyPodlaOrganizacie()

        SpolFunES.NastavFilterPodlaOrganizacie(BSearchLookUpEditXnoPrevadzka, BSearchLookUpEditXnoOrganizacia)

    End Sub
    ''' <summary>
    ''' Overwritten from the date editors on each click, so the default values matter only for
    ''' display.
    ''' </summary>
    Private datumOd As Date
    Private datumDo As Date
    ''' <summary>
    ''' Checks the inputs, builds criteria, loads and sorts the devices, then fills the report
    ''' parameters and shows the preview.
    ''' </summary>
    Private Sub BSimpleButtonFakturacia_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFakturacia.Click

        Dim sortCollection As New DevExpress.Xpo.SortingCollection
        Dim popis As String
        Dim datumOdString As String
        Dim datumDoString As String
        Dim prevadzkaNazov As String
        Dim typeRozsah As String

        popis = String.Empty
        datumOdString = String.Empty
        datumDoString = String.Empty
        prevadzkaNazov = String.Empty
        typeRozsah = String.Empty

        Dim fOrganizacia As tOrganizacia
        Dim fPrevadzka As tPrevadzka = Nothing

        ' An organization is required; without it no report is built.
        If Not DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then
            Info.Vystraha("Vyberte organizáciu !")
            Exit Sub
        End If
        ' The lookup's data member ends in "!", so EditValue holds the object itself and can be
        ' assigned to tOrganizacia.
        fOrganizacia = BSearchLookUpEditXnoOrganizacia.EditValue
        ' 
        datumOd = BDateEditDatumOd.EditValue
        ' An empty editor leaves the default Date, which the following checks against Nothing
        ' reject.
        datumDo = BDateEditDatumDo.EditValue
        '
        If datumOd = Nothing Then
            Info.Vystraha("Zadajte dátum od !")
            Exit Sub
        End If
        '
        If datumDo = Nothing Then
            Info.Vystraha("Zadajte dátum do !")
            Exit Sub
        End If
        '
        If datumOd > datumDo Then
            ' Equal dates are allowed, which covers a single-day period.
            Info.Vystraha("Dátum od musí byť menší alebo rovný ako dátum do !")
            Exit Sub
        End If
        '
        datumOdString = datumOd.ToString("dd.MM.yyyy")
        ' These formatted strings appear in the report title and in Param2 and Param3.
        datumDoString = datumDo.ToString("dd.MM.yyyy")
        ''
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPrevadzka.EditValue) Then
            ' The operation is optional; when it is empty, prevadzkaNazov stays empty and the
            ' criteria omit the Prevadzka condition.
            fPrevadzka = BSearchLookUpEditXnoPrevadzka.EditValue
            prevadzkaNazov = fPrevadzka.Nazov
        End If
        '
        Dim by1 As CriteriaOperator
        ' Restricts every branch to devices of the selected organization.
        by1 = CriteriaOperator.Parse("Organizacia = ?", fOrganizacia)
        '
        Dim by2 As CriteriaOperator
        ' Types are compared exactly, so a subclass of a listed panel matches no branch; then
        ' EditCollection keeps its earlier contents and typeRozsah stays empty.
        If Me.VolanyPanel.GetType Is GetType(uPanelGridZariadenieElektricke) OrElse Me.VolanyPanel.GetType Is GetType(uPanelGridZariadenieElektrickeV3) Then
            '
            If fPrevadzka IsNot Nothing Then
                ' GetDate drops the time, and the upper bound is datumDo plus one day, exclusive.
                ' With 1–31 January, a record at 18:00 on 31 January matches. A device qualifies
                ' if it has an inspection or a fault in the range.
                by2 = CriteriaOperator.Parse("(PrehliadkyZariadenia[GetDate(Datum) >= ? And GetDate(Datum) < ? And Prevadzka = ?].Count() > 0 Or Poruchy[GetDate(Datum) >= ? And GetDate(Datum) < ? And Prevadzka = ?].Count() > 0)", datumOd, datumDo.AddDays(1), fPrevadzka, datumOd, datumDo.AddDays(1), fPrevadzka)
            Else
                by2 = CriteriaOperator.Parse("(PrehliadkyZariadenia[GetDate(Datum) >= ? And GetDate(Datum) < ?].Count() > 0 Or Poruchy[GetDate(Datum) >= ? And GetDate(Datum) < ?].Count() > 0)", datumOd, datumDo.AddDays(1), datumOd, datumDo.AddDays(1))
            End If
            '
            EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), GroupOperator.Combine(GroupOperatorType.And, by1, by2))
            '
            ' Vzostupne
            sortCollection.Add(New SortProperty("Organizacia.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' The order is organization, then operation, then device name, all ascending.
            sortCollection.Add(New SortProperty("Prevadzka.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sortCollection.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            EditCollection.Sorting = sortCollection
            ''
            popis = "Fakturácia : " & "Elektrické zariadenia + poruchy + prehliadky za obdobie : " & datumOdString & " - " & datumDoString
            '
        ElseIf Me.VolanyPanel.GetType Is GetType(uPanelGridPrehliadky) Or Me.VolanyPanel.GetType Is GetType(uPanelGridPrehliadkyVsetky) Then
            ' Inspections only; typeRozsah "Prehliadky" tells the report which kind of records it
            ' covers.
            If fPrevadzka IsNot Nothing Then
                by2 = CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Datum) >= ? And GetDate(Datum) < ? And Prevadzka = ?].Count() > 0", datumOd, datumDo.AddDays(1), fPrevadzka)
            Else
                by2 = CriteriaOperator.Parse("PrehliadkyZariadenia[GetDate(Datum) >= ? And GetDate(Datum) < ?].Count() > 0", datumOd, datumDo.AddDays(1))
            End If
            '
            EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), GroupOperator.Combine(GroupOperatorType.And, by1, by2))
            '
            ' Vzostupne
            sortCollection.Add(New SortProperty("Organizacia.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sortCollection.Add(New SortProperty("Prevadzka.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sortCollection.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            EditCollection.Sorting = sortCollection
            ''
            popis = "Fakturácia : " & "Elektrické zariadenia + prehliadky za obdobie : " & datumOdString & " - " & datumDoString
            typeRozsah = "Prehliadky"
            '
        ElseIf Me.VolanyPanel.GetType Is GetType(uPanelGridPoruchy) Or Me.VolanyPanel.GetType Is GetType(uPanelGridPorucha) Then
            If fPrevadzka IsNot Nothing Then
                ' A fault counts if it was either recorded or removed (OdstraneneDatum) within the
                ' period, with the same half-open day range.
                by2 = CriteriaOperator.Parse("(Poruchy[GetDate(Datum) >= ? And GetDate(Datum) < ? And Prevadzka = ?].Count() > 0 Or Poruchy[GetDate(OdstraneneDatum) >= ? And GetDate(OdstraneneDatum) < ? And Prevadzka = ?].Count() > 0)", datumOd, datumDo.AddDays(1), fPrevadzka, datumOd, datumDo.AddDays(1), fPrevadzka)
            Else
                by2 = CriteriaOperator.Parse("(Poruchy[GetDate(Datum) >= ? And GetDate(Datum) < ?].Count() > 0 Or Poruchy[GetDate(OdstraneneDatum) >= ? And GetDate(OdstraneneDatum) < ?].Count() > 0)", datumOd, datumDo.AddDays(1), datumOd, datumDo.AddDays(1))
            End If
            '
            EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), GroupOperator.Combine(GroupOperatorType.And, by1, by2))
            '
            ' Vzostupne
            sortCollection.Add(New SortProperty("Organizacia.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sortCollection.Add(New SortProperty("Prevadzka.Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sortCollection.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
            EditCollection.Sorting = sortCollection
            ''
            popis = "Fakturácia : " & "Elektrické zariadenia + poruchy za obdobie : " & datumOdString & " - " & datumDoString
            ' Passed to the report as Param4.
            typeRozsah = "Poruchy"

        End If
        '
        If EditCollection.Count < 1 Then
            ' No report is opened when no device matches.
            Info.Vystraha("Neexistuje žiade zariadenie pre zvolené obdobie !")
            Exit Sub
        End If
        '
        Dim nazovrPTReportu As String

        nazovrPTReportu = "rptFakturaciaZariadenia_PrehliadkyPoruchy"
        '
        Dim rPT As ReportPrehladBase
        ' The report type comes from SpolocneAppWin.TypReportu. The arguments are positional, so
        ' they must match a constructor of that type, and the instance must be usable as
        ' ReportPrehladBase.
        rPT = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(tZariadenie), EditCollection, nazovrPTReportu, Me.Name.ToString, String.Empty, Nothing, False)
        '        
        rPT.rpt.SetReportParameter(popis, "Param1")
        ' The parameters are title, start date, end date, range type and operation name, matched
        ' to Param1–Param5 by name.
        rPT.rpt.SetReportParameter(datumOdString, "Param2")
        rPT.rpt.SetReportParameter(datumDoString, "Param3")
        rPT.rpt.SetReportParameter(typeRozsah, "Param4")
        rPT.rpt.SetReportParameter(prevadzkaNazov, "Param5")
        '
        rPT.ShowPreviewReport()
        nazovrPTReportu = Nothing
    End Sub

    Public Sub BindXpoLookup(lLookUpEdit As LookUpEdit, lDisplayMember As String, lDataSource As Object, lDataMember As String, lStlpce() As String)
        ' Passes the current EditCollection to the shared helper.
        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection)
    End Sub
    Public Sub BindSearchLookUpEdit(lLookUpEdit As bSearchLookUpEdit, lDisplayMember As String, lDataSource As Object, lDataMember As String, lStlpce() As String)
        ' Called from InitProperties while EditCollection still holds the constructor's
        ' collection.
        SpolFun.BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection)
    End Sub


    ''' <summary>
    ''' Each organization change refilters the operation lookup before the user chooses an
    ''' operation.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOrganizacia.EditValueChanged
        '
        NastavLookupyPodlaOrganizacie()
        '
    End Sub


End Class
End Namespace
