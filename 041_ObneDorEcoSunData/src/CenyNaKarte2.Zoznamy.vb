Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

' Written from its callers (CenyNaKarte2.InicializaciaZoznamuCienKatalog/Karta): loads the price levels of the
' catalogues or cards into the lists the price lookups read (by the same member names, the warehouse-unbound
' "Neviazana" levels included where the data dictionary has them).
Partial Public Class CenyNaKarte2

    Private Sub NaplnZoznamCienKatalog(uow As UnitOfWorkEcoSun)
        NaplnZoznamCien(ListCienKatalog, New XPCollection(Of tKatalog)(uow))
    End Sub

    Private Sub NaplnZoznamCienKatalog(ZoznamOid As List(Of Guid), uow As UnitOfWorkEcoSun)
        NaplnZoznamCien(ListCienKatalog, New XPCollection(Of tKatalog)(uow, New InOperator("Oid", ZoznamOid)))
    End Sub

    Private Sub NaplnZoznamCienKarta(uow As UnitOfWorkEcoSun)
        NaplnZoznamCien(ListCienKarta, New XPCollection(Of tKarta)(uow))
    End Sub

    Private Sub NaplnZoznamCienKarta(ZoznamOid As List(Of Guid), uow As UnitOfWorkEcoSun)
        NaplnZoznamCien(ListCienKarta, New XPCollection(Of tKarta)(uow, New InOperator("Oid", ZoznamOid)))
    End Sub

    ''' <summary>One Cena per object, keyed by its Oid; each Cena property takes the object's member of the same name.</summary>
    Private Shared Sub NaplnZoznamCien(zoznam As Dictionary(Of Guid, Cena), objekty As IEnumerable)
        Dim vlastnosti = GetType(Cena).GetProperties().Where(Function(p) p.Name <> NameOf(Cena.KatKartaOid) AndAlso p.CanWrite).ToList()
        For Each obj As XPBaseObject In objekty
            Dim oid As Guid = CType(obj.GetMemberValue("Oid"), Guid)
            Dim lCena As New Cena With {.KatKartaOid = oid}
            For Each p In vlastnosti
                If obj.ClassInfo.FindMember(p.Name) Is Nothing Then Continue For
                Dim hodnota = obj.GetMemberValue(p.Name)
                If hodnota Is Nothing OrElse TypeOf hodnota Is DBNull Then Continue For
                p.SetValue(lCena, Convert.ChangeType(hodnota, p.PropertyType), Nothing)
            Next
            zoznam(oid) = lCena
        Next
    End Sub
End Class
