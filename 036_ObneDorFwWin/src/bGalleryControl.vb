' Empty subclass of the DevExpress ribbon GalleryControl that adds no members.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Skins

Public Class bGalleryControl
    Inherits DevExpress.XtraBars.Ribbon.GalleryControl


End Class
