''' <summary>
''' The grid panel of counters (tZariadeniePocitadlo) that GridPocitadla shows. Everything it does is the grid
''' panel's (GridZmluvy shows a contract's counters on a plain uPanelGrid).
''' </summary>
Public Class uPanelGridPocitadla
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
