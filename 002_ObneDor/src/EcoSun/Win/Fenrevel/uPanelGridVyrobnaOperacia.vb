' Replaces the grid's bulk-change action with a modal dialog built for this panel.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVyrobnaOperacia
    Inherits uPanelGrid

    Public Overrides Sub HromadnaZmena()
        Dim formHrZmena As New HromadnaZmenaVyrobnaOperacia(Me)
        formHrZmena.ShowDialog()
    End Sub

End Class
End Namespace
