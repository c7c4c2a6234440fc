' The same resources for the files of Namespace EcoSun.Win.Melvavel: inside ObneDor.EcoSun.Win.Melvavel the name My is
' found first as ObneDor.EcoSun.Win.My (014's My), so the images these files read (My.Resources.X and
' My.Resources.Resources.X) stand in ObneDor.EcoSun.Win.Melvavel.My.Resources, read through the part's one
' ResourceManager (My/Resources/Resources.Designer.vb); GetObject gives Nothing while the images are absent.
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Melvavel.My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                Return Global.ObneDor.My.Resources.ResourceManager
            End Get
        End Property

        Private ReadOnly Property resourceCulture() As Global.System.Globalization.CultureInfo
            Get
                Return Global.ObneDor.My.Resources.Culture
            End Get
        End Property

        Friend ReadOnly Property Attachment1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attachment1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Note() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Note", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Clen() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Clen", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KalendarMELVAVEL() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KalendarMELVAVEL", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Kazualia() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Kazualia", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Konfirmacia() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Konfirmacia", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Krst() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Krst", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Members() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Neclen2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neclen2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OdhlasPrihlas() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OdhlasPrihlas", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper_Clip", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PlanKazualie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlanKazualie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PlanPlatieb() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlanPlatieb", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PlatbyZbierky() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlatbyZbierky", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pohreb() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pohreb", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sobas() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sobas", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sumar() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sumar", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VstupVystup() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VstupVystup", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
