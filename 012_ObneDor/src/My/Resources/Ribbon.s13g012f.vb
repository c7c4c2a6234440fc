' g012f: the ribbon picture EditDanovePriznanieVykaz2022's designer names as Global.ObneDor.My.Resources.Ribbon.X. It
' is read from the part's resources (EcoSun.Win.Pu.My.Resources), as Resources.M012.Designer.vb reads its pictures;
' the plain resources hold no image, so GetObject gives Nothing and the button shows its caption only.
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Ribbon

        Friend ReadOnly Property EasyToLarge_16x16() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.ResourceManager.GetObject("EasyToLarge_16x16", Global.ObneDor.EcoSun.Win.Pu.My.Resources.Resources.Culture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
