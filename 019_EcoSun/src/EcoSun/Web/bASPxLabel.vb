' Label whose only change is taking its font size from the session skin outside design mode.
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
    Public Class bASPxLabel
        Inherits DevExpress.Web.ASPxEditors.ASPxLabel

        Public Sub New()

            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

    End Class

End Namespace
