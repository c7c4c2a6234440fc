<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditWfsDefiniciaKrok
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditWfsDefiniciaKrok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZamietnutie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSchvalovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditPracovneDni = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxAutomatickyUkoncitAko = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditDniAutomatickyUkoncit = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKrokPoZamietnuti = New ObneDor.EcoSun.Win.bCalcEditWfsKrok()
        Me.BCalcEditKrokPosSchvaleni = New ObneDor.EcoSun.Win.bCalcEditWfsKrok()
        Me.BCalcEditCisloKroku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditOsoby = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPosty = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditOsobySch = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPostySch = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditOsobyZam = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPostyZam = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZamietnutie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPracovneDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxAutomatickyUkoncitAko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniAutomatickyUkoncit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKrokPoZamietnuti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKrokPosSchvaleni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloKroku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxPotrebnyPocetNaSchvalenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPosty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOsobySch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPostySch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOsobyZam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPostyZam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamietnutie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSchvalovanie)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPracovneDni)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxAutomatickyUkoncitAko)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniAutomatickyUkoncit)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDniOpakovatVyzvuNaSchvalenie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKrokPoZamietnuti)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKrokPosSchvaleni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloKroku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxPotrebnyPocetNaSchvalenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditOsoby)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPosty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditOsobySch)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPostySch)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditOsobyZam)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPostyZam)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(351, 503, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditZamietnutie
        '
        Me.BCheckEditZamietnutie.EnterIndex = 0
        Me.BCheckEditZamietnutie.EnterStop = False
        Me.BCheckEditZamietnutie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamietnutie, "BCheckEditZamietnutie")
        Me.BCheckEditZamietnutie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamietnutie.Name = "BCheckEditZamietnutie"
        Me.BCheckEditZamietnutie.Properties.Caption = resources.GetString("BCheckEditZamietnutie.Properties.Caption")
        Me.BCheckEditZamietnutie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSchvalovanie
        '
        Me.BCheckEditSchvalovanie.EnterIndex = 0
        Me.BCheckEditSchvalovanie.EnterStop = False
        Me.BCheckEditSchvalovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSchvalovanie, "BCheckEditSchvalovanie")
        Me.BCheckEditSchvalovanie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSchvalovanie.Name = "BCheckEditSchvalovanie"
        Me.BCheckEditSchvalovanie.Properties.Caption = resources.GetString("BCheckEditSchvalovanie.Properties.Caption")
        Me.BCheckEditSchvalovanie.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.Font = CType(resources.GetObject("BLabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPracovneDni
        '
        Me.BCheckEditPracovneDni.EnterIndex = 0
        Me.BCheckEditPracovneDni.EnterStop = False
        Me.BCheckEditPracovneDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPracovneDni, "BCheckEditPracovneDni")
        Me.BCheckEditPracovneDni.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPracovneDni.Name = "BCheckEditPracovneDni"
        Me.BCheckEditPracovneDni.Properties.Caption = resources.GetString("BCheckEditPracovneDni.Properties.Caption")
        Me.BCheckEditPracovneDni.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxAutomatickyUkoncitAko
        '
        Me.BImageComboBoxAutomatickyUkoncitAko.EnterIndex = 0
        Me.BImageComboBoxAutomatickyUkoncitAko.EnterStop = False
        Me.BImageComboBoxAutomatickyUkoncitAko.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxAutomatickyUkoncitAko, "BImageComboBoxAutomatickyUkoncitAko")
        Me.BImageComboBoxAutomatickyUkoncitAko.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxAutomatickyUkoncitAko.Name = "BImageComboBoxAutomatickyUkoncitAko"
        Me.BImageComboBoxAutomatickyUkoncitAko.NoUpAndDown = True
        Me.BImageComboBoxAutomatickyUkoncitAko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxAutomatickyUkoncitAko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxAutomatickyUkoncitAko.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDniAutomatickyUkoncit
        '
        Me.BCalcEditDniAutomatickyUkoncit.EnterIndex = 0
        Me.BCalcEditDniAutomatickyUkoncit.EnterStop = False
        Me.BCalcEditDniAutomatickyUkoncit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDniAutomatickyUkoncit, "BCalcEditDniAutomatickyUkoncit")
        Me.BCalcEditDniAutomatickyUkoncit.Name = "BCalcEditDniAutomatickyUkoncit"
        Me.BCalcEditDniAutomatickyUkoncit.NemenitDisabledColor = False
        Me.BCalcEditDniAutomatickyUkoncit.NezobrazovatKalkulacku = True
        Me.BCalcEditDniAutomatickyUkoncit.NezobrazovatNulu = False
        Me.BCalcEditDniAutomatickyUkoncit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDniAutomatickyUkoncit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDniAutomatickyUkoncit.StyleController = Me.BLayoutControl1
        Me.BCalcEditDniAutomatickyUkoncit.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDniOpakovatVyzvuNaSchvalenie
        '
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.EnterIndex = 0
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.EnterStop = False
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDniOpakovatVyzvuNaSchvalenie, "BCalcEditDniOpakovatVyzvuNaSchvalenie")
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.Name = "BCalcEditDniOpakovatVyzvuNaSchvalenie"
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.NemenitDisabledColor = False
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.NezobrazovatKalkulacku = True
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.NezobrazovatNulu = False
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDniOpakovatVyzvuNaSchvalenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKrokPoZamietnuti
        '
        Me.BCalcEditKrokPoZamietnuti.EnterIndex = 0
        Me.BCalcEditKrokPoZamietnuti.EnterStop = False
        Me.BCalcEditKrokPoZamietnuti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKrokPoZamietnuti, "BCalcEditKrokPoZamietnuti")
        Me.BCalcEditKrokPoZamietnuti.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKrokPoZamietnuti.Name = "BCalcEditKrokPoZamietnuti"
        Me.BCalcEditKrokPoZamietnuti.NemenitDisabledColor = False
        Me.BCalcEditKrokPoZamietnuti.NezobrazovatKalkulacku = True
        Me.BCalcEditKrokPoZamietnuti.NezobrazovatNulu = False
        Me.BCalcEditKrokPoZamietnuti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKrokPoZamietnuti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKrokPoZamietnuti.StyleController = Me.BLayoutControl1
        Me.BCalcEditKrokPoZamietnuti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKrokPosSchvaleni
        '
        Me.BCalcEditKrokPosSchvaleni.EnterIndex = 0
        Me.BCalcEditKrokPosSchvaleni.EnterStop = False
        Me.BCalcEditKrokPosSchvaleni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKrokPosSchvaleni, "BCalcEditKrokPosSchvaleni")
        Me.BCalcEditKrokPosSchvaleni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKrokPosSchvaleni.Name = "BCalcEditKrokPosSchvaleni"
        Me.BCalcEditKrokPosSchvaleni.NemenitDisabledColor = False
        Me.BCalcEditKrokPosSchvaleni.NezobrazovatKalkulacku = True
        Me.BCalcEditKrokPosSchvaleni.NezobrazovatNulu = False
        Me.BCalcEditKrokPosSchvaleni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKrokPosSchvaleni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKrokPosSchvaleni.StyleController = Me.BLayoutControl1
        Me.BCalcEditKrokPosSchvaleni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCisloKroku
        '
        Me.BCalcEditCisloKroku.EnterIndex = 0
        Me.BCalcEditCisloKroku.EnterStop = False
        Me.BCalcEditCisloKroku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCisloKroku, "BCalcEditCisloKroku")
        Me.BCalcEditCisloKroku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCisloKroku.Name = "BCalcEditCisloKroku"
        Me.BCalcEditCisloKroku.NemenitDisabledColor = False
        Me.BCalcEditCisloKroku.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloKroku.NezobrazovatNulu = False
        Me.BCalcEditCisloKroku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCisloKroku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCisloKroku.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloKroku.ZobrazovatNulyZaDesCiarkou = False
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
        'BImageComboBoxPotrebnyPocetNaSchvalenie
        '
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.EnterIndex = 0
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.EnterStop = False
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxPotrebnyPocetNaSchvalenie, "BImageComboBoxPotrebnyPocetNaSchvalenie")
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.Name = "BImageComboBoxPotrebnyPocetNaSchvalenie"
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.NoUpAndDown = True
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxPotrebnyPocetNaSchvalenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxPotrebnyPocetNaSchvalenie.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditOsoby
        '
        Me.BCheckedComboBoxEditOsoby.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOsoby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditOsoby, "BCheckedComboBoxEditOsoby")
        Me.BCheckedComboBoxEditOsoby.Name = "BCheckedComboBoxEditOsoby"
        Me.BCheckedComboBoxEditOsoby.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOsoby.NoUpAndDown = False
        Me.BCheckedComboBoxEditOsoby.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOsoby.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOsoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditOsoby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditOsoby.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOsoby.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPosty
        '
        Me.BCheckedComboBoxEditPosty.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPosty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPosty, "BCheckedComboBoxEditPosty")
        Me.BCheckedComboBoxEditPosty.Name = "BCheckedComboBoxEditPosty"
        Me.BCheckedComboBoxEditPosty.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPosty.NoUpAndDown = False
        Me.BCheckedComboBoxEditPosty.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPosty.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPosty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPosty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPosty.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPosty.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditOsobySch
        '
        Me.BCheckedComboBoxEditOsobySch.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOsobySch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditOsobySch, "BCheckedComboBoxEditOsobySch")
        Me.BCheckedComboBoxEditOsobySch.Name = "BCheckedComboBoxEditOsobySch"
        Me.BCheckedComboBoxEditOsobySch.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOsobySch.NoUpAndDown = False
        Me.BCheckedComboBoxEditOsobySch.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOsobySch.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOsobySch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditOsobySch.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditOsobySch.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOsobySch.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPostySch
        '
        Me.BCheckedComboBoxEditPostySch.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPostySch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPostySch, "BCheckedComboBoxEditPostySch")
        Me.BCheckedComboBoxEditPostySch.Name = "BCheckedComboBoxEditPostySch"
        Me.BCheckedComboBoxEditPostySch.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPostySch.NoUpAndDown = False
        Me.BCheckedComboBoxEditPostySch.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPostySch.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPostySch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPostySch.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPostySch.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPostySch.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditOsobyZam
        '
        Me.BCheckedComboBoxEditOsobyZam.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOsobyZam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditOsobyZam, "BCheckedComboBoxEditOsobyZam")
        Me.BCheckedComboBoxEditOsobyZam.Name = "BCheckedComboBoxEditOsobyZam"
        Me.BCheckedComboBoxEditOsobyZam.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOsobyZam.NoUpAndDown = False
        Me.BCheckedComboBoxEditOsobyZam.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOsobyZam.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOsobyZam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditOsobyZam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditOsobyZam.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOsobyZam.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditPostyZam
        '
        Me.BCheckedComboBoxEditPostyZam.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPostyZam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPostyZam, "BCheckedComboBoxEditPostyZam")
        Me.BCheckedComboBoxEditPostyZam.Name = "BCheckedComboBoxEditPostyZam"
        Me.BCheckedComboBoxEditPostyZam.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPostyZam.NoUpAndDown = False
        Me.BCheckedComboBoxEditPostyZam.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPostyZam.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPostyZam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPostyZam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPostyZam.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPostyZam.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.SimpleLabelItem4, Me.LayoutControlItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.SimpleLabelItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.SimpleLabelItem6, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItem5, Me.SimpleLabelItem7, Me.LayoutControlItem2, Me.SimpleLabelItem8, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(502, 409)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditCisloKroku
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(54, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 270)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(482, 119)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem22, Me.BLayoutControlItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(458, 72)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckedComboBoxEditPostyZam
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(458, 24)
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckedComboBoxEditOsobyZam
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(458, 24)
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZamietnutie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(458, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem2, Me.LayoutControlItem8, Me.SimpleLabelItem3, Me.LayoutControlItem11, Me.EmptySpaceItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(458, 72)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(458, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(373, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditDniOpakovatVyzvuNaSchvalenie
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(153, 24)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(153, 27)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(34, 24)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(29, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditPracovneDni
        Me.LayoutControlItem11.Location = New System.Drawing.Point(187, 27)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(271, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(458, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 51)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(458, 21)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.BLayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(458, 72)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckedComboBoxEditOsobySch
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(458, 24)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckedComboBoxEditPostySch
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(458, 24)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditSchvalovanie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(458, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckedComboBoxEditOsoby
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(482, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckedComboBoxEditPosty
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(482, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 41)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(482, 25)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxPotrebnyPocetNaSchvalenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(187, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(312, 66)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(170, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 260)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(482, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem5.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 211)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(482, 25)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditDniAutomatickyUkoncit
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(112, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BImageComboBoxAutomatickyUkoncitAko
        Me.LayoutControlItem10.Location = New System.Drawing.Point(173, 236)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(138, 24)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(49, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 138)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(482, 25)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditKrokPosSchvaleni
        Me.LayoutControlItem3.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem3.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Grant
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 163)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(180, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(241, 163)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditKrokPoZamietnuti
        Me.LayoutControlItem5.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem5.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Deny
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(241, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(180, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem7.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem7.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(251, 163)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(231, 48)
        resources.ApplyResources(Me.SimpleLabelItem7, "SimpleLabelItem7")
        Me.SimpleLabelItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(145, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(54, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(428, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem8.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem8.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(482, 17)
        resources.ApplyResources(Me.SimpleLabelItem8, "SimpleLabelItem8")
        Me.SimpleLabelItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(27, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabelControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(311, 236)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 19
        Me.BarButtonItem1.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.documentmap_16x16
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'EditWfsDefiniciaKrok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditWfsDefiniciaKrok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditWfsDefiniciaKrok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZamietnutie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSchvalovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPracovneDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxAutomatickyUkoncitAko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniAutomatickyUkoncit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDniOpakovatVyzvuNaSchvalenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKrokPoZamietnuti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKrokPosSchvaleni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloKroku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxPotrebnyPocetNaSchvalenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPosty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOsobySch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPostySch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOsobyZam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPostyZam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCisloKroku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKrokPosSchvaleni As ObneDor.EcoSun.Win.bCalcEditWfsKrok
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKrokPoZamietnuti As ObneDor.EcoSun.Win.bCalcEditWfsKrok
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxPotrebnyPocetNaSchvalenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDniAutomatickyUkoncit As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDniOpakovatVyzvuNaSchvalenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxAutomatickyUkoncitAko As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPracovneDni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditOsoby As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPosty As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditOsobySch As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPostySch As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckedComboBoxEditOsobyZam As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPostyZam As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem

    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSchvalovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZamietnutie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
