Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolCD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolCD))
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
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboSposobPriradenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.bSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditDph = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCalcEditSumaDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaBez = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditCena = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditCenaDPH = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditCenaZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditCenaDPHZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditSumaBezZah = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSumaDPHZah = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.lblZaMj = New ObneDor.Fw.Win.bLabel()
        Me.lblZaMjZah = New ObneDor.Fw.Win.bLabel()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BCalcEditSumaDoklBez = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklDPH = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklBezZah = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditSumaDoklDPHZah = New ObneDor.Fw.Win.bCalcEditBold()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZahDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.bLayZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutSposobPriradenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklBezZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LaySumaDoklDPHZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemZadatCelkovuSumu = New DevExpress.XtraBars.BarButtonItem()
        Me.lblMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLabel()
        Me.layMnozstvoDalsieMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboSposobPriradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaBezZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklBez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklBezZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaDoklDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSposobPriradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemZadatCelkovuSumu})
        Me.BarManagerEdit.MaxItemId = 20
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZadatCelkovuSumu)})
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboSposobPriradenia)
        Me.BLayoutControl1.Controls.Add(Me.bSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaBez)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaBezZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.lblZaMj)
        Me.BLayoutControl1.Controls.Add(Me.lblZaMjZah)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklBez)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklBezZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDoklDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.lblMnozstvoDalsieMJ)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layMnozstvoDalsieMJ})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1207, 147, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboSposobPriradenia
        '
        Me.BImageComboSposobPriradenia.EnterIndex = 0
        Me.BImageComboSposobPriradenia.EnterStop = False
        Me.BImageComboSposobPriradenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboSposobPriradenia, "BImageComboSposobPriradenia")
        Me.BImageComboSposobPriradenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboSposobPriradenia.Name = "BImageComboSposobPriradenia"
        Me.BImageComboSposobPriradenia.NoUpAndDown = True
        Me.BImageComboSposobPriradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboSposobPriradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboSposobPriradenia.StyleController = Me.BLayoutControl1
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
        Me.bSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.bSearchLookUpEditZakazka.Name = "bSearchLookUpEditZakazka"
        Me.bSearchLookUpEditZakazka.NoUpAndDown = True
        Me.bSearchLookUpEditZakazka.OknoZVonka = False
        Me.bSearchLookUpEditZakazka.ParentObject = Nothing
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
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 10
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions1, "EditorButtonImageOptions1")
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), Object), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        '
        'lblMJ
        '
        resources.ApplyResources(Me.lblMJ, "lblMJ")
        Me.lblMJ.Name = "lblMJ"
        '
        'BLookUpEditDph
        '
        Me.BLookUpEditDph.DajLenPrezeranie = False
        Me.BLookUpEditDph.EditValueObject = Nothing
        Me.BLookUpEditDph.EnterIndex = 0
        Me.BLookUpEditDph.EnterStop = False
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'BCalcEditSumaDPH
        '
        Me.BCalcEditSumaDPH.EnterIndex = 0
        Me.BCalcEditSumaDPH.EnterStop = False
        Me.BCalcEditSumaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPH, "BCalcEditSumaDPH")
        Me.BCalcEditSumaDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaDPH.Name = "BCalcEditSumaDPH"
        Me.BCalcEditSumaDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBez
        '
        Me.BCalcEditSumaBez.EnterIndex = 0
        Me.BCalcEditSumaBez.EnterStop = False
        Me.BCalcEditSumaBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBez, "BCalcEditSumaBez")
        Me.BCalcEditSumaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaBez.Name = "BCalcEditSumaBez"
        Me.BCalcEditSumaBez.NemenitDisabledColor = False
        Me.BCalcEditSumaBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBez.NezobrazovatNulu = False
        Me.BCalcEditSumaBez.Properties.ReadOnly = True
        Me.BCalcEditSumaBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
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
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 30
        Me.BCalcEditCena.EnterMoveNextControl = True
        Me.BCalcEditCena.EnterStop = True
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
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
        'BCalcEditCenaDPH
        '
        Me.BCalcEditCenaDPH.EnterIndex = 40
        Me.BCalcEditCenaDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaDPH.EnterStop = True
        Me.BCalcEditCenaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPH, "BCalcEditCenaDPH")
        Me.BCalcEditCenaDPH.Name = "BCalcEditCenaDPH"
        Me.BCalcEditCenaDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaZah
        '
        Me.BCalcEditCenaZah.EnterIndex = 50
        Me.BCalcEditCenaZah.EnterMoveNextControl = True
        Me.BCalcEditCenaZah.EnterStop = True
        Me.BCalcEditCenaZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaZah, "BCalcEditCenaZah")
        Me.BCalcEditCenaZah.Name = "BCalcEditCenaZah"
        Me.BCalcEditCenaZah.NemenitDisabledColor = False
        Me.BCalcEditCenaZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaZah.NezobrazovatNulu = False
        Me.BCalcEditCenaZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaDPHZah
        '
        Me.BCalcEditCenaDPHZah.EnterIndex = 60
        Me.BCalcEditCenaDPHZah.EnterMoveNextControl = True
        Me.BCalcEditCenaDPHZah.EnterStop = True
        Me.BCalcEditCenaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPHZah, "BCalcEditCenaDPHZah")
        Me.BCalcEditCenaDPHZah.Name = "BCalcEditCenaDPHZah"
        Me.BCalcEditCenaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditCenaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditCenaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBezZah
        '
        Me.BCalcEditSumaBezZah.EnterIndex = 0
        Me.BCalcEditSumaBezZah.EnterStop = False
        Me.BCalcEditSumaBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBezZah, "BCalcEditSumaBezZah")
        Me.BCalcEditSumaBezZah.Name = "BCalcEditSumaBezZah"
        Me.BCalcEditSumaBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDPHZah
        '
        Me.BCalcEditSumaDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDPHZah.EnterStop = False
        Me.BCalcEditSumaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPHZah, "BCalcEditSumaDPHZah")
        Me.BCalcEditSumaDPHZah.Name = "BCalcEditSumaDPHZah"
        Me.BCalcEditSumaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPHZah.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'lblZaMj
        '
        resources.ApplyResources(Me.lblZaMj, "lblZaMj")
        Me.lblZaMj.Name = "lblZaMj"
        '
        'lblZaMjZah
        '
        resources.ApplyResources(Me.lblZaMjZah, "lblZaMjZah")
        Me.lblZaMjZah.Name = "lblZaMjZah"
        '
        'RTFpanelPol
        '
        resources.ApplyResources(Me.RTFpanelPol, "RTFpanelPol")
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        '
        'BCalcEditSumaDoklBez
        '
        Me.BCalcEditSumaDoklBez.EnterIndex = 0
        Me.BCalcEditSumaDoklBez.EnterStop = False
        Me.BCalcEditSumaDoklBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBez, "BCalcEditSumaDoklBez")
        Me.BCalcEditSumaDoklBez.Name = "BCalcEditSumaDoklBez"
        Me.BCalcEditSumaDoklBez.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBez.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBez.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBez.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBez.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBez.TabStop = False
        Me.BCalcEditSumaDoklBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPH
        '
        Me.BCalcEditSumaDoklDPH.EnterIndex = 0
        Me.BCalcEditSumaDoklDPH.EnterStop = False
        Me.BCalcEditSumaDoklDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPH, "BCalcEditSumaDoklDPH")
        Me.BCalcEditSumaDoklDPH.Name = "BCalcEditSumaDoklDPH"
        Me.BCalcEditSumaDoklDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPH.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPH.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPH.TabStop = False
        Me.BCalcEditSumaDoklDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklBezZah
        '
        Me.BCalcEditSumaDoklBezZah.EnterIndex = 0
        Me.BCalcEditSumaDoklBezZah.EnterStop = False
        Me.BCalcEditSumaDoklBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBezZah, "BCalcEditSumaDoklBezZah")
        Me.BCalcEditSumaDoklBezZah.Name = "BCalcEditSumaDoklBezZah"
        Me.BCalcEditSumaDoklBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBezZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBezZah.TabStop = False
        Me.BCalcEditSumaDoklBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPHZah
        '
        Me.BCalcEditSumaDoklDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDoklDPHZah.EnterStop = False
        Me.BCalcEditSumaDoklDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPHZah, "BCalcEditSumaDoklDPHZah")
        Me.BCalcEditSumaDoklDPHZah.Name = "BCalcEditSumaDoklDPHZah"
        Me.BCalcEditSumaDoklDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons6"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons7"), Object), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPHZah.TabStop = False
        Me.BCalcEditSumaDoklDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(554, 408)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(554, 408)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.layCenaZah, Me.EmptySpaceItem4, Me.layCenaZahDph, Me.LayoutControlItem11, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem3, Me.LayoutControlItemVyhladat, Me.bLayZakazka, Me.EmptySpaceItem6, Me.LayoutSposobPriradenia, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LaySumaBezZah, Me.LaySumaDPHZah, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.LayoutControlItem16, Me.LaySumaDoklBezZah, Me.LaySumaDoklDPHZah, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem4, Me.EmptySpaceItem9, Me.EmptySpaceItem10})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(530, 358)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(244, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(286, 28)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(530, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(153, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(153, 96)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(91, 30)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCenaDPH
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(244, 126)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(174, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(153, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(530, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.Location = New System.Drawing.Point(0, 156)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZah.Size = New System.Drawing.Size(153, 30)
        Me.layCenaZah.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(153, 156)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(91, 30)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.Location = New System.Drawing.Point(244, 156)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layCenaZahDph.Size = New System.Drawing.Size(174, 30)
        Me.layCenaZahDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(56, 13)
        Me.layCenaZahDph.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditDph
        Me.LayoutControlItem11.Location = New System.Drawing.Point(153, 126)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 5)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(91, 30)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(356, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(63, 30)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(244, 96)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layEditKusyMJ.Size = New System.Drawing.Size(112, 30)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblZaMj
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(418, 126)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblZaMjZah
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(418, 156)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(419, 96)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(111, 30)
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(244, 28)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(39, 13)
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 186)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.bLayZakazka.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(244, 186)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(286, 24)
        '
        'LayoutSposobPriradenia
        '
        Me.LayoutSposobPriradenia.Control = Me.BImageComboSposobPriradenia
        Me.LayoutSposobPriradenia.Location = New System.Drawing.Point(0, 220)
        Me.LayoutSposobPriradenia.Name = "LayoutSposobPriradenia"
        Me.LayoutSposobPriradenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutSposobPriradenia.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.LayoutSposobPriradenia, "LayoutSposobPriradenia")
        Me.LayoutSposobPriradenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutSposobPriradenia.TextSize = New System.Drawing.Size(127, 13)
        Me.LayoutSposobPriradenia.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditSumaBez
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.equalto_16x16
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 298)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSumaDPH
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(131, 298)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextVisible = False
        '
        'LaySumaBezZah
        '
        Me.LaySumaBezZah.Control = Me.BCalcEditSumaBezZah
        resources.ApplyResources(Me.LaySumaBezZah, "LaySumaBezZah")
        Me.LaySumaBezZah.Location = New System.Drawing.Point(295, 298)
        Me.LaySumaBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.Name = "LaySumaBezZah"
        Me.LaySumaBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaBezZah.TextToControlDistance = 5
        Me.LaySumaBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDPHZah
        '
        Me.LaySumaDPHZah.Control = Me.BCalcEditSumaDPHZah
        resources.ApplyResources(Me.LaySumaDPHZah, "LaySumaDPHZah")
        Me.LaySumaDPHZah.Location = New System.Drawing.Point(427, 298)
        Me.LaySumaDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.Name = "LaySumaDPHZah"
        Me.LaySumaDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDPHZah.TextVisible = False
        Me.LaySumaDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(234, 298)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(61, 60)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSumaDoklBez
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 328)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditSumaDoklDPH
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(131, 328)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextVisible = False
        '
        'LaySumaDoklBezZah
        '
        Me.LaySumaDoklBezZah.Control = Me.BCalcEditSumaDoklBezZah
        resources.ApplyResources(Me.LaySumaDoklBezZah, "LaySumaDoklBezZah")
        Me.LaySumaDoklBezZah.Location = New System.Drawing.Point(295, 328)
        Me.LaySumaDoklBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.Name = "LaySumaDoklBezZah"
        Me.LaySumaDoklBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaDoklBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaDoklBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaDoklBezZah.TextToControlDistance = 5
        Me.LaySumaDoklBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LaySumaDoklDPHZah
        '
        Me.LaySumaDoklDPHZah.Control = Me.BCalcEditSumaDoklDPHZah
        resources.ApplyResources(Me.LaySumaDoklDPHZah, "LaySumaDoklDPHZah")
        Me.LaySumaDoklDPHZah.Location = New System.Drawing.Point(427, 328)
        Me.LaySumaDoklDPHZah.MaxSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.MinSize = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.Name = "LaySumaDoklDPHZah"
        Me.LaySumaDoklDPHZah.Size = New System.Drawing.Size(103, 30)
        Me.LaySumaDoklDPHZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaDoklDPHZah.TextVisible = False
        Me.LaySumaDoklDPHZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(419, 220)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(111, 24)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(530, 20)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(39, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(286, 24)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 244)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(530, 54)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = CType(resources.GetObject("GroupText.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupText, "GroupText")
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(530, 358)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RTFpanelPol
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(530, 358)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'BarButtonItemZadatCelkovuSumu
        '
        resources.ApplyResources(Me.BarButtonItemZadatCelkovuSumu, "BarButtonItemZadatCelkovuSumu")
        Me.BarButtonItemZadatCelkovuSumu.Id = 19
        Me.BarButtonItemZadatCelkovuSumu.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.BarButtonItemZadatCelkovuSumu.Name = "BarButtonItemZadatCelkovuSumu"
        '
        'lblMnozstvoDalsieMJ
        '
        resources.ApplyResources(Me.lblMnozstvoDalsieMJ, "lblMnozstvoDalsieMJ")
        Me.lblMnozstvoDalsieMJ.Name = "lblMnozstvoDalsieMJ"
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        resources.ApplyResources(Me.layMnozstvoDalsieMJ, "layMnozstvoDalsieMJ")
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(0, 378)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(554, 30)
        Me.layMnozstvoDalsieMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMnozstvoDalsieMJ.TextToControlDistance = 0
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'EditPolCD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.ZrusRiadkyAOpakujFokusNaPrveNevyplnenePole
        Me.Name = "EditPolCD"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboSposobPriradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklBezZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDoklDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLayZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSposobPriradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklBezZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaySumaDoklDPHZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoDalsieMJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCena As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BSearchLookUpEditKarta As ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents GroupText As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditCenaDPH As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BCalcEditCenaZah As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BCalcEditCenaDPHZah As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BCalcEditSumaBez As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaBezZah As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaDPHZah As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditDph As ObneDor.EcoSun.Win.bLookUpEditDphPol
    Friend WithEvents lblMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditKusyMJ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lblZaMj As ObneDor.Fw.Win.bLabel
    Friend WithEvents lblZaMjZah As ObneDor.Fw.Win.bLabel
    Friend WithEvents RTFpanelPol As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents bSearchLookUpEditZakazka As ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCalcEditSumaDoklBez As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPH As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklBezZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPHZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BImageComboSposobPriradenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZahDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLayZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutSposobPriradenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BarButtonItemZadatCelkovuSumu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblMnozstvoDalsieMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents layMnozstvoDalsieMJ As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
