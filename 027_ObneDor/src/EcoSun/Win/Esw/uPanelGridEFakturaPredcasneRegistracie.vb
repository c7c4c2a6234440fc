Namespace EcoSun.Win.Esw
''' <summary>
''' The list panel of GridEFakturaPredcasneRegistracie (early e-invoice registrations), which its designer names and no
''' file of the first commit holds: the grid panel itself; the form fills it and opens EditEFakturaPredcasnaRegistracia.
''' </summary>
Public Class uPanelGridEFakturaPredcasneRegistracie
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
End Namespace
