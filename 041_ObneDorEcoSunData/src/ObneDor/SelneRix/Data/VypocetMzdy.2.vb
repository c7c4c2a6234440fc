' Builds ELDP records for one employment relationship from its monthly payroll results, and finds
' the last paid month of a year. Each ELDP routine reads the months of one year whose employee
' social insurance base is positive. For seasonal work, it also reads the months whose
' unemployment base is positive. It sorts those months, merges runs of consecutive months into
' periods, and creates or updates one tPamELDP per period before committing. An existing record is
' reused unless it was already sent, in which case a corrective record is created, and imported
' records are never overwritten. All queries and writes go through the shared EditUOW unit of
' work.
Option Explicit On
Option Strict On

Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data


Partial Public Class VypocetMzdy
    Implements IDisposable


    ''' <summary>
    ''' Returns Nothing when no month of lKon's year has a positive social insurance base, otherwise
    ''' lKon, with two exceptions. If the employment ends in another year, the result is the last
    ''' day of the latest such month. If it ends in that year and in that latest month, the result
    ''' is the end date. Example: lKon 31.12.2023, latest month 8 and end 15.3.2024 give 31.8.2023,
    ''' while end 20.8.2023 gives 20.8.2023.
    ''' </summary>
    Private Function DajPoslednyMesiacVyplatyVroku(lPracovnyPomer As tPamPracovnyPomer, lKon As Date) As Date
        ' An unset lKon becomes the last day of the application's current period month in the
        ' application year. Day 1 plus one month minus one day gives that last day, e.g. period 3
        ' of 2024 gives 31.3.2024.
        If (lKon = Nothing) Then lKon = New Date(EditUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger, EditUOW.AplikaciaData.ROT.Obdobie, 1).AddMonths(1).AddDays(-1)

        ' Descending order puts the latest month with a positive base first, so element 0 below is
        ' that month.
        Dim tmpMzdyVypocet = (From t In EditUOW.Query(Of tPamMzdyVypocet) Where t.PracPomer.Oid = lPracovnyPomer.Oid And t.Rok = lKon.Year And t.VymeriavaciZakladSPZamestnanec > 0 Order By t.Mesiac Descending).ToList

        DajPoslednyMesiacVyplatyVroku = lKon
        Dim MesiacVypocet As Integer = 0

        If tmpMzdyVypocet.Count > 0 Then MesiacVypocet = tmpMzdyVypocet(0).Mesiac
        ' Month 0 means the query returned no rows, and the caller then receives the default Date
        ' value.
        If MesiacVypocet = 0 Then
            DajPoslednyMesiacVyplatyVroku = Nothing
            Exit Function
        End If

        If lPracovnyPomer.Koniec.HasValue AndAlso lPracovnyPomer.Koniec.Value.Year <> lKon.Year Then
            Return New Date(lKon.Year, MesiacVypocet, 1).AddMonths(1).AddDays(-1)
        Else
            ' With no end date, or an end in this year but in a different month, the result stays
            ' lKon.
            If lPracovnyPomer.Koniec.HasValue AndAlso MesiacVypocet = lPracovnyPomer.Koniec.Value.Month AndAlso lKon.Year = lPracovnyPomer.Koniec.Value.Year Then
                DajPoslednyMesiacVyplatyVroku = lPracovnyPomer.Koniec.Value
            End If
        End If
    End Function

    ''' <summary>
    ''' Creates or updates seasonal-work ELDP records marked SZ for lRokPreVymeriavaciZaklad in two
    ''' passes. The first pass covers months with a positive social insurance base, stores their sum
    ''' in VZ and sets VZvylucDoba to 0. The second pass covers months with a positive unemployment
    ''' base and stores that sum in VZvylucDoba. The order matters, because the first pass zeroes
    ''' VZvylucDoba on any record both passes reach.
    ''' </summary>
    Private Sub ELDPSezonnePrace(lPracovnyPomer As tPamPracovnyPomer, lELDP As tPamELDP, lZac As Date, lKon As Date, lRokPreVymeriavaciZaklad As Integer, lAktDat As Date)
        Dim vCriteria3 As CriteriaOperator
        Dim xpcMzdy3 As XPCollection(Of tPamMzdyVypocet)

        vCriteria3 = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.VymeriavaciZakladSPZamestnanec)}>0", lPracovnyPomer.Oid, lRokPreVymeriavaciZaklad)
        xpcMzdy3 = New XPCollection(Of tPamMzdyVypocet)(EditUOW, vCriteria3)

        If xpcMzdy3.Count > 0 Then
            With xpcMzdy3
                ' The grouping loop below depends on this ascending month order.
                .Sorting = New SortingCollection From {New SortProperty($"{NameOf(tPamMzdyVypocet.Mesiac)}", SortingDirection.Ascending)}
            End With

            ' Periods are keyed 1, 2, 3 in creation order so the second loop can read them with a
            ' 1-based counter.
            Dim tmpObdo As New Dictionary(Of Integer, ObdobiaStudent)
            ' The first period starts at the employment start date, not at the first day of the
            ' first month that has a base.
            Dim tmpDatumOD = lPracovnyPomer.Zaciatok
            Dim tmpDatumDo As Date

            Dim tmpXPC As Integer = xpcMzdy3.Count - 1
            Dim tmpKey As Integer = 1

            For i = 0 To tmpXPC
                ' Each month provisionally closes the current period on its own last day.
                tmpDatumDo = New Date(xpcMzdy3(i).Rok, xpcMzdy3(i).Mesiac, 1).AddMonths(1).AddDays(-1)

                ' In the month the employment ends, the period closes on the end date instead,
                ' e.g. an end of 20.6. gives 20.6. rather than 30.6.
                If lPracovnyPomer.Koniec IsNot Nothing AndAlso lPracovnyPomer.Koniec.Value.Year = tmpDatumDo.Year AndAlso lPracovnyPomer.Koniec.Value.Month = tmpDatumDo.Month AndAlso lPracovnyPomer.Koniec.Value < tmpDatumDo Then tmpDatumDo = lPracovnyPomer.Koniec.Value

                If i = tmpXPC Then
                    tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                    Exit For
                Else
                    ' A next month exactly one higher extends the current period, and any gap
                    ' closes it and opens a new one on the first day of the next month. Example:
                    ' months 1, 2, 3, 6, 7 with start 10.1.2023 give 10.1.2023 to 31.3.2023 and
                    ' 1.6.2023 to 31.7.2023.
                    If xpcMzdy3(i + 1).Mesiac - tmpDatumDo.Month = 1 Then
                        Continue For
                    Else
                        tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                        tmpKey += 1
                        tmpDatumOD = New Date(xpcMzdy3(i + 1).Rok, xpcMzdy3(i + 1).Mesiac, 1)
                    End If
                End If

            Next

            For i = 1 To tmpObdo.Count
                tmpDatumOD = tmpObdo(i).DatumOD
                tmpDatumDo = tmpObdo(i).DatumDo

                ' Regular and corrective records are matched by employment and start date only, so
                ' a period whose end date changed still finds its record.
                Dim tmpELDPP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, False))
                Dim tmpELDPO = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, True))

                ' Sums the base over the period's months within the year of its start date.
                Dim ID As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.VymeriavaciZakladSPZamestnanec)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)} = ? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)} >= ? And {NameOf(tPamMzdyVypocet.Mesiac)} <= ?", lPracovnyPomer.Oid, tmpDatumOD.Year, tmpDatumOD.Month, tmpDatumDo.Month)))
                ' With no record yet, a new one is made. With only a regular record, it is reused
                ' unless already sent, in which case a new corrective record is made. An existing
                ' corrective record is always preferred.
                If IsNothing(tmpELDPP) AndAlso IsNothing(tmpELDPO) Then
                    lELDP = New tPamELDP(EditUOW)
                Else
                    If IsNothing(tmpELDPO) Then
                        If tmpELDPP.Odoslany Then
                            lELDP = New tPamELDP(EditUOW) With {.Opravny = True}
                        Else
                            lELDP = tmpELDPP
                        End If
                    Else
                        lELDP = tmpELDPO
                    End If
                End If

                ' Imported records keep their values and are never overwritten.
                If lELDP.Importovany Then Continue For

                lELDP.ZnakPoistenia = enumZnakPoistenia.SZ
                lELDP.Rok = tmpDatumOD.Year

                lELDP.PoistOd = tmpDatumOD
                lELDP.PoistDo = tmpDatumDo

                lELDP.PamPracovnyPomer = lPracovnyPomer
                lELDP.VZ = ID
                ' The second pass later fills this field if it reaches the same record.
                lELDP.VZvylucDoba = 0
            Next

            ' Saves the first pass's records before the second pass queries for them.
            EditUOW.CommitChanges()
        End If

        ' Second pass: the same grouping, now over months with a positive unemployment insurance
        ' base.
        vCriteria3 = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.VymeriavaciZakladIPZamestnanec)}>0", lPracovnyPomer.Oid, lRokPreVymeriavaciZaklad)
        xpcMzdy3 = New XPCollection(Of tPamMzdyVypocet)(EditUOW, vCriteria3)

        If xpcMzdy3.Count > 0 Then
            With xpcMzdy3
                .Sorting = New SortingCollection From {New SortProperty($"{NameOf(tPamMzdyVypocet.Mesiac)}", SortingDirection.Ascending)}
            End With

            Dim tmpObdo As New Dictionary(Of Integer, ObdobiaStudent)
            Dim tmpDatumOD = lPracovnyPomer.Zaciatok
            Dim tmpDatumDo As Date

            Dim tmpXPC As Integer = xpcMzdy3.Count - 1
            Dim tmpKey As Integer = 1

            For i = 0 To tmpXPC
                tmpDatumDo = New Date(xpcMzdy3(i).Rok, xpcMzdy3(i).Mesiac, 1).AddMonths(1).AddDays(-1)

                If lPracovnyPomer.Koniec IsNot Nothing AndAlso lPracovnyPomer.Koniec.Value.Year = tmpDatumDo.Year AndAlso lPracovnyPomer.Koniec.Value.Month = tmpDatumDo.Month AndAlso lPracovnyPomer.Koniec.Value < tmpDatumDo Then tmpDatumDo = lPracovnyPomer.Koniec.Value

                If i = tmpXPC Then
                    tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                    Exit For
                Else
                    If xpcMzdy3(i + 1).Mesiac - tmpDatumDo.Month = 1 Then
                        Continue For
                    Else
                        tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                        tmpKey += 1
                        tmpDatumOD = New Date(xpcMzdy3(i + 1).Rok, xpcMzdy3(i + 1).Mesiac, 1)
                    End If
                End If

            Next

            For i = 1 To tmpObdo.Count
                tmpDatumOD = tmpObdo(i).DatumOD
                tmpDatumDo = tmpObdo(i).DatumDo

                ' Unlike the first pass, matching also requires the same end date. A first-pass
                ' record is therefore reused only when the periods match exactly, and otherwise a
                ' separate record is created.
                Dim tmpELDPP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.PoistDo)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, tmpDatumDo, False))
                Dim tmpELDPO = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.PoistDo)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, tmpDatumDo, True))

                Dim ID As Decimal = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.VymeriavaciZakladIPZamestnanec)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)} = ? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)} >= ? And {NameOf(tPamMzdyVypocet.Mesiac)} <= ?", lPracovnyPomer.Oid, tmpDatumOD.Year, tmpDatumOD.Month, tmpDatumDo.Month)))

                If IsNothing(tmpELDPP) AndAlso IsNothing(tmpELDPO) Then
                    lELDP = New tPamELDP(EditUOW)
                Else
                    If IsNothing(tmpELDPO) Then
                        If tmpELDPP.Odoslany Then
                            lELDP = New tPamELDP(EditUOW) With {.Opravny = True}
                        Else
                            lELDP = tmpELDPP
                        End If
                    Else
                        lELDP = tmpELDPO
                    End If
                End If

                If lELDP.Importovany Then Continue For

                lELDP.ZnakPoistenia = enumZnakPoistenia.SZ
                lELDP.Rok = tmpDatumOD.Year

                lELDP.PoistOd = tmpDatumOD
                lELDP.PoistDo = tmpDatumDo

                lELDP.PamPracovnyPomer = lPracovnyPomer
                ' Only VZvylucDoba receives this pass's sum, and VZ is left as it was.
                lELDP.VZvylucDoba = ID
            Next

            EditUOW.CommitChanges()
        End If

    End Sub

    ''' <summary>
    ''' Creates or updates student-exemption ELDP records marked A for lRokPreVymeriavaciZaklad, one
    ''' per run of consecutive months with a positive social insurance base. It uses the same
    ''' grouping, start-date matching and regular or corrective selection as the first pass of
    ''' ELDPSezonnePrace, then commits all changes once.
    ''' </summary>
    Private Sub ELDPPriVynimkeStudent(ByRef lPracovnyPomer As tPamPracovnyPomer, lELDP As tPamELDP, lZac As Date, lKon As Date, lRokPreVymeriavaciZaklad As Integer, lAktDat As Date)
        Dim vCriteria3 As CriteriaOperator
        Dim xpcMzdy3 As XPCollection(Of tPamMzdyVypocet)

        vCriteria3 = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)}=? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.VymeriavaciZakladSPZamestnanec)}>0", lPracovnyPomer.Oid, lRokPreVymeriavaciZaklad)
        xpcMzdy3 = New XPCollection(Of tPamMzdyVypocet)(EditUOW, vCriteria3)

        If xpcMzdy3.Count > 0 Then
            With xpcMzdy3
                .Sorting = New SortingCollection From {New SortProperty($"{NameOf(tPamMzdyVypocet.Mesiac)}", SortingDirection.Ascending)}
            End With

            Dim tmpObdo As New Dictionary(Of Integer, ObdobiaStudent)
            Dim tmpDatumOD = lPracovnyPomer.Zaciatok
            Dim tmpDatumDo As Date

            Dim tmpXPC As Integer = xpcMzdy3.Count - 1
            Dim tmpKey As Integer = 1

            For i = 0 To tmpXPC
                tmpDatumDo = New Date(xpcMzdy3(i).Rok, xpcMzdy3(i).Mesiac, 1).AddMonths(1).AddDays(-1)

                If lPracovnyPomer.Koniec IsNot Nothing AndAlso lPracovnyPomer.Koniec.Value.Year = tmpDatumDo.Year AndAlso lPracovnyPomer.Koniec.Value.Month = tmpDatumDo.Month AndAlso lPracovnyPomer.Koniec.Value < tmpDatumDo Then tmpDatumDo = lPracovnyPomer.Koniec.Value

                If i = tmpXPC Then
                    tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                    Exit For
                Else
                    If xpcMzdy3(i + 1).Mesiac - tmpDatumDo.Month = 1 Then
                        Continue For
                    Else
                        tmpObdo.Add(tmpKey, New ObdobiaStudent With {.DatumOD = tmpDatumOD, .DatumDo = tmpDatumDo})
                        tmpKey += 1
                        tmpDatumOD = New Date(xpcMzdy3(i + 1).Rok, xpcMzdy3(i + 1).Mesiac, 1)
                    End If
                End If

            Next

            For i = 1 To tmpObdo.Count
                tmpDatumOD = tmpObdo(i).DatumOD
                tmpDatumDo = tmpObdo(i).DatumDo

                Dim tmpELDPP = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, False))
                Dim tmpELDPO = EditUOW.FindObject(Of tPamELDP)(CriteriaOperator.Parse($"{NameOf(tPamELDP.PamPracovnyPomer)}=? And {NameOf(tPamELDP.PoistOd)}=? And {NameOf(tPamELDP.Opravny)}= ?", lPracovnyPomer.Oid, tmpDatumOD, True))

                If IsNothing(tmpELDPP) AndAlso IsNothing(tmpELDPO) Then
                    lELDP = New tPamELDP(EditUOW)
                Else
                    If IsNothing(tmpELDPO) Then
                        If tmpELDPP.Odoslany Then
                            lELDP = New tPamELDP(EditUOW) With {.Opravny = True}
                        Else
                            lELDP = tmpELDPP
                        End If
                    Else
                        lELDP = tmpELDPO
                    End If
                End If

                ' Imported records keep their values and are never overwritten.
                If lELDP.Importovany Then Continue For

                lELDP.ZnakPoistenia = enumZnakPoistenia.A
                lELDP.Rok = tmpDatumOD.Year
                lELDP.PoistOd = tmpDatumOD
                lELDP.PoistDo = tmpDatumDo
                lELDP.PamPracovnyPomer = lPracovnyPomer
                ' The base is summed only after Rok, PoistOd and PoistDo are set, because the
                ' query takes its year and month range from the record itself.
                lELDP.VZ = CDec(EditUOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.VymeriavaciZakladSPZamestnanec)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocet.PracPomer)} = ? And {NameOf(tPamMzdyVypocet.Rok)}=? And {NameOf(tPamMzdyVypocet.Mesiac)} >= ? And {NameOf(tPamMzdyVypocet.Mesiac)} <= ?", lPracovnyPomer.Oid, lELDP.Rok, lELDP.PoistOd.Month, lELDP.PoistDo.Month)))
            Next

            EditUOW.CommitChanges()
        End If

    End Sub

End Class
End Namespace
