''' <summary>
''' Sets typ to the Esc application type after the base MostikWin constructor has run.
''' </summary>
Public Class MostikWinEsc
    Inherits Fw.Win.MostikWin

    Sub New()
        MyBase.New()
        typ = Fw.Base.eAplikaciaTyp.Esc
    End Sub
End Class
