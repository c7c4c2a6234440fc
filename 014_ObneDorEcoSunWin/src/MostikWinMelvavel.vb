Public Class MostikWinMelvavel
    Inherits Fw.Win.MostikWin

    Sub New()
        MyBase.New()
        ' Assigned after MyBase.New, so the base constructor runs before Melvavel is set.
        typ = Fw.Base.eAplikaciaTyp.Melvavel
    End Sub
End Class
