' Panel class whose Binduj override only runs the base class version and adds no steps.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelEditZoznamKariet

#Region "inicializacia"

#End Region

#Region "Control udalosti, buttony,..."

#End Region

#Region "Progrmove metody"

    Protected Overrides Sub Binduj()
        MyBase.Binduj()
    End Sub

#End Region

End Class
End Namespace
