Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Ids of the trade module's user rights for tUzivatel.Pristup (the same strings other windows pass as text, e.g.
    ''' uPanelGridKatalog's "FENREVEL_HromZmenaCien"). In no part of the first commit.
    ''' </summary>
    Public NotInheritable Class eFenrevel
        Public Const FENREVEL_EditMultiKat As String = "FENREVEL_EditMultiKat"
        Public Const FENREVEL_HromZmenaCien As String = "FENREVEL_HromZmenaCien"
    End Class
End Namespace
