' On load, hides the BarSubItemTlac bar item and sets the NovyDisabled, OpravaDisabled and
' VymazDisabled flags; PredInit turns on WordWrapStlpce.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridPamOdchylky
    Private Sub uPanelGridPamOdchylky_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.NovyDisabled = True
        Me.OpravaDisabled = True
        Me.VymazDisabled = True
    End Sub

    Public Overrides Sub PredInit()
        ' Runs the base first so WordWrapStlpce is set afterwards and the base PredInit cannot
        ' overwrite it.
        MyBase.PredInit()
        Me.WordWrapStlpce = True
    End Sub

End Class
End Namespace
