' Panel that fills its container's full width, takes the skin font size, and publishes cpTab and
' cpNovyZaznam to client script outside design mode.
Imports System.Web.UI.WebControls
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
    Public Class bASPxPanel
        Inherits DevExpress.Web.ASPxPanel.ASPxPanel

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.JSProperties.Add("cpTab", New String() {"-1"})
                Me.JSProperties.Add("cpNovyZaznam", 0)

                Me.Width = Unit.Percentage(100)
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)

            End If
        End Sub

    End Class

End Namespace
