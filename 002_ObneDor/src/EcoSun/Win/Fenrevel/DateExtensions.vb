' Splits a date range into consecutive calendar-year periods, after moving the end date to the
' last day of its month, and returns them in order as start/end tuples.
Imports System
Imports System.Collections.Generic

Namespace EcoSun.Win.Fenrevel
Friend Module DateExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Function DajRocneObdobia(odDatum As Date, doDatum As Date) As IReadOnlyCollection(Of Tuple(Of Date, Date))
        Dim obdobia = New List(Of Tuple(Of Date, Date))()

        ' Korekcia dňa na koniec
        doDatum = New Date(doDatum.Year, doDatum.Month, Date.DaysInMonth(doDatum.Year, doDatum.Month))

        ' A start in year N and an end in year N+2 give three tuples: the start to 31 Dec N, 1 Jan
        ' to 31 Dec of N+1, and 1 Jan N+2 to the adjusted end.
        Dim yearsDiff = doDatum.Year - odDatum.Year
        If yearsDiff > 0 Then
            While yearsDiff >= 0
                Dim lastdate As Date
                If yearsDiff > 0 Then
                    lastdate = New Date(odDatum.Year, 12, 31)
                Else
                    ' na konci bude posledny dnesny den v tomto mesiaci
                    lastdate = doDatum
                End If
                obdobia.Add(New Tuple(Of Date, Date)(odDatum, lastdate))
                'prvy den v novom roku
                odDatum = lastdate.AddDays(1)

                yearsDiff -= 1
            End While
        Else
            obdobia.Add(New Tuple(Of Date, Date)(odDatum, doDatum))
        End If
        Return obdobia
    End Function

End Module
End Namespace
