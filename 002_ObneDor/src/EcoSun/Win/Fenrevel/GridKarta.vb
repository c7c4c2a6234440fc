' Shows stock cards (tKarta) through a server-mode collection on one embedded grid panel,
' UPanelGridKarta, so the user can pick items for a document, a shop receipt or a price list. Each
' constructor stores its context through one of the SetNew* methods: warehouse, search text, the
' five search enums with a key modifier, card prices, already used items and the parent object.
' The Load handler runs Inicializuj. BoloPrvyKrat tells Inicializuj whether to build the unit of
' work, data source and panel, or to reuse and refresh them. Shown then positions the grid and
' adjusts its criteria, and Closing can hide the form instead of releasing it. Option Compare Text
' makes every string comparison with = or <> in this file case-insensitive, for example "pouzite"
' and "253-00".
Option Compare Text
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Fenrevel
Public Class GridKarta
    Inherits bXtraFormEcoSun


    ''' <summary>
    ''' Sets no context, so the warehouse, search settings and parent fields keep their default
    ''' Nothing values until a SetNew* method is called.
    ''' </summary>
    Sub New(pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' SetNewShop leaves NemenitSelection False, and the constructor then sets it True. A later
    ''' SetNewShop call on the same instance sets it back to False.
    ''' </summary>
    Sub New(pAplikaciaWin As AplikaciaWin, pSklad As tSklad, pVyhladat As String, pDoklad As tParagon, pPolozky As XPCollectionSun, pRezimRucneZadaneMnozstvo As Boolean,
            pHladanie1 As System.Enum, pHladanie2 As System.Enum, pHladanie3 As System.Enum, pHladanie4 As System.Enum, pHladanie5 As System.Enum, pModifikator As eKlavesModifikator,
            pCenyNaKarte As Data.CenyNaKarte)

        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        SetNewShop(pSklad, pVyhladat, pDoklad, pPolozky, pRezimRucneZadaneMnozstvo, pHladanie1, pHladanie2, pHladanie3, pHladanie4, pHladanie5, pModifikator, pCenyNaKarte)

        UPanelGridKarta.NemenitSelection = True

    End Sub

    ''' <summary>
    ''' Shop mode takes the used-items collection straight from the caller and keeps the receipt in
    ''' ParentDokladShop. Shown reads that field to decide where the grid jumps.
    ''' </summary>
    Public Sub SetNewShop(pSklad As tSklad, pVyhladat As String, pDoklad As tParagon, pPolozky As XPCollectionSun, pRezimRucneZadaneMnozstvo As Boolean, pHladanie1 As System.Enum, pHladanie2 As System.Enum, pHladanie3 As System.Enum, pHladanie4 As System.Enum, pHladanie5 As System.Enum, pModifikator As eKlavesModifikator, pCenyNaKarte As CenyNaKarte)
        SkladGetCmat = pSklad
        Polozky = pPolozky
        Vyhladat = pVyhladat
        Hladanie1 = pHladanie1
        Hladanie2 = pHladanie2
        Hladanie3 = pHladanie3
        Hladanie4 = pHladanie4
        Hladanie5 = pHladanie5
        Modifikator = pModifikator
        oCenyNaKarte = pCenyNaKarte

        ParentDokladShop = pDoklad

        UPanelGridKarta.RezimUtraModerne = True
        UPanelGridKarta.RezimRucneZadaneMnozstvo = pRezimRucneZadaneMnozstvo
        UPanelGridKarta.RezimAplikacia = eAplikaciaTyp.FWShop
        UPanelGridKarta.NemenitSelection = False
    End Sub

    ''' <summary>
    ''' Document mode also starts the category tree, which the shop and price-list constructors do
    ''' not.
    ''' </summary>
    Sub New(pAplikaciaWin As AplikaciaWin, pSklad As tSklad, pVyhladat As String, pDoklad As tDoklad, pRezimRucneZadaneMnozstvo As Boolean,
        pHladanie1 As System.Enum, pHladanie2 As System.Enum, pHladanie3 As System.Enum, pHladanie4 As System.Enum, pHladanie5 As System.Enum, pModifikator As eKlavesModifikator)

        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        SetNewFenrevel(pSklad, pVyhladat, pDoklad, pRezimRucneZadaneMnozstvo, pHladanie1, pHladanie2, pHladanie3, pHladanie4, pHladanie5, pModifikator)

        UPanelGridKarta.NemenitSelection = True
        NastartujKategorie()

    End Sub

    ''' <summary>
    ''' Returns without doing anything when the global category-tree setting is off. Otherwise it
    ''' allows drag and drop on the panel, attaches an ObjektKategorie helper to the layout and
    ''' searches for the tree. The Load handler later calls PoLoade on that helper.
    ''' </summary>
    Private Sub NastartujKategorie()
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PouzivatKategorieStromKatalog = False Then Exit Sub

        UPanelGridKarta.PovolDragDropNaPaneli = True
        UPanelGridKarta.ObjektKategorieHelper = New ObjektKategorie(UPanelGridKarta, Me, LayoutControlItem1, Me.BLayoutControl1, "")
        DirectCast(UPanelGridKarta.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
    End Sub

    ''' <summary>
    ''' Unlike SetNewShop, the used items come from the document's PolozkyBase and the card prices
    ''' come from the document itself.
    ''' </summary>
    Public Sub SetNewFenrevel(pSklad As tSklad, pVyhladat As String, pDoklad As tDoklad, pRezimRucneZadaneMnozstvo As Boolean,
                         pHladanie1 As System.Enum, pHladanie2 As System.Enum, pHladanie3 As System.Enum, pHladanie4 As System.Enum, pHladanie5 As System.Enum, pModifikator As eKlavesModifikator)
        SkladGetCmat = pSklad
        Polozky = pDoklad.PolozkyBase
        Vyhladat = pVyhladat
        Hladanie1 = pHladanie1
        Hladanie2 = pHladanie2
        Hladanie3 = pHladanie3
        Hladanie4 = pHladanie4
        Hladanie5 = pHladanie5
        Modifikator = pModifikator
        ' pDoklad must be a tDokladFenrevelShop, or DirectCast throws InvalidCastException. It must not
        ' be Nothing, because PolozkyBase is read first.
        oCenyNaKarte = DirectCast(pDoklad, tDokladFenrevelShop).CenyNaKarte

        ParentDoklad = pDoklad

        UPanelGridKarta.RezimUtraModerne = True
        UPanelGridKarta.RezimRucneZadaneMnozstvo = pRezimRucneZadaneMnozstvo
        UPanelGridKarta.RezimAplikacia = eAplikaciaTyp.FENREVEL
        UPanelGridKarta.NemenitSelection = False
    End Sub

    ''' <summary>
    ''' Replaces only the form parameters and the parent document. DirectCast throws when
    ''' ParentObject is not a tDoklad, and passes Nothing through unchanged.
    ''' </summary>
    Public Sub SetNewFenrevel(lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)

        GridFormParam = lGridFormParametre
        ParentDoklad = DirectCast(lGridFormParametre.ParentObject, tDoklad)

    End Sub

    ''' <summary>
    ''' Inicializuj and Shown read this field to choose warehouse-picker states, criteria and the
    ''' initial row.
    ''' </summary>
    Public ParentDoklad As Data.tDoklad
    Private ParentDokladShop As tParagon
    Private ParentCennik As tCennik
    ''' <summary>
    ''' Inicializuj places this on Uow.PomocnyObjekt when GridFormParam.ParametrePreVyber does not
    ''' supply a CenyNaKarte of its own.
    ''' </summary>
    Private oCenyNaKarte As Data.CenyNaKarte

    Sub New(pAplikaciaWin As AplikaciaWin, pCennik As tCennik, pSklad As tSklad)

        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        SetNewFenrevel(pCennik, pSklad)

        UPanelGridKarta.NemenitSelection = True

    End Sub

    ''' <summary>
    ''' Price-list mode switches the panel to selection with checkbox rows and sets no search text
    ''' or search order.
    ''' </summary>
    Public Sub SetNewFenrevel(pCennik As tCennik, pSklad As tSklad)

        SkladGetCmat = pSklad
        Polozky = pCennik.CennikPolozky
        ParentCennik = pCennik

        UPanelGridKarta.RezimUtraModerne = True
        UPanelGridKarta.RezimAplikacia = eAplikaciaTyp.FENREVEL
        UPanelGridKarta.NemenitSelection = False

        UPanelGridKarta.Rezim = Fw.Win.ePanelRezim.Vyber
        UPanelGridKarta.CheckBoxRowSelect = True
        UPanelGridKarta.NerobSelectedRow = True
        UPanelGridKarta.NeriesRezimRucneZadaneMnozstvo = True

    End Sub


    ''' <summary>
    ''' Passed to the panel in InitAsParent on the first initialization.
    ''' </summary>
    Dim PomocnyObjekt As New PomocnyObjektKarty
    ''' <summary>
    ''' Created once, on the first Inicializuj, and reused on every later display of the same form
    ''' instance.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun
    Private SkladGetCmat As tSklad
    Dim Vyhladat As String

    Dim Polozky As XPCollectionSun
    Private Hladanie1 As System.Enum
    Private Hladanie2 As System.Enum
    Private Hladanie3 As System.Enum
    Private Hladanie4 As System.Enum
    Private Hladanie5 As System.Enum

    Private Modifikator As eKlavesModifikator


    ''' <summary>
    ''' False until the first Load has finished. Inicializuj reads it to choose between building
    ''' everything and only refreshing.
    ''' </summary>
    Private BoloPrvyKrat As Boolean = False

    ''' <summary>
    ''' Server-mode source over tKarta, created in Uow on the first Inicializuj only.
    ''' </summary>
    Private xpcKartyServer As XPServerCollectionSourceSun

    ''' <summary>
    ''' Handed to the panel as SkladGetCmatOid. Guid.Empty is used when no single warehouse applies.
    ''' </summary>
    Public SkladGuid As Guid

    ''' <summary>
    ''' Combined with the five search enums to set the order of the search columns.
    ''' </summary>
    Public Enum eKlavesModifikator
        Ziadny
        Ctrl
        Alt
        Shift

    End Enum

    ''' <summary>
    ''' Activated and then cleared when the form hides itself in Closing.
    ''' </summary>
    Public VolacieOkno As bXtraForm

#Region "Grid Obrazkove okno"

    Private PanelPreObrazkyKariet As PanelPreObrazky
    Private ObrazkyInicializovane As Boolean
    ''' <summary>
    ''' Builds the card image panel below the grid. It reuses a splitter whose name matches
    ''' "oddelovac" in any letter case, or creates a new one. It then inserts a layout item under
    ''' the splitter to host the panel.
    ''' </summary>
    Private Sub ObrazkyInicializacia()
        PanelPreObrazkyKariet = New PanelPreObrazky

        UPanelGridKarta.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridKarta, Nothing, False, GetType(Data.tKarta))
        UPanelGridKarta.oFwObrazkovyHelper.InitAsPanelObrazkov(PanelPreObrazkyKariet, "Karty", "Skladová karta", True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky,
                                                              DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, -1)

        Dim lOddelovac = LayoutControlGroup1.Items.OfType(Of SplitterItem).FirstOrDefault(Function(x As BaseLayoutItem) x.Name.ToLower().Equals("oddelovac"))
        If lOddelovac Is Nothing Then lOddelovac = New SplitterItem(LayoutControlGroup1)
        lOddelovac.AllowHotTrack = True
        lOddelovac.Inverted = True
        lOddelovac.IsCollapsible = DefaultBoolean.True
        lOddelovac.Location = New Point(0, 330)
        lOddelovac.Name = "Oddelovac"
        lOddelovac.Size = New Size(650, 5)

        LayoutControlGroup1.Add(lOddelovac)

        Dim litem As LayoutControlItem

        ' InsertType.Bottom places the image item below the splitter, so the splitter sits between
        ' the grid and the images.
        litem = LayoutControlGroup1.AddItem(lOddelovac, InsertType.Bottom)
        litem.Name = "LayoutItemObrazky"
        litem.Control = PanelPreObrazkyKariet
        litem.Text = "Obrázky ku kartám"
        litem.TextVisible = False
        litem.SizeConstraintsType = SizeConstraintsType.Custom
        ' A zero in a MaxSize dimension leaves that dimension unconstrained, so only MinSize
        ' limits how far the panel can shrink.
        litem.MaxSize = New Size(0, 0)
        litem.MinSize = New Size(11, 11)
        litem.Size = New Size(650, 350)


        PanelPreObrazkyKariet.ZapniObrazkoveOkno(True)
        PanelPreObrazkyKariet.ZobrazObrazkyVOkne()
        PanelPreObrazkyKariet.ZapniVypniPanel(True)

    End Sub

    ''' <summary>
    ''' Settings object that persists the image panel height, which defaults to 300. Its Subor and
    ''' Uloz members come from the Fw.Base.Nastavenia base.
    ''' </summary>
    Private Class clsZapametanieObrazky
        Inherits Fw.Base.Nastavenia

        Private _panelVyska As Integer = 300

        Public Property PanelVyska() As Integer
            Get
                Return _panelVyska
            End Get
            Set(ByVal Value As Integer)
                _panelVyska = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Builds a per-user file path. Index {1} is the current user ID and {0} is the item name. For
    ''' user ID 7 the path is LayNew.Cesta combined with hodnoty_7\LayoutItemObrazky.xml.
    ''' </summary>
    Private Function VratObrazkyUkladac() As clsZapametanieObrazky
        Dim lobjekt As New clsZapametanieObrazky
        lobjekt.Subor = IO.Path.Combine(LayNew.Cesta, String.Format("hodnoty_{1}\{0}.xml", "LayoutItemObrazky", Fw.Data.AplikaciaData.IDAktUzivatel))
        Return lobjekt
    End Function

    Private Sub ObrazkyUlozitHodnoty()

        Dim lOddelovac = LayoutControlGroup1.Items.OfType(Of SplitterItem).FirstOrDefault(Function(x As BaseLayoutItem) x.Name.ToLower().Equals("oddelovac"))
        Dim lobrazok = LayoutControlGroup1.Items.OfType(Of LayoutControlItem).FirstOrDefault(Function(x As BaseLayoutItem) x.Name.ToLower().Equals("layoutitemobrazky"))
        ' Nothing is saved until ObrazkyInicializacia has created both the splitter and the image
        ' item.
        If lOddelovac Is Nothing Or lobrazok Is Nothing Then Exit Sub

        Dim lUklad = VratObrazkyUkladac()

        lUklad.PanelVyska = lobrazok.Size.Height

        lUklad.Uloz()
    End Sub

    ''' <summary>
    ''' The first call builds the image panel. Each later call collapses or expands it by flipping
    ''' the splitter. BeginUpdate and EndUpdate enclose both branches, so the layout is recalculated
    ''' once.
    ''' </summary>
    Public Sub ObrazkyZobrazit()
        BLayoutControl1.BeginUpdate()
        If ObrazkyInicializovane = False Then
            ObrazkyInicializacia()
            ObrazkyInicializovane = True
            BLayoutControl1.EndUpdate()
        Else
            Dim lOddelovac = LayoutControlGroup1.Items.OfType(Of SplitterItem).FirstOrDefault(Function(x As BaseLayoutItem) x.Name.ToLower().Equals("oddelovac"))
            If Not lOddelovac Is Nothing Then
                lOddelovac.IsCollapsed = Not lOddelovac.IsCollapsed
            End If
            BLayoutControl1.EndUpdate()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Only Ctrl+W is handled here. When it is handled, the base class receives an empty Message in
    ''' place of the original, while keyData is passed unchanged.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Control Or Keys.W
                BoloStlaceneCtrl_W(VyprazdnitBuffer)
                Exit Select
        End Select

        If VyprazdnitBuffer Then
            msg = New Message
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Sets the flag that makes ProcessCmdKey blank the message after the image panel has been
    ''' toggled.
    ''' </summary>
    Private Sub BoloStlaceneCtrl_W(ByRef VyprazdnitBuffer As Boolean)

        VyprazdnitBuffer = True
        ObrazkyZobrazit()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The parameters go to the base constructor. No SetNew* method runs, so the warehouse, search
    ''' settings and prices stay Nothing, and the warehouse can come only from ParametrePreVyber in
    ''' Inicializuj.
    ''' </summary>
    Sub New(pAplikaciaWin As AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(pAplikaciaWin, lGridFormParametre)

        InitializeComponent()
        ParentDoklad = DirectCast(lGridFormParametre.ParentObject, tDoklad)
    End Sub

    ''' <summary>
    ''' Runs on every Load. The first run creates the unit of work, the data source and the panel
    ''' binding. Later runs clear the selection, refresh the grid and rebuild price columns only
    ''' when the price context has changed.
    ''' </summary>
    Private Sub Inicializuj()

        ' Becomes True when the price object placed on the unit of work differs from the previous
        ' one. It is acted on only after the first load.
        Dim lResetPickovacieOkno As Boolean = False

        If BoloPrvyKrat = False Then
            Uow = New UnitOfWorkEcoSun(AplikaciaData)
            Uow.ParamObjekt = New ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
        End If


        ' Prices supplied through GridFormParam take precedence over oCenyNaKarte. A reset is
        ' flagged when the previous prices carry a different Oidobjektu.
        If TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
            If Uow.PomocnyObjekt IsNot Nothing AndAlso TypeOf Uow.PomocnyObjekt Is CenyNaKarte AndAlso
               DirectCast(Uow.PomocnyObjekt, Data.CenyNaKarte).Oidobjektu.Equals(DirectCast(GridFormParam.ParametrePreVyber, Data.CenyNaKarte).Oidobjektu) = False Then

                lResetPickovacieOkno = True
            End If

            Uow.PomocnyObjekt = GridFormParam.ParametrePreVyber
        Else


            ' When there were no earlier prices, nothing is compared. When oCenyNaKarte is also
            ' Nothing, an empty CenyNaKarte(False) is placed instead, and a reset is forced.
            If Uow.PomocnyObjekt IsNot Nothing AndAlso TypeOf Uow.PomocnyObjekt Is CenyNaKarte AndAlso Not oCenyNaKarte Is Nothing AndAlso
                DirectCast(Uow.PomocnyObjekt, Data.CenyNaKarte).Oidobjektu.Equals(oCenyNaKarte.Oidobjektu) = False Then

                lResetPickovacieOkno = True
            End If

            Uow.PomocnyObjekt = oCenyNaKarte

            If Uow.PomocnyObjekt Is Nothing Then
                Uow.PomocnyObjekt = New Data.CenyNaKarte(False)
                lResetPickovacieOkno = True
            End If
        End If


        ' Gives the warehouse ID in priority order. First comes the stored warehouse, but only
        ' when the all-warehouses setting is off. Next comes OidSkladu from price parameters. Last
        ' comes Guid.Empty. For example, with a stored warehouse and the setting on, the ID comes
        ' from ParametrePreVyber, or is empty.
        If Not SkladGetCmat Is Nothing And Not DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GridKarietVsetkySklady Then
            SkladGuid = SkladGetCmat.Oid
        Else
            If TypeOf GridFormParam.ParametrePreVyber Is Data.CenyNaKarte Then
                SkladGuid = DirectCast(GridFormParam.ParametrePreVyber, Data.CenyNaKarte).OidSkladu
            Else
                SkladGuid = Guid.Empty
            End If
        End If

        If BoloPrvyKrat = False Then xpcKartyServer = New XPServerCollectionSourceSun(Uow, GetType(Data.tKarta))


        Me.Text = "Zoznam kariet"
        ' Display type 10 with a tKatalog helper object renames the window to name that catalog
        ' card and hides the second warehouse picker.
        If Not GridFormParam Is Nothing AndAlso GridFormParam.TypZobrazenia = 10 Then
            If GridFormParam.PomocnyObjekt IsNot Nothing AndAlso TypeOf GridFormParam.PomocnyObjekt Is tKatalog Then
                Dim lKatalog As tKatalog = DirectCast(GridFormParam.PomocnyObjekt, tKatalog)
                Me.Text = $"Výskyt katalógovej karty: {lKatalog.Cislo} - {lKatalog.Nazov} v skladových kartách."
                UPanelGridKarta.BarEditItemSklad2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End If


        ' Manual quantity entry needs an editable source, but AllowEdit is set only when the
        ' source is created. Adding, deleting and the X marker are turned off.
        If UPanelGridKarta.RezimRucneZadaneMnozstvo Then
            If BoloPrvyKrat = False Then xpcKartyServer.AllowEdit = True
            UPanelGridKarta.NechcemOznacX = True
            UPanelGridKarta.VymazDisabled = True
            UPanelGridKarta.NechcemNovyDvojklik = True
            UPanelGridKarta.BarButtonItemVyber1.Caption = "Výber"
        End If

        ' InitAsParent binds the panel to the server source with EditKatalogKarta as its edit
        ' form. Later loads keep that binding and only clear and refresh.
        If BoloPrvyKrat = False Then
            UPanelGridKarta.InitAsParent(xpcKartyServer, GetType(EditKatalogKarta), AplikaciaWin, PomocnyObjekt)
        Else
            UPanelGridKarta.VynulujSelection()
            UPanelGridKarta.RefreshGrid()
        End If

        If UPanelGridKarta.ObdobiePreROT > 0 Then
            UPanelGridKarta.ZmenObdobieKariet(UPanelGridKarta.ObdobiePreROT)
        End If

        If lResetPickovacieOkno And BoloPrvyKrat = True Then
            UPanelGridKarta.ObnovStlpceCeny()
        End If

        ' Search text, column order and manual quantity are applied on every load, because a
        ' SetNew* call may have changed them between displays.
        UPanelGridKarta.Hladanie = Vyhladat
        UPanelGridKarta.InitPoradieStlpcovPodlaNastaveniaVyhladavania(Hladanie1, Hladanie2, Hladanie3, Hladanie4, Hladanie5, Modifikator)

        UPanelGridKarta.InitRucneZadaneMnozstvo()

        ' Marks the cards already present in Polozky, using the current search text.
        UPanelGridKarta.ZvyraznitPouzitePolozky(Vyhladat, Polozky)
        UPanelGridKarta.SkladGetCmatOid = SkladGuid

        ' A user without full access to SHOP_KARTYEDITFNC gets the panel in sale-only mode. This
        ' check and the highlighting of invalid cards run on the first load only.
        If BoloPrvyKrat = False Then
            If DirectCast(AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.Pristup("SHOP_KARTYEDITFNC") <> ePristup.Plny Then
                UPanelGridKarta.ZapniLenRezimPredaja()
            End If
            UPanelGridKarta.ZvyraznitNeplatneKarty()
        End If

        If Not ParentDoklad Is Nothing Then
            If BoloPrvyKrat = False Then
                ' GetType IsNot compares exact types, so subclasses of tDokladInventura or
                ' tDokladVI still enable the picker. The TypeOf test below also matches
                ' subclasses.
                UPanelGridKarta.BarEditItemSklad2.Enabled = ParentDoklad.GetType IsNot GetType(tDokladInventura) AndAlso
                (ParentDoklad.GetType IsNot GetType(tDokladVI) OrElse DirectCast(DirectCast(ParentDoklad, tDokladVI), tDokladVI).Typ.Kod <> "253-00")
            End If
        End If


        If TypeOf ParentDoklad Is tDokladInventura Then
            UPanelGridKarta.BarEditItemSklad.Enabled = False
        End If


        ' On a reused form, the single and multiple selection left from the previous display is
        ' discarded.
        If BoloPrvyKrat Then UpracVybraneObjekty()

        UPanelGridKarta.GridControl.Select()
    End Sub

    ''' <summary>
    ''' Inicializuj must run before the flag is set, because it reads False to mean the first load.
    ''' </summary>
    Private Sub GridKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        Inicializuj()
        BoloPrvyKrat = True

        If Me.Loaded = False Then

            ' The ?. skips this step when NastartujKategorie returned early and created no
            ' category helper.
            UPanelGridKarta.ObjektKategorieHelper?.PoLoade()
        End If
    End Sub


    ''' <summary>
    ''' Removes the grid format conditions named "pouzite". They are first gathered into a list,
    ''' because removing them while looping over FormatConditions would change the collection being
    ''' enumerated.
    ''' </summary>
    Private Sub GridKarta_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If UPanelGridKarta.RezimUtraModerne Then
            Dim styles = New List(Of StyleFormatCondition)
            For Each item As StyleFormatCondition In GridPanel.GridView.FormatConditions
                If item.Name = "pouzite" Then
                    styles.Add(item)
                End If
            Next

            For Each item In styles
                GridPanel.GridView.FormatConditions.Remove(item)
            Next

        End If

    End Sub

    Private Sub GridKarta_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


        ' Commits any value still in an open cell editor before the form closes or hides.
        UPanelGridKarta.GridControl.FocusedView.PostEditor()


        ' When NezatvaratOkno is False, only the calling window reference is cleared and the close
        ' goes ahead.
        If NezatvaratOkno = False Then
            If VolacieOkno IsNot Nothing Then
                VolacieOkno = Nothing
            End If
            Exit Sub

        End If

        ' Stores the focused row and the top visible row on the panel before the form is hidden.
        UPanelGridKarta.NacitaneFocusedRowGuid = UPanelGridKarta.AktivnyRowGriduOID

        UPanelGridKarta.NacitanyPrvyRiadokIndex = UPanelGridKarta.GridView.TopRowIndex
        UPanelGridKarta.oStlpceHelper?.ZamenaStlpcov(True)

        If VolacieOkno IsNot Nothing Then
            VolacieOkno.Activate()
            VolacieOkno = Nothing
        End If

        ' Manual start position keeps the form where it was when it is shown again.
        StartPosition = FormStartPosition.Manual

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears the single selected object and disposes the multiple selection.
    ''' </summary>
    Private Sub UpracVybraneObjekty()
        GridPanel.VybranyObject = Nothing
        If Not GridPanel.VybranyObjectMulti Is Nothing Then
            GridPanel.VybranyObjectMulti.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Prepares the grid each time the form appears. It clears filters according to user settings,
    ''' then jumps or highlights the search for whichever parent is set, then adjusts criteria for
    ''' certain document types.
    ''' </summary>
    Private Sub GridKarta_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If DirectCast(AplikaciaDataEcoSun, AplikaciaData).NastaveniaFw.Uzivatel.NepamatatFilter Then
            UPanelGridKarta.GridView.ClearColumnsFilter()
        End If

        ' The second filter setting applies only when the form is in item-selection mode.
        If RezimFormu = eFormRezim.VyberPolozky AndAlso DirectCast(AplikaciaDataEcoSun, AplikaciaData).NastaveniaFw.Uzivatel.NepamatatFilterVyber Then
            UPanelGridKarta.GridView.ClearColumnsFilter()
        End If

        If Not ParentDoklad Is Nothing Then

            ' With no search text, the jump argument tells the panel whether the parent document
            ' has no items. With search text, the jump happens only when the grid holds no
            ' incremental search text after highlighting.
            If Vyhladat.IsEmpty Then
                UPanelGridKarta.SkokNaRiadok(ParentDoklad.PolozkyBase.Count = 0)
            Else
                UPanelGridKarta.ZvyraznitHladanie(Vyhladat)
                If UPanelGridKarta.GridView.GetIncrementalText.IsEmpty Then UPanelGridKarta.SkokNaRiadok(ParentDoklad.PolozkyBase.Count = 0)
            End If

            ' When every warehouse may be shown in selection mode, the picker is reset to
            ' Guid.Empty, which means no single warehouse.
            If Me.RezimFormu = eFormRezim.VyberPolozky And (DirectCast(AplikaciaData, AplikaciaDataEcosun)).Nastavenia.GlobalOasis.GridKarietVsetkySklady Then
                UPanelGridKarta.VyberSkladuHelper.NastavVybranySklad(Guid.Empty)
            End If

        End If

        If Not ParentCennik Is Nothing Then

            If Vyhladat.IsEmpty Then
                UPanelGridKarta.SkokNaRiadok(ParentCennik.CennikPolozky.Count = 0)
            Else
                UPanelGridKarta.ZvyraznitHladanie(Vyhladat)
                If UPanelGridKarta.GridView.GetIncrementalText.IsEmpty Then UPanelGridKarta.SkokNaRiadok(ParentCennik.CennikPolozky.Count = 0)
            End If

            If Me.RezimFormu = eFormRezim.VyberPolozky And (DirectCast(AplikaciaData, AplikaciaDataEcosun)).Nastavenia.GlobalOasis.GridKarietVsetkySklady Then
                UPanelGridKarta.VyberSkladuHelper.NastavVybranySklad(Guid.Empty)
            End If
        End If

        If Not ParentDokladShop Is Nothing Then

            If Vyhladat.IsEmpty Then
                UPanelGridKarta.SkokNaRiadok(ParentDokladShop.Polozky.Count = 0)
            Else
                UPanelGridKarta.ZvyraznitHladanie(Vyhladat)
                If UPanelGridKarta.GridView.GetIncrementalText.IsEmpty Then UPanelGridKarta.SkokNaRiadok(ParentDokladShop.Polozky.Count = 0)
            End If

        End If


        ' OVPFD and PE documents get fixed criteria built from the parameters. Inventory documents
        ' get panel criteria followed by removal of duplicate warehouse conditions.
        If TypeOf ParentDoklad Is tDokladOVPFD OrElse TypeOf ParentDoklad Is tDokladPE Then
            NastavCriteriaPodlaGridFormParam()

        ElseIf TypeOf ParentDoklad Is tDokladInventura Then

            UPanelGridKarta.NastavCriteriaPanelu()

            NapravCriteria()
        End If

        ' The string marker "KartyPodLimitomPulz" on the form parameters applies the same criteria
        ' rebuild as OVPFD and PE documents.
        If TypeOf GridFormParam.PomocnyObjekt Is String Then
            If GridFormParam.PomocnyObjekt.ToString = "KartyPodLimitomPulz" Then
                NastavCriteriaPodlaGridFormParam()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Combines the panel's fixed criteria, the warehouse-picker criteria and the form-parameter
    ''' criteria with AND, and CriteriaOperator.And drops operands that are null. The result becomes
    ''' FixedFilterCriteria only when the data source is the server collection; otherwise nothing
    ''' changes.
    ''' </summary>
    Private Sub NastavCriteriaPodlaGridFormParam()
        Dim lCriteria As CriteriaOperator = UPanelGridKarta.FixCriteria

        lCriteria = CriteriaOperator.And(lCriteria, UPanelGridKarta.CriteriaVyberSkladu)
        If Not GridFormParam Is Nothing Then
            lCriteria = CriteriaOperator.And(lCriteria, GridFormParam.Criteria)
        End If

        If TypeOf UPanelGridKarta.DataSource Is XPServerCollectionSourceSun Then

            Dim xpServer As XPServerCollectionSourceSun = DirectCast(UPanelGridKarta.DataSource, XPServerCollectionSourceSun)
            xpServer.FixedFilterCriteria = lCriteria

        End If

    End Sub
    ''' <summary>
    ''' When the panel criteria group holds more than one binary condition on [Sklad.Oid], every
    ''' such condition except the current picker's is removed from the criteria text. For example,
    ''' with S2 as the current condition, "S1 And S2 And X" loses "S1 And " and becomes "S2 And X".
    ''' The text is then parsed back into iCriteria.
    ''' </summary>
    Private Sub NapravCriteria()
        Dim storedCriteria As String = UPanelGridKarta.Criteria.ToString
        Dim criteriaStringPatern As String = "[Sklad.Oid]"

        If TypeOf UPanelGridKarta.Criteria Is GroupOperator Then
            Dim countVImport As Integer = CType(UPanelGridKarta.Criteria, GroupOperator).Operands.Where(Function(f) TypeOf f Is BinaryOperator AndAlso CType(f, BinaryOperator).LeftOperand.ToString = criteriaStringPatern).Count
            If countVImport > 1 Then
                For Each itemIn In CType(UPanelGridKarta.Criteria, GroupOperator).Operands
                    If TypeOf itemIn Is BinaryOperator AndAlso CType(itemIn, BinaryOperator).LeftOperand.ToString = criteriaStringPatern AndAlso itemIn.ToString <> UPanelGridKarta.CriteriaVyberSkladu.ToString Then
                        storedCriteria = storedCriteria.Replace(" And " & itemIn.ToString, String.Empty)
                        storedCriteria = storedCriteria.Replace(itemIn.ToString & " And ", String.Empty)
                    End If
                Next
            End If
        End If
        ' DirectCast requires the panel's data source to be the server collection. Without
        ' duplicates, the criteria text is parsed back unchanged.
        DirectCast(UPanelGridKarta.DataSource, XPServerCollectionSourceSun).iCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(storedCriteria)

    End Sub

    ''' <summary>
    ''' Warehouse changes that arrive before the form has loaded are ignored. After that, each
    ''' change moves the grid to its first row.
    ''' </summary>
    Private Sub UPanelGridKarta_ZmenaSkladu(SkladOid As Guid) Handles UPanelGridKarta.ZmenaSkladu
        If Me.Loaded = False Then Exit Sub

        UPanelGridKarta.NastavSaNaPrvyRiadok()
    End Sub
End Class
End Namespace
