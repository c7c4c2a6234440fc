' Compares posted journal turnover with the yearly turnover stored in the general ledger, and
' returns True only when both the debit (MaDat) and credit (Dal) totals agree.
Imports DevExpress.Xpo

Partial Public Class DataSpolfunEcoSun

#Region "Testy"
  Public Shared Async Function ZhodaDennikHK(ByVal ADE As AplikaciaDataEcosun) As Task(Of Boolean)
    Dim res As Boolean = False
    Using Uow = New UnitOfWorkEcoSun(ADE)
      ' Journal rows in period 13, or from documents not marked Zauctovane, are left out of both
      ' journal sums.
      Dim sumDenMD = Await Uow.Query(Of tDennik)().Where(Function(d) d.ObdobieMesiac <> 13 And d.DennikDoklad.Zauctovane = True).SumAsync(Function(x) x.MaDat)
      Dim sumDenD = Await Uow.Query(Of tDennik)().Where(Function(d) d.ObdobieMesiac <> 13 And d.DennikDoklad.Zauctovane = True).SumAsync(Function(x) x.Dal)

      Dim sumHKMD = Await Uow.Query(Of tHlavnaKniha)().Where(Function(d) d.Ucet.Typ <> 7 And d.Ucet.Syntetika.Ucet <> "710").SumAsync(Function(x) x.MaDatRok)
      Dim sumHKD = Await Uow.Query(Of tHlavnaKniha)().Where(Function(d) d.Ucet.Typ <> 7 And d.Ucet.Syntetika.Ucet <> "710").SumAsync(Function(x) x.DalRok)
      ' Both pairs must match; any difference leaves res False.
      If sumDenMD = sumHKMD And sumDenD = sumHKD Then res = True
    End Using
    Return res
  End Function
#End Region

End Class
