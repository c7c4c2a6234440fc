Option Compare Text

Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj

    ''' <summary>
    ''' The card search box of the alternative entry (PocitacShop.AlternativneZadanie): a card picked there (its
    ''' EditValue is the card's Oid) is looked up directly, as PolozkaVyhladat's pKartaOid path is written for; clearing
    ''' the box (OdBinduj) searches nothing. Nothing joined this handler.
    ''' </summary>
    Private Sub pbSearchLookUpEditKartaVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles pbSearchLookUpEditKartaVyhladat.EditValueChanged
        If Not DataSpolFun.MaHodnotu(pbSearchLookUpEditKartaVyhladat.EditValue) OrElse Not TypeOf pbSearchLookUpEditKartaVyhladat.EditValue Is Guid Then Return
        PolozkaVyhladat(False, GridKarta.eKlavesModifikator.Ziadny, DirectCast(pbSearchLookUpEditKartaVyhladat.EditValue, Guid), Guid.Empty)
        BeziVyhladavanie = False
    End Sub

End Class
End Namespace
