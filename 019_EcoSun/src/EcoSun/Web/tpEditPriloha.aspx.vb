' On each load shows read-only details of the attachment being edited (original path, size and
' extension), and sets the item menu to an attachments menu.
#Region " Imports "
Imports ObneDor.EcoSun.Data
#End Region

Namespace EcoSun.Web
Public Class tpEditPriloha
    Inherits tpEdit

#Region " Page "


    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Init

    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim b As tPriloha = DirectCast(EditControl.EditObject, tPriloha)
        bASPxLabelPovodnaCesta.Text = b.PovodnaCesta
        ' Shows the formatted size followed by the exact byte count, e.g. "VelkostFormat (2048
        ' B)".
        bASPxLabelVelkost.Text = String.Format("{0} ({1} B)", b.VelkostFormat, b.Velkost)
        bASPxLabelTyp.Text = b.Pripona
    End Sub

    Public Overrides Sub InitData()
        menuPoloziek = New menuPrilohy(True)
    End Sub
#End Region

End Class
End Namespace
