Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s14g002j: the two refresh steps the panel's other halves call (Load, card, warehouse and year changes) and no file
' holds; written after uPanelKartaPrehladPohyby's NastavTextoveUdaje/NastavDatovyZdroj, for external receipts (PE)
' and issues (VE).
Partial Public Class uPanelKartaPEVE

    ''' <summary>Dates of the last external receipt and issue of the card's catalogue item in the chosen year, on the
    ''' chosen warehouse or, for the "all warehouses" entry, on any; an empty date leaves the field blank.</summary>
    Private Sub NastavTextoveUdaje()
        LayoutControlItem2.Text = "Posledný príjem " & CStr(BLookUpEditObdobie.EditValue)
        LayoutControlItem3.Text = "Posledný výdaj " & CStr(BLookUpEditObdobie.EditValue)
        Dim sklad As ListSklad = TryCast(BComboBoxEditSklad.EditValue, ListSklad)
        Dim polozky = New XPQuery(Of tPolFS)(Uow).Where(Function(p) p.Katalog.Oid = Karta.Katalog.Oid)
        If sklad IsNot Nothing AndAlso Not sklad.Vsetky Then polozky = polozky.Where(Function(p) p.SkladKarta.Sklad.Oid = sklad.Oid)
        Dim prijmy = polozky.Where(Function(p) p.DokladFS.Tpoh = eTpoh.PE).Select(Function(p) p.DokladFS.Datum).ToList()
        Dim vydaje = polozky.Where(Function(p) p.DokladFS.Tpoh = eTpoh.VE).Select(Function(p) p.DokladFS.Datum).ToList()
        BTextEditPoslednyPrijem.EditValue = If(prijmy.Count > 0, CObj(prijmy.Max()), Nothing)
        BTextEditPoslednyVydaj.EditValue = If(vydaje.Count > 0, CObj(vydaje.Max()), Nothing)
    End Sub

    ''' <summary>Refills the month table from the card of the catalogue item on the chosen warehouse (for the "all
    ''' warehouses" entry, from the item's cards as NastavTabulkuPreSumareVyber takes them).</summary>
    Private Sub NastavDatovyZdroj()
        ' Dropping the identity map makes the query re-read the cards from the database.
        Uow?.DropIdentityMap()
        Dim karty = New XPQuery(Of tKarta)(Uow).Where(Function(k) k.Katalog.Oid = Karta.Katalog.Oid)
        Dim sklad As ListSklad = TryCast(BComboBoxEditSklad.EditValue, ListSklad)
        If sklad IsNot Nothing AndAlso Not sklad.Vsetky Then karty = karty.Where(Function(k) k.Sklad.Oid = sklad.Oid)
        NastavTabulkuPreSumareVyber(karty, Karta.Katalog)
    End Sub

End Class
End Namespace
