' Grid panel that registers the rptKnihaJazd print report under the name Kniha_jázd when it is
' constructed.
Imports ObneDor.Fw.Win

Public Class uPanelGridKnihaJazd
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        Me.InitializeComponent()

        Me.PrintReports.Add("Kniha_jázd", New ObjektTlace("rptKnihaJazd", True, False))
    End Sub

End Class
