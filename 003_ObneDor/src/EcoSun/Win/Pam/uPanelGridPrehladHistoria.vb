Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pam

Namespace EcoSun.Win.Pam

    ''' <summary> 
    ''' Control pre zobrazenie histórie hodnot na Prehľad 
    ''' </summary>
    ''' <remarks>Pre Sumarizačný prehľad detail.</remarks>
    Partial Public Class uPanelGridPrehladHistoria
        Inherits uPanelGrid

        ''' <summary>
        ''' Default konštruktor
        ''' </summary>
        Public Sub New()

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
        End Sub
    End Class
End Namespace
