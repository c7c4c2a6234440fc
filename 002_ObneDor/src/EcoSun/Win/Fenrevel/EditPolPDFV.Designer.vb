Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolPDFV
    Inherits EditPol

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolPDFV))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BCalcEditCenaDPHZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditCenaZah = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditDph = New ObneDor.EcoSun.Win.bLookUpEditDphPol()
        Me.BCalcEditBezDph = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCalcEditSDPH = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BTextEditCisloPovodnejFA = New ObneDor.Fw.Win.bButtonEditEx()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCenaZahDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlIPC2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlIPC1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCenaZah = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlICisloPovodnejFA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBezDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIPC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIPC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlICisloPovodnejFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(329, 28)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaDPHZah)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaZah)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBezDph)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPovodnejFA)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(271, 372, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'RTFpanelPol
        '
        resources.ApplyResources(Me.RTFpanelPol, "RTFpanelPol")
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        '
        'BCalcEditCenaDPHZah
        '
        resources.ApplyResources(Me.BCalcEditCenaDPHZah, "BCalcEditCenaDPHZah")
        Me.BCalcEditCenaDPHZah.EnterIndex = 0
        Me.BCalcEditCenaDPHZah.EnterMoveNextControl = True
        Me.BCalcEditCenaDPHZah.EnterStop = False
        Me.BCalcEditCenaDPHZah.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaDPHZah.Name = "BCalcEditCenaDPHZah"
        Me.BCalcEditCenaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditCenaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditCenaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaZah
        '
        resources.ApplyResources(Me.BCalcEditCenaZah, "BCalcEditCenaZah")
        Me.BCalcEditCenaZah.EnterIndex = 0
        Me.BCalcEditCenaZah.EnterMoveNextControl = True
        Me.BCalcEditCenaZah.EnterStop = False
        Me.BCalcEditCenaZah.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaZah.Name = "BCalcEditCenaZah"
        Me.BCalcEditCenaZah.NemenitDisabledColor = False
        Me.BCalcEditCenaZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaZah.NezobrazovatNulu = False
        Me.BCalcEditCenaZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaZah.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDph
        '
        Me.BLookUpEditDph.DajLenPrezeranie = False
        Me.BLookUpEditDph.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.EnterIndex = 0
        Me.BLookUpEditDph.EnterStop = False
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'BCalcEditBezDph
        '
        resources.ApplyResources(Me.BCalcEditBezDph, "BCalcEditBezDph")
        Me.BCalcEditBezDph.EnterIndex = 0
        Me.BCalcEditBezDph.EnterMoveNextControl = True
        Me.BCalcEditBezDph.EnterStop = False
        Me.BCalcEditBezDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBezDph.Name = "BCalcEditBezDph"
        Me.BCalcEditBezDph.NemenitDisabledColor = False
        Me.BCalcEditBezDph.NezobrazovatKalkulacku = True
        Me.BCalcEditBezDph.NezobrazovatNulu = False
        Me.BCalcEditBezDph.StyleController = Me.BLayoutControl1
        Me.BCalcEditBezDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSDPH
        '
        resources.ApplyResources(Me.BCalcEditSDPH, "BCalcEditSDPH")
        Me.BCalcEditSDPH.EnterIndex = 0
        Me.BCalcEditSDPH.EnterMoveNextControl = True
        Me.BCalcEditSDPH.EnterStop = False
        Me.BCalcEditSDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSDPH.Name = "BCalcEditSDPH"
        Me.BCalcEditSDPH.NemenitDisabledColor = False
        Me.BCalcEditSDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSDPH.NezobrazovatNulu = False
        Me.BCalcEditSDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloPovodnejFA
        '
        Me.BTextEditCisloPovodnejFA.EnterIndex = 0
        Me.BTextEditCisloPovodnejFA.EnterStop = False
        Me.BTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCisloPovodnejFA, "BTextEditCisloPovodnejFA")
        Me.BTextEditCisloPovodnejFA.Name = "BTextEditCisloPovodnejFA"
        Me.BTextEditCisloPovodnejFA.NoUpAndDown = True
        Me.BTextEditCisloPovodnejFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTextEditCisloPovodnejFA.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(402, 266)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(402, 266)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(396, 260)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.layCenaZahDph, Me.LayoutControlIPC2, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlIPC1, Me.layCenaZah, Me.EmptySpaceItem2, Me.LayoutControlICisloPovodnejFA, Me.EmptySpaceItem4})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(388, 227)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(388, 107)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(321, 60)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(67, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        Me.layCenaZahDph.Location = New System.Drawing.Point(159, 60)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Size = New System.Drawing.Size(162, 30)
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlIPC2
        '
        Me.LayoutControlIPC2.Control = Me.BCalcEditSDPH
        resources.ApplyResources(Me.LayoutControlIPC2, "LayoutControlIPC2")
        Me.LayoutControlIPC2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlIPC2.Name = "LayoutControlIPC2"
        Me.LayoutControlIPC2.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlIPC2.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditDph
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(122, 30)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(122, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(266, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlIPC1
        '
        Me.LayoutControlIPC1.Control = Me.BCalcEditBezDph
        Me.LayoutControlIPC1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlIPC1.Name = "LayoutControlIPC1"
        Me.LayoutControlIPC1.Size = New System.Drawing.Size(159, 30)
        resources.ApplyResources(Me.LayoutControlIPC1, "LayoutControlIPC1")
        Me.LayoutControlIPC1.TextSize = New System.Drawing.Size(40, 13)
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        Me.layCenaZah.Location = New System.Drawing.Point(159, 0)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Size = New System.Drawing.Size(162, 30)
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(321, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(67, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlICisloPovodnejFA
        '
        Me.LayoutControlICisloPovodnejFA.Control = Me.BTextEditCisloPovodnejFA
        resources.ApplyResources(Me.LayoutControlICisloPovodnejFA, "LayoutControlICisloPovodnejFA")
        Me.LayoutControlICisloPovodnejFA.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlICisloPovodnejFA.Name = "LayoutControlICisloPovodnejFA"
        Me.LayoutControlICisloPovodnejFA.Size = New System.Drawing.Size(211, 30)
        Me.LayoutControlICisloPovodnejFA.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlICisloPovodnejFA.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlICisloPovodnejFA.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(211, 90)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(177, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = My.Resources.Resources.contentautoarrange_16x16
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(388, 227)
        resources.ApplyResources(Me.GroupText, "GroupText")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RTFpanelPol
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(388, 227)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EditPolPDFV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPolPDFV"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCenaDPHZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaZah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBezDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZahDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIPC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIPC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenaZah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlICisloPovodnejFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditBezDph As bCalcEditPC
    Friend WithEvents BCalcEditSDPH As bCalcEditPC
    Friend WithEvents BLookUpEditDph As ObneDor.EcoSun.Win.bLookUpEditDphPol
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCenaZah As bCalcEditPC
    Friend WithEvents BCalcEditCenaDPHZah As bCalcEditPC
    Friend WithEvents RTFpanelPol As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZahDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlIPC2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlIPC1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCenaZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GroupText As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloPovodnejFA As ObneDor.Fw.Win.bButtonEditEx
    Friend WithEvents LayoutControlICisloPovodnejFA As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace
