Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditOdpisRocnyMajetok
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdpisRocnyMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditKorekciaUctovna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZostatokUctovny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOpravkyUctovne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdpisUctovny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocZostatokUctovny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKorekciaDanova = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZostatokDanovy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOpravkyDanove = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocZostatokDanovy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdpisDanovy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditKorekciaUctovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOpravkyUctovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpisUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekciaDanova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZostatokDanovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOpravkyDanove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocZostatokDanovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpisDanovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 273)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(385, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekciaUctovna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZostatokUctovny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOpravkyUctovne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpisUctovny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocZostatokUctovny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekciaDanova)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZostatokDanovy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOpravkyDanove)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocZostatokDanovy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpisDanovy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPolozka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(838, 196, 318, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(385, 242)
        Me.BLayoutControl1.TabIndex = 10
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditKorekciaUctovna
        '
        Me.BCalcEditKorekciaUctovna.EnterIndex = 0
        Me.BCalcEditKorekciaUctovna.EnterStop = False
        Me.BCalcEditKorekciaUctovna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekciaUctovna.Location = New System.Drawing.Point(278, 159)
        Me.BCalcEditKorekciaUctovna.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekciaUctovna.Name = "BCalcEditKorekciaUctovna"
        Me.BCalcEditKorekciaUctovna.NemenitDisabledColor = False
        Me.BCalcEditKorekciaUctovna.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekciaUctovna.NezobrazovatNulu = False
        Me.BCalcEditKorekciaUctovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditKorekciaUctovna.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditKorekciaUctovna.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekciaUctovna.TabIndex = 15
        Me.BCalcEditKorekciaUctovna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZostatokUctovny
        '
        Me.BCalcEditZostatokUctovny.EnterIndex = 0
        Me.BCalcEditZostatokUctovny.EnterStop = False
        Me.BCalcEditZostatokUctovny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZostatokUctovny.Location = New System.Drawing.Point(278, 135)
        Me.BCalcEditZostatokUctovny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZostatokUctovny.Name = "BCalcEditZostatokUctovny"
        Me.BCalcEditZostatokUctovny.NemenitDisabledColor = False
        Me.BCalcEditZostatokUctovny.NezobrazovatKalkulacku = True
        Me.BCalcEditZostatokUctovny.NezobrazovatNulu = False
        Me.BCalcEditZostatokUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditZostatokUctovny.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditZostatokUctovny.StyleController = Me.BLayoutControl1
        Me.BCalcEditZostatokUctovny.TabIndex = 14
        Me.BCalcEditZostatokUctovny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOpravkyUctovne
        '
        Me.BCalcEditOpravkyUctovne.EnterIndex = 0
        Me.BCalcEditOpravkyUctovne.EnterStop = False
        Me.BCalcEditOpravkyUctovne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOpravkyUctovne.Location = New System.Drawing.Point(278, 111)
        Me.BCalcEditOpravkyUctovne.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOpravkyUctovne.Name = "BCalcEditOpravkyUctovne"
        Me.BCalcEditOpravkyUctovne.NemenitDisabledColor = False
        Me.BCalcEditOpravkyUctovne.NezobrazovatKalkulacku = True
        Me.BCalcEditOpravkyUctovne.NezobrazovatNulu = False
        Me.BCalcEditOpravkyUctovne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditOpravkyUctovne.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditOpravkyUctovne.StyleController = Me.BLayoutControl1
        Me.BCalcEditOpravkyUctovne.TabIndex = 13
        Me.BCalcEditOpravkyUctovne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpisUctovny
        '
        Me.BCalcEditOdpisUctovny.EnterIndex = 0
        Me.BCalcEditOdpisUctovny.EnterStop = False
        Me.BCalcEditOdpisUctovny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdpisUctovny.Location = New System.Drawing.Point(278, 87)
        Me.BCalcEditOdpisUctovny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpisUctovny.Name = "BCalcEditOdpisUctovny"
        Me.BCalcEditOdpisUctovny.NemenitDisabledColor = False
        Me.BCalcEditOdpisUctovny.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpisUctovny.NezobrazovatNulu = False
        Me.BCalcEditOdpisUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditOdpisUctovny.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditOdpisUctovny.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpisUctovny.TabIndex = 12
        Me.BCalcEditOdpisUctovny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocZostatokUctovny
        '
        Me.BCalcEditPocZostatokUctovny.EnterIndex = 0
        Me.BCalcEditPocZostatokUctovny.EnterStop = False
        Me.BCalcEditPocZostatokUctovny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocZostatokUctovny.Location = New System.Drawing.Point(278, 63)
        Me.BCalcEditPocZostatokUctovny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocZostatokUctovny.Name = "BCalcEditPocZostatokUctovny"
        Me.BCalcEditPocZostatokUctovny.NemenitDisabledColor = False
        Me.BCalcEditPocZostatokUctovny.NezobrazovatKalkulacku = True
        Me.BCalcEditPocZostatokUctovny.NezobrazovatNulu = False
        Me.BCalcEditPocZostatokUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPocZostatokUctovny.Size = New System.Drawing.Size(95, 20)
        Me.BCalcEditPocZostatokUctovny.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocZostatokUctovny.TabIndex = 11
        Me.BCalcEditPocZostatokUctovny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKorekciaDanova
        '
        Me.BCalcEditKorekciaDanova.EnterIndex = 0
        Me.BCalcEditKorekciaDanova.EnterStop = False
        Me.BCalcEditKorekciaDanova.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekciaDanova.Location = New System.Drawing.Point(90, 159)
        Me.BCalcEditKorekciaDanova.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekciaDanova.Name = "BCalcEditKorekciaDanova"
        Me.BCalcEditKorekciaDanova.NemenitDisabledColor = False
        Me.BCalcEditKorekciaDanova.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekciaDanova.NezobrazovatNulu = False
        Me.BCalcEditKorekciaDanova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditKorekciaDanova.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditKorekciaDanova.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekciaDanova.TabIndex = 10
        Me.BCalcEditKorekciaDanova.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZostatokDanovy
        '
        Me.BCalcEditZostatokDanovy.EnterIndex = 0
        Me.BCalcEditZostatokDanovy.EnterStop = False
        Me.BCalcEditZostatokDanovy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZostatokDanovy.Location = New System.Drawing.Point(90, 135)
        Me.BCalcEditZostatokDanovy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZostatokDanovy.Name = "BCalcEditZostatokDanovy"
        Me.BCalcEditZostatokDanovy.NemenitDisabledColor = False
        Me.BCalcEditZostatokDanovy.NezobrazovatKalkulacku = True
        Me.BCalcEditZostatokDanovy.NezobrazovatNulu = False
        Me.BCalcEditZostatokDanovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditZostatokDanovy.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditZostatokDanovy.StyleController = Me.BLayoutControl1
        Me.BCalcEditZostatokDanovy.TabIndex = 9
        Me.BCalcEditZostatokDanovy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOpravkyDanove
        '
        Me.BCalcEditOpravkyDanove.EnterIndex = 0
        Me.BCalcEditOpravkyDanove.EnterStop = False
        Me.BCalcEditOpravkyDanove.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOpravkyDanove.Location = New System.Drawing.Point(90, 111)
        Me.BCalcEditOpravkyDanove.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOpravkyDanove.Name = "BCalcEditOpravkyDanove"
        Me.BCalcEditOpravkyDanove.NemenitDisabledColor = False
        Me.BCalcEditOpravkyDanove.NezobrazovatKalkulacku = True
        Me.BCalcEditOpravkyDanove.NezobrazovatNulu = False
        Me.BCalcEditOpravkyDanove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditOpravkyDanove.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditOpravkyDanove.StyleController = Me.BLayoutControl1
        Me.BCalcEditOpravkyDanove.TabIndex = 8
        Me.BCalcEditOpravkyDanove.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocZostatokDanovy
        '
        Me.BCalcEditPocZostatokDanovy.EnterIndex = 0
        Me.BCalcEditPocZostatokDanovy.EnterStop = False
        Me.BCalcEditPocZostatokDanovy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocZostatokDanovy.Location = New System.Drawing.Point(90, 63)
        Me.BCalcEditPocZostatokDanovy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocZostatokDanovy.Name = "BCalcEditPocZostatokDanovy"
        Me.BCalcEditPocZostatokDanovy.NemenitDisabledColor = False
        Me.BCalcEditPocZostatokDanovy.NezobrazovatKalkulacku = True
        Me.BCalcEditPocZostatokDanovy.NezobrazovatNulu = False
        Me.BCalcEditPocZostatokDanovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPocZostatokDanovy.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditPocZostatokDanovy.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocZostatokDanovy.TabIndex = 7
        Me.BCalcEditPocZostatokDanovy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpisDanovy
        '
        Me.BCalcEditOdpisDanovy.EnterIndex = 0
        Me.BCalcEditOdpisDanovy.EnterStop = False
        Me.BCalcEditOdpisDanovy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdpisDanovy.Location = New System.Drawing.Point(90, 87)
        Me.BCalcEditOdpisDanovy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpisDanovy.Name = "BCalcEditOdpisDanovy"
        Me.BCalcEditOdpisDanovy.NemenitDisabledColor = False
        Me.BCalcEditOdpisDanovy.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpisDanovy.NezobrazovatNulu = False
        Me.BCalcEditOdpisDanovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditOdpisDanovy.Size = New System.Drawing.Size(96, 20)
        Me.BCalcEditOdpisDanovy.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpisDanovy.TabIndex = 6
        Me.BCalcEditOdpisDanovy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRok.Location = New System.Drawing.Point(35, 12)
        Me.BCalcEditRok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditRok.Size = New System.Drawing.Size(71, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 5
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPolozka
        '
        Me.BCalcEditPolozka.EnterIndex = 0
        Me.BCalcEditPolozka.EnterStop = False
        Me.BCalcEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPolozka.Location = New System.Drawing.Point(161, 12)
        Me.BCalcEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPolozka.Name = "BCalcEditPolozka"
        Me.BCalcEditPolozka.NemenitDisabledColor = False
        Me.BCalcEditPolozka.NezobrazovatKalkulacku = True
        Me.BCalcEditPolozka.NezobrazovatNulu = False
        Me.BCalcEditPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPolozka.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPolozka.StyleController = Me.BLayoutControl1
        Me.BCalcEditPolozka.TabIndex = 4
        Me.BCalcEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem3, Me.EmptySpaceItem2, Me.BLayoutControlItem4, Me.SimpleLabelItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.EmptySpaceItem4, Me.SimpleLabelItem2, Me.BLayoutControlItem2, Me.EmptySpaceItem5, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.EmptySpaceItem6, Me.BLayoutControlItem11, Me.BLayoutControlItem12})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(385, 242)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditPolozka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(108, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(95, 24)
        Me.BLayoutControlItem1.Text = "Položka"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(36, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 171)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(365, 51)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditOdpisDanovy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem3.Text = "Odpis"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(203, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(162, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPocZostatokDanovy
        Me.BLayoutControlItem4.Enabled = False
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 51)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem4.Text = "Poč.zostatok"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(75, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(178, 17)
        Me.SimpleLabelItem1.Text = "Ročný daňový odpis"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(113, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditOpravkyDanove
        Me.BLayoutControlItem5.Enabled = False
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem5.Text = "Oprávky"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditZostatokDanovy
        Me.BLayoutControlItem6.Enabled = False
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem6.Text = "Zostatok"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditKorekciaDanova
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(178, 24)
        Me.BLayoutControlItem7.Text = "Korekcia vyrad."
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(178, 34)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 137)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(188, 34)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(177, 17)
        Me.SimpleLabelItem2.Text = "Ročný účtovný odpis"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(117, 13)
        Me.SimpleLabelItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(98, 24)
        Me.BLayoutControlItem2.Text = "Rok"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(18, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(365, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.ContentVisible = False
        Me.BLayoutControlItem8.Control = Me.BCalcEditPocZostatokUctovny
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(188, 51)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem8.Text = "Poč.zostatok"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.ContentVisible = False
        Me.BLayoutControlItem9.Control = Me.BCalcEditOdpisUctovny
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(188, 75)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem9.Text = "Odpis"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.ContentVisible = False
        Me.BLayoutControlItem10.Control = Me.BCalcEditOpravkyUctovne
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(188, 99)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem10.Text = "Oprávky"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(98, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.ContentVisible = False
        Me.BLayoutControlItem11.Control = Me.BCalcEditZostatokUctovny
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(188, 123)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem11.Text = "Zostatok"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.ContentVisible = False
        Me.BLayoutControlItem12.Control = Me.BCalcEditKorekciaUctovna
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(188, 147)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem12.Text = "Korekcia vyrad."
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(75, 13)
        '
        'EditOdpisRocnyMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 317)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOdpisRocnyMajetok"
        Me.Text = "Ročný odpis"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditKorekciaUctovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOpravkyUctovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpisUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekciaDanova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZostatokDanovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOpravkyDanove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocZostatokDanovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpisDanovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BCalcEditOdpisDanovy As bCalcEdit
    Friend WithEvents BCalcEditRok As bCalcEdit
    Friend WithEvents BCalcEditPolozka As bCalcEdit
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditKorekciaUctovna As bCalcEdit
    Friend WithEvents BCalcEditZostatokUctovny As bCalcEdit
    Friend WithEvents BCalcEditOpravkyUctovne As bCalcEdit
    Friend WithEvents BCalcEditOdpisUctovny As bCalcEdit
    Friend WithEvents BCalcEditPocZostatokUctovny As bCalcEdit
    Friend WithEvents BCalcEditKorekciaDanova As bCalcEdit
    Friend WithEvents BCalcEditZostatokDanovy As bCalcEdit
    Friend WithEvents BCalcEditOpravkyDanove As bCalcEdit
    Friend WithEvents BCalcEditPocZostatokDanovy As bCalcEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As SimpleLabelItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As EmptySpaceItem
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As EmptySpaceItem
    Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As bLayoutControlItem
End Class
End Namespace
