' Images the files read by name that the part's resources designer does not list (menu and toolbar icons, the
' window bridge's ObrazkyMDI); the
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

        Friend ReadOnly Property asset_info() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("asset_info", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property asset_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("asset_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chartselectdata_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chartselectdata_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CiselnikBase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CiselnikBase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ColnySadzobnik() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ColnySadzobnik", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cpd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cpd", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_check() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_check", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DruhyDokladov() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DruhyDokladov", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ecr() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ecr", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property employees() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("employees", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GenerovanieDavky() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GenerovanieDavky", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Inventura() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Inventura", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KurzListok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KurzListok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Mail_Template() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Mail_Template", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Navigation_Item_Dashboard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Navigation_Item_Dashboard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property objednavky() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("objednavky", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdf() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pdf", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdfd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pdfd", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdfv() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pdfv", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pedl() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pedl", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pfd() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pfd", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pfv() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pfv", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property polzoznam() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("polzoznam", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Predkontacie() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Predkontacie", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reklamacia() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reklamacia", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saldokonto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saldokonto", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property skladmenu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("skladmenu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SkladPohyb() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SkladPohyb", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zapocet1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zapocet1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zapocet2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zapocet2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
