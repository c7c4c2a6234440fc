' Reads, for a given set of card identifiers, each card's stock state for one chosen month from
' the data session and returns it as a list of identifier and state pairs. The month number picks
' which of the twelve monthly state fields on the card is read.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports System.Linq
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun


    ''' <summary>
    ''' Filters the cards by identifier, then projects the monthly field matching mesiac. An empty
    ''' identifier list gives an empty result, and identifiers with no matching card are left out.
    ''' </summary>
    Private Function GetKartyStav(zoznamKariet As List(Of Guid), mesiac As Integer, uowstav As UnitOfWorkEcoSun) As List(Of TempStav)
        Dim fit = zoznamKariet
        ' The query is deferred. It runs only when a branch below calls ToList, so each call reads
        ' from uowstav afresh.
        Dim qkart = From k As tKarta In uowstav.Query(Of tKarta)()
                    Where fit.Contains(k.Oid)

        ' This starts as Nothing, and only a month from 1 to 12 replaces it with a list.
        Dim StavKarta As List(Of TempStav) = Nothing
        Select Case mesiac

            ' Each case maps the month number to the field with the same two-digit suffix. For
            ' example, mesiac 3 reads Stav03 into Stav.
            Case 1
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav01}).ToList
            Case 2
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav02}).ToList
            Case 3
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav03}).ToList
            Case 4
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav04}).ToList
            Case 5
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav05}).ToList
            Case 6
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav06}).ToList
            Case 7
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav07}).ToList

            Case 8
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav08}).ToList
            Case 9
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav09}).ToList
            Case 10
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav10}).ToList
            Case 11
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav11}).ToList
            Case 12
                StavKarta = (From x In qkart
                             Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav12}).ToList

        End Select
        ' For a mesiac outside 1 to 12 this returns Nothing rather than an empty list, so callers
        ' must handle both.
        Return StavKarta
    End Function


End Class
End Namespace
