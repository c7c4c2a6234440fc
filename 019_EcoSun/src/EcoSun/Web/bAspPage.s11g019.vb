Namespace EcoSun.Web
    ' The base pages of the detail pages (one ucEdit over a table) and of the grid pages (one grid user control):
    ' plain pages; each page sets up its controls in its own Init/PreInit handlers.
    Public Class bAspPageDetail
        Inherits System.Web.UI.Page
    End Class

    Public Class bAspPageGrid
        Inherits System.Web.UI.Page
    End Class
End Namespace
