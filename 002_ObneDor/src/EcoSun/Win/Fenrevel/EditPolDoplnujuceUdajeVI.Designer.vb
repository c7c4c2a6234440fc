Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPolDoplnujuceUdajeVI
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolDoplnujuceUdajeVI))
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoVyrobca = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditCVDvyrAkaTag = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.bCalcEditTagNum1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonSarze = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabelControlStav = New ObneDor.Fw.Win.bLabelControl()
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
        Me.bSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.bLayTagNum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.laySarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bLayZakazka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XpCollectionSun1 = New ObneDor.Fw.Data.XPCollectionSun()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCVDvyrAkaTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCVDvyrAkaTag)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.bCalcEditTagNum1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSarze)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlStav)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.bSimpleButtonVyrobneCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.bSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.bLayTagNum1, Me.LayoutControlItemVyhladat, Me.BLayoutControlItemNazov})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(962, 204, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoVyrobca
        '
        Me.BLookUpEditXnoVyrobca.DajLenPrezeranie = False
        Me.BLookUpEditXnoVyrobca.DetailMember = Nothing
        Me.BLookUpEditXnoVyrobca.EditValueObject = Nothing
        Me.BLookUpEditXnoVyrobca.EnterIndex = 0
        Me.BLookUpEditXnoVyrobca.EnterStop = False
        Me.BLookUpEditXnoVyrobca.Funkcie = Nothing
        Me.BLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVyrobca, "BLookUpEditXnoVyrobca")
        Me.BLookUpEditXnoVyrobca.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVyrobca.Name = "BLookUpEditXnoVyrobca"
        Me.BLookUpEditXnoVyrobca.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVyrobca.NoUpAndDown = True
        Me.BLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVyrobca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVyrobca.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVyrobca.VypniEditTlacitka = False
        Me.BLookUpEditXnoVyrobca.VypniGridTlacitko = False
        Me.BLookUpEditXnoVyrobca.VypniNovy = False
        Me.BLookUpEditXnoVyrobca.VypniTriBodkyTlacitka = False
        '
        'BTextEditCVDvyrAkaTag
        '
        Me.BTextEditCVDvyrAkaTag.EnterIndex = 0
        Me.BTextEditCVDvyrAkaTag.EnterStop = False
        Me.BTextEditCVDvyrAkaTag.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCVDvyrAkaTag, "BTextEditCVDvyrAkaTag")
        Me.BTextEditCVDvyrAkaTag.MenuManager = Me.BarManagerEdit
        Me.BTextEditCVDvyrAkaTag.Name = "BTextEditCVDvyrAkaTag"
        Me.BTextEditCVDvyrAkaTag.NoUpAndDown = True
        Me.BTextEditCVDvyrAkaTag.ReadOnlyKeepNormalColors = True
        Me.BTextEditCVDvyrAkaTag.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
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
        'BSimpleButtonSarze
        '
        Me.BSimpleButtonSarze.EnterIndex = 0
        Me.BSimpleButtonSarze.EnterMoveNextControl = False
        Me.BSimpleButtonSarze.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonSarze, "BSimpleButtonSarze")
        Me.BSimpleButtonSarze.Name = "BSimpleButtonSarze"
        Me.BSimpleButtonSarze.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSarze.StyleController = Me.BLayoutControl1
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
        'BLabelControlStav
        '
        Me.BLabelControlStav.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlStav, "BLabelControlStav")
        Me.BLabelControlStav.Name = "BLabelControlStav"
        Me.BLabelControlStav.StyleController = Me.BLayoutControl1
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
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditVyhladat.Properties.Buttons16"), resources.GetObject("BButtonEditVyhladat.Properties.Buttons17"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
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
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusy.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditKusy.Properties.Buttons6"), resources.GetObject("BCalcEditKusy.Properties.Buttons7"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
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
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusyMJ.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BCalcEditKusyMJ.Properties.Buttons6"), resources.GetObject("BCalcEditKusyMJ.Properties.Buttons7"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'lblMJ
        '
        resources.ApplyResources(Me.lblMJ, "lblMJ")
        Me.lblMJ.Name = "lblMJ"
        '
        'bSearchLookUpEditZakazka
        '
        Me.bSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.bSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.bSearchLookUpEditZakazka.DetailMember = Nothing
        Me.bSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.bSearchLookUpEditZakazka.EnterIndex = 0
        Me.bSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.bSearchLookUpEditZakazka.EnterStop = False
        Me.bSearchLookUpEditZakazka.Funkcie = Nothing
        Me.bSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.bSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.bSearchLookUpEditZakazka, "bSearchLookUpEditZakazka")
        Me.bSearchLookUpEditZakazka.Name = "bSearchLookUpEditZakazka"
        Me.bSearchLookUpEditZakazka.NoUpAndDown = True
        Me.bSearchLookUpEditZakazka.OknoZVonka = False
        Me.bSearchLookUpEditZakazka.ParentObject = Nothing
        Me.bSearchLookUpEditZakazka.Properties.AllowMouseWheel = False
        Me.bSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bSearchLookUpEditZakazka.Properties.NullText = resources.GetString("bSearchLookUpEditZakazka.Properties.NullText")
        Me.bSearchLookUpEditZakazka.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.bSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.bSearchLookUpEditZakazka.View = Nothing
        Me.bSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.bSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.bSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterMoveNextControl = True
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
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
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(50, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(476, 30)
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNazov.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(500, 375)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(500, 375)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.layEditKusyMJ, Me.LayoutControlItem5, Me.LayoutControlItemVyrCisla, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.laySarze, Me.bLayZakazka, Me.LayoutControlItem7, Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItemDatum, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(476, 325)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(224, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(224, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(252, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(476, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 13)
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(257, 60)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Size = New System.Drawing.Size(94, 32)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(351, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(26, 32)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemVyrCisla
        '
        Me.LayoutControlItemVyrCisla.Control = Me.bSimpleButtonVyrobneCisla
        resources.ApplyResources(Me.LayoutControlItemVyrCisla, "LayoutControlItemVyrCisla")
        Me.LayoutControlItemVyrCisla.Location = New System.Drawing.Point(377, 60)
        Me.LayoutControlItemVyrCisla.Name = "LayoutControlItemVyrCisla"
        Me.LayoutControlItemVyrCisla.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItemVyrCisla.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVyrCisla.TextVisible = False
        Me.LayoutControlItemVyrCisla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(197, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(60, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(197, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(235, 244)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(241, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(235, 92)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(134, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'laySarze
        '
        Me.laySarze.Control = Me.BSimpleButtonSarze
        Me.laySarze.Location = New System.Drawing.Point(369, 92)
        Me.laySarze.Name = "laySarze"
        Me.laySarze.Size = New System.Drawing.Size(107, 32)
        Me.laySarze.TextSize = New System.Drawing.Size(0, 0)
        Me.laySarze.TextVisible = False
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 92)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Size = New System.Drawing.Size(235, 32)
        Me.bLayZakazka.TextSize = New System.Drawing.Size(50, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(238, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(50, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabelControlStav
        Me.BLayoutControlItem1.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 244)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(235, 26)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(24, 16)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 270)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(476, 55)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(238, 30)
        resources.ApplyResources(Me.BLayoutControlItemDatum, "BLayoutControlItemDatum")
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(50, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCVDvyrAkaTag
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 184)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(476, 30)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXnoVyrobca
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 214)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(476, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = My.Resources.Resources.contentautoarrange_16x16
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(476, 325)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.TextLocation = DevExpress.Utils.Locations.Left
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RTFpanelPol
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(476, 325)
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
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(238, 124)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(238, 30)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(238, 154)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(238, 30)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPolDoplnujuceUdajeVI
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.Osetruje
        Me.Name = "EditPolDoplnujuceUdajeVI"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCVDvyrAkaTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEditTagNum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayTagNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollectionSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BLabelControlStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSarze As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents laySarze As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSearchLookUpEditZakazka As ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bLayZakazka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCena As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bCalcEditTagNum1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents bLayTagNum1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCVDvyrAkaTag As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVyrobca As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
