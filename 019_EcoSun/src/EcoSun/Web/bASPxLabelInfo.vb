' Label that exposes an XpoPole field name through IWebValidatorSunInfo and takes its font size
' from the session skin outside design mode; it fills no text from data itself.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Editors
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxClasses
Imports DevExpress.Web.ASPxGridView

Namespace EcoSun.Web
    Public Class bASPxLabelInfo
        Inherits DevExpress.Web.ASPxEditors.ASPxLabel
        Implements IWebValidatorSunInfo
        Public Property XpoPole As String Implements IWebValidatorSunInfo.XpoPole

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End If
        End Sub

        Private Sub bASPxTextBox_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        End Sub


    End Class

End Namespace
