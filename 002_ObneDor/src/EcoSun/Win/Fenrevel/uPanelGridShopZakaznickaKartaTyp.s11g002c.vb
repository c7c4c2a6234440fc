Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Grid of the shop's customer card types (GridShopZakaznickaKartaTyp; edited in EditShopZakaznickaKartaTyp), in no
    ''' part of the first commit. Its window only fills it through InitAsParent, so it is the plain grid panel under
    ''' its own name.
    ''' </summary>
    Public Class uPanelGridShopZakaznickaKartaTyp
        Inherits ObneDor.Fw.Win.uPanelGrid
    End Class
End Namespace
