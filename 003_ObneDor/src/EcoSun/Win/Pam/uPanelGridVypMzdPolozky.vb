Namespace EcoSun.Win.Pam
''' <summary>
''' Copying is disabled in the designer by ZakazKopia, not in this constructor.
''' </summary>
Public Class uPanelGridVypMzdPolozky
    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

End Class
End Namespace
