' Builds the collections of tUkolovyListok records with Typ 0 that the print routines hand to
' reports. Each method starts a fresh XPQuery over the shared Uow, narrows it by print settings or
' by the form's controls, sorts by Datum and copies the rows into a new XPCollectionSunDisplay.
' The first method filters by worker and month/year and also writes a period label into the
' parent's report parameters. The two Velvorix variants instead filter by numbers parsed from the
' checked combo items, and the summary variant adds a date range. When nothing matches, the
' returned collection is empty.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakMzdovyListok
    Inherits TlacakEcoSun

#Region "Metódy tlače"

    Private Function PripravKolekciuNaTlac_MzdoveListky() As XPCollectionSunDisplay

        Dim objRetColl As XPCollectionSunDisplay
        objRetColl = New XPCollectionSunDisplay(Uow, GetType(tUkolovyListok), False)

        Dim qryRetCol As IQueryable(Of tUkolovyListok)

        ' Remains "Total" when neither a month nor a year is set, so the report label then covers
        ' all periods.
        Dim strPeriod As String = "Total"

        Dim kodPracovnika = DajNastaveniaTlacePracovnikLookup()

        ' With no worker chosen, the query covers every Typ 0 ticket of all workers.
        If kodPracovnika IsNot Nothing Then
            qryRetCol = From ml As tUkolovyListok In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0 _
                            AndAlso ml.Pracovnik Is kodPracovnika
        Else
            qryRetCol = From ml As tUkolovyListok In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0
        End If

        Dim mesiac = DajNastaveniaTlaceObdobieFormatovane()
        Dim rok = DajNastaveniaTlaceRok()

        ' CInt needs a numeric month text. For example, month "3" with year 2023 keeps March 2023
        ' and gives the label "3/2023". Month 0 with year 2023 gives "2023". Month 3 with year 0
        ' gives "3 všetkých rokov".
        If CInt(mesiac) <> 0 AndAlso rok <> 0 Then
            qryRetCol = From ml In qryRetCol _
                        Where
                            ml.Datum.Month =
                            CInt(mesiac) _
                            AndAlso ml.Datum.Year = rok
            strPeriod = String.Format("{0}/{1}", mesiac, rok)

        ElseIf rok <> 0 Then
            qryRetCol = From ml In qryRetCol _
                        Where
                            ml.Datum.Year =
                            rok
            strPeriod = String.Format("{0}", rok)

        ElseIf CInt(mesiac) <> 0 Then
            qryRetCol = From ml In qryRetCol _
                        Where
                            ml.Datum.Month =
                            CInt(mesiac)
            strPeriod = String.Format("{0} všetkých rokov", mesiac)
        End If

        ' The label is stored before the query runs, so the report shows the chosen period even
        ' when no rows match.
        parentTlacakParam.objtParametreReport.Parameter1 = strPeriod

        ' Count issues its own query before the ordered fetch. Zero rows leave the collection
        ' empty instead of failing.
        If qryRetCol IsNot Nothing AndAlso qryRetCol.Count > 0 Then
            objRetColl.AddRange(qryRetCol.OrderBy(Function(f) f.Datum).ToList)
        End If

        Return objRetColl

    End Function

    Private Function PripravKolekciuNaTlac_MzdoveListky_Velvorix() As XPCollectionSunDisplay

        Dim objRetColl As XPCollectionSunDisplay
        objRetColl = New XPCollectionSunDisplay(Uow, GetType(tUkolovyListok), False)

        Dim qryRetCol As IQueryable(Of tUkolovyListok)

        Dim strPeriod As String = "Total"

        Dim cisloProc As New List(Of Integer)

        ' Each checked item contributes the first run of digits in its text, for example "PP 12 -
        ' x" gives 12. An item without digits makes TryParse fail and adds 0.
        If BCheckedComboBoxEditPP.GetCheckedValues(True, False, False) Is Nothing = False Then
            For Each itm In BCheckedComboBoxEditPP.GetCheckedValues(True, False, False)

                Dim result As Integer
                Dim strRes = System.Text.RegularExpressions.Regex.Match(itm, "\d+").Value

                Integer.TryParse(strRes, result)
                cisloProc.Add(result)

            Next

            ' Contains on the list restricts the tickets to those whose CisloPracPomeru is one of
            ' the parsed numbers.
            qryRetCol = From ml In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0 _
                            AndAlso cisloProc.Contains(ml.CisloPracPomeru)
        Else
            ' With nothing checked, tickets of every CisloPracPomeru are included.
            qryRetCol = From ml In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0
        End If

        If qryRetCol IsNot Nothing AndAlso qryRetCol.Count > 0 Then
            objRetColl.AddRange(qryRetCol.OrderBy(Function(f) f.Datum).ToList)
        End If

        Return objRetColl

    End Function

    Private Function PripravKolekciuNaTlac_MzdoveListky_Sumarizacia_Velvorix() As XPCollectionSunDisplay

        Dim objRetColl As XPCollectionSunDisplay
        objRetColl = New XPCollectionSunDisplay(Uow, GetType(tUkolovyListok), False)

        Dim qryRetCol As IQueryable(Of tUkolovyListok)

        Dim strPeriod As String = "Total"

        ' An empty editor yields the default Date. For the "od" bound this means no lower limit in
        ' practice.
        Dim value1 = CDate(BDateEditOd.EditValue)
        Dim value2 = CDate(BDateEditDo.EditValue)

        ' An empty "do" date is replaced by Date.MaxValue, so the range stays open-ended instead
        ' of matching only the default date.
        If value2 = CDate(Nothing) Then
            value2 = Date.MaxValue
        End If

        Dim cisloProc As New List(Of Integer)

        If BCheckedComboBoxEditPP.GetCheckedValues(True, False, False) Is Nothing = False Then

            For Each itm In BCheckedComboBoxEditPP.GetCheckedValues(True, False, False)

                Dim result As Integer
                Dim strRes = System.Text.RegularExpressions.Regex.Match(itm, "\d+").Value

                Integer.TryParse(strRes, result)
                cisloProc.Add(result)

            Next

            ' Comparing Datum.Date makes both bounds inclusive whole days whatever the time part.
            ' For example, od = do = 5.3. keeps every ticket of 5 March.
            qryRetCol = From ml In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0 _
                            AndAlso cisloProc.Contains(ml.CisloPracPomeru) _
                            AndAlso ml.Datum.Date >= value1 _
                            AndAlso ml.Datum.Date <= value2
        Else
            qryRetCol = From ml In
                            New XPQuery(Of tUkolovyListok)(Uow) _
                        Where
                            ml.Typ = 0 _
                            AndAlso ml.Datum.Date >= value1 _
                            AndAlso ml.Datum.Date <= value2
        End If

        If qryRetCol IsNot Nothing AndAlso qryRetCol.Count > 0 Then
            ' The rows are ordered by ascending Datum, so the report receives them
            ' chronologically.
            objRetColl.AddRange(qryRetCol.OrderBy(Function(f) f.Datum).ToList)
        End If

        Return objRetColl
    End Function

#End Region

End Class
End Namespace
