' Presents a rich-text editor panel as a dialog and returns its content as RTF through Popis or as
' HTML through HTMLPopis; both buttons only close the form.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormZmenaPopisu
  Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    
  End Sub
  
  Public ReadOnly Property Popis As String
    Get
      Return UPanelRichEdit.RichEditControl.RtfText
    End Get
  End Property
  
  Public ReadOnly Property HTMLPopis As String
    Get
      With UPanelRichEdit.RichEditControl
      ' The HTML export options are set again on each read, so the HTML uses inline CSS, a body
      ' root tag, embedded images and no font substitution.
      .Options.Export.Html.CssPropertiesExportType = DevExpress.XtraRichEdit.Export.Html.CssPropertiesExportType.Inline
      .Options.Export.Html.DefaultCharacterPropertiesExportToCss = False
      .Options.Export.Html.ExportRootTag = DevExpress.XtraRichEdit.Export.Html.ExportRootTag.Body
      .Options.Export.Html.EmbedImages = True
      .Options.Export.Html.UseFontSubstitution = False
        Return .HtmlText
      End With
    End Get
  End Property

  Private Sub OnCancelClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCancel.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Closes the form the same way Cancel does.
  ''' </summary>
  Private Sub OnZmenPopisClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonZmenPopis.Click
    Me.Close()
  End Sub
    
End Class
End Namespace
