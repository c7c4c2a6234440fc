Namespace EcoSun.Win.Pu
Partial Class ImportWinJU
    Inherits ImportWinVfp

End Class
End Namespace
