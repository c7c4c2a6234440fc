Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

' Written from its caller (FormEkonomickyPrehlad.2, NacitajData: with the Abse setting the day's and the period's
' sales and margin come from this function; the day's call passes the unit of work of today's year and period 0,
' the period's call the chosen year's unit of work and Obdobie). No rule of its own for Abse is known here, so it
' sums the issued documents (tDokladVE) as the dashboard does without Abse.
Partial Public Class FormEkonomickyPrehlad

    ''' <summary>Tržba a marža bez DPH: za dnešok (pUowDnes) alebo za obdobie pObdobie roka jednotky pUowObdobie.</summary>
    Private Async Function DajTrzbyAMarzuAbse(ByVal pUowDnes As UnitOfWorkEcoSun, ByVal pUowObdobie As UnitOfWorkEcoSun, ByVal pObdobie As Integer) As Task(Of System.ValueTuple(Of Decimal, Decimal))
        Dim trzba As Decimal
        Dim marza As Decimal
        If pUowDnes IsNot Nothing Then
            trzba = Await (From t In pUowDnes.Query(Of tDokladVE)() Where t.Datum.Date = Today).SumAsync(Function(x) x.TrzbaBezDPH)
            marza = Await (From t In pUowDnes.Query(Of tDokladVE)() Where t.Datum.Date = Today).SumAsync(Function(x) x.Marza)
        ElseIf pUowObdobie IsNot Nothing Then
            If pUowObdobie.AplikaciaData.ROT.AppRok.JeKalendarny Then
                trzba = Await (From t In pUowObdobie.Query(Of tDokladVE)() Where t.Datum.Month = pObdobie).SumAsync(Function(x) x.TrzbaBezDPH)
                marza = Await (From t In pUowObdobie.Query(Of tDokladVE)() Where t.Datum.Month = pObdobie).SumAsync(Function(x) x.Marza)
            Else
                trzba = Await (From t In pUowObdobie.Query(Of tDokladVE)() Where t.ObdobieMesiac = pObdobie).SumAsync(Function(x) x.TrzbaBezDPH)
                marza = Await (From t In pUowObdobie.Query(Of tDokladVE)() Where t.ObdobieMesiac = pObdobie).SumAsync(Function(x) x.Marza)
            End If
        End If
        Return (trzba, marza)
    End Function

End Class
