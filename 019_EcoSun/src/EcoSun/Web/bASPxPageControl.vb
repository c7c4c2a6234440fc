' Tab page controls that take their font size from the session skin outside design mode; the grid
' variant also sends a cpEditTab value to client script.
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
    Public Class bASPxPageControl
        Inherits DevExpress.Web.ASPxTabControl.ASPxPageControl

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

    End Class

    Public Class bASPxPageControlEdit
        Inherits bASPxPageControl

        Public Sub New()
            ' The base constructor has already set the font size with the same call, so this sets
            ' it again to the same value.
            MyBase.New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

    End Class
    Public Class bASPxPageControlGrid
        Inherits bASPxPageControl

        Public Sub New()
            MyBase.New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                ' cpEditTab starts as a one-element string array holding "-1"; DevExpress exposes
                ' cp-prefixed JSProperties on the client-side control object.
                Me.JSProperties.Add("cpEditTab", New String() {"-1"})
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub
    End Class
End Namespace
