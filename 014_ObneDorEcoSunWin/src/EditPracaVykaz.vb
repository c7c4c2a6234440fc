' Builds one summary record per weekday for a chosen employee and date range from that person's
' individual work entries, then previews them in a personnel work-statement report. The
' panel-based constructor takes the calling panel's unit of work, prepares the result collection
' and fills the defaults. The button handler clears earlier results, validates the inputs,
' aggregates the entries day by day, commits and opens the report. Both binding helpers attach the
' lookups to the same result collection. Text comparison mode makes the category checks such as
' "Sviatok" case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class EditPracaVykaz
    Inherits bXtraForm
    ''' <summary>
    ''' Shared with the calling panel, so new and deleted summary rows live in the panel's
    ''' transaction until CommitChanges.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Private VolanyPanel As uPanelGridPraca
    ''' <summary>
    ''' Holds the generated day rows; it is rebuilt on every button click and handed to the report
    ''' as its data source.
    ''' </summary>
    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor
    Private datumOd As Date
    Private datumDo As Date


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' EditCollection must be assigned before InitProperties, because the lookup binding done there
    ''' passes this collection on to SpolFun.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGridPraca)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        VolanyPanel = lVolanyPanel
        EditCollection = New XPCollectionSun(VolanyPanel.Uow, GetType(tPracaPoDnoch), False)
        InitProperties()
    End Sub

    Private Sub InitProperties()
        If DesignMode Then
            Return
        End If


        Dim fCriteria As CriteriaOperator = Nothing
        Dim lTmp As Object
        Dim lPracaPoDnoch As tPracaPoDnoch

        EditUnitOfWork = VolanyPanel.Uow
        lTmp = EditUnitOfWork.FindObject(Of tPracaPoDnoch)(Nothing)
        lPracaPoDnoch = lTmp

        If lPracaPoDnoch Is Nothing Then
            lPracaPoDnoch = New tPracaPoDnoch(EditUnitOfWork)
        End If

        ' The person list is limited to persons whose organization Oid equals the application's
        ' own organization, and the selected person is bound to the Vykonal property.
        Me.BindXpoLookup(BLookUpEditXnoZamestnanec, "PriezviskoMenoTitul", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse("Organizacia.Oid = ?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)), tPracaPoDnoch.Fields.Vykonal.PropertyName & "!", New String() {"PriezviskoMenoTitul", tOsoba.Fields.Organizacia.Nazov.PropertyName})
        Dim lAktualnyUzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        If lAktualnyUzivatel IsNot Nothing Then
            BLookUpEditXnoZamestnanec.EditValue = AplikaciaDataEcosun.AktualnaOsobaFromUnit(lAktualnyUzivatel, EditUnitOfWork, Nothing)
        End If

        ' Defaults to the whole previous calendar month; for example, on 15 March datumOd becomes
        ' 1 February and datumDo becomes 1 March minus one day, which is the last day of February.
        datumOd = New Date(Now.Year, Now.Month, 1).AddMonths(-1)
        BDateEditDatumOd.EditValue = datumOd
        datumDo = New Date(Now.Year, Now.Month, 1)
        datumDo = datumDo.AddDays(-1)
        BDateEditDatumDo.EditValue = datumDo

    End Sub


    Private Sub BSimpleButtonZobrazitPracuPoDnoch_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitPracuPoDnoch.Click
        Dim lPracaPoDnoch As tPracaPoDnoch = Nothing
        Dim pPraca As XPCollectionSun(Of tPraca)
        Dim lSortByDatum As New DevExpress.Xpo.SortProperty("DatumZaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim lOsoba As tOsoba, lOrganizacia As tOrganizacia = Nothing
        ' Loads every existing day-summary row in the unit of work and deletes it, so each run
        ' starts from an empty result set.
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tPracaPoDnoch))
        EditUnitOfWork.Delete(EditCollection)
        datumOd = BDateEditDatumOd.EditValue
        datumDo = BDateEditDatumDo.EditValue
        ' An empty date editor yields the default Date value, which these checks treat as missing.
        If datumOd = Nothing Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumOd)
            Return
        End If
        If datumDo = Nothing Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumDo)
            Return
        End If
        If datumOd > datumDo Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo)
            Return
        End If

        If Not DataSpolFun.MaHodnotu(BLookUpEditXnoZamestnanec.EditValue) Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteZamestnanca)
            Return
        End If
        lOsoba = BLookUpEditXnoZamestnanec.EditValue

        Dim datumHod As Date, datumPom As Date, x As Long, intHod As Long, intIndex As Long
        Dim hodnota As Decimal

        ' The day difference is inclusive of both ends in the loop; for 1 to 29 February, x is 28
        ' and indices 0 to 28 cover 29 days.
        x = DateDiff(DateInterval.Day, datumOd, datumDo)

        For intIndex = 0 To x
            datumPom = datumOd.AddDays(intIndex)
            ' Only entries that start and end within the same calendar day are selected, ordered
            ' by start time, so the first item gives the day's start.
            pPraca = New XPCollectionSun(Of tPraca)(EditUnitOfWork,
                        CriteriaOperator.Parse("Vykonal = ? AND DatumZaciatok >= ? AND DatumKoniec < ?", lOsoba, datumPom, datumPom.AddDays(1)),
                        lSortByDatum)

            ' Each day starts from an 8-hour norm, from which absence categories are subtracted.
            Dim hodinyPracePredObednom As Decimal = 8
            Dim casObednejPrestavky As Decimal = 0
            Dim hodinyPracePoObede As Decimal = 0
            Dim SviatokHod As Decimal = 0
            Dim LekarHod As Decimal = 0
            Dim DovolenaHod As Decimal = 0
            Dim ZmenaNorritecBoloVNoci As Boolean = False


            datumHod = datumOd.AddDays(intIndex)
            lPracaPoDnoch = New tPracaPoDnoch(EditUnitOfWork)
            lPracaPoDnoch.DatumOd = datumOd
            lPracaPoDnoch.DatumDo = datumDo
            lPracaPoDnoch.Datum = datumHod
            lPracaPoDnoch.Vykonal = lOsoba
            If lOrganizacia IsNot Nothing Then
                lPracaPoDnoch.Organizacia = lOrganizacia
            End If

            For Each pPracaItem As tPraca In pPraca
                If lPracaPoDnoch.DatumZaciatok = Nothing Then
                    lPracaPoDnoch.DatumZaciatok = pPracaItem.DatumZaciatok
                End If
                ' A start time of exactly midnight is treated as having no clock time and is moved
                ' to 08:00; the end is then set to start plus 8.5 hours, covering the 0.5-hour
                ' lunch break.
                If lPracaPoDnoch.DatumZaciatok <> Nothing AndAlso lPracaPoDnoch.DatumZaciatok.TimeOfDay.Hours = 0 AndAlso lPracaPoDnoch.DatumZaciatok.TimeOfDay.Minutes = 0 Then
                    lPracaPoDnoch.DatumZaciatok = lPracaPoDnoch.DatumZaciatok.AddHours(8)
                End If

                If pPracaItem.DatumZaciatok <> Nothing Then
                    lPracaPoDnoch.DatumKoniec = lPracaPoDnoch.DatumZaciatok.AddHours(8.5)
                End If

                lPracaPoDnoch.PracaZaradenie = pPracaItem.PracaZaradenie

                lPracaPoDnoch.ObednajsiaPrestavka = 0.5D
                ' Duration in seconds is converted to hours and rounded to two decimals; for
                ' example, 07:00 to 15:30 gives 30600 s, which is 8.5 h.
                intHod = DateDiff(DateInterval.Second, pPracaItem.DatumZaciatok, pPracaItem.DatumKoniec)
                hodnota = intHod / 3600D

                hodnota = Math.Round(hodnota, 2)
                Debug.Print(CStr(hodnota))
                ' Weekend entries only accumulate hours; the row is saved and added to the
                ' collection only in the weekday branch.
                If pPracaItem.DatumZaciatok.DayOfWeek = DayOfWeek.Saturday Or pPracaItem.DatumZaciatok.DayOfWeek = DayOfWeek.Sunday Then
                    hodinyPracePoObede = hodinyPracePoObede + hodnota
                Else
                    If pPracaItem.PracaZaradenie IsNot Nothing Then
                        If pPracaItem.PracaZaradenie.Popis = "Sviatok" Then
                            SviatokHod += hodnota
                            lPracaPoDnoch.ObednajsiaPrestavka = 0
                            ' The running category total is subtracted, not just this item's
                            ' hours; for example, two 2-hour "Lekár" items reduce the norm to 6
                            ' and then to 2.
                            hodinyPracePredObednom -= SviatokHod
                        End If
                        If pPracaItem.PracaZaradenie.Popis = "Lekár" Then
                            LekarHod += hodnota
                            lPracaPoDnoch.ObednajsiaPrestavka = 0
                            hodinyPracePredObednom -= LekarHod
                        End If
                        If pPracaItem.PracaZaradenie.Popis = "Dovolenka" Then
                            DovolenaHod += hodnota
                            lPracaPoDnoch.ObednajsiaPrestavka = 0
                            hodinyPracePredObednom -= DovolenaHod
                        End If

                    End If

                    lPracaPoDnoch.SviatokHod = SviatokHod
                    lPracaPoDnoch.LekarHod = LekarHod
                    lPracaPoDnoch.DovolenkaHod = DovolenaHod
                    lPracaPoDnoch.PracovnyCasSpolu = hodinyPracePredObednom
                    ' Total worked equals the remaining norm plus all category hours; for example,
                    ' one 3-hour "Lekár" item gives 5 + 3 = 8.
                    lPracaPoDnoch.OdpracovaneSpolu = hodinyPracePredObednom + hodinyPracePoObede + SviatokHod + LekarHod + DovolenaHod

                    lPracaPoDnoch.SaveAndCommit()
                    EditCollection.Add(lPracaPoDnoch)
                End If
            Next
        Next

        ' With no weekday rows generated, the user is warned and no commit or report happens.
        If EditCollection.Count < 1 Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_NeexistujeZiadnyVykazPracePreZvoleneObdobie)
            Return
        Else
            EditUnitOfWork.CommitChanges()
        End If

        Dim vInputXtraReportParameters As String = "rptVykazPracePrePersonalistu"
        Dim ovInputXtraReportParameters As Object
        ovInputXtraReportParameters = vInputXtraReportParameters


        Dim lReportPrehlad As ReportPrehladBase

        ' The report class comes from the application settings and is created by reflection. The
        ' argument array must match that constructor's parameter order, passing the main form, the
        ' row type, the generated collection, the report name and this form's name.
        lReportPrehlad = CType(Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu,
                                                        {ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(tPracaPoDnoch), Me.EditCollection, ovInputXtraReportParameters, Me.Name.ToString(), String.Empty, Nothing, False}), ReportPrehladBase)


        lReportPrehlad.ShowPreviewReport(Nothing, Nothing, False)
        ovInputXtraReportParameters = Nothing

    End Sub

    ''' <summary>
    ''' Forwards to SpolFun with this form's EditCollection and a fixed 0, so the lookups are tied
    ''' to the current result collection.
    ''' </summary>
    Public Sub BindXpoLookup(ByVal lLookUpEdit As bLookUpEditBase, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce() As String)
        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0)
    End Sub

    ''' <summary>
    ''' Same forwarding as BindXpoLookup, for search lookups, with an additional empty string
    ''' argument.
    ''' </summary>
    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As bSearchLookUpEdit, ByVal lDisplayMember As String, ByVal lDataSource As Object, ByVal lDataMember As String, ByVal lStlpce() As String)
        SpolFun.BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, EditCollection, 0, "")
    End Sub

End Class
