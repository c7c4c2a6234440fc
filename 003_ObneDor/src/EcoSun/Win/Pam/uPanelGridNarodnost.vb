Namespace EcoSun.Win.Pam
''' <summary>
''' Nationality list; all grid behavior comes from the uPanelGrid base.
''' </summary>
Public Class uPanelGridNarodnost

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()
 
    ' Add any initialization after the InitializeComponent() call.
  End Sub

End Class
End Namespace
