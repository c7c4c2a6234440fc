Namespace EcoSun.Win.Fenrevel
    ' s14g002j: the popup items of the component tree, as ZobrazPopupMenu tags them and ZbalTree dispatches on them.
    Partial Class uPanelKomponentTree
        ''' <summary>Tags of the tree's own popup items. They start at 5: uPanelFreeTree's collapse/expand items
        ''' take tags 1 to 4 and its ZbalTree runs first on every item (as 014's tree panels number theirs).</summary>
        Private Enum eTreeMenu
            OtvorKartu = 5
            OtvorKomponent = 6
            NovyKomponent = 7
            VymazKomponent = 8
            UkazKompStrom = 9
        End Enum
    End Class
End Namespace
