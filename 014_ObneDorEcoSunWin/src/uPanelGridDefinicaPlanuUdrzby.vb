''' <summary>
''' The grid panel of a device's maintenance plan definitions (DefiniciaPlanuUdrzby, edited in
''' EditDefiniciaPlanuUdrzby) on the CMMS device list and edit form. Everything it does is the grid panel's.
''' </summary>
Public Class uPanelGridDefinicaPlanuUdrzby
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
