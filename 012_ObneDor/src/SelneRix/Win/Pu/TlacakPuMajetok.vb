Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.ExpressionEditor
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu

    Partial Public Class TlacakPuMajetok
        Inherits TlacakSelneRix


        Private Function DajZoznamMajetku(datumOd As Date, datumDo As Date, vybraneHS As List(Of Object), vybraneSkupiny As List(Of Object), vybraneUcty As List(Of Object), vybraneKategorie As List(Of Object)) As List(Of tOdpisovanyMajetok)
            Dim zoznamMajetku As New List(Of tOdpisovanyMajetok)

            ' Active assets in service by datumDo are loaded once, and the filters below run in
            ' memory.
            Dim zoznamMajetkuZoSession = (From x As tOdpisovanyMajetok In New DevExpress.Xpo.XPQuery(Of tOdpisovanyMajetok)(Uow) Where x.DatumZaradenia.Date <= datumDo.Date AndAlso x.Neplatny = False).ToList

            If vybraneHS IsNot Nothing Then
                ' When an HS filter is given, assets whose category chain has no Hs2 are dropped.
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) ((CType(a.Material, tSkupinaZasobMaterial)?.NadradenaKategoria)?.NadradenaKategoria)?.NadradenaKategoria?.NadradenaKolonaHs.Hs?.Hs2 IsNot Nothing AndAlso vybraneHS.OfType(Of Hs2Enums.Hs2).Contains(CType(a.Material, tSkupinaZasobMaterial).NadradenaKategoria.NadradenaKategoria.NadradenaKolonaHs.Hs.Hs2)).ToList
            End If

            If vybraneUcty IsNot Nothing Then
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) vybraneUcty.OfType(Of tUcetUctovyRozvrh).Contains(a.Material.Ucet)).ToList
            End If

            If vybraneSkupiny IsNot Nothing Then
                ' Material and its parent category must both be tSkupinaZasobMaterial, or this
                ' throws.
                zoznamMajetkuZoSession = (From a In zoznamMajetkuZoSession Let nazovSkupiny = (DirectCast(DirectCast(a.Material, tSkupinaZasobMaterial).NadradenaKategoria, tSkupinaZasobMaterial).NazovSkupiny) Where vybraneSkupiny.OfType(Of String).Contains(nazovSkupiny) Select a).ToList
            End If

            If vybraneKategorie IsNot Nothing Then
                zoznamMajetkuZoSession = zoznamMajetkuZoSession.Where(Function(a) vybraneKategorie.OfType(Of Long?).Contains(DirectCast(DirectCast(a.Material, tSkupinaZasobMaterial).NadradenaKategoria, tSkupinaZasobMaterial).Kod)).ToList
            End If

            ' AndAlso binds tighter than OrElse. An asset qualifies if it is not retired, has a
            ' positive residual value in the period covering datumOd and is written off after
            ' datumOd, or if neither its retirement nor its write-off falls on or before datumOd.
            ' Missing dates count as Date.MaxValue.
            zoznamMajetku.AddRange(zoznamMajetkuZoSession.Where(Function(x) (x.DajHistoriuZostatkovychCien(datumOd, datumDo)?.FirstOrDefault(Function(a) a.Obdobie.Datum.Date <= datumOd.Date AndAlso a.Obdobie.DatumDo IsNot Nothing AndAlso a.Obdobie.DatumDo.Value.Date >= datumOd.Date)?.ZostatkovaCena > 0 AndAlso x.DatumVyradenia Is Nothing AndAlso (If(x.DatumOdpisaneho, Date.MaxValue).Date > datumOd.Date) OrElse (If(x.DatumVyradenia, Date.MaxValue).Date > datumOd.Date AndAlso If(x.DatumOdpisaneho, Date.MaxValue).Date > datumOd.Date))))

            If EditZahrnutVyradenyMajetok.Checked = True Then
                ' Except skips assets that are already listed.
                zoznamMajetku.AddRange((zoznamMajetkuZoSession.Except(zoznamMajetku)).Where(Function(a) (DajPrvyMesiac(datumOd) > DajPrvyMesiac(If(a.DatumVyradenia, Date.MaxValue))) OrElse If(a.DatumOdpisaneho, Date.MaxValue) <= datumDo) _
                                       )
            End If

            Return zoznamMajetku.Distinct.ToList

        End Function

    End Class
End Namespace
