' Builds the list of depreciable assets for a date range. It loads valid assets put into service
' by datumDo and narrows them by the optional HS, account, group and category selections, where
' Nothing means no filter on that field. It then keeps the assets still active at datumOd, and
' adds retired or written-off ones when the checkbox asks for them.
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.ExpressionEditor
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu

    Partial Public Class TlacakPuMajetok
        Inherits TlacakSelneRix


        Private Function DajZoznamMajetku(datumOd As Date, datumDo As Date, vybraneHS As List(Of Object), vybraneSkupiny As List(Of Object), vybraneUcty As List(Of Object), vybraneKategorie As List(Of Object)) As List(Of tOdpisovanyMajetok)
            Dim zoznamMajetku As New List(Of tOdpisovanyMajetok)

            ' The query is materialized here, so every later filter runs in memory.
            Dim zoznamMajetkuZoSession = (From x As tOdpisovanyMajetok In New DevExpress.Xpo.XPQuery(Of tOdpisovanyMajetok)(Uow) Where x.DatumZaradenia.Date <= datumDo.Date AndAlso x.Neplatny = False).ToList

            If vybraneHS IsNot Nothing Then
                ' When an HS filter is given, an asset with no HS matches only the empty (Guid.Empty) item.
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) vybraneHS.OfType(Of Guid).Contains(If(a.HS?.Oid, Guid.Empty))).ToList
            End If

            If vybraneUcty IsNot Nothing Then
                ' A missing account or category counts as Guid.Empty, as with HS.
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) vybraneUcty.OfType(Of Guid).Contains(If(a.UcetMajetku?.Oid, Guid.Empty))).ToList
            End If

            If vybraneSkupiny IsNot Nothing Then
                ' The asset's accounting depreciation group at datumDo, as the group list shows it.
                ' No group matches no item.
                zoznamMajetkuZoSession = (From a In zoznamMajetkuZoSession Let nazovSkupiny = tTlacakPrehladMajetku.DajOdpisovuSkupinu(a, datumDo).Uctovna Where vybraneSkupiny.OfType(Of String).Contains(nazovSkupiny) Select a).ToList
            End If

            If vybraneKategorie IsNot Nothing Then
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) vybraneKategorie.OfType(Of Guid).Contains(If(a.Kategoria1?.Oid, Guid.Empty))).ToList
            End If

            ' Keeps an asset if it has a positive balance for datumOd's month and is neither
            ' retired nor written off by datumOd, or if it is retired and written off only after
            ' datumOd. A missing write-off date counts as Date.MaxValue.
            zoznamMajetku.AddRange(zoznamMajetkuZoSession.Where(Function(x) (x.DajUctovnyZostatok(datumOd.Month, datumOd.Year) > 0 AndAlso Not x.Vyradeny AndAlso (If(DajDatumOdpisaneho(x), Date.MaxValue).Date > datumOd.Date) OrElse (If(x.Vyradeny, x.DatumVyradenia, Date.MaxValue).Date > datumOd.Date AndAlso If(DajDatumOdpisaneho(x), Date.MaxValue).Date > datumOd.Date))))

            If EditZahrnutVyradenyMajetok.Checked = True Then
                ' Adds only assets not yet chosen that were either retired before datumOd's month
                ' or written off by datumDo. For example, with datumOd 15 March, an asset retired
                ' on 10 February qualifies because 1 February is earlier than 1 March.
                zoznamMajetku.AddRange((zoznamMajetkuZoSession.Except(zoznamMajetku)).Where(Function(a) (DajPrvyMesiac(datumOd) > DajPrvyMesiac(If(a.Vyradeny, a.DatumVyradenia, Date.MaxValue))) OrElse If(DajDatumOdpisaneho(a), Date.MaxValue) <= datumDo) _
                                       )
            End If

            Return zoznamMajetku.Distinct.ToList

        End Function

    End Class
End Namespace
