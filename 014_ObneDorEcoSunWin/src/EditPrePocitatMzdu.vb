' Recalculates overtime and weekend hours on the work records of every person in the application's
' own organization, over a chosen date range. The constructor that takes the calling panel borrows
' that panel's unit of work and sets the default range to the previous calendar month. The button
' handler then walks each person and each day, adds up that day's record durations in start order,
' and marks anything past eight hours as overtime. Each record is committed as soon as it is
' changed, and afterwards the form closes and the caller's form is refreshed.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Menu

Public Class EditPrepocitatMzdu

    Inherits bXtraForm

    Private MozemCommit As Boolean
    Private VolanyPanel As uPanelGridPraca

    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor
    Private ParentObject As tPraca
    Private EditUnitOfWork As UnitOfWorkEcoSun

    ''' <summary>
    ''' The range bounds are set as defaults in InitProperties and read again from the editors on
    ''' each click.
    ''' </summary>
    Private datumOd As DateTime
    Private datumDo As DateTime

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParametre)

        InitializeComponent()


    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentObject As XPObjectObneDor, ByVal lMozemCommit As Boolean, ByVal lVolanyPanel As uPanelGridPraca)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel

        ' InitProperties runs only from this constructor, and it needs VolanyPanel to already be
        ' set.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        EditUnitOfWork = VolanyPanel.Uow

        ' In January the range has to start on December 1 of the previous year, because
        ' subtracting one from the month would give zero.
        If Today.Month = 1 Then
            datumOd = New Date(Today.Year - 1, 12, 1)
        Else
            datumOd = New Date(Today.Year, Today.Month - 1, 1)
        End If
        Me.BDateEditDatumOd.EditValue = datumOd
        ' The first day of the current month minus one day is the last day of the previous month,
        ' for example the 30th for a 30-day month.
        datumDo = New Date(Today.Year, Today.Month, 1)
        datumDo = datumDo.AddDays(-1)
        Me.BDateEditDatumDo.EditValue = datumDo

    End Sub

    Private Sub BSimpleButtonPrepocitat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitat.Click

        Dim datumZ As Date
        Dim rozdiel As Long
        ' The records are sorted by start time so that the eight-hour threshold is crossed in
        ' chronological order.
        Dim tSort As New SortProperty("DatumZaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending)

        datumOd = Me.BDateEditDatumOd.EditValue
        datumDo = Me.BDateEditDatumDo.EditValue

        ' An empty editor converts to the default Date value, and this literal matches that value.
        If datumOd = #12:00:00 AM# Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumOd)
            Exit Sub
        End If

        If datumDo = #12:00:00 AM# Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_ZadajteDatumDo)
            Exit Sub
        End If

        If datumOd > datumDo Then
            Info.Vystraha(My.Resources.Pro_EditPracaPoDnoch_DatumOdMusiBytMensiAleboRovnyAkoDatumDo)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim collectionOsoba As New XPCollectionSun(EditUnitOfWork, GetType(tOsoba), CriteriaOperator.Parse("Organizacia.Oid = ?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
        Dim collectionPracaDen As XPCollectionSun(Of tPraca)
        Dim sumaHodin As Decimal
        Dim sumaVsetkychHodin As Decimal
        Dim rozdielSekundy As Long
        Dim rozdielHodiny As Decimal
        Dim dalej As Boolean

        'Prechadzaj kazdu osobu
        For Each objOs As tOsoba In collectionOsoba

            'Kolko dni ma mesiac
            rozdiel = DateDiff(DateInterval.Day, datumOd, datumDo)

            'Prechadzaj kazdy den daneho mesiaca
            For rozdielUp As Long = 0 To rozdiel

                'Pripocitaj pocet dni k datumu od
                datumZ = datumOd.AddDays(rozdielUp)

                'Vycnam array zaznmov ich pracovneho casu v jeden den
                collectionPracaDen = New XPCollectionSun(Of tPraca)(EditUnitOfWork, CriteriaOperator.Parse("Vykonal = ? AND DatumZaciatok >= ? AND DatumKoniec < ?", objOs, datumZ, datumZ.AddDays(1)), tSort)

                ' The running sum and the overtime flag are reset for each person and day. Only
                ' records that both start and end inside that day are loaded.
                sumaVsetkychHodin = 0
                sumaHodin = 0
                dalej = False


                For Each objPr As tPraca In collectionPracaDen

                    'Vypocitaj pocet sekund medzi zaciatkom a koncom
                    rozdielSekundy = DateDiff(DateInterval.Second, objPr.DatumZaciatok, objPr.DatumKoniec)

                    'Prepocitaj sekundy na hodiny
                    rozdielHodiny = CDec(rozdielSekundy) / 3600
                    ' For example, 1000 seconds is 0.2777 hours, which rounds to 0.28.
                    rozdielHodiny = System.Math.Round(rozdielHodiny, 2)

                    'Vikend
                    If objPr.DatumZaciatok.DayOfWeek = DayOfWeek.Saturday Or objPr.DatumZaciatok.DayOfWeek = DayOfWeek.Sunday Then
                        ' A weekend record gets its whole duration as weekend hours. It is never
                        ' added to the daily sum.
                        objPr.NadcasHod = 0
                        objPr.VikendHod = rozdielHodiny
                        objPr.SaveAndCommit()
                        Continue For
                    End If

                    ' Once the day has passed eight hours, every later record counts fully as
                    ' overtime.
                    If dalej = True Then
                        objPr.NadcasHod = rozdielHodiny
                        objPr.SaveAndCommit()
                        Continue For
                    End If

                    sumaVsetkychHodin = sumaVsetkychHodin + rozdielHodiny


                    ' For example, records of 5 h and then 4.5 h give sums of 5 and 9.5, so the
                    ' second record gets 1.5 h of overtime. A total of exactly 8 h gives no
                    ' overtime.
                    If sumaVsetkychHodin > 8 Then
                        dalej = True
                        objPr.NadcasHod = sumaVsetkychHodin - 8
                        objPr.SaveAndCommit()
                    Else
                        objPr.NadcasHod = 0
                        objPr.SaveAndCommit()
                    End If

                Next

            Next

        Next

        Me.Close()
        Cursor.Current = Cursors.Default

        VolanyPanel.ParentForm.Refresh()

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

End Class
