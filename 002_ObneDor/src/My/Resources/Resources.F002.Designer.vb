' Images the files read by name that the part's resources designer does not list (menu and toolbar icons); the
' plain Resources.resx holds no images, so each reads Nothing, as every other image of the designer does here.
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Fenrevel.My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property backward_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("backward_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property groupfieldscollection_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("groupfieldscollection_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Lock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Lock", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property namemanager_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("namemanager_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh2_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh2_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sklad() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sklad", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TreeView() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TreeView", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VykazPrace() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VykazPrace", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
