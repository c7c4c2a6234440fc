''' <summary>
''' s13g002f: the customer (buyer's) discount on the whole document, which 002's EditDokladExterny applies when a document
''' gets its customer (asked, or silently with DajOznam off). As UrobZlavuObratDokladovu does the turnover discount: refused
''' while another document discount stands and only one is allowed.
''' </summary>
Partial Public Class ZlavyHelperWinOasis
    Public Sub UrobZlavuZakaznickaDokladovu(lEditDoklad As Data.tDoklad)
        If Not lEditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NedovolitViacDokladovychZliav OrElse Not JeUplatnenaZlavaNaDoklad(lEditDoklad) Then
            textPouzitejZlavy = String.Empty
            oZlavyHelperDataOasis.UrobZlavuZakaznickaDokladovu(lEditDoklad, oZlavyHelperDataOasis.ZakaznickaZlavaNaDoklad, textPouzitejZlavy)
            If DajOznam Then OznamZlavu(textPouzitejZlavy)
        Else
            Fw.Win.Info.Zakaz("Nie je možné uplatniť viac dokladových zliav")
        End If
    End Sub
End Class
