Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.View
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Modes

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditOprPolSaldo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOprPolSaldo))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditUcetDL = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetMD = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditUctCiast = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanCiast = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.bLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUctCiast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanCiast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 334)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(540, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetDL)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetMD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUctCiast)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanCiast)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.bLookUpEditDruh)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(982, 187, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(540, 310)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditUcetDL
        '
        Me.BLookUpEditUcetDL.DajLenPrezeranie = False
        Me.BLookUpEditUcetDL.EditValueObject = Nothing
        Me.BLookUpEditUcetDL.EnterIndex = 0
        Me.BLookUpEditUcetDL.EnterStop = False
        Me.BLookUpEditUcetDL.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUcetDL.Location = New System.Drawing.Point(438, 129)
        Me.BLookUpEditUcetDL.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetDL.Name = "BLookUpEditUcetDL"
        Me.BLookUpEditUcetDL.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetDL.NoUpAndDown = True
        Me.BLookUpEditUcetDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetDL.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditUcetDL.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetDL.TabIndex = 171
        Me.BLookUpEditUcetDL.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetMD
        '
        Me.BLookUpEditUcetMD.DajLenPrezeranie = False
        Me.BLookUpEditUcetMD.EditValueObject = Nothing
        Me.BLookUpEditUcetMD.EnterIndex = 0
        Me.BLookUpEditUcetMD.EnterStop = False
        Me.BLookUpEditUcetMD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetMD.Location = New System.Drawing.Point(178, 129)
        Me.BLookUpEditUcetMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetMD.Name = "BLookUpEditUcetMD"
        Me.BLookUpEditUcetMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetMD.NoUpAndDown = True
        Me.BLookUpEditUcetMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetMD.Size = New System.Drawing.Size(90, 20)
        Me.BLookUpEditUcetMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetMD.TabIndex = 170
        Me.BLookUpEditUcetMD.VypniTriBodkyTlacitka = False
        '
        'BCalcEditUctCiast
        '
        Me.BCalcEditUctCiast.EnterIndex = 0
        Me.BCalcEditUctCiast.EnterStop = False
        Me.BCalcEditUctCiast.HodnotaAutomatickyPamatat = True
        Me.BCalcEditUctCiast.Location = New System.Drawing.Point(178, 90)
        Me.BCalcEditUctCiast.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUctCiast.Name = "BCalcEditUctCiast"
        Me.BCalcEditUctCiast.NemenitDisabledColor = False
        Me.BCalcEditUctCiast.NezobrazovatKalkulacku = True
        Me.BCalcEditUctCiast.NezobrazovatNulu = False
        Me.BCalcEditUctCiast.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditUctCiast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BCalcEditUctCiast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUctCiast.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditUctCiast.StyleController = Me.BLayoutControl1
        Me.BCalcEditUctCiast.TabIndex = 169
        Me.BCalcEditUctCiast.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanCiast
        '
        Me.BCalcEditDanCiast.EnterIndex = 0
        Me.BCalcEditDanCiast.EnterStop = False
        Me.BCalcEditDanCiast.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDanCiast.Location = New System.Drawing.Point(438, 90)
        Me.BCalcEditDanCiast.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanCiast.Name = "BCalcEditDanCiast"
        Me.BCalcEditDanCiast.NemenitDisabledColor = False
        Me.BCalcEditDanCiast.NezobrazovatKalkulacku = True
        Me.BCalcEditDanCiast.NezobrazovatNulu = False
        Me.BCalcEditDanCiast.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditDanCiast.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BCalcEditDanCiast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanCiast.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditDanCiast.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanCiast.TabIndex = 168
        Me.BCalcEditDanCiast.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(178, 12)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(90, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 11
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(178, 51)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(90, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDokladu.TabIndex = 165
        '
        'bLookUpEditDruh
        '
        Me.bLookUpEditDruh.DajLenPrezeranie = False
        Me.bLookUpEditDruh.EditValueObject = Nothing
        Me.bLookUpEditDruh.EnterIndex = 0
        Me.bLookUpEditDruh.EnterMoveNextControl = True
        Me.bLookUpEditDruh.EnterStop = False
        Me.bLookUpEditDruh.HodnotaAutomatickyPamatat = False
        Me.bLookUpEditDruh.Location = New System.Drawing.Point(438, 51)
        Me.bLookUpEditDruh.Name = "bLookUpEditDruh"
        Me.bLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.bLookUpEditDruh.NoUpAndDown = True
        Me.bLookUpEditDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpEditDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpEditDruh.Properties.NullText = "-"
        Me.bLookUpEditDruh.Size = New System.Drawing.Size(90, 20)
        Me.bLookUpEditDruh.StyleController = Me.BLayoutControl1
        Me.bLookUpEditDruh.TabIndex = 142
        Me.bLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem1, Me.LayoutControlItem5, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.EmptySpaceItem6, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(540, 310)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatum
        Me.LayoutControlItem1.CustomizationFormText = "Dátum"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem1.Text = "Dátum"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 141)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(520, 149)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditDanCiast
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(260, 78)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem1.Text = "Daňová čiastka opravnej položky"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditUctCiast
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 78)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem2.Text = "Účtovná čiastka opravnej položky"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(161, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bLookUpEditDruh
        Me.LayoutControlItem7.CustomizationFormText = "HS"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(260, 39)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem7.Text = "Druh dokladu"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(161, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditCisloDokladu
        Me.LayoutControlItem5.CustomizationFormText = "Bank.účet"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 39)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem5.Text = "Číslo dokladu"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(260, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditUcetMD
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 117)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem3.Text = "Účet MD"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(161, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditUcetDL
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(260, 117)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem4.Text = "Účet DL"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 102)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(520, 15)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 63)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(520, 15)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(520, 15)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditOprPolSaldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(540, 378)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOprPolSaldo"
        Me.Text = "Opravná položka norritec"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditUcetDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUctCiast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanCiast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloDokladu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLookUpEditDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditUctCiast As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDanCiast As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetDL As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetMD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
