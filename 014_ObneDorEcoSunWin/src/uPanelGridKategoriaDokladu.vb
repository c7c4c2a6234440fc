''' <summary>
''' The grid panel of document categories (tKategoriaDokladu) that GridKategoriiDokladov shows. oPomKateDokl is
''' the movement type and category kind the window was opened for (Nothing: all categories).
''' </summary>
Public Class uPanelGridKategoriaDokladu
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public oPomKateDokl As PomKateDokl
End Class
