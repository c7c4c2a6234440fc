Namespace EcoSun.Win.Esw
''' <summary>
''' The list panel of GridEFakturaZaujem (the leads who chose the maker as their e-invoice postman), which its designer
''' names and no file of the first commit holds: the grid panel itself; the form sets it read-only and fills it.
''' </summary>
Public Class uPanelGridEFakturaZaujem
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
End Namespace
