''' <summary>
''' The grid panel of postal mailings (tPostMailing) that GridPostMailing shows; its recipients are the child
''' panel uPanelGridPostMailingVyber. Everything it does is the grid panel's.
''' </summary>
Public Class uPanelGridPostMailing
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
