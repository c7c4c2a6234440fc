Namespace EcoSun.Win.Pam
''' <summary>
''' The grid panel of the absence requests window (GridPamZiadanka): the window hands it a server collection of
''' tZiadanka through InitAsParent, and its designer sets only uPanelGrid's own properties. The panel is in no part
''' (written for s12 from its one caller); it adds nothing to uPanelGrid.
''' </summary>
Public Class uPanelGridPamZiadanka
    Inherits ObneDor.Fw.Win.uPanelGrid
End Class
End Namespace
