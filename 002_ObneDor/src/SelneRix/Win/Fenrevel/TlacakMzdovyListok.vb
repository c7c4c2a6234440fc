' Builds the data for a printed report of standard tUkolovyListok records, filtered by a date
' range, an optional VP selection and an optional packaging flag. It also keeps a worker lookup
' and that worker's OSC number editor in step with each other. The report method creates one
' report object and fills its Data list from one or more year-specific units of work. Those units
' are chosen by calendar years, or by AppRok records overlapping the range. Small getters read
' print settings from editors and return 0, empty or Nothing when unset; Option Compare Text makes
' string comparisons case-insensitive.
Option Compare Text

Imports DevExpress.LookAndFeel
Imports DevExpress.Xpo
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.StyleFormatConditions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Core
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports XPT.XPPropertyExpression

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakMzdovyListok
    Inherits TlacakSelneRix



    Private Function PripravKolekciuNaTlac_MzdoveListkySkenovaneVRealomCase_PoVP(Optional ibaBalenie As Boolean = False) As XPCollectionSunDisplay
        Dim zoznamOidVP = Me.DajNastaveniaTlaceZvoleneVpOid
        Dim datumOd = DajNastaveniaTlaceDatumOd()
        Dim datumDo = DajNastaveniaTlaceDatumDo()

        ' The collection holds a single report object whose Data is the same list filled in the
        ' loop below, so rows added later still reach the report.
        Dim xpc = New XPCollectionSunDisplay(uow, GetType(tMzdovyListokReportSkenovanePoVP), False)
        Dim reportData = New tMzdovyListokReportSkenovanePoVP(uow)
        Dim data = New List(Of tMzdovyListokReportSkenovanePoVP.tMzdovyListokReportSkenovanePoVPData)
        reportData.Data = data
        xpc.Add(reportData)

        reportData.Parameter1 = $"Za dátumy {datumOd.ToString("dd.MM.yyyy")} - {datumDo.ToString("dd.MM.yyyy")}"
        ' Item1 set means no VP restriction: no caption and no VyrobnyPrikaz filter; otherwise
        ' Item2 holds the Oids to match and Item3 the names shown.
        If zoznamOidVP.Item1 Then
            reportData.Parameter2 = String.Empty
        Else
            reportData.Parameter2 = $"Za VP {String.Join(", ", zoznamOidVP.Item3)}"
        End If

        Dim ulRok As List(Of UnitOfWorkSelneRix)
        Dim iUlRok As List(Of Integer)
        Dim rotRok As List(Of AppRok)
        If Me.ADE.ROT.AppRok.JeKalendarny Then
            ' One entry per calendar year spanned, e.g. 01.11.2023 to 28.02.2024 gives Range(2023,
            ' 2) = {2023, 2024}.
            iUlRok = Enumerable.Range(datumOd.Year, datumDo.Year - datumOd.Year + 1).ToList
            ' With both dates unset they equal Date.MinValue, giving the single year 1, which is
            ' replaced by the application's current year.
            If iUlRok.Count = 1 AndAlso iUlRok.First = Date.MinValue.Year Then
                iUlRok.Clear()
                iUlRok.Add(Me.Uow.AplikaciaData.RokAkoInt)
            End If

            ' A single year equal to the current one reuses Me.Uow instead of asking DajUowRok for
            ' a separate unit of work.
            If iUlRok.Count = 1 AndAlso iUlRok.First = Me.Uow.AplikaciaData.RokAkoInt Then
                ulRok = New List(Of UnitOfWorkSelneRix) From {Me.Uow}
            Else
                ulRok = iUlRok.Select(Function(y) DirectCast(Me.Uow.DajUowRok(y), UnitOfWorkSelneRix)).ToList
            End If
        Else
            ' In VB a Date compared with Nothing tests for Date.MinValue, so an unset bound falls
            ' back to the current AppRok.
            If datumOd = Nothing OrElse datumDo = Nothing Then
                rotRok = New List(Of AppRok) From {Me.ADE.ROT.AppRok}
            Else
                rotRok = Me.ADE.ROTDict.RokyPretinajuceRozsah(datumOd, datumDo).ToList
            End If
            If rotRok.Count = 1 AndAlso rotRok.First.Rok = Me.ADE.ROT.AppRok.Rok Then
                ulRok = New List(Of UnitOfWorkSelneRix) From {Me.Uow}
            Else
                ulRok = rotRok.Select(Function(r) DirectCast(Me.Uow.DajUowRok(r.Rok), UnitOfWorkSelneRix)).ToList
            End If
        End If

        ' Each year's unit of work is queried separately and its rows are appended, so a range
        ' spanning years merges their tickets into one list.
        For Each itemUL In ulRok
            Dim query = New XPQuery(Of tUkolovyListok)(itemUL)
            Dim resultFb = From x In query Where x.Typ = eTypUkolovehoListka.Standardny

            If Not zoznamOidVP.Item1 Then
                resultFb = resultFb.Where(Function(x) zoznamOidVP.Item2.Contains(x.VyrobnyPrikaz.Oid))
            End If
            If datumOd <> Nothing Then
                ' Comparing on .Date drops the time part, so both bounds are inclusive whole days.
                resultFb = resultFb.Where(Function(x) x.Datum.Date >= datumOd.Date)
            End If
            If datumDo <> Nothing Then
                resultFb = resultFb.Where(Function(x) x.Datum.Date <= datumDo.Date)
            End If

            ' ToList runs the query; the packaging filter that follows is applied in memory on the
            ' loaded records.
            Dim dataFb = resultFb.ToList

            If ibaBalenie Then
                dataFb = dataFb.Where(Function(ul) ul.VyrobnyPrikaz.JeVybalene).ToList
            End If

            data.AddRange(dataFb.Select(AddressOf ModelTovaruReportSkenovanePoVPData).ToList)
        Next
        Return xpc
    End Function


    Private Sub BCalcEditOSC_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditOSC.EditValueChanged
        ' Skips clearing and unchanged values, so only a real new number triggers a lookup.
        If BCalcEditOSC.EditValue Is Nothing OrElse BCalcEditOSC.EditValue Is BCalcEditOSC.OldEditValue Then Return
        Dim selOsc = CInt(BCalcEditOSC.EditValue)
        Dim org = ADE.Nastavenia.Global.VlastnaOrganizacia.Oid

        Dim query = New XPQuery(Of tOsoba)(uow)
        ' Matches only people of the own organization with that number; when none is found the
        ' worker lookup keeps its value.
        Dim hladane = (From o In query Where o.Organizacia.Oid = org AndAlso o.OSC = selOsc).FirstOrDefault
        If Not hladane Is Nothing Then
            ' Setting the lookup fires its own EditValueChanged handler, which writes the number
            ' back into this editor.
            BGridLookUpEditPracovnik.EditValue = hladane
        End If
    End Sub

    Private Sub BGridLookUpEditPracovnik_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditPracovnik.EditValueChanged
        If BGridLookUpEditPracovnik.EditValue Is BGridLookUpEditPracovnik.OldEditValue Then Return

        If BGridLookUpEditPracovnik.EditValue Is Nothing Then
            ' Clearing the worker resets the number to 0, the same value the getters return when
            ' unset.
            BCalcEditOSC.EditValue = 0
            Return
        Else
            Dim p As tOsoba = DirectCast(BGridLookUpEditPracovnik.EditValue, tOsoba)
            BCalcEditOSC.EditValue = p.OSC
        End If
    End Sub

    Private Function DajNastaveniaTlaceOSC() As Integer
        If BCalcEditOSC.EditValue IsNot Nothing Then Return CInt(BCalcEditOSC.EditValue)
        Return 0
    End Function

    Private Function DajNastaveniaTlaceObdobie() As Integer
        If BCalcEditObdobie.EditValue IsNot Nothing Then Return CInt(BCalcEditObdobie.EditValue)
        Return 0
    End Function

    Private Function DajNastaveniaTlaceObdobieFormatovane() As String
        ' A nonzero period gets a leading zero, e.g. 3 becomes "03"; 0 yields an empty string.
        If DajNastaveniaTlaceObdobie() <> 0 Then Return $"0{DajNastaveniaTlaceObdobie()}"
        Return String.Empty
    End Function

    Private Function DajNastaveniaTlaceRok() As Integer
        If BCalcEditRok.EditValue IsNot Nothing Then Return CInt(BCalcEditRok.EditValue)
        Return 0
    End Function

    Private Function DajNastaveniaTlacePracovniciComboBox() As List(Of tOsoba)
        Dim zoznam As List(Of tOsoba)
        '> Ziskam vsetkych 
        If Me.BCheckedComboBoxEditPracovnik.GetCheckedValues(True, False, False) Is Nothing Then
            zoznam = Me.pracovnici.ToList
        Else
            ' Checked values are cast to Guid and matched against each worker's Oid, keeping the
            ' order of the loaded list.
            zoznam = Me.pracovnici.Where(Function(p) Me.BCheckedComboBoxEditPracovnik.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(p.Oid)).ToList
        End If
        Return zoznam
    End Function

    Private Function DajNastaveniaTlacePracovniciOidComboBox() As List(Of Guid)
        Dim zoznamPracovnikov = DajNastaveniaTlacePracovniciComboBox()
        Dim oidZoznamu = From o In zoznamPracovnikov Select o.Oid
        Return oidZoznamu.ToList
    End Function

    Private Function DajNastaveniaTlacePracovnikLookup() As tOsoba
        Dim vybrat As tOsoba = Nothing
        ' Returns Nothing unless the editor currently holds a tOsoba instance.
        If Me.BGridLookUpEditPracovnik.EditValue IsNot Nothing AndAlso TypeOf Me.BGridLookUpEditPracovnik.EditValue Is tOsoba Then
            vybrat = DirectCast(Me.BGridLookUpEditPracovnik.EditValue, tOsoba)
        End If
        Return vybrat
    End Function

End Class
End Namespace
