' s18c: written from its callers (002 ShopUzavierkaDenna: the closing's drawer movements are saved closed, and the
' open closed movements are looked up with "Stav = ?"): the states of a drawer movement's Stav (a Char). A closed
' movement holds "U", as 002 EditShopZasuvka sets and tests it.
Partial Public Class tZasuvka
    Public NotInheritable Class eStav
        ''' <summary>Closed drawer movement.</summary>
        Public Const uzatvorene As Char = "U"c

        Private Sub New()
        End Sub
    End Class
End Class
