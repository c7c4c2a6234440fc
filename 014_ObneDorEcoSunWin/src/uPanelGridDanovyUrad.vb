''' <summary>
''' The grid panel of tax offices (tDanovyUrad) that GridDanovyUrad shows, with the offices' bank accounts and
''' attachments as child panels. Everything it does is the grid panel's.
''' </summary>
Public Class uPanelGridDanovyUrad
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
