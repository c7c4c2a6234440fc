' Builds the panel from its designed components only; it adds no behavior of its own.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class uPanelGridTechnickeParametre

    Public Sub New()
        Me.InitializeComponent()
    End Sub

End Class
End Namespace
