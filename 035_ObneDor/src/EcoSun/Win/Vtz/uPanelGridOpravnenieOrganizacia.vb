' Declares a grid panel type that adds nothing to the inherited uPanelGrid.
Namespace EcoSun.Win.Vtz
Public Class uPanelGridOpravnenieOrganizacia
  Inherits ObneDor.Fw.Win.uPanelGrid

End Class
End Namespace
