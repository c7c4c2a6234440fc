'' 035's own My.Resources (RootNamespace ObneDor): the images the part's files read (tab pages, bar items, menu entries;
'' the files of Namespace SelneRix.Win.Vtz and the designers' Global.ObneDor.My.Resources find them here).
'' No image came with the first commit: Resources.resx holds no entries, so each property gives Nothing, as 014's image resources do (read through the ResourceManager, so images put into Resources.resx are found).
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Attachment() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Attachment", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Address() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Address", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Contact() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Contact", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Contract() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Contract", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Note() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Note", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Product() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Product", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Product_Group() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Product_Group", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BezpecPrislus() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BezpecPrislus", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Dalveria() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dalveria", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Execute() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Execute", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Meeting() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meeting", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Members() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Members", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Meranie() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Meranie", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property None_clip() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("None_clip", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Paper_Clip() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paper_Clip", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PolozkyRozvadzaca() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PolozkyRozvadzaca", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Poruchy() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Poruchy", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Schedule() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schedule", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Task_Mark_Completed() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Task_Mark_Completed", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TechnickeParametre() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TechnickeParametre", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Telephone() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Telephone", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Draha1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Draha1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Elektricke1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Elektricke1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Hydranty1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Hydranty1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Nezaradene1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Nezaradene1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_PHP1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_PHP1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Plynove1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Plynove1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_PolozkyZariadenia() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_PolozkyZariadenia", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Tlakove1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Tlakove1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Uzavery1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Uzavery1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Zdvihacie1() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Zdvihacie1", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VykazPrace() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VykazPrace", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_execute() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book_execute", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar_execute() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calendar_execute", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contract() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("contract", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contract_unlock() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("contract_unlock", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property options() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("options", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property picture() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picture", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tool_ruler2() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tool_ruler2", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property warning() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zmeskane() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zmeskane", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Action_Close() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Action_Close", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_MoveTo_Product() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_MoveTo_Product", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Organization() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_Organization", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_servis() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BO_servis", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HromadneRS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HromadneRS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MenuBar_Refresh() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MenuBar_Refresh", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Query() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Query", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Hydranty_Cervene() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Hydranty_Cervene", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_PHP_Cervene() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_PHP_Cervene", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VTZ_Uzavery_Cervene() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VTZ_Uzavery_Cervene", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VzoroveTextyRS() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VzoroveTextyRS", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_gear() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book_gear", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_info() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book_info", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_update() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book_update", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_user() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("book_user", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dbTableImport() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dbTableImport", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graph_sales_employee() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graph_sales_employee", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property list() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("list", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property money() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("money", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property snap() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("snap", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temperatureSmall() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("temperatureSmall", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
