''' <summary>
''' Grid panel that defers initialization to its base and, on load, calls a base routine with False.
''' </summary>
Public Class uPanelGridOrganizaciaOdbytMesiac

    Public Overrides Sub PoInit()

        MyBase.PoInit()
    End Sub

    Private Sub uPanelGridOrganizaciaOdbytMesiac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
    End Sub
End Class
