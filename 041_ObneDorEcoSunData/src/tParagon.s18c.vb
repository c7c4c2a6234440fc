' s18c: written from its callers (002 ShopUzavierkaDenna: the closing takes closed receipts, "Stav = ?" with it, and
' compares a receipt's Stav with it): the states of a receipt's Stav (a Char). A closed receipt holds "U", as
' tParagon.Uhradeny ("Stav = 'U'") and eDiagramStav.Uzavrety have it.
Partial Public Class tParagon
    Public NotInheritable Class eStav
        ''' <summary>Closed receipt.</summary>
        Public Const uzatvorene As Char = "U"c

        Private Sub New()
        End Sub
    End Class
End Class
