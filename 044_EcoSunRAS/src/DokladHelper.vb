' Sets the currency and exchange rate on a document from a currency code. A matching currency
' turns on foreign-currency entry and takes the rate for the document date. A zero rate reloads
' the exchange rate list and retries twice at most.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class DokladHelper
    Inherits Helper
    Sub NastavKurz(currency As String, d As tDoklad)
        ' Without a document or a set date no rate can be looked up, so nothing changes.
        If d Is Nothing OrElse d.Datum = Nothing Then Exit Sub
        If currency.IsNotEmpty OrElse (currency IsNot Nothing AndAlso currency <> d.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena?.KodMeny) Then
            ' An unknown code leaves Mena as Nothing, and the foreign-currency flags and rate are
            ' not touched.
            d.Mena = d.Uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny=?", currency))
            If d.Mena IsNot Nothing Then
                d.CudziaMena = True
                d.ZadavatVCudzejMene = True
                d.Kurz = d.Mena.DajKurzPreDatum(d.Datum)
                If d.Kurz = 0 Then
                    d.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok()
                    d.Kurz = d.Mena.DajKurzPreDatum(d.Datum)
                    If d.Kurz = 0 Then
                        d.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok()
                        d.Kurz = d.Mena.DajKurzPreDatum(d.Datum)
                    End If
                End If
            End If
        End If
    End Sub
End Class
