' Fills the panel's summary fields for the current card's catalogue item: available stock,
' contracted quantity, lower limit, recommended stock, and the latest receipt and issue dates. If
' the warehouse combo holds the first entry of ZoznamSkladov, figures are summed over all cards of
' the catalogue item. Otherwise only the card in the chosen warehouse is used. Every path ends in
' NastavHodnotyTextEditPoli.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelKartaPrehladPohyby
    Inherits uPanelEmpty

    Private Sub NastavTextoveUdaje()
        Dim qKartaUdajeProSkladValues = New XPQuery(Of tKarta)(Uow)
        ' Counts the cards that share this catalogue item. Zero means there is nothing to show, so
        ' all fields are reset below.
        Dim maxCount = qKartaUdajeProSkladValues.
          Where(Function(x) x.Katalog.Oid = Karta.Katalog.Oid).Count

        Dim qKartaOid = qKartaUdajeProSkladValues.Where(Function(kar) kar.Katalog.Oid = Karta.Katalog.Oid)
        LayoutControlItem2.Text = "Posledný príjem " & BLookUpEditRok.EditValue.ToString()
        LayoutControlItem3.Text = "Posledný výdaj " & BLookUpEditRok.EditValue.ToString()

        If maxCount = 0 Then
            NastavHodnotyTextEditPoli(0, 0, 0, 0, Date.MinValue, Date.MinValue)
            Exit Sub
        End If
        Dim datumPrijmu = Date.MinValue
        Dim datumVydaja = Date.MinValue
        ' The first entry of ZoznamSkladov selects the aggregate path across all warehouses.
        If BComboBoxEditSklad.EditValue IsNot Nothing AndAlso BComboBoxEditSklad.EditValue.Equals(ZoznamSkladov(0)) Then
            ' The cards are already limited to one catalogue item, so grouping yields a single
            ' row, and maxCount > 0 guarantees list(0) exists. For example, cards with available
            ' stock 5 and 3 give SumDispoStav = 8.
            Dim list = (From item In qKartaOid Group item By item.Katalog.Oid Into _
                        SumDispoStav = Sum(item.DisponibilnyStav), SumKontra = Sum(item.Kontrahovane),
                        SumSL = Sum(item.SpodnyLimit), SumDS = Sum(item.DoporucZasoba) _
                        Select SumDispoStav, SumKontra, SumSL, SumDS).ToList

            Dim qPol = New XPQuery(Of tPolFS)(Uow)
            ' Only lines with a positive receipt quantity on documents whose DL flag is set count.
            ' The newest document date wins, and the date stays Date.MinValue when no line
            ' matches.
            Dim result = (From p In qPol Where
                         p.Katalog.Oid = Karta.Katalog.Oid And p.Prijem_mj > 0 And p.DokladFS.DL).ToList
            If result.Count > 0 Then
                datumPrijmu = (From x In result Select x.DokladFS.Datum).Max
            End If
            Dim qPolOut = New XPQuery(Of tPolFS)(Uow)
            Dim resultVydaj = (From p In qPolOut Where
                         p.Katalog.Oid = Karta.Katalog.Oid And p.Vydaj_mj > 0 And p.DokladFS.DL).ToList
            If resultVydaj.Count > 0 Then
                datumVydaja = (From x In resultVydaj Select x.DokladFS.Datum).Max
            End If
            NastavHodnotyTextEditPoli(list(0).SumDispoStav, list(0).SumKontra, list(0).SumSL, list(0).SumDS, datumPrijmu, datumVydaja)
            Exit Sub
        End If
        Dim qKarta As List(Of tKarta)
        If BComboBoxEditSklad.EditValue IsNot Nothing Then
            ' The combo value is cast to ListSklad, and the card in that warehouse supplies the
            ' figures.
            qKarta = (From x In qKartaOid Where x.Sklad.Oid = DirectCast(BComboBoxEditSklad.EditValue, ListSklad).Oid).ToList
        End If
        If qKarta IsNot Nothing AndAlso qKarta.Count > 0 Then
            Dim gid = qKarta.Item(0)
            Dim qPol = New XPQuery(Of tPolFS)(Uow)
            Dim result = (From p In qPol Where
                          p.SkladKarta.Oid = gid.Oid And p.Prijem_mj > 0 And p.DokladFS.DL).ToList
            If result.Count > 0 Then
                datumPrijmu = (From x In result Select x.DokladFS.Datum).Max
            End If
            Dim qPolOut = New XPQuery(Of tPolFS)(Uow)
            Dim resultVy = (From p In qPolOut Where
                          p.SkladKarta.Oid = gid.Oid And p.Vydaj_mj > 0 And p.DokladFS.DL).ToList
            If resultVy.Count > 0 Then
                datumVydaja = (From x In resultVy Select x.DokladFS.Datum).Max
            End If

            NastavHodnotyTextEditPoli(gid.DisponibilnyStav, gid.Kontrahovane, gid.SpodnyLimit, gid.DoporucZasoba, datumPrijmu, datumVydaja)
        Else
            ' With no warehouse selected or no card in it, the fields are reset exactly as for an
            ' empty catalogue item.
            NastavHodnotyTextEditPoli(0, 0, 0, 0, Date.MinValue, Date.MinValue)
        End If


    End Sub


End Class
End Namespace
