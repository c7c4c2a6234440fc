Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolVIZamena
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolVIZamena))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditLinqPozVSkl = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblMJ1 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.bCalcEditTagNum1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.bSimpleButtonVyrobneCisla = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditKusyMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditXpcSklad2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BButtonEditVyhladat1 = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSearchLookUpEditKarta2 = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView51 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditNazov1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditKusy1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyMJ1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ1 = New ObneDor.Fw.Win.bLookUpEdit()
        Me.bLayTagNum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPozVSkl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XpCollectionSun1 = New ObneDor.Fw.Data.XPCollectionSun()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditLinqPozVSkl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSkl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPozVSkl)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.bCalcEditTagNum1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.bSimpleButtonVyrobneCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad2)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat1)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.bLayTagNum1})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(962, 204, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSearchLookUpEditLinqPozVSkl
        '
        Me.BSearchLookUpEditLinqPozVSkl.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPozVSkl.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPozVSkl.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.EnterIndex = 0
        Me.BSearchLookUpEditLinqPozVSkl.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPozVSkl.EnterStop = False
        Me.BSearchLookUpEditLinqPozVSkl.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPozVSkl.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPozVSkl, "BSearchLookUpEditLinqPozVSkl")
        Me.BSearchLookUpEditLinqPozVSkl.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqPozVSkl.Name = "BSearchLookUpEditLinqPozVSkl"
        Me.BSearchLookUpEditLinqPozVSkl.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPozVSkl.OknoZVonka = False
        Me.BSearchLookUpEditLinqPozVSkl.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPozVSkl.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPozVSkl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPozVSkl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPozVSkl.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPozVSkl.Properties.NullText")
        Me.BSearchLookUpEditLinqPozVSkl.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqPozVSkl.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPozVSkl.View = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPozVSkl.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPozVSkl.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'lblMJ1
        '
        resources.ApplyResources(Me.lblMJ1, "lblMJ1")
        Me.lblMJ1.Name = "lblMJ1"
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'bCalcEditTagNum1
        '
        Me.bCalcEditTagNum1.EnterIndex = 0
        Me.bCalcEditTagNum1.EnterStop = False
        Me.bCalcEditTagNum1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bCalcEditTagNum1, "bCalcEditTagNum1")
        Me.bCalcEditTagNum1.MenuManager = Me.BarManagerEdit
        Me.bCalcEditTagNum1.Name = "bCalcEditTagNum1"
        Me.bCalcEditTagNum1.NemenitDisabledColor = False
        Me.bCalcEditTagNum1.NezobrazovatKalkulacku = True
        Me.bCalcEditTagNum1.NezobrazovatNulu = False
        Me.bCalcEditTagNum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bCalcEditTagNum1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bCalcEditTagNum1.StyleController = Me.BLayoutControl1
        Me.bCalcEditTagNum1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'RTFpanelPol
        '
        resources.ApplyResources(Me.RTFpanelPol, "RTFpanelPol")
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 10
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditVyhladat.Properties.Buttons16"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSklad, "BLookUpEditXpcSklad")
        Me.BLookUpEditXpcSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSklad.Properties.NullText = resources.GetString("BLookUpEditXpcSklad.Properties.NullText")
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKarta, "BSearchLookUpEditKarta")
        Me.BSearchLookUpEditKarta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        Me.BSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKarta.Properties.NullText = resources.GetString("BSearchLookUpEditKarta.Properties.NullText")
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 20
        Me.BCalcEditKusy.EnterMoveNextControl = True
        Me.BCalcEditKusy.EnterStop = True
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy, "BCalcEditKusy")
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusy.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditKusy.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = 0
        Me.BLookUpEditMJ.EnterMoveNextControl = True
        Me.BLookUpEditMJ.EnterStop = False
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMJ, "BLookUpEditMJ")
        Me.BLookUpEditMJ.Name = "BLookUpEditMJ"
        Me.BLookUpEditMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ.NoUpAndDown = True
        Me.BLookUpEditMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJ.Properties.NullText = resources.GetString("BLookUpEditMJ.Properties.NullText")
        Me.BLookUpEditMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ.VypniTriBodkyTlacitka = False
        '
        'bSimpleButtonVyrobneCisla
        '
        Me.bSimpleButtonVyrobneCisla.EnterIndex = 0
        Me.bSimpleButtonVyrobneCisla.EnterMoveNextControl = False
        Me.bSimpleButtonVyrobneCisla.EnterStop = False
        Me.bSimpleButtonVyrobneCisla.ImageOptions.Image = My.Resources.Resources.barcode2_16x16
        resources.ApplyResources(Me.bSimpleButtonVyrobneCisla, "bSimpleButtonVyrobneCisla")
        Me.bSimpleButtonVyrobneCisla.Name = "bSimpleButtonVyrobneCisla"
        Me.bSimpleButtonVyrobneCisla.PaintDisabledAsEnabled = False
        Me.bSimpleButtonVyrobneCisla.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = 0
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusyMJ, "BCalcEditKusyMJ")
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusyMJ.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BCalcEditKusyMJ.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'lblMJ
        '
        resources.ApplyResources(Me.lblMJ, "lblMJ")
        Me.lblMJ.Name = "lblMJ"
        '
        'BLookUpEditXpcSklad2
        '
        Me.BLookUpEditXpcSklad2.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad2.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad2.EnterIndex = 0
        Me.BLookUpEditXpcSklad2.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad2.EnterStop = False
        Me.BLookUpEditXpcSklad2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSklad2, "BLookUpEditXpcSklad2")
        Me.BLookUpEditXpcSklad2.Name = "BLookUpEditXpcSklad2"
        Me.BLookUpEditXpcSklad2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad2.NoUpAndDown = True
        Me.BLookUpEditXpcSklad2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSklad2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSklad2.Properties.NullText = resources.GetString("BLookUpEditXpcSklad2.Properties.NullText")
        Me.BLookUpEditXpcSklad2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad2.VypniTriBodkyTlacitka = False
        '
        'BButtonEditVyhladat1
        '
        Me.BButtonEditVyhladat1.EnterIndex = 10
        Me.BButtonEditVyhladat1.EnterStop = True
        Me.BButtonEditVyhladat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat1, "BButtonEditVyhladat1")
        Me.BButtonEditVyhladat1.Name = "BButtonEditVyhladat1"
        Me.BButtonEditVyhladat1.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions6, "EditorButtonImageOptions6")
        Me.BButtonEditVyhladat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat1.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BButtonEditVyhladat1.Properties.Buttons6"), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat1.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons15"), Boolean), EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, resources.GetString("BButtonEditVyhladat1.Properties.Buttons16"), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons17"), Object), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat1.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat1.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditKarta2
        '
        Me.BSearchLookUpEditKarta2.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta2.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta2.DetailMember = Nothing
        Me.BSearchLookUpEditKarta2.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta2.EnterIndex = 0
        Me.BSearchLookUpEditKarta2.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta2.EnterStop = False
        Me.BSearchLookUpEditKarta2.Funkcie = Nothing
        Me.BSearchLookUpEditKarta2.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta2.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKarta2, "BSearchLookUpEditKarta2")
        Me.BSearchLookUpEditKarta2.Name = "BSearchLookUpEditKarta2"
        Me.BSearchLookUpEditKarta2.NoUpAndDown = True
        Me.BSearchLookUpEditKarta2.OknoZVonka = False
        Me.BSearchLookUpEditKarta2.ParentObject = Nothing
        Me.BSearchLookUpEditKarta2.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKarta2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKarta2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKarta2.Properties.NullText = resources.GetString("BSearchLookUpEditKarta2.Properties.NullText")
        Me.BSearchLookUpEditKarta2.Properties.PopupView = Me.GridView51
        Me.BSearchLookUpEditKarta2.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta2.View = Nothing
        Me.BSearchLookUpEditKarta2.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta2.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta2.ZapniPictureButtons = False
        '
        'GridView51
        '
        Me.GridView51.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView51.Name = "GridView51"
        Me.GridView51.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView51.OptionsView.ShowGroupPanel = False
        '
        'BTextEditNazov1
        '
        Me.BTextEditNazov1.EnterIndex = 0
        Me.BTextEditNazov1.EnterStop = False
        Me.BTextEditNazov1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov1, "BTextEditNazov1")
        Me.BTextEditNazov1.Name = "BTextEditNazov1"
        Me.BTextEditNazov1.NoUpAndDown = True
        Me.BTextEditNazov1.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKusy1
        '
        Me.BCalcEditKusy1.EnterIndex = 20
        Me.BCalcEditKusy1.EnterMoveNextControl = True
        Me.BCalcEditKusy1.EnterStop = True
        Me.BCalcEditKusy1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy1, "BCalcEditKusy1")
        Me.BCalcEditKusy1.Name = "BCalcEditKusy1"
        Me.BCalcEditKusy1.NemenitDisabledColor = False
        Me.BCalcEditKusy1.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy1.NezobrazovatNulu = False
        Me.BCalcEditKusy1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusy1.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons5"), Boolean), EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, resources.GetString("BCalcEditKusy1.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusy1.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusy1.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyMJ1
        '
        Me.BCalcEditKusyMJ1.EnterIndex = 0
        Me.BCalcEditKusyMJ1.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ1.EnterStop = False
        Me.BCalcEditKusyMJ1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusyMJ1, "BCalcEditKusyMJ1")
        Me.BCalcEditKusyMJ1.Name = "BCalcEditKusyMJ1"
        Me.BCalcEditKusyMJ1.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ1.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ1.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusyMJ1.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons5"), Boolean), EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, resources.GetString("BCalcEditKusyMJ1.Properties.Buttons6"), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusyMJ1.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusyMJ1.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ1
        '
        Me.BLookUpEditMJ1.DajLenPrezeranie = False
        Me.BLookUpEditMJ1.EditValueObject = Nothing
        Me.BLookUpEditMJ1.EnterIndex = 0
        Me.BLookUpEditMJ1.EnterMoveNextControl = True
        Me.BLookUpEditMJ1.EnterStop = False
        Me.BLookUpEditMJ1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMJ1, "BLookUpEditMJ1")
        Me.BLookUpEditMJ1.Name = "BLookUpEditMJ1"
        Me.BLookUpEditMJ1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ1.NoUpAndDown = True
        Me.BLookUpEditMJ1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJ1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJ1.Properties.NullText = resources.GetString("BLookUpEditMJ1.Properties.NullText")
        Me.BLookUpEditMJ1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ1.VypniTriBodkyTlacitka = False
        '
        'bLayTagNum1
        '
        Me.bLayTagNum1.Control = Me.bCalcEditTagNum1
        Me.bLayTagNum1.Location = New System.Drawing.Point(347, 186)
        Me.bLayTagNum1.Name = "bLayTagNum1"
        Me.bLayTagNum1.Size = New System.Drawing.Size(125, 32)
        resources.ApplyResources(Me.bLayTagNum1, "bLayTagNum1")
        Me.bLayTagNum1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(714, 477)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(714, 477)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItemVyhladat, Me.LayoutControlItem1, Me.layEditKusyMJ, Me.LayoutControlItemVyrCisla, Me.LayoutControlItem2, Me.BLayoutControlItemNazov, Me.EmptySpaceItem6, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItemVyhladat1, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.BLayoutControlItemNazov1, Me.LayoutControlItem9, Me.layEditKusyMJ1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.LayoutControlItem10, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItemPozVSkl})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(690, 427)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(459, 60)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(231, 34)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(231, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(459, 34)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(171, 124)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Size = New System.Drawing.Size(91, 32)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItemVyrCisla
        '
        Me.LayoutControlItemVyrCisla.Control = Me.bSimpleButtonVyrobneCisla
        resources.ApplyResources(Me.LayoutControlItemVyrCisla, "LayoutControlItemVyrCisla")
        Me.LayoutControlItemVyrCisla.Location = New System.Drawing.Point(490, 124)
        Me.LayoutControlItemVyrCisla.Name = "LayoutControlItemVyrCisla"
        Me.LayoutControlItemVyrCisla.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItemVyrCisla.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVyrCisla.TextVisible = False
        Me.LayoutControlItemVyrCisla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(171, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 94)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(690, 30)
        resources.ApplyResources(Me.BLayoutControlItemNazov, "BLayoutControlItemNazov")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 401)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(690, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLabel1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 30)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(231, 30)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLabel2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 217)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(231, 30)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcSklad2
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 247)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemVyhladat1
        '
        Me.LayoutControlItemVyhladat1.Control = Me.BButtonEditVyhladat1
        resources.ApplyResources(Me.LayoutControlItemVyhladat1, "LayoutControlItemVyhladat1")
        Me.LayoutControlItemVyhladat1.Location = New System.Drawing.Point(0, 277)
        Me.LayoutControlItemVyhladat1.Name = "LayoutControlItemVyhladat1"
        Me.LayoutControlItemVyhladat1.Size = New System.Drawing.Size(231, 34)
        Me.LayoutControlItemVyhladat1.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(231, 217)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(459, 64)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSearchLookUpEditKarta2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(231, 281)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(459, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemNazov1
        '
        Me.BLayoutControlItemNazov1.Control = Me.BTextEditNazov1
        resources.ApplyResources(Me.BLayoutControlItemNazov1, "BLayoutControlItemNazov1")
        Me.BLayoutControlItemNazov1.Location = New System.Drawing.Point(0, 311)
        Me.BLayoutControlItemNazov1.Name = "BLayoutControlItemNazov1"
        Me.BLayoutControlItemNazov1.Size = New System.Drawing.Size(690, 30)
        Me.BLayoutControlItemNazov1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditKusy1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 341)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(74, 13)
        '
        'layEditKusyMJ1
        '
        Me.layEditKusyMJ1.Control = Me.BCalcEditKusyMJ1
        resources.ApplyResources(Me.layEditKusyMJ1, "layEditKusyMJ1")
        Me.layEditKusyMJ1.Location = New System.Drawing.Point(171, 341)
        Me.layEditKusyMJ1.Name = "layEditKusyMJ1"
        Me.layEditKusyMJ1.Size = New System.Drawing.Size(105, 30)
        Me.layEditKusyMJ1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ1.TextSize = New System.Drawing.Size(8, 13)
        Me.layEditKusyMJ1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(262, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(228, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(171, 156)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(519, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 186)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(690, 31)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditMJ1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 371)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.lblMJ1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(276, 341)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(414, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(171, 371)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(266, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPozVSkl
        '
        Me.BLayoutControlItemPozVSkl.Control = Me.BSearchLookUpEditLinqPozVSkl
        Me.BLayoutControlItemPozVSkl.Location = New System.Drawing.Point(437, 371)
        Me.BLayoutControlItemPozVSkl.Name = "BLayoutControlItemPozVSkl"
        Me.BLayoutControlItemPozVSkl.Size = New System.Drawing.Size(253, 30)
        resources.ApplyResources(Me.BLayoutControlItemPozVSkl, "BLayoutControlItemPozVSkl")
        Me.BLayoutControlItemPozVSkl.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItemPozVSkl.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = My.Resources.Resources.contentautoarrange_16x16
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(690, 427)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RTFpanelPol
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(690, 427)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'XpCollectionSun1
        '
        Me.XpCollectionSun1.FilterCriteria = Nothing
        Me.XpCollectionSun1.FixCriteria = Nothing
        Me.XpCollectionSun1.iCriteria = Nothing
        Me.XpCollectionSun1.iPrehladFixCriteria = Nothing
        Me.XpCollectionSun1.iTypZobrazenejAgendy = ""
        Me.XpCollectionSun1.NazovKolekcie = ""
        Me.XpCollectionSun1.NoSecurity = False
        Me.XpCollectionSun1.OldFilter = Nothing
        Me.XpCollectionSun1.PrehladFixCriteria = Nothing
        Me.XpCollectionSun1.Recyklovane = Nothing
        Me.XpCollectionSun1.SecurityOn = False
        '
        'EditPolVIZamena
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.Riadky
        Me.Name = "EditPolVIZamena"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditLinqPozVSkl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSkl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditKarta As ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents bSimpleButtonVyrobneCisla As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditKusyMJ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lblMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents BButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyrCisla As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GroupText As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RTFpanelPol As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents XpCollectionSun1 As ObneDor.Fw.Data.XPCollectionSun
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bCalcEditTagNum1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents bLayTagNum1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcSklad2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditVyhladat1 As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemVyhladat1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditKarta2 As ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta
    Friend WithEvents GridView51 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKusy1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKusyMJ1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layEditKusyMJ1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblMJ1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLookUpEditMJ1 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqPozVSkl As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSkl As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
