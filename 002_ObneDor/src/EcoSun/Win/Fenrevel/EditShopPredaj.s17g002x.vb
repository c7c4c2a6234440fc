Namespace EcoSun.Win.Fenrevel
Partial Public Class EditShopPredaj
    ''' <summary>
    ''' The sale window's unit of work (written, s17 g002x: no half of the class declares it). DataInicializacia sets
    ''' it: the unit of work of another year passed to the constructor, else a new one over AplikaciaDataEcoSun; the
    ''' receipt, its lines and the lookups load through it. Protected: EditShopPredajTouch reads it too.
    ''' </summary>
    Protected Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
End Class
End Namespace
