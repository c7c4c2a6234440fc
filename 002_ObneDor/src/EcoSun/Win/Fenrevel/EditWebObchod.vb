Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditWebObchod
        Inherits _frmEditDetail

    End Class

End Namespace
