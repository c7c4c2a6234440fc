' Image resources the Esw windows (027: GridMonitor, upanelgridMonitor, GridLicencieOrganizacie) read through this
' part's My.Resources that no resource designer part held; same form as the images in Resources.15.Designer.vb (read
' through the ResourceManager; the image entry comes with the plain resources).
Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property aktualizacia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aktualizacia", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property chyba() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("chyba", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Public ReadOnly Property certificate_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("certificate_ok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
