Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    ' s17g002cl: the step of the bulk "add parameters from a group" (uPanelGridKatalog.4, BarButtonItem5): the card gets a
    ' line (tKatalogParameter) for each parameter of the chosen groups it does not have yet.
    Partial Public Class uPanelGridKatalog

        Private Sub PridatParametre(kat As tKatalog, parametre As List(Of tParameterPolozka))
            For Each p In parametre
                kat.DajAleboPridajParameter(p)
            Next
        End Sub

    End Class
End Namespace
