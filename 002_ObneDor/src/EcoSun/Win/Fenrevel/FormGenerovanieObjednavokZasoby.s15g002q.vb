Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby
    ''' <summary>
    ''' s15g002q: what the "order what was sold" mode needs of a card: the quantity issued from its stock documents in the
    ''' last kolkoDniDozadu days up to dnes (this year and the earlier years DajUowZaPredosleRoky opens), its contracted
    ''' and its reserved quantity. No card gives zeros.
    ''' </summary>
    Private Function DajDataTovaru(dnes As Date, kolkoDniDozadu As Integer, karta As tKarta) As Tuple(Of Decimal, Decimal, Decimal)
        If karta Is Nothing Then Return Tuple.Create(0D, 0D, 0D)
        Dim odDatum As Date = dnes.Date.AddDays(-kolkoDniDozadu)
        Dim predane As Decimal = 0
        Dim uowy As New List(Of UnitOfWorkEcoSun) From {Me.Uow}
        uowy.AddRange(DajUowZaPredosleRoky(Me.Uow, dnes, kolkoDniDozadu))
        For Each lUow As UnitOfWorkEcoSun In uowy
            Dim polozky As New XPCollection(Of tPolFS)(lUow, CriteriaOperator.Parse("SkladKarta.Oid = ? and DokladFS.DL = true and GetDate(DokladFS.Datum) >= ? and GetDate(DokladFS.Datum) <= ?", karta.Oid, odDatum, dnes.Date))
            predane += polozky.Sum(Function(p) p.Vydaj)
        Next
        Return Tuple.Create(predane, karta.Kontrahovane, karta.Rezervovane)
    End Function

    ''' <summary>s15g002q: compares catalogue Oids for the recommended-variants join (plain Guid equality).</summary>
    Private Class EqualityCompare_Guid
        Implements IEqualityComparer(Of Guid)
        Public Overloads Function Equals(x As Guid, y As Guid) As Boolean Implements IEqualityComparer(Of Guid).Equals
            Return x.Equals(y)
        End Function
        Public Overloads Function GetHashCode(obj As Guid) As Integer Implements IEqualityComparer(Of Guid).GetHashCode
            Return obj.GetHashCode()
        End Function
    End Class
End Class
End Namespace
