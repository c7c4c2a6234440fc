''' <summary>
''' The grid panel of a device's shift records (tZariadenie.Smennost, edited in EditSmennost) on the CMMS device
''' list and edit form. Everything it does is the grid panel's.
''' </summary>
Public Class uPanelGridSmennost
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
