' Builds the candidate query of unposted payment items on PredfaktúryZáväzky balances, optionally
' narrowed to marked items, and stores it in the shared QVsetkyDoklady before delegating to the
' base selection.
Imports DevExpress.Xpo

Public Class GeneratorDavkyUhradPFD
  Inherits GeneratorDavkyUhrad
  Public Overrides Property PriebehText As String = "Generovanie dávky úhrad predfaktúr prijatých"
  Public Overrides Property Modul As eDennikModul = eDennikModul.UhrPFD

  Public Sub New(gd As GenerovanieDavkyOasis)
    MyBase.New(gd)
  End Sub

#Region "Query podľa rozsahu generovania"
  Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of System.Guid)
    ' The starting set keeps only Úhrada items with ZauctUhr False.
    QVsetkyDoklady = From uhrada In New XPQuery(Of tSaldoPol)(uow)
                     Where uhrada.ZauctUhr = False _
                           AndAlso uhrada.Typ = eSaldoPolTyp.Úhrada _
                           AndAlso uhrada.Saldo.Typ = eTypNorritec.PredfaktúryZáväzky

    ' In OznacX mode, a payment stays if it is marked itself or its balance's OidZdroj is a marked
    ' tDokladOVPFD, and this is applied on top of the starting filter.
    If gdo.RozsahGenerovania = eRozsahGener.OznacX Then
      ' Doklady u ktorých je zaškrtnuté OznacX
      Dim ngi = From h In New XPQuery(Of tDokladOVPFD)(uow)
                Where h.OznacX = "X"
                Select h.Oid
      ' A vytvoril sa na nich saldopol s položkou singlové typu UhrPFD
      QVsetkyDoklady = From uhrada In QVsetkyDoklady
                       Where uhrada.OznacX = "X" _
                             OrElse ngi.Contains(uhrada.Saldo.OidZdroj)
    End If

    ' QVsetkyDoklady is assigned first so it is in place when the base selection runs.
    Return MyBase.VyberDokladovPreGenerovanie
  End Function
#End Region

End Class
