' Three payment-batch generators that share one base class. Each one builds a query over unposted
' payment items (`tSaldoPol`) before delegating to the base selection. Each generator differs only
' in its progress text, its `Modul` value and the `Saldo.Typ` value it filters on: 1, -1 or 2.
' When the generation scope is `OznacX`, the query is narrowed further to payments marked "X" or
' payments whose source document is marked "X".
Imports DevExpress.Xpo

''' <summary>
''' Generátor dávky úhrad faktúr vystavených
''' </summary>
Public Class GeneratorDavkyUhradFV
    Inherits GeneratorDavkyUhrad

    Public Overrides Property PriebehText As String = "Generovanie dávky úhrad faktúr vystavených"
    Public Overrides Property Modul As eDennikModul = eDennikModul.UhrFV

    Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub

    ''' <summary>
    ''' Keeps payments with `ZauctUhr` False, `Typ` 1 and `Saldo.Typ` 1, and drops those with
    ''' `zPredfaktury` set.
    ''' </summary>
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        '' prednasob najskor kriteriami na úhrady samotne
        QVsetkyDoklady = New XPQuery(Of tSaldoPol)(uow).Where(
                Function(uhrada As tSaldoPol) uhrada.ZauctUhr = False And uhrada.Typ = 1 And uhrada.Saldo.Typ = 1 And uhrada.zPredfaktury = False)

        ' With any other scope, the base query is kept unnarrowed.
        If gdo.RozsahGenerovania = eRozsahGener.OznacX Then
            ' `ToList` runs this query at once, so the set of marked `tDokladVE` Oids is fixed
            ' here, before the payment query itself executes.
            Dim ngf As List(Of Guid) = (From h As tDokladVE In New XPQuery(Of tDokladVE)(uow)
                                        Where h.OznacX = "X"
                                        Select h.Oid).ToList
            ' A payment qualifies if it carries the X mark itself or if its source document does.
            ' For example, an unmarked payment on a marked invoice is still included.
            QVsetkyDoklady = QVsetkyDoklady.Where(Function(uhrada As tSaldoPol) (uhrada.OznacX = "X" Or ngf.Contains(uhrada.Saldo.OidZdroj)))
        End If

        ' `QVsetkyDoklady` must be assigned before this base call.
        Return MyBase.VyberDokladovPreGenerovanie()
    End Function
End Class

''' <summary>
''' Generátor dávky úhrad faktúr prijatých
''' </summary>
Public Class GeneratorDavkyUhradFD
    Inherits GeneratorDavkyUhrad

    Public Overrides Property PriebehText As String = "Generovanie dávky úhrad faktúr prijatých"
    Public Overrides Property Modul As eDennikModul = eDennikModul.UhrFD

    Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub

    ''' <summary>
    ''' Same criteria as the issued-invoice generator, except `Saldo.Typ` is -1.
    ''' </summary>
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        '' prednasob najskor kriteriami na úhrady samotne
        QVsetkyDoklady = New XPQuery(Of tSaldoPol)(uow).Where(
                Function(uhrada As tSaldoPol) uhrada.ZauctUhr = False And uhrada.Typ = 1 And uhrada.Saldo.Typ = -1 And uhrada.zPredfaktury = False)

        If gdo.RozsahGenerovania = eRozsahGener.OznacX Then
            ' Unlike the list above, this stays a deferred `IQueryable`, so `Contains` is composed
            ' into the payment query rather than evaluated first.
            Dim ngg As IQueryable(Of Guid) = (From h As tDokladPE In New XPQuery(Of tDokladPE)(uow)
                                              Where h.OznacX = "X"
                                              Select h.Oid)
            QVsetkyDoklady = QVsetkyDoklady.Where(Function(uhrada As tSaldoPol) (uhrada.OznacX = "X" Or ngg.Contains(uhrada.Saldo.OidZdroj)))
        End If

        Return MyBase.VyberDokladovPreGenerovanie()
    End Function
End Class

''' <summary>
''' Generátor dávky úhrad predfaktúr vystavených
''' </summary>
Public Class GeneratorDavkyUhradPFV
    Inherits GeneratorDavkyUhrad

    Public Overrides Property PriebehText As String = "Generovanie dávky úhrad predfaktúr vystavených"
    Public Overrides Property Modul As eDennikModul = eDennikModul.UhrPFV

    Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
    End Sub

    ''' <summary>
    ''' `Saldo.Typ` 2 selects proforma balances, and no `zPredfaktury` condition is applied.
    ''' </summary>
    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        '' prednasob najskor kriteriami na úhrady samotne
        QVsetkyDoklady = New XPQuery(Of tSaldoPol)(uow).Where(
                Function(uhrada As tSaldoPol) uhrada.ZauctUhr = False And uhrada.Typ = 1 And uhrada.Saldo.Typ = 2)

        If gdo.RozsahGenerovania = eRozsahGener.OznacX Then
            Dim ngh As IQueryable(Of Guid) = (From h As tDokladODPFV In New XPQuery(Of tDokladODPFV)(uow)
                                              Where h.OznacX = "X"
                                              Select h.Oid)
            ' The marked source documents come from `tDokladODPFV`.
            QVsetkyDoklady = QVsetkyDoklady.Where(Function(uhrada As tSaldoPol) (uhrada.OznacX = "X" Or ngh.Contains(uhrada.Saldo.OidZdroj)))
        End If

        Return MyBase.VyberDokladovPreGenerovanie()
    End Function
End Class
