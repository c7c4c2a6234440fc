Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s15g002o: EditShopPredajKlasik's designer names the VAT-rate picker in this namespace; it is 014's editor.
    ''' </summary>
    Public Class bLookUpEditDphPol
        Inherits Global.ObneDor.EcoSun.Win.bLookUpEditDphPol
    End Class
End Namespace
