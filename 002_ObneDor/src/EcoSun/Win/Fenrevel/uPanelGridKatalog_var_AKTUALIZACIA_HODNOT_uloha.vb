' Adds a progress callback type to the catalog panel: three texts, a value, two flags.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKatalog
    Inherits uPanelGrid

    Public Delegate Sub PriebehEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

End Class
End Namespace
