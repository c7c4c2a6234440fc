''' <summary>
''' The grid panel of stock positions (tSkladovaPozicia) that GridSkladovaPozicia shows. Everything it does is the
''' grid panel's.
''' </summary>
Public Class uPanelGridSkladovaPozicia
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
