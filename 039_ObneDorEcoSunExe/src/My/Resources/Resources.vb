'' 039's own My.Resources (RootNamespace ObneDor.EcoSun.Exe): the splash screen's two images, ecosun2 (its designer's
'' BackgroundImage) and crmmsu (frmSplashScreenEcoSun.Zobrazit, when SpolocneAppData.Pecyn). No image came with the
'' first commit: each is a blank 320x160 placeholder (the splash's size), embedded beside this file as a PNG.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function Obrazok(lMeno As String) As Global.System.Drawing.Bitmap
            ' The stream stays open: a Bitmap reads its stream for as long as it lives.
            Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("ObneDor.EcoSun.Exe." & lMeno & ".png"))
        End Function

        Friend ReadOnly Property ecosun2() As Global.System.Drawing.Bitmap
            Get
                Return Obrazok("ecosun2")
            End Get
        End Property

        Friend ReadOnly Property crmmsu() As Global.System.Drawing.Bitmap
            Get
                Return Obrazok("crmmsu")
            End Get
        End Property

    End Module
End Namespace
