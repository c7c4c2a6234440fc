' Image subclass that adds nothing to ASPxImage.
Namespace EcoSun.Web
  Public Class bASPxImage
        Inherits DevExpress.Web.ASPxEditors.ASPxImage
  End Class

End Namespace
