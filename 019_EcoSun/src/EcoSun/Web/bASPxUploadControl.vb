' Upload control whose constructor, outside design mode, sets Slovak button captions, a left
' cancel button, a progress panel, an upload button, advanced upload mode, a 360 width and a skin
' font size.
Imports DevExpress.Web
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxUploadControl
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
''' <summary>
''' Predefinovay upload ovladac povolujuci upoad iba jedneho suboru
''' </summary>
''' <remarks></remarks>
Public Class bASPxUploadControl
    Inherits ASPxUploadControl
    Public Sub New()
        ' Attributes set in markup are applied after construction, so they still override these
        ' defaults.
        If Not Systemove.IsDesignMode Then
            Me.BrowseButton.Text = "Vybrať súbor"
            Me.CancelButton.Text = "Zrušiť"
            Me.CancelButtonHorizontalPosition = CancelButtonHorizontalPosition.Left
            Me.ShowProgressPanel = True
            Me.ShowUploadButton = True
            Me.UploadButton.Text = "Uložiť"
            Me.UploadMode = UploadControlUploadMode.Advanced
            Me.Width = 360
            Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
        End If
    End Sub


End Class
End Namespace
