Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s14g002j: the "all warehouses" table NastavDatovyZdroj asks for and no file holds; the rows of
' NastavTabulkuPreSumareVyber, summed over every card of the catalogue item.
Partial Public Class uPanelKartaPrehladPohyby

    Private Sub NastavTabulkuPreSumareKomplet(lQuery As IQueryable(Of tKarta))
        _dataTableHelper.RemoveAllRows()
        Dim karty As List(Of tKarta) = lQuery.ToList()
        ' Row 0: the opening balance of all the cards.
        _dataTableHelper.AddRow({0, karty.Sum(Function(k) k.Stav00), 0, 0})
        For mesiac As Integer = 1 To 12
            Dim m As String = mesiac.ToString("D2")
            Dim prijem As Decimal = karty.Sum(Function(k) CDec(k.GetMemberValue("PE" & m)) + CDec(k.GetMemberValue("PI" & m)) + CDec(k.GetMemberValue("PIOP" & m)))
            Dim vydaj As Decimal = karty.Sum(Function(k) CDec(k.GetMemberValue("VE" & m)) + CDec(k.GetMemberValue("VI" & m)))
            Dim zostatok As Decimal = karty.Sum(Function(k) CDec(k.GetMemberValue("Stav" & m)))
            _dataTableHelper.AddRow({mesiac, prijem, vydaj, zostatok})
        Next
    End Sub

End Class
End Namespace
