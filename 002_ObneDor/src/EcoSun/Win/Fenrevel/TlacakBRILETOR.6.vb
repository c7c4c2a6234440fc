' Adds a private helper to a partial form class that reads one month's status for a chosen set of
' cards. It filters tKarta records by OID through the given unit of work. It then projects each
' card into a TempStav that pairs its Oid with the Stav01–Stav12 column matching the month number.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Efektivita
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Faktury
Imports ObneDor.EcoSun.Data.Platby
Imports ObneDor.EcoSun.Data.Sklad
Imports ObneDor.EcoSun.Data.PuXpoEcosun


Namespace EcoSun.Win.Fenrevel
  Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun


#Region " PRIVATE metody "
    ''' <summary>
    ''' Vráti zoznam karietOid + jeho stav hnoju za daný mesiac za podmienky, že je kartaOid v zozname kariet
    ''' </summary>
    ''' <param name="zoznamKariet">List OID kariet</param>
    ''' <param name="mesiac">Mesiac (1 až 12)</param>
    ''' <param name="uowstav">unit of work vchátane zoznamu Stav tabuliek</param>
    ''' <returns>List [kartaGuid, stavHnoj]</returns>
    Private Function GetKartyStav(zoznamKariet As List(Of Guid), mesiac As Integer, uowstav As UnitOfWorkEcoSun) As List(Of TempStav)
      ' The query is deferred, so the OID filter runs only when a branch below calls ToList. An
      ' empty zoznamKariet yields an empty list.
      Dim karty As IQueryable(Of tKarta) = (From k As tKarta In uowstav.Query(Of tKarta)() Where zoznamKariet.Contains(k.Oid))
      ' With no Case Else, a mesiac outside 1–12 leaves this as Nothing rather than an empty list.
      Dim stav As List(Of TempStav) = Nothing
      Select Case mesiac
        Case 1
          ' Each branch differs only in the column read; for example, mesiac = 3 selects Stav03
          ' for every matching card.
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav01}).ToList
        Case 2
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav02}).ToList
        Case 3
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav03}).ToList
        Case 4
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav04}).ToList
        Case 5
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav05}).ToList
        Case 6
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav06}).ToList
        Case 7
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav07}).ToList
        Case 8
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav08}).ToList
        Case 9
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav09}).ToList
        Case 10
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav10}).ToList
        Case 11
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav11}).ToList
        Case 12
          stav = (From x In karty Select New TempStav With {.Oid = x.Oid, .Stav = x.Stav12}).ToList
      End Select
      ' No ordering is applied, so the result order is whatever the query returns.
      Return stav
    End Function
#End Region

  End Class
End Namespace
