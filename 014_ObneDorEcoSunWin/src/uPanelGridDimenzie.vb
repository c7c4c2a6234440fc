''' <summary>
''' Adds nothing to uPanelGrid; columns and behaviour come from the base.
''' </summary>
Public Class uPanelGridDimenzie
    Inherits ObneDor.Fw.Win.uPanelGrid

    Sub New()
        MyBase.New()

        'Táto funkcia je vyžadovaná dizajnérom Windows Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

End Class
