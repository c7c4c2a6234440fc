''' <summary>
''' Builds a per-day summary of one employee's logged work over a chosen date range and shows it as
''' a report. The constructor that takes the calling grid panel shares that panel's unit of work and
''' calls InitProperties. InitProperties binds the employee and customer pickers and sets the range
''' to the previous calendar month. The button handler first deletes earlier summary rows. It then
''' walks each day of the range, splits that day's work entries into regular, overtime and weekend
''' hours, stores one tPracaPoDnoch per day in EditCollection and hands that collection to the
''' report viewer. The two Bind helpers link both pickers to EditCollection.
''' </summary>
Public Class EditPracaPoDnoch
    Inherits ObneDor.Fw.Win.bXtraForm

    Private EditUnitOfWork As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    Private VolanyPanel As uPanelGridPraca
    Private EditCollection As ObneDor.Fw.Data.XPCollectionSun
    Private EditObject As ObneDor.Fw.Data.XPObjectObneDor


    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Used when the form is opened from a uPanelGridPraca: the editing collection is built on the
    ''' panel's Uow, so the summary rows live in the same unit of work as the panel. The other
    ''' constructor leaves VolanyPanel, EditCollection and EditUnitOfWork unset and does not call
    ''' InitProperties.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lVolanyPanel As uPanelGridPraca)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        VolanyPanel = lVolanyPanel
        EditCollection = New ObneDor.Fw.Data.XPCollectionSun(VolanyPanel.Uow, GetType(Data.tPracaPoDnoch), False)
        InitProperties()
    End Sub

    Private Sub InitProperties()

        Dim CurrentObject As ObneDor.EcoSun.Data.tPracaPoDnoch
        Dim NajdenyObject As Object

        ' The cast requires the panel's Uow to be a UnitOfWorkEcoSun; any other type throws
        ' InvalidCastException here.
        EditUnitOfWork = CType(VolanyPanel.Uow, ObneDor.EcoSun.Data.UnitOfWorkEcoSun)

        NajdenyObject = EditUnitOfWork.FindObject(Of ObneDor.EcoSun.Data.tPracaPoDnoch)(Nothing)
        CurrentObject = CType(NajdenyObject, ObneDor.EcoSun.Data.tPracaPoDnoch)

        If CurrentObject Is Nothing Then
            CurrentObject = New ObneDor.EcoSun.Data.tPracaPoDnoch(EditUnitOfWork)
        End If

        ' The employee picker lists only persons whose Organizacia is the application's own
        ' organization, and it writes the choice into Vykonal on EditCollection.
        BindXpoLookup(Me.BLookUpEditXnoZamestnanec,
                          "PriezviskoMenoTitul",
                          New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tOsoba), DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)),
                          ObneDor.EcoSun.Data.tPracaPoDnoch.Fields.Vykonal.PropertyName + "!",
                          New String() {"PriezviskoMenoTitul",
                             ObneDor.EcoSun.Data.tOsoba.Fields.Organizacia.Nazov.PropertyName})

        Dim AktualnyUzivatel As ObneDor.Fw.Data.tUzivatel

        AktualnyUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)

        ' Defaults the employee to the person of the logged-in user; with no user the picker stays
        ' empty and the click handler will warn.
        If Not AktualnyUzivatel Is Nothing Then
            BLookUpEditXnoZamestnanec.EditValue = Data.AplikaciaDataEcosun.AktualnaOsobaFromUnit(AktualnyUzivatel, EditUnitOfWork, Nothing)
        End If

        ' The customer picker covers every organization through a server-mode source; leaving it
        ' empty means work for all customers is summed.
        BindSearchLookUpEdit(Me.BSearchLookUpEditXnoZakaznik,
                         ObneDor.EcoSun.Data.tOrganizacia.Fields.Nazov.PropertyName,
                         New ObneDor.Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)),
                         ObneDor.EcoSun.Data.tPracaPoDnoch.Fields.Organizacia.PropertyName + "!",
                         New String() {ObneDor.EcoSun.Data.tOrganizacia.Fields.Nazov.PropertyName,
                                       ObneDor.EcoSun.Data.tOrganizacia.Fields.ICO.PropertyName,
                                       ObneDor.EcoSun.Data.tOrganizacia.Fields.PostovaAdresa.Mesto.PropertyName,
                                       ObneDor.EcoSun.Data.tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName})

        ' The default range is the whole previous month: for any day of month M, DatumOd is day 1
        ' of M-1 (AddMonths also rolls January back to December of the prior year) and DatumDo is
        ' day 1 of M minus one day, the last day of M-1.
        datumOd = New Date(Now.Year, Now.Month, 1).AddMonths(-1)
        Me.BDateEditDatumOd.EditValue = datumOd

        datumDo = New Date(Now.Year, Now.Month, 1)
        datumDo = datumDo.AddDays(-1)
        Me.BDateEditDatumDo.EditValue = datumDo
    End Sub

    ''' <summary>
    ''' The range is shared by InitProperties, which seeds the editors, and the click handler, which
    ''' rereads it from the editors before use.
    ''' </summary>
    Private datumOd As Date
    Private datumDo As Date
    Private Sub BSimpleButtonZobrazitPracuPoDnoch_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitPracuPoDnoch.Click
        Dim HromadnaPraca As ObneDor.EcoSun.Data.tPracaPoDnoch = Nothing

        Dim FiltrovanePraca As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPraca)
        Dim TriedenieVykazPrace As New DevExpress.Xpo.SortProperty("DatumZaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending)
        Dim Zamestnanec As ObneDor.EcoSun.Data.tOsoba
        Dim Organizacia As ObneDor.EcoSun.Data.tOrganizacia = Nothing


        ' Application logic on the unit of work is switched off before the bulk delete and the
        ' generated rows; it is switched back on only in the branch that opens the report.
        EditUnitOfWork.AplikacnaLogikaVypnuta = True

        ' Every existing tPracaPoDnoch is deleted and committed first, so each run starts from an
        ' empty set and the report shows only rows made by this click.
        EditCollection = New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tPracaPoDnoch))
        EditUnitOfWork.Delete(EditCollection)
        EditUnitOfWork.CommitChanges()

        datumOd = CDate(Me.BDateEditDatumOd.EditValue)
        datumDo = CDate(Me.BDateEditDatumDo.EditValue)

        Dim DatumPrace As Date
        Dim DlzkaVTik, DlzkaVSec As Long
        Dim DlzkaVHod As Decimal
        Dim DatumVykazPrace As Date
        Dim NadcasOd8 As Boolean
        Dim PracovnyCasDni, NadcasVHodDeneNorma, NadcasVHodVikend As Decimal

        ' An empty date editor converts to the default Date, which is what these comparisons
        ' against Nothing detect.
        If datumOd = Nothing Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumOd)
        ElseIf datumDo = Nothing Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumDo)
        ElseIf datumOd > datumDo Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo)
        ElseIf ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXnoZamestnanec.EditValue) = False Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteZamestnanca)
        Else

            Zamestnanec = Me.BLookUpEditXnoZamestnanec.EditValue
            If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.BSearchLookUpEditXnoZakaznik.EditValue) Then
                Organizacia = Me.BSearchLookUpEditXnoZakaznik.EditValue
            End If
            ' The day count excludes the end day, and the loop runs from 0 to it inclusive: a
            ' range from the 1st to the 28th gives DateDiff 27 and 28 daily rows.
            DlzkaVTik = DateDiff(DateInterval.Day, datumOd, datumDo)

            For pocet As Long = 0 To DlzkaVTik
                DatumVykazPrace = datumOd.AddDays(pocet)
                If Organizacia Is Nothing = False Then
                    ' An entry belongs to a day only if it starts on or after that day's midnight
                    ' and ends before the next midnight, so entries crossing midnight fall into no
                    ' day. Sorting by start makes the earliest work count first toward the 8-hour
                    ' norm.
                    FiltrovanePraca = New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPraca)(EditUnitOfWork, DevExpress.Data.Filtering.CriteriaOperator.Parse("Vykonal = ? AND Organizacia = ? AND DatumZaciatok >= ? AND DatumKoniec < ?", Zamestnanec, Organizacia, DatumVykazPrace, DatumVykazPrace.AddDays(1)), TriedenieVykazPrace)
                Else
                    FiltrovanePraca = New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tPraca)(EditUnitOfWork, DevExpress.Data.Filtering.CriteriaOperator.Parse("Vykonal = ? AND DatumZaciatok >= ? AND DatumKoniec < ?", Zamestnanec, DatumVykazPrace, DatumVykazPrace.AddDays(1)), TriedenieVykazPrace)
                End If

                PracovnyCasDni = 0
                NadcasVHodDeneNorma = 0
                NadcasVHodVikend = 0
                NadcasOd8 = False
                DatumPrace = datumOd.AddDays(pocet)
                ' One row is created for every day, even when no work is found; such a row keeps
                ' zero totals.
                HromadnaPraca = New ObneDor.EcoSun.Data.tPracaPoDnoch(EditUnitOfWork)
                HromadnaPraca.DatumOd = datumOd
                HromadnaPraca.DatumDo = datumDo
                HromadnaPraca.Datum = DatumPrace
                HromadnaPraca.Vykonal = Zamestnanec
                If Organizacia Is Nothing = False Then
                    HromadnaPraca.Organizacia = Organizacia

                End If

                For Each Praca As ObneDor.EcoSun.Data.tPraca In FiltrovanePraca
                    ' Duration is in hours, rounded to two places: 5400 s gives 1.5 h and 1000 s
                    ' gives 0.28 h.
                    DlzkaVSec = DateDiff(DateInterval.Second, Praca.DatumZaciatok, Praca.DatumKoniec)
                    DlzkaVHod = CDec(DlzkaVSec) / 3600
                    DlzkaVHod = Math.Round(DlzkaVHod, 2)
                    ' Weekend is judged by the start date; all Saturday and Sunday hours go to the
                    ' weekend total, outside the 8-hour norm.
                    If Praca.DatumZaciatok.DayOfWeek = DayOfWeek.Saturday Or Praca.DatumZaciatok.DayOfWeek = DayOfWeek.Sunday Then
                        NadcasVHodVikend = NadcasVHodVikend + DlzkaVHod
                    Else
                        ' On a weekday the first 8 hours are regular and the rest are overtime;
                        ' once the norm is crossed, NadcasOd8 sends every later entry straight to
                        ' overtime. Example: entries of 5, 4.5 and 2 h give 5 regular hours, then
                        ' 9.5 is capped to 8 with 1.5 overtime, then the 2 h raise overtime to
                        ' 3.5.
                        If NadcasOd8 = True Then
                            NadcasVHodDeneNorma = NadcasVHodDeneNorma + DlzkaVHod
                        Else
                            PracovnyCasDni = PracovnyCasDni + DlzkaVHod
                            If PracovnyCasDni > 8 Then
                                NadcasOd8 = True
                                NadcasVHodDeneNorma = NadcasVHodDeneNorma + (PracovnyCasDni - 8)
                                PracovnyCasDni = 8
                            End If
                        End If
                    End If
                Next
                HromadnaPraca.PracovnyCasSpolu = PracovnyCasDni
                HromadnaPraca.NadcasSpolu = NadcasVHodDeneNorma
                HromadnaPraca.VikendSpolu = NadcasVHodVikend
                ' The total is the sum of the three buckets, 11.5 in the example above.
                HromadnaPraca.OdpracovaneSpolu = PracovnyCasDni + NadcasVHodDeneNorma + NadcasVHodVikend
                ' Save queues the row in the unit of work; adding it to EditCollection is what
                ' feeds the report.
                HromadnaPraca.Save()
                EditCollection.Add(HromadnaPraca)
            Next

            If EditCollection.Count < 1 Then
                ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_NeexistujeZiadnyVykazPracePreZvoleneObdobie)
            Else

                EditUnitOfWork.AplikacnaLogikaVypnuta = False
                Dim NazovReportu As String = "rptVykazPracePoDnoch"
                ' The report class comes from AplikaciaWin.SpolocneAppWin.TypReportu and is
                ' created by reflection. Its constructor must accept these arguments in this
                ' order: main form, Nothing, the tPracaPoDnoch type, the rows, the report name,
                ' this form's name, an empty string, Nothing and False.
                Dim Report As ObneDor.Fw.Win.ReportPrehladBase = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(Data.tPracaPoDnoch), EditCollection, NazovReportu, Me.Name.ToString, String.Empty, Nothing, False)
                Report.ShowPreviewReport(Nothing, Nothing, False)
                NazovReportu = Nothing

            End If

        End If


    End Sub


    Public Sub BindXpoLookup(ByVal lLookUpEdit As ObneDor.Fw.Win.bLookUpEditBase,
                            ByVal lDisplayMember As String,
                            ByVal lDataSource As Object,
                            ByVal lDataMember As String,
                            ByVal lStlpce As String())

        ' Binds to whatever EditCollection holds at call time; the click handler later assigns a
        ' new collection to that field.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, Me.EditCollection, 0)
    End Sub

    Public Sub BindSearchLookUpEdit(ByVal lLookUpEdit As ObneDor.Fw.Win.bSearchLookUpEdit,
                                    ByVal lDisplayMember As String,
                                    ByVal lDataSource As Object,
                                    ByVal lDataMember As String,
                                    ByVal lStlpce As String())

        ' Works like BindXpoLookup for search lookups and is also bound to the current
        ' EditCollection, with an empty string as the last argument.
        ObneDor.Fw.Win.SpolFun.BindSearchLookUpEdit(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, Me.EditCollection, 0, "")
    End Sub


End Class
