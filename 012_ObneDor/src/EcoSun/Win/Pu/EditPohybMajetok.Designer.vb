Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPohybMajetok
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPohybMajetok))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BCheckEditUplatnitDanOdpis = New Fw.Win.bCheckEdit()
        Me.BCalcEditNadobudaciaCenaUct = New Fw.Win.bCalcEdit()
        Me.BCalcEditNadobudaciaCena = New Fw.Win.bCalcEdit()
        Me.BDateEditZaciatokOdpisovania = New Fw.Win.bDateEdit()
        Me.BLookUpEditUctovnaSkupina = New Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditUctovnyOdpis = New Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDanovyOdpis = New Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditCiastkaUctovna = New Fw.Win.bCalcEdit()
        Me.BLookUpEditDruhPohybu = New Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatum = New Fw.Win.bDateEdit()
        Me.BCalcEditCiastka = New Fw.Win.bCalcEdit()
        Me.BTextEditPoznamka = New Fw.Win.bTextEdit()
        Me.BLookUpEditDruhDokladu = New Fw.Win.bLookUpEdit()
        Me.BLookUpEditUcet = New Fw.Win.bLookUpEditXpc()
        Me.BTextEditCisloDokladu = New Fw.Win.bTextEdit()
        Me.BImageComboBoxEditDanovyOdpis1rok = New Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditUctovnyOdpis1rok = New Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditDanovaSkupina = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetDL = New Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcet2 = New Fw.Win.bLookUpEditXpc()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.layCiastka = New Fw.Win.bLayoutControlItem()
        Me.layUcet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPoznamka = New Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem7 = New Fw.Win.bEmptySpaceItem()
        Me.layDruhDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCiastkaUctovna = New Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.layDanovyOdpis1rok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layUctovnyOdpis1rok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUctovanie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layCisloDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDanovaSkupina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layUctovnaSkupina = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDatum = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKod = New Fw.Win.bLayoutControlItem()
        Me.layDanovyOdpis = New Fw.Win.bLayoutControlItem()
        Me.layUctovnyOdpis = New Fw.Win.bLayoutControlItem()
        Me.layZaciatokOdpisovania = New Fw.Win.bLayoutControlItem()
        Me.layNadobCenaDanova = New Fw.Win.bLayoutControlItem()
        Me.layNadobCenaUctovna = New Fw.Win.bLayoutControlItem()
        Me.lblTextZostatok = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblTextUcet = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layUcetDL = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layUcet2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemUplatnitDanOdpis = New Fw.Win.bLayoutControlItem()
        Me.BCalcEditKorekciaZostavajucichMesiacov = New Fw.Win.bCalcEdit()
        Me.layKorekciaZostavajucichMesiacov = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditUplatnitDanOdpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadobudaciaCenaUct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadobudaciaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokOdpisovania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokOdpisovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditUctovnyOdpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDanovyOdpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaUctovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDanovyOdpis1rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditUctovnyOdpis1rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCiastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCiastkaUctovna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDanovyOdpis1rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUctovnyOdpis1rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUctovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDanovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUctovnaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDanovyOdpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUctovnyOdpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZaciatokOdpisovania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNadobCenaDanova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNadobCenaUctovna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTextZostatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTextUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcetDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUplatnitDanOdpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKorekciaZostavajucichMesiacov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKorekciaZostavajucichMesiacov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 448)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(457, 35)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKorekciaZostavajucichMesiacov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitDanOdpis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNadobudaciaCenaUct)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNadobudaciaCena)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatokOdpisovania)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUctovnaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditUctovnyOdpis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDanovyOdpis)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaUctovna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDanovyOdpis1rok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditUctovnyOdpis1rok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDanovaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcet2)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(638, 189, 650, 400))
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(457, 459)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControlPohybMajetok"
        '
        'BCheckEditUplatnitDanOdpis
        '
        Me.BCheckEditUplatnitDanOdpis.EnterIndex = 0
        Me.BCheckEditUplatnitDanOdpis.EnterStop = False
        Me.BCheckEditUplatnitDanOdpis.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUplatnitDanOdpis.Location = New System.Drawing.Point(12, 214)
        Me.BCheckEditUplatnitDanOdpis.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplatnitDanOdpis.Name = "BCheckEditUplatnitDanOdpis"
        Me.BCheckEditUplatnitDanOdpis.Properties.Caption = "Uplatniť daňový odpis podľa 22 ods. 12 zákona o dani z príjmov"
        Me.BCheckEditUplatnitDanOdpis.Size = New System.Drawing.Size(433, 20)
        Me.BCheckEditUplatnitDanOdpis.StyleController = Me.BLayoutControl1
        Me.BCheckEditUplatnitDanOdpis.TabIndex = 15
        '
        'BCalcEditNadobudaciaCenaUct
        '
        Me.BCalcEditNadobudaciaCenaUct.EnterIndex = 0
        Me.BCalcEditNadobudaciaCenaUct.EnterStop = False
        Me.BCalcEditNadobudaciaCenaUct.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNadobudaciaCenaUct.Location = New System.Drawing.Point(336, 190)
        Me.BCalcEditNadobudaciaCenaUct.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNadobudaciaCenaUct.Name = "BCalcEditNadobudaciaCenaUct"
        Me.BCalcEditNadobudaciaCenaUct.NemenitDisabledColor = False
        Me.BCalcEditNadobudaciaCenaUct.NezobrazovatKalkulacku = True
        Me.BCalcEditNadobudaciaCenaUct.NezobrazovatNulu = False
        Me.BCalcEditNadobudaciaCenaUct.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditNadobudaciaCenaUct.Size = New System.Drawing.Size(109, 20)
        Me.BCalcEditNadobudaciaCenaUct.StyleController = Me.BLayoutControl1
        Me.BCalcEditNadobudaciaCenaUct.TabIndex = 14
        Me.BCalcEditNadobudaciaCenaUct.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNadobudaciaCena
        '
        Me.BCalcEditNadobudaciaCena.EnterIndex = 0
        Me.BCalcEditNadobudaciaCena.EnterStop = False
        Me.BCalcEditNadobudaciaCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNadobudaciaCena.Location = New System.Drawing.Point(107, 190)
        Me.BCalcEditNadobudaciaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNadobudaciaCena.Name = "BCalcEditNadobudaciaCena"
        Me.BCalcEditNadobudaciaCena.NemenitDisabledColor = False
        Me.BCalcEditNadobudaciaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditNadobudaciaCena.NezobrazovatNulu = False
        Me.BCalcEditNadobudaciaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditNadobudaciaCena.Size = New System.Drawing.Size(118, 20)
        Me.BCalcEditNadobudaciaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditNadobudaciaCena.TabIndex = 13
        Me.BCalcEditNadobudaciaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditZaciatokOdpisovania
        '
        Me.BDateEditZaciatokOdpisovania.EditValue = Nothing
        Me.BDateEditZaciatokOdpisovania.EnterIndex = 0
        Me.BDateEditZaciatokOdpisovania.EnterStop = False
        Me.BDateEditZaciatokOdpisovania.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatokOdpisovania.Location = New System.Drawing.Point(107, 166)
        Me.BDateEditZaciatokOdpisovania.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatokOdpisovania.Name = "BDateEditZaciatokOdpisovania"
        Me.BDateEditZaciatokOdpisovania.NoUpAndDown = True
        Me.BDateEditZaciatokOdpisovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BDateEditZaciatokOdpisovania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BDateEditZaciatokOdpisovania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatokOdpisovania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.True
        Me.BDateEditZaciatokOdpisovania.Size = New System.Drawing.Size(118, 20)
        Me.BDateEditZaciatokOdpisovania.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatokOdpisovania.TabIndex = 12
        '
        'BLookUpEditUctovnaSkupina
        '
        Me.BLookUpEditUctovnaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditUctovnaSkupina.EditValueObject = Nothing
        Me.BLookUpEditUctovnaSkupina.EnterIndex = 0
        Me.BLookUpEditUctovnaSkupina.EnterStop = False
        Me.BLookUpEditUctovnaSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUctovnaSkupina.Location = New System.Drawing.Point(336, 94)
        Me.BLookUpEditUctovnaSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUctovnaSkupina.Name = "BLookUpEditUctovnaSkupina"
        Me.BLookUpEditUctovnaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUctovnaSkupina.NoUpAndDown = True
        Me.BLookUpEditUctovnaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditUctovnaSkupina.Size = New System.Drawing.Size(109, 20)
        Me.BLookUpEditUctovnaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUctovnaSkupina.TabIndex = 11
        Me.BLookUpEditUctovnaSkupina.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditUctovnyOdpis
        '
        Me.BImageComboBoxEditUctovnyOdpis.EnterIndex = 0
        Me.BImageComboBoxEditUctovnyOdpis.EnterStop = False
        Me.BImageComboBoxEditUctovnyOdpis.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditUctovnyOdpis.Location = New System.Drawing.Point(336, 118)
        Me.BImageComboBoxEditUctovnyOdpis.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditUctovnyOdpis.Name = "BImageComboBoxEditUctovnyOdpis"
        Me.BImageComboBoxEditUctovnyOdpis.NoUpAndDown = True
        Me.BImageComboBoxEditUctovnyOdpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BImageComboBoxEditUctovnyOdpis.Size = New System.Drawing.Size(109, 20)
        Me.BImageComboBoxEditUctovnyOdpis.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditUctovnyOdpis.TabIndex = 10
        '
        'BImageComboBoxEditDanovyOdpis
        '
        Me.BImageComboBoxEditDanovyOdpis.EnterIndex = 0
        Me.BImageComboBoxEditDanovyOdpis.EnterStop = False
        Me.BImageComboBoxEditDanovyOdpis.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDanovyOdpis.Location = New System.Drawing.Point(107, 118)
        Me.BImageComboBoxEditDanovyOdpis.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDanovyOdpis.Name = "BImageComboBoxEditDanovyOdpis"
        Me.BImageComboBoxEditDanovyOdpis.NoUpAndDown = True
        Me.BImageComboBoxEditDanovyOdpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BImageComboBoxEditDanovyOdpis.Size = New System.Drawing.Size(118, 20)
        Me.BImageComboBoxEditDanovyOdpis.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDanovyOdpis.TabIndex = 9
        '
        'BCalcEditCiastkaUctovna
        '
        Me.BCalcEditCiastkaUctovna.EnterIndex = 0
        Me.BCalcEditCiastkaUctovna.EnterStop = False
        Me.BCalcEditCiastkaUctovna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastkaUctovna.Location = New System.Drawing.Point(336, 70)
        Me.BCalcEditCiastkaUctovna.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkaUctovna.Name = "BCalcEditCiastkaUctovna"
        Me.BCalcEditCiastkaUctovna.NemenitDisabledColor = False
        Me.BCalcEditCiastkaUctovna.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkaUctovna.NezobrazovatNulu = False
        Me.BCalcEditCiastkaUctovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditCiastkaUctovna.Size = New System.Drawing.Size(109, 20)
        Me.BCalcEditCiastkaUctovna.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaUctovna.TabIndex = 8
        Me.BCalcEditCiastkaUctovna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDruhPohybu
        '
        Me.BLookUpEditDruhPohybu.DajLenPrezeranie = False
        Me.BLookUpEditDruhPohybu.EditValueObject = Nothing
        Me.BLookUpEditDruhPohybu.EnterIndex = 0
        Me.BLookUpEditDruhPohybu.EnterStop = False
        Me.BLookUpEditDruhPohybu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhPohybu.Location = New System.Drawing.Point(107, 36)
        Me.BLookUpEditDruhPohybu.Name = "BLookUpEditDruhPohybu"
        Me.BLookUpEditDruhPohybu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhPohybu.NoUpAndDown = True
        Me.BLookUpEditDruhPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditDruhPohybu.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditDruhPohybu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhPohybu.TabIndex = 7
        Me.BLookUpEditDruhPohybu.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(107, 12)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.True
        Me.BDateEditDatum.Size = New System.Drawing.Size(82, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 6
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.EnterIndex = 0
        Me.BCalcEditCiastka.EnterStop = False
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastka.Location = New System.Drawing.Point(107, 70)
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NemenitDisabledColor = False
        Me.BCalcEditCiastka.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditCiastka.Size = New System.Drawing.Size(118, 20)
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastka.TabIndex = 5
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(107, 328)
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(338, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 4
        '
        'BLookUpEditDruhDokladu
        '
        Me.BLookUpEditDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditDruhDokladu.EnterIndex = 0
        Me.BLookUpEditDruhDokladu.EnterStop = False
        Me.BLookUpEditDruhDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruhDokladu.Location = New System.Drawing.Point(107, 263)
        Me.BLookUpEditDruhDokladu.Name = "BLookUpEditDruhDokladu"
        Me.BLookUpEditDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditDruhDokladu.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditDruhDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokladu.TabIndex = 7
        Me.BLookUpEditDruhDokladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcet.Location = New System.Drawing.Point(107, 287)
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditUcet.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet.TabIndex = 7
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(336, 263)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(109, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDokladu.TabIndex = 4
        '
        'BImageComboBoxEditDanovyOdpis1rok
        '
        Me.BImageComboBoxEditDanovyOdpis1rok.EnterIndex = 0
        Me.BImageComboBoxEditDanovyOdpis1rok.EnterStop = False
        Me.BImageComboBoxEditDanovyOdpis1rok.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDanovyOdpis1rok.Location = New System.Drawing.Point(107, 142)
        Me.BImageComboBoxEditDanovyOdpis1rok.Name = "BImageComboBoxEditDanovyOdpis1rok"
        Me.BImageComboBoxEditDanovyOdpis1rok.NoUpAndDown = True
        Me.BImageComboBoxEditDanovyOdpis1rok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BImageComboBoxEditDanovyOdpis1rok.Size = New System.Drawing.Size(118, 20)
        Me.BImageComboBoxEditDanovyOdpis1rok.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDanovyOdpis1rok.TabIndex = 9
        '
        'BImageComboBoxEditUctovnyOdpis1rok
        '
        Me.BImageComboBoxEditUctovnyOdpis1rok.EnterIndex = 0
        Me.BImageComboBoxEditUctovnyOdpis1rok.EnterStop = False
        Me.BImageComboBoxEditUctovnyOdpis1rok.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditUctovnyOdpis1rok.Location = New System.Drawing.Point(336, 142)
        Me.BImageComboBoxEditUctovnyOdpis1rok.Name = "BImageComboBoxEditUctovnyOdpis1rok"
        Me.BImageComboBoxEditUctovnyOdpis1rok.NoUpAndDown = True
        Me.BImageComboBoxEditUctovnyOdpis1rok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BImageComboBoxEditUctovnyOdpis1rok.Size = New System.Drawing.Size(109, 20)
        Me.BImageComboBoxEditUctovnyOdpis1rok.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditUctovnyOdpis1rok.TabIndex = 9
        '
        'BLookUpEditDanovaSkupina
        '
        Me.BLookUpEditDanovaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditDanovaSkupina.EditValueObject = Nothing
        Me.BLookUpEditDanovaSkupina.EnterIndex = 0
        Me.BLookUpEditDanovaSkupina.EnterStop = False
        Me.BLookUpEditDanovaSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDanovaSkupina.Location = New System.Drawing.Point(107, 94)
        Me.BLookUpEditDanovaSkupina.Name = "BLookUpEditDanovaSkupina"
        Me.BLookUpEditDanovaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDanovaSkupina.NoUpAndDown = True
        Me.BLookUpEditDanovaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditDanovaSkupina.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditDanovaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDanovaSkupina.TabIndex = 11
        Me.BLookUpEditDanovaSkupina.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetDL
        '
        Me.BLookUpEditUcetDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetDL.EditValueObject = Nothing
        Me.BLookUpEditUcetDL.EnterIndex = 0
        Me.BLookUpEditUcetDL.EnterStop = False
        Me.BLookUpEditUcetDL.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetDL.Location = New System.Drawing.Point(336, 287)
        Me.BLookUpEditUcetDL.Name = "BLookUpEditUcetDL"
        Me.BLookUpEditUcetDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetDL.NoUpAndDown = True
        Me.BLookUpEditUcetDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditUcetDL.Size = New System.Drawing.Size(109, 20)
        Me.BLookUpEditUcetDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetDL.TabIndex = 7
        Me.BLookUpEditUcetDL.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcet2
        '
        Me.BLookUpEditUcet2.DajLenPrezeranie = False
        Me.BLookUpEditUcet2.EditValueObject = Nothing
        Me.BLookUpEditUcet2.EnterIndex = 0
        Me.BLookUpEditUcet2.EnterStop = False
        Me.BLookUpEditUcet2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcet2.Location = New System.Drawing.Point(107, 352)
        Me.BLookUpEditUcet2.Name = "BLookUpEditUcet2"
        Me.BLookUpEditUcet2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet2.NoUpAndDown = True
        Me.BLookUpEditUcet2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditUcet2.Size = New System.Drawing.Size(338, 20)
        Me.BLookUpEditUcet2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet2.TabIndex = 7
        Me.BLookUpEditUcet2.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCiastka, Me.layUcet, Me.layPoznamka, Me.BEmptySpaceItem7, Me.layDruhDokladu, Me.layCiastkaUctovna, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.layDanovyOdpis1rok, Me.layUctovnyOdpis1rok, Me.lblUctovanie, Me.layCisloDokladu, Me.layDanovaSkupina, Me.layUctovnaSkupina, Me.EmptySpaceItem1, Me.BLayoutControlItemDatum, Me.BLayoutControlItemKod, Me.layDanovyOdpis, Me.layUctovnyOdpis, Me.layZaciatokOdpisovania, Me.layNadobCenaDanova, Me.layNadobCenaUctovna, Me.lblTextZostatok, Me.EmptySpaceItem2, Me.lblTextUcet, Me.layUcetDL, Me.layUcet2, Me.BLayoutControlItemUplatnitDanOdpis, Me.layKorekciaZostavajucichMesiacov, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(457, 459)
        Me.Root.TextVisible = False
        '
        'layCiastka
        '
        Me.layCiastka.Control = Me.BCalcEditCiastka
        Me.layCiastka.Location = New System.Drawing.Point(0, 58)
        Me.layCiastka.Name = "layCiastka"
        Me.layCiastka.Size = New System.Drawing.Size(217, 24)
        Me.layCiastka.Text = "Čiastka"
        Me.layCiastka.TextSize = New System.Drawing.Size(83, 13)
        '
        'layUcet
        '
        Me.layUcet.Control = Me.BLookUpEditUcet
        Me.layUcet.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.layUcet.CustomizationFormText = "Kód"
        Me.layUcet.Location = New System.Drawing.Point(0, 275)
        Me.layUcet.Name = "layUcet"
        Me.layUcet.Size = New System.Drawing.Size(217, 24)
        Me.layUcet.Text = "Účet pohybu"
        Me.layUcet.TextSize = New System.Drawing.Size(83, 13)
        '
        'layPoznamka
        '
        Me.layPoznamka.Control = Me.BTextEditPoznamka
        Me.layPoznamka.Location = New System.Drawing.Point(0, 316)
        Me.layPoznamka.Name = "layPoznamka"
        Me.layPoznamka.Size = New System.Drawing.Size(437, 24)
        Me.layPoznamka.Text = "Poznámka"
        Me.layPoznamka.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(0, 398)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(437, 41)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDruhDokladu
        '
        Me.layDruhDokladu.Control = Me.BLookUpEditDruhDokladu
        Me.layDruhDokladu.CustomizationFormText = "Kód"
        Me.layDruhDokladu.Location = New System.Drawing.Point(0, 251)
        Me.layDruhDokladu.Name = "layDruhDokladu"
        Me.layDruhDokladu.Size = New System.Drawing.Size(217, 24)
        Me.layDruhDokladu.Text = "Druh dokladu"
        Me.layDruhDokladu.TextSize = New System.Drawing.Size(83, 13)
        '
        'layCiastkaUctovna
        '
        Me.layCiastkaUctovna.Control = Me.BCalcEditCiastkaUctovna
        Me.layCiastkaUctovna.Location = New System.Drawing.Point(229, 58)
        Me.layCiastkaUctovna.Name = "layCiastkaUctovna"
        Me.layCiastkaUctovna.Size = New System.Drawing.Size(208, 24)
        Me.layCiastkaUctovna.Text = "Čiastka účt."
        Me.layCiastkaUctovna.TextSize = New System.Drawing.Size(83, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(217, 58)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(12, 144)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(217, 251)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(12, 65)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDanovyOdpis1rok
        '
        Me.layDanovyOdpis1rok.ContentVisible = False
        Me.layDanovyOdpis1rok.Control = Me.BImageComboBoxEditDanovyOdpis1rok
        Me.layDanovyOdpis1rok.CustomizationFormText = "Daňový odpis"
        Me.layDanovyOdpis1rok.Enabled = False
        Me.layDanovyOdpis1rok.Location = New System.Drawing.Point(0, 130)
        Me.layDanovyOdpis1rok.Name = "layDanovyOdpis1rok"
        Me.layDanovyOdpis1rok.Size = New System.Drawing.Size(217, 24)
        Me.layDanovyOdpis1rok.Text = "Daň.odp.1.rok"
        Me.layDanovyOdpis1rok.TextSize = New System.Drawing.Size(83, 13)
        '
        'layUctovnyOdpis1rok
        '
        Me.layUctovnyOdpis1rok.Control = Me.BImageComboBoxEditUctovnyOdpis1rok
        Me.layUctovnyOdpis1rok.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.layUctovnyOdpis1rok.CustomizationFormText = "Daňový odpis"
        Me.layUctovnyOdpis1rok.Location = New System.Drawing.Point(229, 130)
        Me.layUctovnyOdpis1rok.Name = "layUctovnyOdpis1rok"
        Me.layUctovnyOdpis1rok.Size = New System.Drawing.Size(208, 24)
        Me.layUctovnyOdpis1rok.Text = "Účt.odp.v roku"
        Me.layUctovnyOdpis1rok.TextSize = New System.Drawing.Size(83, 13)
        '
        'lblUctovanie
        '
        Me.lblUctovanie.AllowHotTrack = False
        Me.lblUctovanie.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblUctovanie.AppearanceItemCaption.Options.UseFont = True
        Me.lblUctovanie.Location = New System.Drawing.Point(0, 226)
        Me.lblUctovanie.Name = "lblUctovanie"
        Me.lblUctovanie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.lblUctovanie.Size = New System.Drawing.Size(437, 25)
        Me.lblUctovanie.Text = "Účtovanie"
        Me.lblUctovanie.TextSize = New System.Drawing.Size(83, 13)
        '
        'layCisloDokladu
        '
        Me.layCisloDokladu.Control = Me.BTextEditCisloDokladu
        Me.layCisloDokladu.CustomizationFormText = "Poznámka"
        Me.layCisloDokladu.Location = New System.Drawing.Point(229, 251)
        Me.layCisloDokladu.Name = "layCisloDokladu"
        Me.layCisloDokladu.Size = New System.Drawing.Size(208, 24)
        Me.layCisloDokladu.Text = "Číslo dokladu"
        Me.layCisloDokladu.TextSize = New System.Drawing.Size(83, 13)
        '
        'layDanovaSkupina
        '
        Me.layDanovaSkupina.Control = Me.BLookUpEditDanovaSkupina
        Me.layDanovaSkupina.CustomizationFormText = "Daň.skup."
        Me.layDanovaSkupina.Location = New System.Drawing.Point(0, 82)
        Me.layDanovaSkupina.Name = "layDanovaSkupina"
        Me.layDanovaSkupina.Size = New System.Drawing.Size(217, 24)
        Me.layDanovaSkupina.Text = "Daňová skup."
        Me.layDanovaSkupina.TextSize = New System.Drawing.Size(83, 13)
        '
        'layUctovnaSkupina
        '
        Me.layUctovnaSkupina.Control = Me.BLookUpEditUctovnaSkupina
        Me.layUctovnaSkupina.CustomizationFormText = "Účt.skup."
        Me.layUctovnaSkupina.Location = New System.Drawing.Point(229, 82)
        Me.layUctovnaSkupina.Name = "layUctovnaSkupina"
        Me.layUctovnaSkupina.Size = New System.Drawing.Size(208, 24)
        Me.layUctovnaSkupina.Text = "Účtovná skup."
        Me.layUctovnaSkupina.TextSize = New System.Drawing.Size(83, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(437, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(181, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BLookUpEditDruhPohybu
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(437, 24)
        Me.BLayoutControlItemKod.Text = "Kód"
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(83, 13)
        '
        'layDanovyOdpis
        '
        Me.layDanovyOdpis.Control = Me.BImageComboBoxEditDanovyOdpis
        Me.layDanovyOdpis.Location = New System.Drawing.Point(0, 106)
        Me.layDanovyOdpis.Name = "layDanovyOdpis"
        Me.layDanovyOdpis.Size = New System.Drawing.Size(217, 24)
        Me.layDanovyOdpis.Text = "Daňový odpis"
        Me.layDanovyOdpis.TextSize = New System.Drawing.Size(83, 13)
        '
        'layUctovnyOdpis
        '
        Me.layUctovnyOdpis.Control = Me.BImageComboBoxEditUctovnyOdpis
        Me.layUctovnyOdpis.Location = New System.Drawing.Point(229, 106)
        Me.layUctovnyOdpis.Name = "layUctovnyOdpis"
        Me.layUctovnyOdpis.Size = New System.Drawing.Size(208, 24)
        Me.layUctovnyOdpis.Text = "Účtovný odpis"
        Me.layUctovnyOdpis.TextSize = New System.Drawing.Size(83, 13)
        '
        'layZaciatokOdpisovania
        '
        Me.layZaciatokOdpisovania.Control = Me.BDateEditZaciatokOdpisovania
        Me.layZaciatokOdpisovania.Location = New System.Drawing.Point(0, 154)
        Me.layZaciatokOdpisovania.Name = "layZaciatokOdpisovania"
        Me.layZaciatokOdpisovania.Size = New System.Drawing.Size(217, 24)
        Me.layZaciatokOdpisovania.Text = "Dátum zaradenia"
        Me.layZaciatokOdpisovania.TextSize = New System.Drawing.Size(83, 13)
        '
        'layNadobCenaDanova
        '
        Me.layNadobCenaDanova.Control = Me.BCalcEditNadobudaciaCena
        Me.layNadobCenaDanova.Location = New System.Drawing.Point(0, 178)
        Me.layNadobCenaDanova.Name = "layZostatokDanovy"
        Me.layNadobCenaDanova.Size = New System.Drawing.Size(217, 24)
        Me.layNadobCenaDanova.Text = "Nadob.cena daň."
        Me.layNadobCenaDanova.TextSize = New System.Drawing.Size(83, 13)
        '
        'layNadobCenaUctovna
        '
        Me.layNadobCenaUctovna.Control = Me.BCalcEditNadobudaciaCenaUct
        Me.layNadobCenaUctovna.Location = New System.Drawing.Point(229, 178)
        Me.layNadobCenaUctovna.Name = "layZostatokUctovny"
        Me.layNadobCenaUctovna.Size = New System.Drawing.Size(208, 24)
        Me.layNadobCenaUctovna.Text = "Nadob.cena účt."
        Me.layNadobCenaUctovna.TextSize = New System.Drawing.Size(83, 13)
        '
        'lblTextZostatok
        '
        Me.lblTextZostatok.AllowHotTrack = False
        Me.lblTextZostatok.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.lblTextZostatok.AppearanceItemCaption.Options.UseFont = True
        Me.lblTextZostatok.Location = New System.Drawing.Point(181, 0)
        Me.lblTextZostatok.MinSize = New System.Drawing.Size(66, 17)
        Me.lblTextZostatok.Name = "lblTextZostatok"
        Me.lblTextZostatok.Size = New System.Drawing.Size(256, 24)
        Me.lblTextZostatok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblTextZostatok.Text = "(Zostatky k )"
        Me.lblTextZostatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblTextZostatok.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(229, 154)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(208, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblTextUcet
        '
        Me.lblTextUcet.AllowHotTrack = False
        Me.lblTextUcet.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.lblTextUcet.AppearanceItemCaption.Options.UseFont = True
        Me.lblTextUcet.Location = New System.Drawing.Point(0, 299)
        Me.lblTextUcet.Name = "layTextUcet"
        Me.lblTextUcet.Size = New System.Drawing.Size(217, 17)
        Me.lblTextUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblTextUcet.TextSize = New System.Drawing.Size(85, 13)
        '
        'layUcetDL
        '
        Me.layUcetDL.Control = Me.BLookUpEditUcetDL
        Me.layUcetDL.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.layUcetDL.CustomizationFormText = "Kód"
        Me.layUcetDL.Location = New System.Drawing.Point(229, 275)
        Me.layUcetDL.Name = "layUcetDL"
        Me.layUcetDL.Size = New System.Drawing.Size(208, 41)
        Me.layUcetDL.Text = "Účet pohybu"
        Me.layUcetDL.TextSize = New System.Drawing.Size(83, 13)
        '
        'layUcet2
        '
        Me.layUcet2.Control = Me.BLookUpEditUcet2
        Me.layUcet2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.layUcet2.CustomizationFormText = "Kód"
        Me.layUcet2.Location = New System.Drawing.Point(0, 340)
        Me.layUcet2.Name = "layUcet2"
        Me.layUcet2.Size = New System.Drawing.Size(437, 24)
        Me.layUcet2.Text = "Účet pohybu"
        Me.layUcet2.TextSize = New System.Drawing.Size(83, 13)
        '
        'BLayoutControlItemUplatnitDanOdpis
        '
        Me.BLayoutControlItemUplatnitDanOdpis.Control = Me.BCheckEditUplatnitDanOdpis
        Me.BLayoutControlItemUplatnitDanOdpis.Location = New System.Drawing.Point(0, 202)
        Me.BLayoutControlItemUplatnitDanOdpis.Name = "BLayoutControlItemUplatnitDanOdpis"
        Me.BLayoutControlItemUplatnitDanOdpis.Size = New System.Drawing.Size(437, 24)
        Me.BLayoutControlItemUplatnitDanOdpis.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUplatnitDanOdpis.TextVisible = False
        '
        'BCalcEditKorekciaZostavajucichMesiacov
        '
        Me.BCalcEditKorekciaZostavajucichMesiacov.EnterIndex = 0
        Me.BCalcEditKorekciaZostavajucichMesiacov.EnterStop = False
        Me.BCalcEditKorekciaZostavajucichMesiacov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKorekciaZostavajucichMesiacov.Location = New System.Drawing.Point(293, 386)
        Me.BCalcEditKorekciaZostavajucichMesiacov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKorekciaZostavajucichMesiacov.Name = "BCalcEditKorekciaZostavajucichMesiacov"
        Me.BCalcEditKorekciaZostavajucichMesiacov.NemenitDisabledColor = False
        Me.BCalcEditKorekciaZostavajucichMesiacov.NezobrazovatKalkulacku = True
        Me.BCalcEditKorekciaZostavajucichMesiacov.NezobrazovatNulu = False
        Me.BCalcEditKorekciaZostavajucichMesiacov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BCalcEditKorekciaZostavajucichMesiacov.Size = New System.Drawing.Size(152, 20)
        Me.BCalcEditKorekciaZostavajucichMesiacov.StyleController = Me.BLayoutControl1
        Me.BCalcEditKorekciaZostavajucichMesiacov.TabIndex = 16
        Me.BCalcEditKorekciaZostavajucichMesiacov.ZobrazovatNulyZaDesCiarkou = False
        '
        'layKorekciaZostavajucichMesiacov
        '
        Me.layKorekciaZostavajucichMesiacov.Control = Me.BCalcEditKorekciaZostavajucichMesiacov
        Me.layKorekciaZostavajucichMesiacov.CustomizationFormText = "Korekcia zostávajúcich mesiacov pri predĺžení odpisovania"
        Me.layKorekciaZostavajucichMesiacov.Location = New System.Drawing.Point(0, 374)
        Me.layKorekciaZostavajucichMesiacov.Name = "layKorekciaZostavajucichMesiacov"
        Me.layKorekciaZostavajucichMesiacov.Size = New System.Drawing.Size(437, 24)
        Me.layKorekciaZostavajucichMesiacov.Text = "Korekcia zostávajúcich mesiacov pri predĺžení odpisovania"
        Me.layKorekciaZostavajucichMesiacov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layKorekciaZostavajucichMesiacov.TextSize = New System.Drawing.Size(276, 13)
        Me.layKorekciaZostavajucichMesiacov.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 364)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(437, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPohybMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 483)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPohybMajetok"
        Me.Text = "Pohyb majetku"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditUplatnitDanOdpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadobudaciaCenaUct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadobudaciaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokOdpisovania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokOdpisovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditUctovnyOdpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDanovyOdpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaUctovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDanovyOdpis1rok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditUctovnyOdpis1rok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCiastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCiastkaUctovna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDanovyOdpis1rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUctovnyOdpis1rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUctovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDanovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUctovnaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDanovyOdpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUctovnyOdpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZaciatokOdpisovania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNadobCenaDanova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNadobCenaUctovna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTextZostatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTextUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcetDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUplatnitDanOdpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKorekciaZostavajucichMesiacov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKorekciaZostavajucichMesiacov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPoznamka As Fw.Win.bTextEdit
    Friend WithEvents layPoznamka As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditCiastka As Fw.Win.bCalcEdit
    Friend WithEvents layCiastka As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhPohybu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents layDruhDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcet As Fw.Win.bLookUpEditXpc
    Friend WithEvents layUcet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditCisloDokladu As Fw.Win.bTextEdit
    Friend WithEvents layCisloDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCiastkaUctovna As Fw.Win.bCalcEdit
    Friend WithEvents layCiastkaUctovna As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditUctovnyOdpis As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDanovyOdpis As Fw.Win.bImageComboBoxEdit
    Friend WithEvents layDanovyOdpis As Fw.Win.bLayoutControlItem
    Friend WithEvents layUctovnyOdpis As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDanovyOdpis1rok As Fw.Win.bImageComboBoxEdit
    Friend WithEvents layDanovyOdpis1rok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditUctovnyOdpis1rok As Fw.Win.bImageComboBoxEdit
    Friend WithEvents layUctovnyOdpis1rok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUctovnaSkupina As Fw.Win.bLookUpEditXpc
    Friend WithEvents layUctovnaSkupina As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDanovaSkupina As Fw.Win.bLookUpEditXpc
    Friend WithEvents layDanovaSkupina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents lblUctovanie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblTextUcet As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditNadobudaciaCenaUct As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNadobudaciaCena As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditZaciatokOdpisovania As Fw.Win.bDateEdit
    Friend WithEvents layZaciatokOdpisovania As Fw.Win.bLayoutControlItem
    Friend WithEvents layNadobCenaDanova As Fw.Win.bLayoutControlItem
    Friend WithEvents layNadobCenaUctovna As Fw.Win.bLayoutControlItem
    Friend WithEvents lblTextZostatok As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetDL As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcet2 As Fw.Win.bLookUpEditXpc
    Friend WithEvents layUcet2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layUcetDL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditUplatnitDanOdpis As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemUplatnitDanOdpis As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKorekciaZostavajucichMesiacov As Fw.Win.bCalcEdit
    Friend WithEvents layKorekciaZostavajucichMesiacov As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace
