' Rounded panel whose only change is taking its font size from the session skin outside design
' mode.
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
    Public Class bASPxRoundPanel
        Inherits DevExpress.Web.ASPxRoundPanel.ASPxRoundPanel

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

    End Class

End Namespace
