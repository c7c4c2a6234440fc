' Image resources the part's files read (the window bridges' menu pictures: MostikWinPuDll, MostikWinJuDll, and the
' forms) that Resources.Designer.vb does not hold; same form as its entries (read through the ResourceManager; the
' plain resources hold no image, so GetObject gives Nothing, as in 014).
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Pu.My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property AnalytUcty() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalytUcty", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BanPar() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BanPar", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CiselnikBase() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CiselnikBase", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphDefKV() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphDefKV", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphDefPriznanie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphDefPriznanie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphKV() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphKV", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphMenu() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphMenu", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphPlnenie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphPlnenie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphPolozky() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphPolozky", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DphPriznanie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DphPriznanie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DruhyDokladov() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DruhyDokladov", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GenerovanieDavky() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GenerovanieDavky", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Grid_Footers() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Grid_Footers", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KurzListok() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KurzListok", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Navigation_Item_Dashboard() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigation_Item_Dashboard", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PoklPar() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PoklPar", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Predkontacie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Predkontacie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Ribbon() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ribbon", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SadzbaDPH() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SadzbaDPH", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SyntUcty() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SyntUcty", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UctZavierka() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctZavierka", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UctZavierkaDef() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctZavierkaDef", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UctovneKnihy() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("UctovneKnihy", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_edit() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset_edit", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_employee() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset_employee", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_info() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset_info", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_ok() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset_ok", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_search() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("asset_search", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property banka() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("banka", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bankaMenu() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bankaMenu", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bankaPol() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bankaPol", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bankaPredkont() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bankaPredkont", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar_selection_month() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calendar_selection_month", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dennik() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dennik", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property employees() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("employees", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pokladnaMenu() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaMenu", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pokladnaNezarad() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaNezarad", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pokladnaPol() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pokladnaPol", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prehlady() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prehlady", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saldopol() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saldopol", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property uctovnaDavka() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uctovnaDavka", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vehicle_car() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vehicle_car_coins() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car_coins", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vehicle_car_note() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vehicle_car_note", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zakazka() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zakazka", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
