Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s15g002o: GenZberneFA's designer names the collective-documents grid in this namespace; it is 014's panel.
    ''' </summary>
    Public Class uPanelGridZberneDoklady
        Inherits Global.ObneDor.EcoSun.Win.uPanelGridZberneDoklady
    End Class
End Namespace
