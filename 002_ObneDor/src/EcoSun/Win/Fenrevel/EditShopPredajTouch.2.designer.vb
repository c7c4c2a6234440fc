Namespace EcoSun.Win.Fenrevel
Partial Class EditShopPredajTouch
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditShopPredaj

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditShopPredajTouch))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.bLayoutControlHlavne = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditPolozkaCenaCelkom = New ObneDor.Fw.Win.bSpinEdit()
        Me.bDphSadzba = New bLookUpEditDphPol()
        Me.bBarManagerPredaj = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.bBarStaticItemKartaStav = New DevExpress.XtraBars.BarStaticItem()
        Me.bBarStaticItemZlava = New DevExpress.XtraBars.BarStaticItem()
        Me.bBarStaticItemCenaMJ = New DevExpress.XtraBars.BarStaticItem()
        Me.bBarStaticItemZakaznickaKarta = New DevExpress.XtraBars.BarStaticItem()
        Me.bBarStaticItemLubovolnyText = New DevExpress.XtraBars.BarStaticItem()
        Me.bBarStaticItemLubovolnyTextPolozka = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBarButtonItemUserPolozkaNova = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemUserZlavy = New DevExpress.XtraBars.BarSubItem()
        Me.bBarButtonItemUserZlavaIndividualna = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemUserZlavaIndividualnaOznacene = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemUserZlavaZmrazitVsetko = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemUserZlavaZmrazit = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemUserZlavaIndividualnaZrusit = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemRowPolozkaUpravit = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemRowPolozkaStorno = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemRowZlavy = New DevExpress.XtraBars.BarSubItem()
        Me.bBarSubItemRowZlavaIndividualna = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemRowZlavaMnozstevna = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemRowZlavaZmrazit = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemRowZlavaPolozkovaZrusit = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP2 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP1 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP3 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP4 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP5 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP6 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP7 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyP8 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemCenyN = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemSummaryMedzisucet = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemSummaryZasuvka = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarSubItemCeny = New DevExpress.XtraBars.BarSubItem()
        Me.BarHeaderItemBlocek = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemPolozka = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemFunkcie = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemCeny = New DevExpress.XtraBars.BarHeaderItem()
        Me.bBarButtonItemUserPoznamka = New DevExpress.XtraBars.BarButtonItem()
        Me.bBarButtonItemUserIdentifikator = New DevExpress.XtraBars.BarButtonItem()
        Me.BSpinEditMarzaPol = New ObneDor.Fw.Win.bSpinEdit()
        Me.bCheckEditZoSebou = New ObneDor.Fw.Win.bCheckEditNotSelectable()
        Me.BSpinEditPriemCena = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditNakupCena = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonNotSelectableVazenie = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSearchLookUpEditKartaVyhladat = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.BSearchLookUpEditKarta1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonNotSelectableUzatvorit = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.bShopNumpadOvladanie = New ShopNumpad()
        Me.Dotyk = New bDotyk()
        Me.DotykSkupina = New bDotykSkupina()
        Me.bSpinEditPolozkaMnozstvoMJPV = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSimpleButtonMenu = New ObneDor.Fw.Win.bSimpleButton()
        Me.bLookUpEditPolozkaMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.bSimpleButtonPolozkaUpravit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonPolozkaNova = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonPolozkaZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonPolozkaUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonBlocekUzatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonBlocekUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bLabelControlSumaCelkom = New ObneDor.Fw.Win.bLabelControl()
        Me.bSpinEditPolozkaCena = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSpinEditPolozkaMnozstvo = New ObneDor.Fw.Win.bSpinEdit()
        Me.bTextEditPolozkaNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.bGridLookUpEditXnoSklad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.bButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.bGridControlPolozky = New ObneDor.Fw.Win.bGridControl()
        Me.bGridViewPolozky = New ObneDor.Fw.Win.bGridView()
        Me.Poradie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypPolozkyObrazok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Nazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Pocet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CenaCelkom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DPH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CenaJednotkova = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Cislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Sklad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bSimpleButtonPolozkaPridat = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonBlocekZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemKartaVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZoSebou = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNakupCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMarzaPol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenaCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItemDotykSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem4 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDotyk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bLayMJPV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem5 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItemNumpad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItemUzatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVazenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDphSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bPopupMenuGridPredajUser = New ObneDor.Fw.Win.bPopupMenu()
        Me.bPopupMenuGridPredajRow = New ObneDor.Fw.Win.bPopupMenu()
        Me.bImageCollectionPolozkaTyp = New DevExpress.Utils.ImageCollection(Me.components)
        Me.bPopupMenuGridPredajSummary = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bPopupMenuGridPredajCeny = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bSpinEditStavKarty = New ObneDor.Fw.Win.bSpinEdit()
        Me.layStavKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlHlavne.SuspendLayout()
        CType(Me.BSpinEditPolozkaCenaCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDphSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bBarManagerPredaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMarzaPol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckEditZoSebou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKartaVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPolozkaMnozstvoMJPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditPolozkaMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPolozkaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPolozkaMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTextEditPolozkaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGridLookUpEditXnoSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGridControlPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGridViewPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZoSebou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNakupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMarzaPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDotykSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDotyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayMJPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNumpad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDphSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuGridPredajUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuGridPredajRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bImageCollectionPolozkaTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuGridPredajSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bPopupMenuGridPredajCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditStavKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStavKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'bLayoutControlHlavne
        Me.bLayoutControlHlavne.Controls.Add(Me.BSpinEditPolozkaCenaCelkom)
        Me.bLayoutControlHlavne.Controls.Add(Me.bDphSadzba)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSpinEditMarzaPol)
        Me.bLayoutControlHlavne.Controls.Add(Me.bCheckEditZoSebou)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSpinEditPriemCena)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSpinEditNakupCena)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonNotSelectableVazenie)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSearchLookUpEditKartaVyhladat)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonNotSelectableUzatvorit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bShopNumpadOvladanie)
        Me.bLayoutControlHlavne.Controls.Add(Me.Dotyk)
        Me.bLayoutControlHlavne.Controls.Add(Me.DotykSkupina)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditPolozkaMnozstvoMJPV)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonMenu)
        Me.bLayoutControlHlavne.Controls.Add(Me.bLookUpEditPolozkaMJ)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonPolozkaUpravit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonPolozkaNova)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonPolozkaZrusit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonPolozkaUlozit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonBlocekUzatvorit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonBlocekUlozit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bLabelControlSumaCelkom)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditPolozkaCena)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditPolozkaMnozstvo)
        Me.bLayoutControlHlavne.Controls.Add(Me.bTextEditPolozkaNazov)
        Me.bLayoutControlHlavne.Controls.Add(Me.bGridLookUpEditXnoSklad)
        Me.bLayoutControlHlavne.Controls.Add(Me.bButtonEditVyhladat)
        Me.bLayoutControlHlavne.Controls.Add(Me.bGridControlPolozky)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonPolozkaPridat)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonBlocekZrusit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditStavKarty)
        Me.bLayoutControlHlavne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlHlavne.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKartaVyhladat, Me.BLayoutControlItemZoSebou, Me.layPriemCena, Me.layNakupCena, Me.layMarzaPol, Me.layCenaCelkom, Me.layStavKarty})
        Me.bLayoutControlHlavne.LayoutVersion = "2"
        Me.bLayoutControlHlavne.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlHlavne.Name = "bLayoutControlHlavne"
        Me.bLayoutControlHlavne.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1141, 146, 461, 578)
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.EnableAutoTabOrder = False
        Me.bLayoutControlHlavne.OptionsView.UseSkinIndents = False
        Me.bLayoutControlHlavne.Root = Me.Root
        Me.bLayoutControlHlavne.Size = New System.Drawing.Size(1030, 584)
        Me.bLayoutControlHlavne.TabIndex = 0
        Me.bLayoutControlHlavne.Text = "BLayoutControl1"
        'BSpinEditPolozkaCenaCelkom
        Me.BSpinEditPolozkaCenaCelkom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPolozkaCenaCelkom.EnterMoveNextControl = True
        Me.BSpinEditPolozkaCenaCelkom.Location = New System.Drawing.Point(303, 495)
        Me.BSpinEditPolozkaCenaCelkom.Name = "BSpinEditPolozkaCenaCelkom"
        Me.BSpinEditPolozkaCenaCelkom.NoUpAndDown = True
        Me.BSpinEditPolozkaCenaCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPolozkaCenaCelkom.Size = New System.Drawing.Size(169, 20)
        Me.BSpinEditPolozkaCenaCelkom.StyleController = Me.bLayoutControlHlavne
        Me.BSpinEditPolozkaCenaCelkom.TabIndex = 29
        'bDphSadzba
        Me.bDphSadzba.DajLenPrezeranie = False
        Me.bDphSadzba.EditValueObject = Nothing
        Me.bDphSadzba.EnterIndex = 0
        Me.bDphSadzba.EnterStop = False
        Me.bDphSadzba.HodnotaAutomatickyPamatat = False
        Me.bDphSadzba.Location = New System.Drawing.Point(417, 559)
        Me.bDphSadzba.MenuManager = Me.bBarManagerPredaj
        Me.bDphSadzba.Name = "bDphSadzba"
        Me.bDphSadzba.NoCriteriaAutoHodnota = False
        Me.bDphSadzba.NoUpAndDown = True
        Me.bDphSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bDphSadzba.Size = New System.Drawing.Size(53, 20)
        Me.bDphSadzba.StyleController = Me.bLayoutControlHlavne
        Me.bDphSadzba.TabIndex = 5
        Me.bDphSadzba.VypniTriBodkyTlacitka = False
        'bBarManagerPredaj
        Me.bBarManagerPredaj.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarStatus})
        Me.bBarManagerPredaj.DockControls.Add(Me.barDockControlTop)
        Me.bBarManagerPredaj.DockControls.Add(Me.barDockControlBottom)
        Me.bBarManagerPredaj.DockControls.Add(Me.barDockControlLeft)
        Me.bBarManagerPredaj.DockControls.Add(Me.barDockControlRight)
        Me.bBarManagerPredaj.Form = Me
        Me.bBarManagerPredaj.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBarButtonItemUserPolozkaNova, Me.bBarSubItemUserZlavy, Me.bBarButtonItemUserZlavaIndividualna, Me.bBarButtonItemRowPolozkaUpravit, Me.bBarButtonItemRowPolozkaStorno, Me.bBarButtonItemUserZlavaIndividualnaZrusit, Me.bBarSubItemRowZlavy, Me.bBarSubItemRowZlavaIndividualna, Me.bBarSubItemRowZlavaPolozkovaZrusit, Me.bBarButtonItemCenyP2, Me.bBarButtonItemCenyP1, Me.bBarButtonItemCenyP3, Me.bBarButtonItemCenyP4, Me.bBarButtonItemCenyP5, Me.bBarButtonItemCenyP6, Me.bBarButtonItemCenyP7, Me.bBarButtonItemCenyP8, Me.bBarButtonItemCenyN, Me.bBarSubItemRowZlavaMnozstevna, Me.bBarButtonItemSummaryMedzisucet, Me.bBarButtonItemSummaryZasuvka, Me.bBarSubItemCeny, Me.bBarStaticItemKartaStav, Me.bBarStaticItemZlava, Me.bBarStaticItemCenaMJ, Me.bBarStaticItemZakaznickaKarta, Me.bBarStaticItemLubovolnyText, Me.BarHeaderItemBlocek, Me.BarHeaderItemPolozka, Me.BarHeaderItemFunkcie, Me.BarHeaderItemCeny, Me.bBarButtonItemUserPoznamka, Me.bBarButtonItemUserZlavaIndividualnaOznacene, Me.bBarButtonItemUserZlavaZmrazitVsetko, Me.bBarButtonItemUserZlavaZmrazit, Me.bBarSubItemRowZlavaZmrazit, Me.bBarButtonItemUserIdentifikator, Me.bBarStaticItemLubovolnyTextPolozka})
        Me.bBarManagerPredaj.MaxItemId = 41
        Me.bBarManagerPredaj.StatusBar = Me.BarStatus
        'BarStatus
        Me.BarStatus.BarName = "Custom 2"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemKartaStav), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemZlava), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemCenaMJ), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemZakaznickaKarta), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemLubovolnyText), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarStaticItemLubovolnyTextPolozka)})
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.MinHeight = 27
        Me.BarStatus.OptionsBar.UseWholeRow = True
        Me.BarStatus.Text = "Stavový riadok"
        'bBarStaticItemKartaStav
        Me.bBarStaticItemKartaStav.Caption = "Stav"
        Me.bBarStaticItemKartaStav.Id = 25
        Me.bBarStaticItemKartaStav.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.bBarStaticItemKartaStav.Name = "bBarStaticItemKartaStav"
        Me.bBarStaticItemKartaStav.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'bBarStaticItemZlava
        Me.bBarStaticItemZlava.Caption = "Zľavy"
        Me.bBarStaticItemZlava.Id = 26
        Me.bBarStaticItemZlava.ImageOptions.Image = CType(resources.GetObject("bBarStaticItemZlava.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarStaticItemZlava.ImageOptions.LargeImage = CType(resources.GetObject("bBarStaticItemZlava.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarStaticItemZlava.Name = "bBarStaticItemZlava"
        Me.bBarStaticItemZlava.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'bBarStaticItemCenaMJ
        Me.bBarStaticItemCenaMJ.Caption = "Cena za MJ"
        Me.bBarStaticItemCenaMJ.Id = 27
        Me.bBarStaticItemCenaMJ.ImageOptions.Image = CType(resources.GetObject("bBarStaticItemCenaMJ.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarStaticItemCenaMJ.ImageOptions.LargeImage = CType(resources.GetObject("bBarStaticItemCenaMJ.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarStaticItemCenaMJ.Name = "bBarStaticItemCenaMJ"
        Me.bBarStaticItemCenaMJ.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'bBarStaticItemZakaznickaKarta
        Me.bBarStaticItemZakaznickaKarta.Caption = "Zákaznícka karta"
        Me.bBarStaticItemZakaznickaKarta.Id = 28
        Me.bBarStaticItemZakaznickaKarta.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.bBarStaticItemZakaznickaKarta.Name = "bBarStaticItemZakaznickaKarta"
        Me.bBarStaticItemZakaznickaKarta.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'bBarStaticItemLubovolnyText
        Me.bBarStaticItemLubovolnyText.Caption = "Ľubovoľný text"
        Me.bBarStaticItemLubovolnyText.Id = 29
        Me.bBarStaticItemLubovolnyText.ImageOptions.Image = CType(resources.GetObject("bBarStaticItemLubovolnyText.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarStaticItemLubovolnyText.ImageOptions.LargeImage = CType(resources.GetObject("bBarStaticItemLubovolnyText.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarStaticItemLubovolnyText.Name = "bBarStaticItemLubovolnyText"
        Me.bBarStaticItemLubovolnyText.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'bBarStaticItemLubovolnyTextPolozka
        Me.bBarStaticItemLubovolnyTextPolozka.Caption = "Ľubovoľný text položky"
        Me.bBarStaticItemLubovolnyTextPolozka.Id = 40
        Me.bBarStaticItemLubovolnyTextPolozka.ImageOptions.Image = CType(resources.GetObject("bBarStaticItemLubovolnyTextPolozka.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarStaticItemLubovolnyTextPolozka.ImageOptions.LargeImage = CType(resources.GetObject("bBarStaticItemLubovolnyTextPolozka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarStaticItemLubovolnyTextPolozka.Name = "bBarStaticItemLubovolnyTextPolozka"
        Me.bBarStaticItemLubovolnyTextPolozka.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'barDockControlTop
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.bBarManagerPredaj
        Me.barDockControlTop.Size = New System.Drawing.Size(1030, 0)
        'barDockControlBottom
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 584)
        Me.barDockControlBottom.Manager = Me.bBarManagerPredaj
        Me.barDockControlBottom.Size = New System.Drawing.Size(1030, 27)
        'barDockControlLeft
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.bBarManagerPredaj
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 584)
        'barDockControlRight
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1030, 0)
        Me.barDockControlRight.Manager = Me.bBarManagerPredaj
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 584)
        'bBarButtonItemUserPolozkaNova
        Me.bBarButtonItemUserPolozkaNova.Caption = "Nová položka"
        Me.bBarButtonItemUserPolozkaNova.Id = 0
        Me.bBarButtonItemUserPolozkaNova.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserPolozkaNova.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserPolozkaNova.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserPolozkaNova.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserPolozkaNova.Name = "bBarButtonItemUserPolozkaNova"
        Me.bBarButtonItemUserPolozkaNova.ShortcutKeyDisplayString = "F5"
        'bBarSubItemUserZlavy
        Me.bBarSubItemUserZlavy.Caption = "Zľavy na celý bloček"
        Me.bBarSubItemUserZlavy.Id = 2
        Me.bBarSubItemUserZlavy.ImageOptions.Image = CType(resources.GetObject("bBarSubItemUserZlavy.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemUserZlavy.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemUserZlavy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemUserZlavy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserZlavaIndividualna), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserZlavaIndividualnaOznacene), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserZlavaZmrazitVsetko), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserZlavaZmrazit), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserZlavaIndividualnaZrusit, True)})
        Me.bBarSubItemUserZlavy.Name = "bBarSubItemUserZlavy"
        'bBarButtonItemUserZlavaIndividualna
        Me.bBarButtonItemUserZlavaIndividualna.Caption = "Individuálna"
        Me.bBarButtonItemUserZlavaIndividualna.Id = 3
        Me.bBarButtonItemUserZlavaIndividualna.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualna.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualna.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualna.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualna.Name = "bBarButtonItemUserZlavaIndividualna"
        Me.bBarButtonItemUserZlavaIndividualna.ShortcutKeyDisplayString = "Alt+I"
        'bBarButtonItemUserZlavaIndividualnaOznacene
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.Caption = "Individuálna na označených položkách"
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.Id = 35
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualnaOznacene.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualnaOznacene.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.Name = "bBarButtonItemUserZlavaIndividualnaOznacene"
        Me.bBarButtonItemUserZlavaIndividualnaOznacene.ShortcutKeyDisplayString = "Ctrl+Alt+I"
        'bBarButtonItemUserZlavaZmrazitVsetko
        Me.bBarButtonItemUserZlavaZmrazitVsetko.Caption = "Zmraziť zľavy"
        Me.bBarButtonItemUserZlavaZmrazitVsetko.Id = 36
        Me.bBarButtonItemUserZlavaZmrazitVsetko.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserZlavaZmrazitVsetko.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaZmrazitVsetko.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserZlavaZmrazitVsetko.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaZmrazitVsetko.Name = "bBarButtonItemUserZlavaZmrazitVsetko"
        Me.bBarButtonItemUserZlavaZmrazitVsetko.ShortcutKeyDisplayString = "Alt+Z"
        'bBarButtonItemUserZlavaZmrazit
        Me.bBarButtonItemUserZlavaZmrazit.Caption = "Zmraziť zľavy na označených položkách"
        Me.bBarButtonItemUserZlavaZmrazit.Id = 37
        Me.bBarButtonItemUserZlavaZmrazit.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserZlavaZmrazit.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaZmrazit.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserZlavaZmrazit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaZmrazit.Name = "bBarButtonItemUserZlavaZmrazit"
        Me.bBarButtonItemUserZlavaZmrazit.ShortcutKeyDisplayString = "Ctrl+Alt+Z"
        'bBarButtonItemUserZlavaIndividualnaZrusit
        Me.bBarButtonItemUserZlavaIndividualnaZrusit.Caption = "Zrušiť"
        Me.bBarButtonItemUserZlavaIndividualnaZrusit.Id = 6
        Me.bBarButtonItemUserZlavaIndividualnaZrusit.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualnaZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualnaZrusit.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserZlavaIndividualnaZrusit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserZlavaIndividualnaZrusit.Name = "bBarButtonItemUserZlavaIndividualnaZrusit"
        'bBarButtonItemRowPolozkaUpravit
        Me.bBarButtonItemRowPolozkaUpravit.Caption = "Upraviť položku"
        Me.bBarButtonItemRowPolozkaUpravit.Id = 4
        Me.bBarButtonItemRowPolozkaUpravit.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemRowPolozkaUpravit.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemRowPolozkaUpravit.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemRowPolozkaUpravit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemRowPolozkaUpravit.Name = "bBarButtonItemRowPolozkaUpravit"
        Me.bBarButtonItemRowPolozkaUpravit.ShortcutKeyDisplayString = "F4"
        'bBarButtonItemRowPolozkaStorno
        Me.bBarButtonItemRowPolozkaStorno.Caption = "Stornovať položku"
        Me.bBarButtonItemRowPolozkaStorno.Id = 5
        Me.bBarButtonItemRowPolozkaStorno.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemRowPolozkaStorno.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemRowPolozkaStorno.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemRowPolozkaStorno.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemRowPolozkaStorno.Name = "bBarButtonItemRowPolozkaStorno"
        Me.bBarButtonItemRowPolozkaStorno.ShortcutKeyDisplayString = "Del"
        'bBarSubItemRowZlavy
        Me.bBarSubItemRowZlavy.Caption = "Zľavy na položku"
        Me.bBarSubItemRowZlavy.Id = 7
        Me.bBarSubItemRowZlavy.ImageOptions.Image = CType(resources.GetObject("bBarSubItemRowZlavy.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemRowZlavy.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemRowZlavy.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemRowZlavy.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavaIndividualna), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavaMnozstevna), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavaZmrazit), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavaPolozkovaZrusit, True)})
        Me.bBarSubItemRowZlavy.Name = "bBarSubItemRowZlavy"
        'bBarSubItemRowZlavaIndividualna
        Me.bBarSubItemRowZlavaIndividualna.Caption = "Individuálna zľava"
        Me.bBarSubItemRowZlavaIndividualna.Id = 8
        Me.bBarSubItemRowZlavaIndividualna.ImageOptions.Image = CType(resources.GetObject("bBarSubItemRowZlavaIndividualna.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaIndividualna.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemRowZlavaIndividualna.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaIndividualna.Name = "bBarSubItemRowZlavaIndividualna"
        Me.bBarSubItemRowZlavaIndividualna.ShortcutKeyDisplayString = "Alt+N"
        'bBarSubItemRowZlavaMnozstevna
        Me.bBarSubItemRowZlavaMnozstevna.Caption = "Množstevná zľava"
        Me.bBarSubItemRowZlavaMnozstevna.Id = 21
        Me.bBarSubItemRowZlavaMnozstevna.ImageOptions.Image = CType(resources.GetObject("bBarSubItemRowZlavaMnozstevna.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaMnozstevna.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemRowZlavaMnozstevna.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaMnozstevna.Name = "bBarSubItemRowZlavaMnozstevna"
        'bBarSubItemRowZlavaZmrazit
        Me.bBarSubItemRowZlavaZmrazit.Caption = "Zmraziť zľavy"
        Me.bBarSubItemRowZlavaZmrazit.Id = 38
        Me.bBarSubItemRowZlavaZmrazit.ImageOptions.Image = CType(resources.GetObject("bBarSubItemRowZlavaZmrazit.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaZmrazit.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemRowZlavaZmrazit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaZmrazit.Name = "bBarSubItemRowZlavaZmrazit"
        'bBarSubItemRowZlavaPolozkovaZrusit
        Me.bBarSubItemRowZlavaPolozkovaZrusit.Caption = "Zrušiť položkové zľavy"
        Me.bBarSubItemRowZlavaPolozkovaZrusit.Id = 9
        Me.bBarSubItemRowZlavaPolozkovaZrusit.ImageOptions.Image = CType(resources.GetObject("bBarSubItemRowZlavaPolozkovaZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaPolozkovaZrusit.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemRowZlavaPolozkovaZrusit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemRowZlavaPolozkovaZrusit.Name = "bBarSubItemRowZlavaPolozkovaZrusit"
        'bBarButtonItemCenyP2
        Me.bBarButtonItemCenyP2.Caption = "Predajná cena 2"
        Me.bBarButtonItemCenyP2.Id = 11
        Me.bBarButtonItemCenyP2.Name = "bBarButtonItemCenyP2"
        'bBarButtonItemCenyP1
        Me.bBarButtonItemCenyP1.Caption = "Predajná cena 1"
        Me.bBarButtonItemCenyP1.Id = 12
        Me.bBarButtonItemCenyP1.Name = "bBarButtonItemCenyP1"
        'bBarButtonItemCenyP3
        Me.bBarButtonItemCenyP3.Caption = "Predajná cena 3"
        Me.bBarButtonItemCenyP3.Id = 13
        Me.bBarButtonItemCenyP3.Name = "bBarButtonItemCenyP3"
        'bBarButtonItemCenyP4
        Me.bBarButtonItemCenyP4.Caption = "Predajná cena 4"
        Me.bBarButtonItemCenyP4.Id = 14
        Me.bBarButtonItemCenyP4.Name = "bBarButtonItemCenyP4"
        'bBarButtonItemCenyP5
        Me.bBarButtonItemCenyP5.Caption = "Predajná cena 5"
        Me.bBarButtonItemCenyP5.Id = 15
        Me.bBarButtonItemCenyP5.Name = "bBarButtonItemCenyP5"
        'bBarButtonItemCenyP6
        Me.bBarButtonItemCenyP6.Caption = "Predajná cena 6"
        Me.bBarButtonItemCenyP6.Id = 16
        Me.bBarButtonItemCenyP6.Name = "bBarButtonItemCenyP6"
        'bBarButtonItemCenyP7
        Me.bBarButtonItemCenyP7.Caption = "Predajná cena 7"
        Me.bBarButtonItemCenyP7.Id = 17
        Me.bBarButtonItemCenyP7.Name = "bBarButtonItemCenyP7"
        'bBarButtonItemCenyP8
        Me.bBarButtonItemCenyP8.Caption = "Predajná cena 8"
        Me.bBarButtonItemCenyP8.Id = 19
        Me.bBarButtonItemCenyP8.Name = "bBarButtonItemCenyP8"
        'bBarButtonItemCenyN
        Me.bBarButtonItemCenyN.Caption = "Nákupná cena"
        Me.bBarButtonItemCenyN.Id = 20
        Me.bBarButtonItemCenyN.Name = "bBarButtonItemCenyN"
        'bBarButtonItemSummaryMedzisucet
        Me.bBarButtonItemSummaryMedzisucet.Caption = "Zobraziť medzisúčet"
        Me.bBarButtonItemSummaryMedzisucet.Id = 22
        Me.bBarButtonItemSummaryMedzisucet.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemSummaryMedzisucet.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemSummaryMedzisucet.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemSummaryMedzisucet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemSummaryMedzisucet.Name = "bBarButtonItemSummaryMedzisucet"
        Me.bBarButtonItemSummaryMedzisucet.ShortcutKeyDisplayString = "F6"
        'bBarButtonItemSummaryZasuvka
        Me.bBarButtonItemSummaryZasuvka.Caption = "Otvoriť peňažnú zásuvku"
        Me.bBarButtonItemSummaryZasuvka.Id = 23
        Me.bBarButtonItemSummaryZasuvka.ImageOptions.Image = My.Resources.Resources.zasuvka16
        Me.bBarButtonItemSummaryZasuvka.Name = "bBarButtonItemSummaryZasuvka"
        Me.bBarButtonItemSummaryZasuvka.ShortcutKeyDisplayString = "F8"
        'bBarSubItemCeny
        Me.bBarSubItemCeny.Caption = "Zmena cenovej hladiny"
        Me.bBarSubItemCeny.Id = 24
        Me.bBarSubItemCeny.ImageOptions.Image = CType(resources.GetObject("bBarSubItemCeny.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarSubItemCeny.ImageOptions.LargeImage = CType(resources.GetObject("bBarSubItemCeny.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarSubItemCeny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP1), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP2), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP3), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP4), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP5), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP6), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP7), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP8), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyN)})
        Me.bBarSubItemCeny.Name = "bBarSubItemCeny"
        Me.bBarSubItemCeny.ShortcutKeyDisplayString = "F3"
        'BarHeaderItemBlocek
        Me.BarHeaderItemBlocek.Caption = "Bloček"
        Me.BarHeaderItemBlocek.Id = 30
        Me.BarHeaderItemBlocek.Name = "BarHeaderItemBlocek"
        'BarHeaderItemPolozka
        Me.BarHeaderItemPolozka.Caption = "Položka"
        Me.BarHeaderItemPolozka.Id = 31
        Me.BarHeaderItemPolozka.Name = "BarHeaderItemPolozka"
        'BarHeaderItemFunkcie
        Me.BarHeaderItemFunkcie.Caption = "Funkcie"
        Me.BarHeaderItemFunkcie.Id = 32
        Me.BarHeaderItemFunkcie.Name = "BarHeaderItemFunkcie"
        'BarHeaderItemCeny
        Me.BarHeaderItemCeny.Caption = "Zmena cenovej hladiny"
        Me.BarHeaderItemCeny.Id = 33
        Me.BarHeaderItemCeny.Name = "BarHeaderItemCeny"
        'bBarButtonItemUserPoznamka
        Me.bBarButtonItemUserPoznamka.Caption = "Poznámka na bloček"
        Me.bBarButtonItemUserPoznamka.Id = 34
        Me.bBarButtonItemUserPoznamka.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserPoznamka.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserPoznamka.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserPoznamka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserPoznamka.Name = "bBarButtonItemUserPoznamka"
        Me.bBarButtonItemUserPoznamka.ShortcutKeyDisplayString = "Alt+P"
        'bBarButtonItemUserIdentifikator
        Me.bBarButtonItemUserIdentifikator.Caption = "Zadanie identifikátora"
        Me.bBarButtonItemUserIdentifikator.Id = 39
        Me.bBarButtonItemUserIdentifikator.ImageOptions.Image = CType(resources.GetObject("bBarButtonItemUserIdentifikator.ImageOptions.Image"), System.Drawing.Image)
        Me.bBarButtonItemUserIdentifikator.ImageOptions.LargeImage = CType(resources.GetObject("bBarButtonItemUserIdentifikator.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bBarButtonItemUserIdentifikator.Name = "bBarButtonItemUserIdentifikator"
        Me.bBarButtonItemUserIdentifikator.ShortcutKeyDisplayString = "Alt+S"
        'BSpinEditMarzaPol
        Me.BSpinEditMarzaPol.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditMarzaPol.Location = New System.Drawing.Point(294, 400)
        Me.BSpinEditMarzaPol.MenuManager = Me.bBarManagerPredaj
        Me.BSpinEditMarzaPol.Name = "BSpinEditMarzaPol"
        Me.BSpinEditMarzaPol.NoUpAndDown = True
        Me.BSpinEditMarzaPol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditMarzaPol.Properties.UseMaskAsDisplayFormat = True
        Me.BSpinEditMarzaPol.Size = New System.Drawing.Size(453, 20)
        Me.BSpinEditMarzaPol.StyleController = Me.bLayoutControlHlavne
        Me.BSpinEditMarzaPol.TabIndex = 28
        'bCheckEditZoSebou
        Me.bCheckEditZoSebou.Location = New System.Drawing.Point(767, 147)
        Me.bCheckEditZoSebou.MenuManager = Me.bBarManagerPredaj
        Me.bCheckEditZoSebou.Name = "bCheckEditZoSebou"
        Me.bCheckEditZoSebou.Properties.Caption = "Priama konzumácia"
        Me.bCheckEditZoSebou.Size = New System.Drawing.Size(258, 20)
        Me.bCheckEditZoSebou.StyleController = Me.bLayoutControlHlavne
        Me.bCheckEditZoSebou.TabIndex = 27
        Me.bCheckEditZoSebou.ToolTip = "Pridaná položka bude mať zníženú DPH sadzbu." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<Alt+O>"
        'BSpinEditPriemCena
        Me.BSpinEditPriemCena.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPriemCena.Location = New System.Drawing.Point(576, 417)
        Me.BSpinEditPriemCena.MenuManager = Me.bBarManagerPredaj
        Me.BSpinEditPriemCena.Name = "BSpinEditPriemCena"
        Me.BSpinEditPriemCena.NoUpAndDown = True
        Me.BSpinEditPriemCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPriemCena.Properties.UseMaskAsDisplayFormat = True
        Me.BSpinEditPriemCena.Size = New System.Drawing.Size(171, 20)
        Me.BSpinEditPriemCena.StyleController = Me.bLayoutControlHlavne
        Me.BSpinEditPriemCena.TabIndex = 26
        'BSpinEditNakupCena
        Me.BSpinEditNakupCena.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditNakupCena.Location = New System.Drawing.Point(311, 400)
        Me.BSpinEditNakupCena.MenuManager = Me.bBarManagerPredaj
        Me.BSpinEditNakupCena.Name = "BSpinEditNakupCena"
        Me.BSpinEditNakupCena.NoUpAndDown = True
        Me.BSpinEditNakupCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditNakupCena.Properties.UseMaskAsDisplayFormat = True
        Me.BSpinEditNakupCena.Size = New System.Drawing.Size(436, 20)
        Me.BSpinEditNakupCena.StyleController = Me.bLayoutControlHlavne
        Me.BSpinEditNakupCena.TabIndex = 25
        'BSimpleButtonNotSelectableVazenie
        Me.BSimpleButtonNotSelectableVazenie.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNotSelectableVazenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNotSelectableVazenie.Location = New System.Drawing.Point(900, 493)
        Me.BSimpleButtonNotSelectableVazenie.Name = "BSimpleButtonNotSelectableVazenie"
        Me.BSimpleButtonNotSelectableVazenie.Size = New System.Drawing.Size(125, 22)
        Me.BSimpleButtonNotSelectableVazenie.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonNotSelectableVazenie.TabIndex = 11
        Me.BSimpleButtonNotSelectableVazenie.Text = "Váženie"
        'BSearchLookUpEditKartaVyhladat
        Me.BSearchLookUpEditKartaVyhladat.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKartaVyhladat.DajLenPrezeranie = False
        Me.BSearchLookUpEditKartaVyhladat.DetailMember = Nothing
        Me.BSearchLookUpEditKartaVyhladat.EditValueObject = Nothing
        Me.BSearchLookUpEditKartaVyhladat.EnterIndex = 0
        Me.BSearchLookUpEditKartaVyhladat.EnterMoveNextControl = True
        Me.BSearchLookUpEditKartaVyhladat.EnterStop = False
        Me.BSearchLookUpEditKartaVyhladat.Funkcie = Nothing
        Me.BSearchLookUpEditKartaVyhladat.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKartaVyhladat.LinqIFSource = Nothing
        Me.BSearchLookUpEditKartaVyhladat.Location = New System.Drawing.Point(542, 488)
        Me.BSearchLookUpEditKartaVyhladat.MenuManager = Me.bBarManagerPredaj
        Me.BSearchLookUpEditKartaVyhladat.Name = "BSearchLookUpEditKartaVyhladat"
        Me.BSearchLookUpEditKartaVyhladat.NoUpAndDown = True
        Me.BSearchLookUpEditKartaVyhladat.OknoZVonka = False
        Me.BSearchLookUpEditKartaVyhladat.ParentObject = Nothing
        Me.BSearchLookUpEditKartaVyhladat.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKartaVyhladat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKartaVyhladat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKartaVyhladat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKartaVyhladat.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKartaVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKartaVyhladat.Properties.NullText = "-"
        Me.BSearchLookUpEditKartaVyhladat.Properties.PopupView = Me.BSearchLookUpEditKarta1View
        Me.BSearchLookUpEditKartaVyhladat.Size = New System.Drawing.Size(201, 20)
        Me.BSearchLookUpEditKartaVyhladat.StyleController = Me.bLayoutControlHlavne
        Me.BSearchLookUpEditKartaVyhladat.TabIndex = 23
        Me.BSearchLookUpEditKartaVyhladat.View = Nothing
        Me.BSearchLookUpEditKartaVyhladat.VypniEditTlacitka = False
        Me.BSearchLookUpEditKartaVyhladat.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKartaVyhladat.ZapniPictureButtons = False
        'BSearchLookUpEditKarta1View
        Me.BSearchLookUpEditKarta1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditKarta1View.Name = "BSearchLookUpEditKarta1View"
        Me.BSearchLookUpEditKarta1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditKarta1View.OptionsView.ShowGroupPanel = False
        'BSimpleButtonNotSelectableUzatvorit
        Me.BSimpleButtonNotSelectableUzatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNotSelectableUzatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNotSelectableUzatvorit.Location = New System.Drawing.Point(900, 525)
        Me.BSimpleButtonNotSelectableUzatvorit.Name = "BSimpleButtonNotSelectableUzatvorit"
        Me.BSimpleButtonNotSelectableUzatvorit.Size = New System.Drawing.Size(125, 54)
        Me.BSimpleButtonNotSelectableUzatvorit.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonNotSelectableUzatvorit.TabIndex = 14
        Me.BSimpleButtonNotSelectableUzatvorit.Text = "Uzatvoriť"
        'bShopNumpadOvladanie
        Me.bShopNumpadOvladanie.Location = New System.Drawing.Point(768, 135)
        Me.bShopNumpadOvladanie.Name = "bShopNumpadOvladanie"
        Me.bShopNumpadOvladanie.Size = New System.Drawing.Size(257, 229)
        Me.bShopNumpadOvladanie.TabIndex = 21
        'Dotyk
        Me.Dotyk.Location = New System.Drawing.Point(239, 95)
        Me.Dotyk.Name = "Dotyk"
        Me.Dotyk.Size = New System.Drawing.Size(509, 275)
        Me.Dotyk.TabIndex = 20
        'DotykSkupina
        Me.DotykSkupina.Location = New System.Drawing.Point(239, 5)
        Me.DotykSkupina.Name = "DotykSkupina"
        Me.DotykSkupina.Size = New System.Drawing.Size(786, 70)
        Me.DotykSkupina.TabIndex = 19
        'bSpinEditPolozkaMnozstvoMJPV
        Me.bSpinEditPolozkaMnozstvoMJPV.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditPolozkaMnozstvoMJPV.Location = New System.Drawing.Point(666, 529)
        Me.bSpinEditPolozkaMnozstvoMJPV.MenuManager = Me.bBarManagerPredaj
        Me.bSpinEditPolozkaMnozstvoMJPV.Name = "bSpinEditPolozkaMnozstvoMJPV"
        Me.bSpinEditPolozkaMnozstvoMJPV.NoUpAndDown = True
        Me.bSpinEditPolozkaMnozstvoMJPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditPolozkaMnozstvoMJPV.Size = New System.Drawing.Size(82, 20)
        Me.bSpinEditPolozkaMnozstvoMJPV.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditPolozkaMnozstvoMJPV.TabIndex = 3
        'bSimpleButtonMenu
        Me.bSimpleButtonMenu.EnterIndex = 0
        Me.bSimpleButtonMenu.EnterMoveNextControl = False
        Me.bSimpleButtonMenu.EnterStop = False
        Me.bSimpleButtonMenu.Location = New System.Drawing.Point(726, 495)
        Me.bSimpleButtonMenu.Name = "bSimpleButtonMenu"
        Me.bSimpleButtonMenu.PaintDisabledAsEnabled = False
        Me.bSimpleButtonMenu.Size = New System.Drawing.Size(22, 22)
        Me.bSimpleButtonMenu.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonMenu.TabIndex = 18
        Me.bSimpleButtonMenu.Text = "≡"
        'bLookUpEditPolozkaMJ
        Me.bLookUpEditPolozkaMJ.DajLenPrezeranie = False
        Me.bLookUpEditPolozkaMJ.EditValueObject = Nothing
        Me.bLookUpEditPolozkaMJ.EnterIndex = 0
        Me.bLookUpEditPolozkaMJ.EnterStop = False
        Me.bLookUpEditPolozkaMJ.HodnotaAutomatickyPamatat = False
        Me.bLookUpEditPolozkaMJ.Location = New System.Drawing.Point(531, 529)
        Me.bLookUpEditPolozkaMJ.MenuManager = Me.bBarManagerPredaj
        Me.bLookUpEditPolozkaMJ.Name = "bLookUpEditPolozkaMJ"
        Me.bLookUpEditPolozkaMJ.NoCriteriaAutoHodnota = False
        Me.bLookUpEditPolozkaMJ.NoUpAndDown = True
        Me.bLookUpEditPolozkaMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditPolozkaMJ.Size = New System.Drawing.Size(74, 20)
        Me.bLookUpEditPolozkaMJ.StyleController = Me.bLayoutControlHlavne
        Me.bLookUpEditPolozkaMJ.TabIndex = 2
        Me.bLookUpEditPolozkaMJ.VypniTriBodkyTlacitka = False
        'bSimpleButtonPolozkaUpravit
        Me.bSimpleButtonPolozkaUpravit.EnterIndex = 0
        Me.bSimpleButtonPolozkaUpravit.EnterMoveNextControl = False
        Me.bSimpleButtonPolozkaUpravit.EnterStop = False
        Me.bSimpleButtonPolozkaUpravit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonPolozkaUpravit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonPolozkaUpravit.Location = New System.Drawing.Point(118, 477)
        Me.bSimpleButtonPolozkaUpravit.Name = "bSimpleButtonPolozkaUpravit"
        Me.bSimpleButtonPolozkaUpravit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonPolozkaUpravit.Size = New System.Drawing.Size(101, 22)
        Me.bSimpleButtonPolozkaUpravit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonPolozkaUpravit.TabIndex = 16
        Me.bSimpleButtonPolozkaUpravit.Text = "Upraviť"
        'bSimpleButtonPolozkaNova
        Me.bSimpleButtonPolozkaNova.EnterIndex = 0
        Me.bSimpleButtonPolozkaNova.EnterMoveNextControl = False
        Me.bSimpleButtonPolozkaNova.EnterStop = False
        Me.bSimpleButtonPolozkaNova.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonPolozkaNova.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonPolozkaNova.Location = New System.Drawing.Point(5, 477)
        Me.bSimpleButtonPolozkaNova.Name = "bSimpleButtonPolozkaNova"
        Me.bSimpleButtonPolozkaNova.PaintDisabledAsEnabled = False
        Me.bSimpleButtonPolozkaNova.Size = New System.Drawing.Size(103, 22)
        Me.bSimpleButtonPolozkaNova.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonPolozkaNova.TabIndex = 15
        Me.bSimpleButtonPolozkaNova.Text = "Nový"
        'bSimpleButtonPolozkaZrusit
        Me.bSimpleButtonPolozkaZrusit.EnterIndex = 0
        Me.bSimpleButtonPolozkaZrusit.EnterMoveNextControl = False
        Me.bSimpleButtonPolozkaZrusit.EnterStop = False
        Me.bSimpleButtonPolozkaZrusit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonPolozkaZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonPolozkaZrusit.Location = New System.Drawing.Point(900, 461)
        Me.bSimpleButtonPolozkaZrusit.Name = "bSimpleButtonPolozkaZrusit"
        Me.bSimpleButtonPolozkaZrusit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonPolozkaZrusit.Size = New System.Drawing.Size(125, 22)
        Me.bSimpleButtonPolozkaZrusit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonPolozkaZrusit.TabIndex = 10
        Me.bSimpleButtonPolozkaZrusit.Text = "Zrušiť"
        'bSimpleButtonPolozkaUlozit
        Me.bSimpleButtonPolozkaUlozit.EnterIndex = 0
        Me.bSimpleButtonPolozkaUlozit.EnterMoveNextControl = False
        Me.bSimpleButtonPolozkaUlozit.EnterStop = False
        Me.bSimpleButtonPolozkaUlozit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonPolozkaUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonPolozkaUlozit.Location = New System.Drawing.Point(768, 461)
        Me.bSimpleButtonPolozkaUlozit.Name = "bSimpleButtonPolozkaUlozit"
        Me.bSimpleButtonPolozkaUlozit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonPolozkaUlozit.Size = New System.Drawing.Size(122, 22)
        Me.bSimpleButtonPolozkaUlozit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonPolozkaUlozit.TabIndex = 9
        Me.bSimpleButtonPolozkaUlozit.Text = "Uložiť položku"
        'bSimpleButtonBlocekUzatvorit
        Me.bSimpleButtonBlocekUzatvorit.EnterIndex = 0
        Me.bSimpleButtonBlocekUzatvorit.EnterMoveNextControl = False
        Me.bSimpleButtonBlocekUzatvorit.EnterStop = False
        Me.bSimpleButtonBlocekUzatvorit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonBlocekUzatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonBlocekUzatvorit.Location = New System.Drawing.Point(768, 493)
        Me.bSimpleButtonBlocekUzatvorit.Name = "bSimpleButtonBlocekUzatvorit"
        Me.bSimpleButtonBlocekUzatvorit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonBlocekUzatvorit.Size = New System.Drawing.Size(122, 22)
        Me.bSimpleButtonBlocekUzatvorit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonBlocekUzatvorit.TabIndex = 10
        Me.bSimpleButtonBlocekUzatvorit.Text = "Uzatvoriť bloček"
        'bSimpleButtonBlocekUlozit
        Me.bSimpleButtonBlocekUlozit.EnterIndex = 0
        Me.bSimpleButtonBlocekUlozit.EnterMoveNextControl = False
        Me.bSimpleButtonBlocekUlozit.EnterStop = False
        Me.bSimpleButtonBlocekUlozit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonBlocekUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonBlocekUlozit.Location = New System.Drawing.Point(768, 525)
        Me.bSimpleButtonBlocekUlozit.Name = "bSimpleButtonBlocekUlozit"
        Me.bSimpleButtonBlocekUlozit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonBlocekUlozit.Size = New System.Drawing.Size(122, 22)
        Me.bSimpleButtonBlocekUlozit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonBlocekUlozit.TabIndex = 12
        Me.bSimpleButtonBlocekUlozit.Text = "Uložiť bloček"
        'bLabelControlSumaCelkom
        Me.bLabelControlSumaCelkom.Appearance.Font = New System.Drawing.Font("Tahoma", 40.70139!)
        Me.bLabelControlSumaCelkom.Appearance.Options.UseFont = True
        Me.bLabelControlSumaCelkom.Appearance.Options.UseTextOptions = True
        Me.bLabelControlSumaCelkom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.bLabelControlSumaCelkom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.bLabelControlSumaCelkom.FontAutoSize = True
        Me.bLabelControlSumaCelkom.Location = New System.Drawing.Point(5, 509)
        Me.bLabelControlSumaCelkom.Name = "bLabelControlSumaCelkom"
        Me.bLabelControlSumaCelkom.Size = New System.Drawing.Size(214, 70)
        Me.bLabelControlSumaCelkom.StyleController = Me.bLayoutControlHlavne
        Me.bLabelControlSumaCelkom.TabIndex = 1
        Me.bLabelControlSumaCelkom.Text = "0,00"
        'bSpinEditPolozkaCena
        Me.bSpinEditPolozkaCena.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditPolozkaCena.EnterMoveNextControl = True
        Me.bSpinEditPolozkaCena.Location = New System.Drawing.Point(666, 559)
        Me.bSpinEditPolozkaCena.Name = "bSpinEditPolozkaCena"
        Me.bSpinEditPolozkaCena.NoUpAndDown = True
        Me.bSpinEditPolozkaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditPolozkaCena.Properties.Mask.EditMask = "f2"
        Me.bSpinEditPolozkaCena.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditPolozkaCena.Size = New System.Drawing.Size(82, 20)
        Me.bSpinEditPolozkaCena.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditPolozkaCena.TabIndex = 7
        'bSpinEditPolozkaMnozstvo
        Me.bSpinEditPolozkaMnozstvo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditPolozkaMnozstvo.EnterMoveNextControl = True
        Me.bSpinEditPolozkaMnozstvo.Location = New System.Drawing.Point(531, 559)
        Me.bSpinEditPolozkaMnozstvo.Name = "bSpinEditPolozkaMnozstvo"
        Me.bSpinEditPolozkaMnozstvo.NoUpAndDown = True
        Me.bSpinEditPolozkaMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditPolozkaMnozstvo.Properties.Mask.EditMask = "f3"
        Me.bSpinEditPolozkaMnozstvo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditPolozkaMnozstvo.Size = New System.Drawing.Size(74, 20)
        Me.bSpinEditPolozkaMnozstvo.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditPolozkaMnozstvo.TabIndex = 6
        'bTextEditPolozkaNazov
        Me.bTextEditPolozkaNazov.EnterIndex = 0
        Me.bTextEditPolozkaNazov.EnterMoveNextControl = True
        Me.bTextEditPolozkaNazov.EnterStop = False
        Me.bTextEditPolozkaNazov.HodnotaAutomatickyPamatat = False
        Me.bTextEditPolozkaNazov.Location = New System.Drawing.Point(290, 529)
        Me.bTextEditPolozkaNazov.Name = "bTextEditPolozkaNazov"
        Me.bTextEditPolozkaNazov.NoUpAndDown = True
        Me.bTextEditPolozkaNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bTextEditPolozkaNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditPolozkaNazov.ReadOnlyKeepNormalColors = True
        Me.bTextEditPolozkaNazov.Size = New System.Drawing.Size(180, 20)
        Me.bTextEditPolozkaNazov.StyleController = Me.bLayoutControlHlavne
        Me.bTextEditPolozkaNazov.TabIndex = 1
        'bGridLookUpEditXnoSklad
        Me.bGridLookUpEditXnoSklad.DetailMember = Nothing
        Me.bGridLookUpEditXnoSklad.EditValueObject = Nothing
        Me.bGridLookUpEditXnoSklad.EnterIndex = 0
        Me.bGridLookUpEditXnoSklad.EnterMoveNextControl = True
        Me.bGridLookUpEditXnoSklad.EnterStop = False
        Me.bGridLookUpEditXnoSklad.Funkcie = Nothing
        Me.bGridLookUpEditXnoSklad.HodnotaAutomatickyPamatat = True
        Me.bGridLookUpEditXnoSklad.Location = New System.Drawing.Point(290, 559)
        Me.bGridLookUpEditXnoSklad.Name = "bGridLookUpEditXnoSklad"
        Me.bGridLookUpEditXnoSklad.NoCriteriaAutoHodnota = False
        Me.bGridLookUpEditXnoSklad.NoUpAndDown = False
        Me.bGridLookUpEditXnoSklad.ParentObject = Nothing
        Me.bGridLookUpEditXnoSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bGridLookUpEditXnoSklad.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.bGridLookUpEditXnoSklad.Size = New System.Drawing.Size(92, 20)
        Me.bGridLookUpEditXnoSklad.StyleController = Me.bLayoutControlHlavne
        Me.bGridLookUpEditXnoSklad.TabIndex = 4
        Me.bGridLookUpEditXnoSklad.VypniEditTlacitka = True
        Me.bGridLookUpEditXnoSklad.VypniTriBodkyTlacitka = True
        Me.bGridLookUpEditXnoSklad.ZapniPictureButtons = False
        'BGridLookUpEditXno1View
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        'bButtonEditVyhladat
        Me.bButtonEditVyhladat.EditValue = ""
        Me.bButtonEditVyhladat.EnterIndex = 0
        Me.bButtonEditVyhladat.EnterMoveNextControl = True
        Me.bButtonEditVyhladat.EnterStop = False
        Me.bButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        Me.bButtonEditVyhladat.Location = New System.Drawing.Point(290, 495)
        Me.bButtonEditVyhladat.Name = "bButtonEditVyhladat"
        Me.bButtonEditVyhladat.NoUpAndDown = True
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.bButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.bButtonEditVyhladat.Size = New System.Drawing.Size(426, 24)
        Me.bButtonEditVyhladat.StyleController = Me.bLayoutControlHlavne
        Me.bButtonEditVyhladat.TabIndex = 0
        'bGridControlPolozky
        Me.bGridControlPolozky.DataMember = "Polozky"
        Me.bGridControlPolozky.Location = New System.Drawing.Point(5, 5)
        Me.bGridControlPolozky.MainView = Me.bGridViewPolozky
        Me.bGridControlPolozky.Name = "bGridControlPolozky"
        Me.bGridControlPolozky.ShowOnlyPredefinedDetails = True
        Me.bGridControlPolozky.Size = New System.Drawing.Size(214, 452)
        Me.bGridControlPolozky.TabIndex = 15
        Me.bGridControlPolozky.TabStop = False
        Me.bGridControlPolozky.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.bGridViewPolozky})
        'bGridViewPolozky
        Me.bGridViewPolozky.Appearance.EvenRow.Options.UseBackColor = True
        Me.bGridViewPolozky.CallingControl = Nothing
        Me.bGridViewPolozky.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Poradie, Me.TypPolozkyObrazok, Me.Nazov, Me.Pocet, Me.CenaCelkom, Me.MJ, Me.DPH, Me.CenaJednotkova, Me.Cislo, Me.Sklad})
        Me.bGridViewPolozky.GridControl = Me.bGridControlPolozky
        Me.bGridViewPolozky.MoveHistory = GridViewMoveHistory1
        Me.bGridViewPolozky.Name = "bGridViewPolozky"
        Me.bGridViewPolozky.Nastavovac = False
        Me.bGridViewPolozky.OptionsBehavior.AllowIncrementalSearch = True
        Me.bGridViewPolozky.OptionsBehavior.Editable = False
        Me.bGridViewPolozky.OptionsMenu.ShowConditionalFormattingItem = True
        Me.bGridViewPolozky.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.bGridViewPolozky.OptionsView.ColumnAutoWidth = False
        Me.bGridViewPolozky.OptionsView.EnableAppearanceEvenRow = True
        Me.bGridViewPolozky.OptionsView.ShowGroupPanel = False
        Me.bGridViewPolozky.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.bGridViewPolozky.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.bGridViewPolozky.VirtualMasterDetailMode = Fw.Win.VirtualMasterDetailMode.NonSelected
        'Poradie
        Me.Poradie.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 5.0!)
        Me.Poradie.AppearanceCell.Options.UseFont = True
        Me.Poradie.Caption = "#"
        Me.Poradie.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Poradie.FieldName = "Poradie"
        Me.Poradie.MaxWidth = 20
        Me.Poradie.MinWidth = 17
        Me.Poradie.Name = "Poradie"
        Me.Poradie.OptionsColumn.AllowFocus = False
        Me.Poradie.OptionsColumn.AllowIncrementalSearch = False
        Me.Poradie.OptionsColumn.AllowMove = False
        Me.Poradie.OptionsColumn.FixedWidth = True
        Me.Poradie.OptionsColumn.ShowCaption = False
        Me.Poradie.OptionsFilter.AllowAutoFilter = False
        Me.Poradie.OptionsFilter.AllowFilter = False
        Me.Poradie.Visible = True
        Me.Poradie.VisibleIndex = 0
        Me.Poradie.Width = 17
        'TypPolozkyObrazok
        Me.TypPolozkyObrazok.Caption = "+"
        Me.TypPolozkyObrazok.FieldName = "TypPolozkyObrazok"
        Me.TypPolozkyObrazok.MaxWidth = 20
        Me.TypPolozkyObrazok.MinWidth = 17
        Me.TypPolozkyObrazok.Name = "TypPolozkyObrazok"
        Me.TypPolozkyObrazok.OptionsColumn.AllowFocus = False
        Me.TypPolozkyObrazok.OptionsColumn.AllowIncrementalSearch = False
        Me.TypPolozkyObrazok.OptionsColumn.AllowMove = False
        Me.TypPolozkyObrazok.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypPolozkyObrazok.OptionsColumn.FixedWidth = True
        Me.TypPolozkyObrazok.OptionsColumn.ShowCaption = False
        Me.TypPolozkyObrazok.OptionsFilter.AllowAutoFilter = False
        Me.TypPolozkyObrazok.OptionsFilter.AllowFilter = False
        Me.TypPolozkyObrazok.Visible = True
        Me.TypPolozkyObrazok.VisibleIndex = 1
        Me.TypPolozkyObrazok.Width = 17
        'Nazov
        Me.Nazov.Caption = "Názov položky"
        Me.Nazov.FieldName = "NazovPolozky"
        Me.Nazov.Name = "Nazov"
        Me.Nazov.Visible = True
        Me.Nazov.VisibleIndex = 2
        Me.Nazov.Width = 125
        'Pocet
        Me.Pocet.Caption = "Počet"
        Me.Pocet.DisplayFormat.FormatString = "f3"
        Me.Pocet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Pocet.FieldName = "Vydaj"
        Me.Pocet.Name = "Pocet"
        Me.Pocet.Visible = True
        Me.Pocet.VisibleIndex = 3
        Me.Pocet.Width = 60
        'CenaCelkom
        Me.CenaCelkom.Caption = "Cena celkom"
        Me.CenaCelkom.DisplayFormat.FormatString = "f2"
        Me.CenaCelkom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CenaCelkom.FieldName = "CenaCelkomDph"
        Me.CenaCelkom.Name = "CenaCelkom"
        Me.CenaCelkom.Visible = True
        Me.CenaCelkom.VisibleIndex = 4
        Me.CenaCelkom.Width = 50
        'MJ
        Me.MJ.Caption = "MJ"
        Me.MJ.FieldName = "MJ.Kod"
        Me.MJ.Name = "MJ"
        Me.MJ.Visible = True
        Me.MJ.VisibleIndex = 5
        'DPH
        Me.DPH.Caption = "DPH"
        Me.DPH.FieldName = "DphSadzba.Percento"
        Me.DPH.Name = "DPH"
        Me.DPH.Visible = True
        Me.DPH.VisibleIndex = 6
        'CenaJednotkova
        Me.CenaJednotkova.Caption = "Cena MJ"
        Me.CenaJednotkova.DisplayFormat.FormatString = "f2"
        Me.CenaJednotkova.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CenaJednotkova.FieldName = "CenaDph"
        Me.CenaJednotkova.Name = "CenaJednotkova"
        Me.CenaJednotkova.Visible = True
        Me.CenaJednotkova.VisibleIndex = 7
        'Cislo
        Me.Cislo.Caption = "Číslo"
        Me.Cislo.FieldName = "CisloPolozky"
        Me.Cislo.Name = "Cislo"
        Me.Cislo.Visible = True
        Me.Cislo.VisibleIndex = 8
        'Sklad
        Me.Sklad.Caption = "Sklad"
        Me.Sklad.FieldName = "SkladKarta.Sklad.Cislo"
        Me.Sklad.Name = "Sklad"
        Me.Sklad.Visible = True
        Me.Sklad.VisibleIndex = 9
        'bSimpleButtonPolozkaPridat
        Me.bSimpleButtonPolozkaPridat.EnterIndex = 0
        Me.bSimpleButtonPolozkaPridat.EnterMoveNextControl = False
        Me.bSimpleButtonPolozkaPridat.EnterStop = False
        Me.bSimpleButtonPolozkaPridat.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonPolozkaPridat.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonPolozkaPridat.Location = New System.Drawing.Point(768, 429)
        Me.bSimpleButtonPolozkaPridat.Name = "bSimpleButtonPolozkaPridat"
        Me.bSimpleButtonPolozkaPridat.PaintDisabledAsEnabled = False
        Me.bSimpleButtonPolozkaPridat.Size = New System.Drawing.Size(257, 22)
        Me.bSimpleButtonPolozkaPridat.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonPolozkaPridat.TabIndex = 8
        Me.bSimpleButtonPolozkaPridat.Text = "Uložiť položku a pokračovať"
        'bSimpleButtonBlocekZrusit
        Me.bSimpleButtonBlocekZrusit.EnterIndex = 0
        Me.bSimpleButtonBlocekZrusit.EnterMoveNextControl = False
        Me.bSimpleButtonBlocekZrusit.EnterStop = False
        Me.bSimpleButtonBlocekZrusit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonBlocekZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonBlocekZrusit.Location = New System.Drawing.Point(768, 557)
        Me.bSimpleButtonBlocekZrusit.Name = "bSimpleButtonBlocekZrusit"
        Me.bSimpleButtonBlocekZrusit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonBlocekZrusit.Size = New System.Drawing.Size(122, 22)
        Me.bSimpleButtonBlocekZrusit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonBlocekZrusit.TabIndex = 13
        Me.bSimpleButtonBlocekZrusit.Text = "Zrušiť bloček"
        'BLayoutControlItemKartaVyhladat
        Me.BLayoutControlItemKartaVyhladat.Control = Me.BSearchLookUpEditKartaVyhladat
        Me.BLayoutControlItemKartaVyhladat.Location = New System.Drawing.Point(486, 483)
        Me.BLayoutControlItemKartaVyhladat.Name = "BLayoutControlItemKartaVyhladat"
        Me.BLayoutControlItemKartaVyhladat.Size = New System.Drawing.Size(262, 32)
        Me.BLayoutControlItemKartaVyhladat.Text = "Karta"
        Me.BLayoutControlItemKartaVyhladat.TextSize = New System.Drawing.Size(46, 13)
        'BLayoutControlItemZoSebou
        Me.BLayoutControlItemZoSebou.Control = Me.bCheckEditZoSebou
        Me.BLayoutControlItemZoSebou.Location = New System.Drawing.Point(762, 142)
        Me.BLayoutControlItemZoSebou.Name = "BLayoutControlItemZoSebou"
        Me.BLayoutControlItemZoSebou.Size = New System.Drawing.Size(268, 30)
        Me.BLayoutControlItemZoSebou.Text = "Zo sebou"
        Me.BLayoutControlItemZoSebou.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZoSebou.TextVisible = False
        'layPriemCena
        Me.layPriemCena.Control = Me.BSpinEditPriemCena
        Me.layPriemCena.Location = New System.Drawing.Point(492, 412)
        Me.layPriemCena.Name = "layPriemCena"
        Me.layPriemCena.Size = New System.Drawing.Size(260, 30)
        Me.layPriemCena.Text = "Priemerná cena"
        Me.layPriemCena.TextSize = New System.Drawing.Size(74, 13)
        'layNakupCena
        Me.layNakupCena.Control = Me.BSpinEditNakupCena
        Me.layNakupCena.Location = New System.Drawing.Point(233, 395)
        Me.layNakupCena.Name = "layNakupCena"
        Me.layNakupCena.Size = New System.Drawing.Size(519, 30)
        Me.layNakupCena.Text = "Nákupná cena"
        Me.layNakupCena.TextSize = New System.Drawing.Size(68, 13)
        'layMarzaPol
        Me.layMarzaPol.Control = Me.BSpinEditMarzaPol
        Me.layMarzaPol.Location = New System.Drawing.Point(233, 395)
        Me.layMarzaPol.Name = "layMarzaPol"
        Me.layMarzaPol.Size = New System.Drawing.Size(519, 30)
        Me.layMarzaPol.Text = "Marža (%)"
        Me.layMarzaPol.TextSize = New System.Drawing.Size(50, 20)
        'layCenaCelkom
        Me.layCenaCelkom.Control = Me.BSpinEditPolozkaCenaCelkom
        Me.layCenaCelkom.Location = New System.Drawing.Point(233, 490)
        Me.layCenaCelkom.Name = "layCenaCelkom"
        Me.layCenaCelkom.Size = New System.Drawing.Size(244, 34)
        Me.layCenaCelkom.Text = "Cena celkom"
        Me.layCenaCelkom.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenaCelkom.TextSize = New System.Drawing.Size(60, 13)
        Me.layCenaCelkom.TextToControlDistance = 5
        'Root
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem14, Me.LayoutControlItem1, Me.SplitterItem3, Me.BLayoutControlItemDotykSkupina, Me.SplitterItem4, Me.LayoutControlItem15, Me.BLayoutControlItemDotyk, Me.LayoutControlItem11, Me.EmptySpaceItem5, Me.LayoutControlItemVyhladat, Me.LayoutControlItem13, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.BLayoutControlItem2, Me.LayoutControlItemNazov, Me.LayoutControlItemMnozstvo, Me.LayoutControlItemCena, Me.BLayoutControlItemMJ, Me.bLayMJPV, Me.LayoutControlItemSklad, Me.SplitterItem5, Me.BLayoutControlItemNumpad, Me.EmptySpaceItem1, Me.SplitterItem2, Me.BLayoutControlItemUzatvorit, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.BLayoutControlItemVazenie, Me.BLayoutControlItemDphSadzba})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(1030, 584)
        Me.Root.TextVisible = False
        'LayoutControlItem3
        Me.LayoutControlItem3.Control = Me.bSimpleButtonPolozkaPridat
        Me.LayoutControlItem3.CustomizationFormText = "Položka, pridať"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(763, 424)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(267, 32)
        Me.LayoutControlItem3.Text = "Položka, pridať"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        'LayoutControlItem14
        Me.LayoutControlItem14.Control = Me.bSimpleButtonPolozkaUlozit
        Me.LayoutControlItem14.CustomizationFormText = "Položka, uložiť"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(763, 456)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(132, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.bGridControlPolozky
        Me.LayoutControlItem1.CustomizationFormText = "Položky predaja"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(224, 462)
        Me.LayoutControlItem1.Text = "Položky predaja"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        'SplitterItem3
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.Location = New System.Drawing.Point(224, 0)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(10, 584)
        'BLayoutControlItemDotykSkupina
        Me.BLayoutControlItemDotykSkupina.Control = Me.DotykSkupina
        Me.BLayoutControlItemDotykSkupina.Location = New System.Drawing.Point(234, 0)
        Me.BLayoutControlItemDotykSkupina.Name = "BLayoutControlItemDotykSkupina"
        Me.BLayoutControlItemDotykSkupina.Size = New System.Drawing.Size(796, 80)
        Me.BLayoutControlItemDotykSkupina.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDotykSkupina.TextVisible = False
        'SplitterItem4
        Me.SplitterItem4.AllowHotTrack = True
        Me.SplitterItem4.Location = New System.Drawing.Point(234, 80)
        Me.SplitterItem4.Name = "SplitterItem4"
        Me.SplitterItem4.Size = New System.Drawing.Size(796, 10)
        'LayoutControlItem15
        Me.LayoutControlItem15.Control = Me.bSimpleButtonPolozkaZrusit
        Me.LayoutControlItem15.CustomizationFormText = "Položka, zrušiť"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(895, 456)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(135, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        'BLayoutControlItemDotyk
        Me.BLayoutControlItemDotyk.Control = Me.Dotyk
        Me.BLayoutControlItemDotyk.Location = New System.Drawing.Point(234, 90)
        Me.BLayoutControlItemDotyk.Name = "BLayoutControlItemDotyk"
        Me.BLayoutControlItemDotyk.Size = New System.Drawing.Size(519, 285)
        Me.BLayoutControlItemDotyk.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDotyk.TextVisible = False
        'LayoutControlItem11
        Me.LayoutControlItem11.Control = Me.bLabelControlSumaCelkom
        Me.LayoutControlItem11.CustomizationFormText = "Výsledná suma"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 504)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(196, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(224, 80)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Výsledná suma"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        'EmptySpaceItem5
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(234, 375)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(519, 115)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        'LayoutControlItemVyhladat
        Me.LayoutControlItemVyhladat.Control = Me.bButtonEditVyhladat
        Me.LayoutControlItemVyhladat.CustomizationFormText = "Vyhľadať"
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(234, 490)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(487, 34)
        Me.LayoutControlItemVyhladat.Text = "Vyhľadať"
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(46, 13)
        'LayoutControlItem13
        Me.LayoutControlItem13.ContentVisible = False
        Me.LayoutControlItem13.Control = Me.bSimpleButtonBlocekUzatvorit
        Me.LayoutControlItem13.CustomizationFormText = "Bloček, uzatvoriť"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(763, 488)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(132, 32)
        Me.LayoutControlItem13.Text = "Bloček, uzatvoriť"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        'LayoutControlItem16
        Me.LayoutControlItem16.Control = Me.bSimpleButtonPolozkaNova
        Me.LayoutControlItem16.CustomizationFormText = "Položka, Nová"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 472)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItem16.Text = "Položka, Nová"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        'LayoutControlItem17
        Me.LayoutControlItem17.Control = Me.bSimpleButtonPolozkaUpravit
        Me.LayoutControlItem17.CustomizationFormText = "Položka, Opraviť"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(113, 472)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(111, 32)
        Me.LayoutControlItem17.Text = "Položka, Opraviť"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        'BLayoutControlItem2
        Me.BLayoutControlItem2.Control = Me.bSimpleButtonMenu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(721, 490)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(32, 34)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        'LayoutControlItemNazov
        Me.LayoutControlItemNazov.Control = Me.bTextEditPolozkaNazov
        Me.LayoutControlItemNazov.CustomizationFormText = "Názov"
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(234, 524)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItemNazov.Text = "Názov"
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(46, 13)
        'LayoutControlItemMnozstvo
        Me.LayoutControlItemMnozstvo.Control = Me.bSpinEditPolozkaMnozstvo
        Me.LayoutControlItemMnozstvo.CustomizationFormText = "Množstvo"
        Me.LayoutControlItemMnozstvo.Location = New System.Drawing.Point(475, 554)
        Me.LayoutControlItemMnozstvo.Name = "LayoutControlItemMnozstvo"
        Me.LayoutControlItemMnozstvo.Size = New System.Drawing.Size(135, 30)
        Me.LayoutControlItemMnozstvo.Text = "Množstvo"
        Me.LayoutControlItemMnozstvo.TextSize = New System.Drawing.Size(46, 13)
        'LayoutControlItemCena
        Me.LayoutControlItemCena.Control = Me.bSpinEditPolozkaCena
        Me.LayoutControlItemCena.CustomizationFormText = "Cena"
        Me.LayoutControlItemCena.Location = New System.Drawing.Point(610, 554)
        Me.LayoutControlItemCena.Name = "LayoutControlItemCena"
        Me.LayoutControlItemCena.Size = New System.Drawing.Size(143, 30)
        Me.LayoutControlItemCena.Text = "Cena"
        Me.LayoutControlItemCena.TextSize = New System.Drawing.Size(46, 13)
        'BLayoutControlItemMJ
        Me.BLayoutControlItemMJ.Control = Me.bLookUpEditPolozkaMJ
        Me.BLayoutControlItemMJ.Location = New System.Drawing.Point(475, 524)
        Me.BLayoutControlItemMJ.Name = "BLayoutControlItemMJ"
        Me.BLayoutControlItemMJ.Size = New System.Drawing.Size(135, 30)
        Me.BLayoutControlItemMJ.Text = "MJ"
        Me.BLayoutControlItemMJ.TextSize = New System.Drawing.Size(46, 13)
        'bLayMJPV
        Me.bLayMJPV.Control = Me.bSpinEditPolozkaMnozstvoMJPV
        Me.bLayMJPV.Location = New System.Drawing.Point(610, 524)
        Me.bLayMJPV.Name = "bLayMJPV"
        Me.bLayMJPV.Size = New System.Drawing.Size(143, 30)
        Me.bLayMJPV.Text = "="
        Me.bLayMJPV.TextSize = New System.Drawing.Size(46, 13)
        'LayoutControlItemSklad
        Me.LayoutControlItemSklad.Control = Me.bGridLookUpEditXnoSklad
        Me.LayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(234, 554)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(153, 30)
        Me.LayoutControlItemSklad.Text = "Sklad"
        Me.LayoutControlItemSklad.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(46, 13)
        'SplitterItem5
        Me.SplitterItem5.AllowHotTrack = True
        Me.SplitterItem5.Location = New System.Drawing.Point(0, 462)
        Me.SplitterItem5.Name = "SplitterItem5"
        Me.SplitterItem5.Size = New System.Drawing.Size(224, 10)
        'BLayoutControlItemNumpad
        Me.BLayoutControlItemNumpad.Control = Me.bShopNumpadOvladanie
        Me.BLayoutControlItemNumpad.Location = New System.Drawing.Point(763, 130)
        Me.BLayoutControlItemNumpad.Name = "BLayoutControlItemNumpad"
        Me.BLayoutControlItemNumpad.Size = New System.Drawing.Size(267, 239)
        Me.BLayoutControlItemNumpad.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNumpad.TextVisible = False
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(763, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(267, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'SplitterItem2
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.CustomizationFormText = "SplitterItem2"
        Me.SplitterItem2.Location = New System.Drawing.Point(753, 90)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 494)
        'BLayoutControlItemUzatvorit
        Me.BLayoutControlItemUzatvorit.Control = Me.BSimpleButtonNotSelectableUzatvorit
        Me.BLayoutControlItemUzatvorit.Location = New System.Drawing.Point(895, 520)
        Me.BLayoutControlItemUzatvorit.MinSize = New System.Drawing.Size(1, 1)
        Me.BLayoutControlItemUzatvorit.Name = "BLayoutControlItemUzatvorit"
        Me.BLayoutControlItemUzatvorit.Size = New System.Drawing.Size(135, 64)
        Me.BLayoutControlItemUzatvorit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemUzatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUzatvorit.TextVisible = False
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.bSimpleButtonBlocekZrusit
        Me.LayoutControlItem2.CustomizationFormText = "Bloček, zrušiť"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(763, 552)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(132, 32)
        Me.LayoutControlItem2.Text = "Bloček, zrušiť"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'LayoutControlItem12
        Me.LayoutControlItem12.Control = Me.bSimpleButtonBlocekUlozit
        Me.LayoutControlItem12.CustomizationFormText = "Bloček, uložiť"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(763, 520)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(132, 32)
        Me.LayoutControlItem12.Text = "Bloček, uložiť"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(763, 369)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(267, 55)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'BLayoutControlItemVazenie
        Me.BLayoutControlItemVazenie.Control = Me.BSimpleButtonNotSelectableVazenie
        Me.BLayoutControlItemVazenie.Location = New System.Drawing.Point(895, 488)
        Me.BLayoutControlItemVazenie.Name = "BLayoutControlItemVazenie"
        Me.BLayoutControlItemVazenie.Size = New System.Drawing.Size(135, 32)
        Me.BLayoutControlItemVazenie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVazenie.TextVisible = False
        'BLayoutControlItemDphSadzba
        Me.BLayoutControlItemDphSadzba.Control = Me.bDphSadzba
        Me.BLayoutControlItemDphSadzba.Location = New System.Drawing.Point(387, 554)
        Me.BLayoutControlItemDphSadzba.Name = "BLayoutControlItemDphSadzba"
        Me.BLayoutControlItemDphSadzba.Size = New System.Drawing.Size(88, 30)
        Me.BLayoutControlItemDphSadzba.Text = "DPH"
        Me.BLayoutControlItemDphSadzba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDphSadzba.TextSize = New System.Drawing.Size(20, 13)
        Me.BLayoutControlItemDphSadzba.TextToControlDistance = 5
        'bPopupMenuGridPredajUser
        Me.bPopupMenuGridPredajUser.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemBlocek), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserPolozkaNova), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemUserZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserPoznamka), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserIdentifikator)})
        Me.bPopupMenuGridPredajUser.Manager = Me.bBarManagerPredaj
        Me.bPopupMenuGridPredajUser.Name = "bPopupMenuGridPredajUser"
        'bPopupMenuGridPredajRow
        Me.bPopupMenuGridPredajRow.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemPolozka), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemRowPolozkaUpravit), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemRowPolozkaStorno, True)})
        Me.bPopupMenuGridPredajRow.Manager = Me.bBarManagerPredaj
        Me.bPopupMenuGridPredajRow.Name = "bPopupMenuGridPredajRow"
        'bImageCollectionPolozkaTyp
        Me.bImageCollectionPolozkaTyp.ImageStream = CType(resources.GetObject("bImageCollectionPolozkaTyp.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(0, "cervene.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(1, "cierne.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(2, "fialove.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(3, "modre.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(4, "tyrkysove.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(5, "zelene.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(6, "zlte.png")
        Me.bImageCollectionPolozkaTyp.Images.SetKeyName(7, "prazdne.png")
        'bPopupMenuGridPredajSummary
        Me.bPopupMenuGridPredajSummary.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemBlocek), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserPolozkaNova), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemUserZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserPoznamka), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemUserIdentifikator), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemPolozka), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemRowPolozkaUpravit), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemRowZlavy), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemRowPolozkaStorno, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemFunkcie), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarSubItemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemSummaryMedzisucet), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemSummaryZasuvka)})
        Me.bPopupMenuGridPredajSummary.Manager = Me.bBarManagerPredaj
        Me.bPopupMenuGridPredajSummary.Name = "bPopupMenuGridPredajSummary"
        'bPopupMenuGridPredajCeny
        Me.bPopupMenuGridPredajCeny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemCeny), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP1), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP2), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP3), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP4), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP5), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP6), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP7), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyP8), New DevExpress.XtraBars.LinkPersistInfo(Me.bBarButtonItemCenyN)})
        Me.bPopupMenuGridPredajCeny.Manager = Me.bBarManagerPredaj
        Me.bPopupMenuGridPredajCeny.Name = "bPopupMenuGridPredajCeny"
        'bSpinEditStavKarty
        Me.bSpinEditStavKarty.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditStavKarty.EnterMoveNextControl = True
        Me.bSpinEditStavKarty.Location = New System.Drawing.Point(262, 465)
        Me.bSpinEditStavKarty.Name = "bSpinEditStavKarty"
        Me.bSpinEditStavKarty.NoUpAndDown = True
        Me.bSpinEditStavKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditStavKarty.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditStavKarty.Properties.MaskSettings.Set("mask", "f2")
        Me.bSpinEditStavKarty.Size = New System.Drawing.Size(357, 20)
        Me.bSpinEditStavKarty.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditStavKarty.TabIndex = 7
        'layStavKarty
        Me.layStavKarty.Control = Me.bSpinEditStavKarty
        Me.layStavKarty.CustomizationFormText = "Stav karty"
        Me.layStavKarty.Location = New System.Drawing.Point(206, 460)
        Me.layStavKarty.Name = "layStavKarty"
        Me.layStavKarty.Size = New System.Drawing.Size(418, 30)
        Me.layStavKarty.Text = "Stav"
        Me.layStavKarty.TextSize = New System.Drawing.Size(50, 20)
        'EditShopPredajTouch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 611)
        Me.Controls.Add(Me.bLayoutControlHlavne)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "EditShopPredajTouch"
        Me.Text = "Predaj cez pokladňu - dotyková"
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlHlavne.ResumeLayout(False)
        CType(Me.BSpinEditPolozkaCenaCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDphSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bBarManagerPredaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMarzaPol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckEditZoSebou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPriemCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditNakupCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKartaVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPolozkaMnozstvoMJPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditPolozkaMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPolozkaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPolozkaMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTextEditPolozkaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGridLookUpEditXnoSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGridControlPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGridViewPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZoSebou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNakupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMarzaPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDotykSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDotyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayMJPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNumpad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDphSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuGridPredajUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuGridPredajRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bImageCollectionPolozkaTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuGridPredajSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bPopupMenuGridPredajCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditStavKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStavKarty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

End Namespace
