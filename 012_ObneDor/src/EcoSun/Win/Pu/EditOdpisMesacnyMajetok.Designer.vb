Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOdpisMesacnyMajetok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdpisMesacnyMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdpisUctovny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOpravkyUctovne = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZostatokUctovny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKorekciaUctovna = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpisUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOpravkyUctovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekciaUctovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 247)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(393, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpisUctovny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOpravkyUctovne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZostatokUctovny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekciaUctovna)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(448, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(393, 216)
        Me.BLayoutControl1.TabIndex = 10
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMesiac.Location = New System.Drawing.Point(146, 12)
        Me.BCalcEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMesiac.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.TabIndex = 7
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpisUctovny
        '
        Me.BCalcEditOdpisUctovny.EnterIndex = 0
        Me.BCalcEditOdpisUctovny.EnterStop = False
        Me.BCalcEditOdpisUctovny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdpisUctovny.Location = New System.Drawing.Point(90, 63)
        Me.BCalcEditOdpisUctovny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpisUctovny.Name = "BCalcEditOdpisUctovny"
        Me.BCalcEditOdpisUctovny.NemenitDisabledColor = False
        Me.BCalcEditOdpisUctovny.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpisUctovny.NezobrazovatNulu = False
        Me.BCalcEditOdpisUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOdpisUctovny.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditOdpisUctovny.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpisUctovny.TabIndex = 6
        Me.BCalcEditOdpisUctovny.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRok.Size = New System.Drawing.Size(60, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 5
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPolozka
        '
        Me.BCalcEditPolozka.EnterIndex = 0
        Me.BCalcEditPolozka.EnterStop = False
        Me.BCalcEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPolozka.Location = New System.Drawing.Point(251, 12)
        Me.BCalcEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPolozka.Name = "BCalcEditPolozka"
        Me.BCalcEditPolozka.NemenitDisabledColor = False
        Me.BCalcEditPolozka.NezobrazovatKalkulacku = True
        Me.BCalcEditPolozka.NezobrazovatNulu = False
        Me.BCalcEditPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPolozka.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPolozka.StyleController = Me.BLayoutControl1
        Me.BCalcEditPolozka.TabIndex = 4
        Me.BCalcEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOpravkyUctovne
        '
        Me.BCalcEditOpravkyUctovne.EnterIndex = 0
        Me.BCalcEditOpravkyUctovne.EnterStop = False
        Me.BCalcEditOpravkyUctovne.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOpravkyUctovne.Location = New System.Drawing.Point(90, 87)
        Me.BCalcEditOpravkyUctovne.Name = "BCalcEditOpravkyUctovne"
        Me.BCalcEditOpravkyUctovne.NemenitDisabledColor = False
        Me.BCalcEditOpravkyUctovne.NezobrazovatKalkulacku = True
        Me.BCalcEditOpravkyUctovne.NezobrazovatNulu = False
        Me.BCalcEditOpravkyUctovne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOpravkyUctovne.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditOpravkyUctovne.StyleController = Me.BLayoutControl1
        Me.BCalcEditOpravkyUctovne.TabIndex = 6
        Me.BCalcEditOpravkyUctovne.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZostatokUctovny
        '
        Me.BCalcEditZostatokUctovny.EnterIndex = 0
        Me.BCalcEditZostatokUctovny.EnterStop = False
        Me.BCalcEditZostatokUctovny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZostatokUctovny.Location = New System.Drawing.Point(90, 111)
        Me.BCalcEditZostatokUctovny.Name = "BCalcEditZostatokUctovny"
        Me.BCalcEditZostatokUctovny.NemenitDisabledColor = False
        Me.BCalcEditZostatokUctovny.NezobrazovatKalkulacku = True
        Me.BCalcEditZostatokUctovny.NezobrazovatNulu = False
        Me.BCalcEditZostatokUctovny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZostatokUctovny.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditZostatokUctovny.StyleController = Me.BLayoutControl1
        Me.BCalcEditZostatokUctovny.TabIndex = 6
        Me.BCalcEditZostatokUctovny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKorekciaUctovna
        '
        Me.BCalcEditKorekciaUctovna.EnterIndex = 0
        Me.BCalcEditKorekciaUctovna.EnterStop = False
        Me.BCalcEditKorekciaUctovna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekciaUctovna.Location = New System.Drawing.Point(90, 135)
        Me.BCalcEditKorekciaUctovna.Name = "BCalcEditKorekciaUctovna"
        Me.BCalcEditKorekciaUctovna.NemenitDisabledColor = False
        Me.BCalcEditKorekciaUctovna.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekciaUctovna.NezobrazovatNulu = False
        Me.BCalcEditKorekciaUctovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKorekciaUctovna.Size = New System.Drawing.Size(106, 20)
        Me.BCalcEditKorekciaUctovna.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekciaUctovna.TabIndex = 6
        Me.BCalcEditKorekciaUctovna.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(393, 216)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 147)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(373, 49)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRok
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(87, 24)
        Me.BLayoutControlItem2.Text = "Rok"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(18, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(373, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditOdpisUctovny
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 51)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem3.Text = "Odpis"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(188, 34)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(185, 113)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditPolozka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(198, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(95, 24)
        Me.BLayoutControlItem1.Text = "Položka"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(36, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditMesiac
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(97, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(91, 24)
        Me.BLayoutControlItem4.Text = "Mesiac"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(293, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(80, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(87, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(188, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(188, 17)
        Me.SimpleLabelItem1.Text = "Mesačný účtovný odpis"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(132, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditOpravkyUctovne
        Me.BLayoutControlItem6.CustomizationFormText = "Odpis"
        Me.BLayoutControlItem6.Enabled = False
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem6.Text = "Oprávky"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditZostatokUctovny
        Me.BLayoutControlItem7.CustomizationFormText = "Odpis"
        Me.BLayoutControlItem7.Enabled = False
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem7.Text = "Zostatok"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(75, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditKorekciaUctovna
        Me.BLayoutControlItem8.CustomizationFormText = "Odpis"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem8.Text = "Korekcia vyrad."
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(75, 13)
        '
        'EditOdpisMesacnyMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 291)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOdpisMesacnyMajetok"
        Me.Text = "Mesačný odpis"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpisUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOpravkyUctovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZostatokUctovny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekciaUctovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditOdpisUctovny As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRok As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPolozka As Fw.Win.bCalcEdit
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditMesiac As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditOpravkyUctovne As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZostatokUctovny As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditKorekciaUctovna As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
