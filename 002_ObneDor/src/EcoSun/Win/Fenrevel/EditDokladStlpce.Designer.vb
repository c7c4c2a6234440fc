Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDokladStlpce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDokladStlpce))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpc1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditNaz1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNaz2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNaz3 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNaz4 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNaz5 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditNaz6 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLookUpEditXpc2 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpc3 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpc4 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpc5 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpc6 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemK6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemK5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemK4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemK3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemK2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemK1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemN6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemKategorie = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemN6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemKategorie})
        Me.BarManagerEdit.MaxItemId = 14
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNaz6)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc5)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpc6)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(919, 131, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXpc1
        '
        Me.BLookUpEditXpc1.DajLenPrezeranie = False
        Me.BLookUpEditXpc1.EditValueObject = Nothing
        Me.BLookUpEditXpc1.EnterIndex = 0
        Me.BLookUpEditXpc1.EnterStop = False
        Me.BLookUpEditXpc1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc1, "BLookUpEditXpc1")
        Me.BLookUpEditXpc1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpc1.Name = "BLookUpEditXpc1"
        Me.BLookUpEditXpc1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc1.NoUpAndDown = True
        Me.BLookUpEditXpc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc1.VypniTriBodkyTlacitka = False
        '
        'BTextEditNaz1
        '
        Me.BTextEditNaz1.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz1, "BTextEditNaz1")
        Me.BTextEditNaz1.Name = "BTextEditNaz1"
        Me.BTextEditNaz1.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz2
        '
        Me.BTextEditNaz2.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz2, "BTextEditNaz2")
        Me.BTextEditNaz2.Name = "BTextEditNaz2"
        Me.BTextEditNaz2.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz3
        '
        Me.BTextEditNaz3.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz3, "BTextEditNaz3")
        Me.BTextEditNaz3.Name = "BTextEditNaz3"
        Me.BTextEditNaz3.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz4
        '
        Me.BTextEditNaz4.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz4, "BTextEditNaz4")
        Me.BTextEditNaz4.Name = "BTextEditNaz4"
        Me.BTextEditNaz4.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz5
        '
        Me.BTextEditNaz5.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz5, "BTextEditNaz5")
        Me.BTextEditNaz5.Name = "BTextEditNaz5"
        Me.BTextEditNaz5.StyleController = Me.BLayoutControl1
        '
        'BTextEditNaz6
        '
        Me.BTextEditNaz6.FontAutoSize = False
        resources.ApplyResources(Me.BTextEditNaz6, "BTextEditNaz6")
        Me.BTextEditNaz6.Name = "BTextEditNaz6"
        Me.BTextEditNaz6.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpc2
        '
        Me.BLookUpEditXpc2.DajLenPrezeranie = False
        Me.BLookUpEditXpc2.EditValueObject = Nothing
        Me.BLookUpEditXpc2.EnterIndex = 0
        Me.BLookUpEditXpc2.EnterStop = False
        Me.BLookUpEditXpc2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc2, "BLookUpEditXpc2")
        Me.BLookUpEditXpc2.Name = "BLookUpEditXpc2"
        Me.BLookUpEditXpc2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc2.NoUpAndDown = True
        Me.BLookUpEditXpc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc2.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpc3
        '
        Me.BLookUpEditXpc3.DajLenPrezeranie = False
        Me.BLookUpEditXpc3.EditValueObject = Nothing
        Me.BLookUpEditXpc3.EnterIndex = 0
        Me.BLookUpEditXpc3.EnterStop = False
        Me.BLookUpEditXpc3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc3, "BLookUpEditXpc3")
        Me.BLookUpEditXpc3.Name = "BLookUpEditXpc3"
        Me.BLookUpEditXpc3.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc3.NoUpAndDown = True
        Me.BLookUpEditXpc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc3.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc3.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpc4
        '
        Me.BLookUpEditXpc4.DajLenPrezeranie = False
        Me.BLookUpEditXpc4.EditValueObject = Nothing
        Me.BLookUpEditXpc4.EnterIndex = 0
        Me.BLookUpEditXpc4.EnterStop = False
        Me.BLookUpEditXpc4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc4, "BLookUpEditXpc4")
        Me.BLookUpEditXpc4.Name = "BLookUpEditXpc4"
        Me.BLookUpEditXpc4.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc4.NoUpAndDown = True
        Me.BLookUpEditXpc4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc4.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc4.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpc5
        '
        Me.BLookUpEditXpc5.DajLenPrezeranie = False
        Me.BLookUpEditXpc5.EditValueObject = Nothing
        Me.BLookUpEditXpc5.EnterIndex = 0
        Me.BLookUpEditXpc5.EnterStop = False
        Me.BLookUpEditXpc5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc5, "BLookUpEditXpc5")
        Me.BLookUpEditXpc5.Name = "BLookUpEditXpc5"
        Me.BLookUpEditXpc5.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc5.NoUpAndDown = True
        Me.BLookUpEditXpc5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc5.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc5.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpc6
        '
        Me.BLookUpEditXpc6.DajLenPrezeranie = False
        Me.BLookUpEditXpc6.EditValueObject = Nothing
        Me.BLookUpEditXpc6.EnterIndex = 0
        Me.BLookUpEditXpc6.EnterStop = False
        Me.BLookUpEditXpc6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpc6, "BLookUpEditXpc6")
        Me.BLookUpEditXpc6.Name = "BLookUpEditXpc6"
        Me.BLookUpEditXpc6.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc6.NoUpAndDown = True
        Me.BLookUpEditXpc6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpc6.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpc6.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemK6, Me.EmptySpaceItem2, Me.LayoutControlItemK5, Me.LayoutControlItemK4, Me.LayoutControlItemK3, Me.LayoutControlItemK2, Me.LayoutControlItemK1, Me.LayoutControlItemN2, Me.LayoutControlItemN1, Me.LayoutControlItemN3, Me.LayoutControlItemN4, Me.LayoutControlItemN5, Me.LayoutControlItemN6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(447, 249)
        '
        'LayoutControlItemK6
        '
        Me.LayoutControlItemK6.Control = Me.BLookUpEditXpc6
        resources.ApplyResources(Me.LayoutControlItemK6, "LayoutControlItemK6")
        Me.LayoutControlItemK6.Location = New System.Drawing.Point(120, 120)
        Me.LayoutControlItemK6.Name = "LayoutControlItemK6"
        Me.LayoutControlItemK6.Size = New System.Drawing.Size(255, 109)
        Me.LayoutControlItemK6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK6.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(375, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(52, 229)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemK5
        '
        Me.LayoutControlItemK5.Control = Me.BLookUpEditXpc5
        resources.ApplyResources(Me.LayoutControlItemK5, "LayoutControlItemK5")
        Me.LayoutControlItemK5.Location = New System.Drawing.Point(120, 96)
        Me.LayoutControlItemK5.Name = "LayoutControlItemK5"
        Me.LayoutControlItemK5.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItemK5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK5.TextVisible = False
        '
        'LayoutControlItemK4
        '
        Me.LayoutControlItemK4.Control = Me.BLookUpEditXpc4
        resources.ApplyResources(Me.LayoutControlItemK4, "LayoutControlItemK4")
        Me.LayoutControlItemK4.Location = New System.Drawing.Point(120, 72)
        Me.LayoutControlItemK4.Name = "LayoutControlItemK4"
        Me.LayoutControlItemK4.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItemK4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK4.TextVisible = False
        '
        'LayoutControlItemK3
        '
        Me.LayoutControlItemK3.Control = Me.BLookUpEditXpc3
        resources.ApplyResources(Me.LayoutControlItemK3, "LayoutControlItemK3")
        Me.LayoutControlItemK3.Location = New System.Drawing.Point(120, 48)
        Me.LayoutControlItemK3.Name = "LayoutControlItemK3"
        Me.LayoutControlItemK3.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItemK3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK3.TextVisible = False
        '
        'LayoutControlItemK2
        '
        Me.LayoutControlItemK2.Control = Me.BLookUpEditXpc2
        resources.ApplyResources(Me.LayoutControlItemK2, "LayoutControlItemK2")
        Me.LayoutControlItemK2.Location = New System.Drawing.Point(120, 24)
        Me.LayoutControlItemK2.Name = "LayoutControlItemK2"
        Me.LayoutControlItemK2.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItemK2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK2.TextVisible = False
        '
        'LayoutControlItemK1
        '
        Me.LayoutControlItemK1.Control = Me.BLookUpEditXpc1
        Me.LayoutControlItemK1.Location = New System.Drawing.Point(120, 0)
        Me.LayoutControlItemK1.Name = "LayoutControlItemK1"
        Me.LayoutControlItemK1.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItemK1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemK1.TextVisible = False
        '
        'LayoutControlItemN2
        '
        Me.LayoutControlItemN2.Control = Me.BTextEditNaz2
        resources.ApplyResources(Me.LayoutControlItemN2, "LayoutControlItemN2")
        Me.LayoutControlItemN2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemN2.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN2.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN2.Name = "LayoutControlItemN2"
        Me.LayoutControlItemN2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN2.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItemN2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN2.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN2.TextToControlDistance = 0
        Me.LayoutControlItemN2.TextVisible = False
        '
        'LayoutControlItemN1
        '
        Me.LayoutControlItemN1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItemN1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItemN1.Control = Me.BTextEditNaz1
        resources.ApplyResources(Me.LayoutControlItemN1, "LayoutControlItemN1")
        Me.LayoutControlItemN1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemN1.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN1.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN1.Name = "LayoutControlItemN1"
        Me.LayoutControlItemN1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN1.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItemN1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN1.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemN1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN1.TextToControlDistance = 0
        Me.LayoutControlItemN1.TextVisible = False
        '
        'LayoutControlItemN3
        '
        Me.LayoutControlItemN3.Control = Me.BTextEditNaz3
        resources.ApplyResources(Me.LayoutControlItemN3, "LayoutControlItemN3")
        Me.LayoutControlItemN3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemN3.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN3.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN3.Name = "LayoutControlItemN3"
        Me.LayoutControlItemN3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN3.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItemN3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN3.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN3.TextToControlDistance = 0
        Me.LayoutControlItemN3.TextVisible = False
        '
        'LayoutControlItemN4
        '
        Me.LayoutControlItemN4.Control = Me.BTextEditNaz4
        resources.ApplyResources(Me.LayoutControlItemN4, "LayoutControlItemN4")
        Me.LayoutControlItemN4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemN4.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN4.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN4.Name = "LayoutControlItemN4"
        Me.LayoutControlItemN4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN4.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItemN4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN4.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN4.TextToControlDistance = 0
        Me.LayoutControlItemN4.TextVisible = False
        '
        'LayoutControlItemN5
        '
        Me.LayoutControlItemN5.Control = Me.BTextEditNaz5
        resources.ApplyResources(Me.LayoutControlItemN5, "LayoutControlItemN5")
        Me.LayoutControlItemN5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemN5.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN5.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN5.Name = "LayoutControlItemN5"
        Me.LayoutControlItemN5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN5.Size = New System.Drawing.Size(120, 24)
        Me.LayoutControlItemN5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN5.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN5.TextToControlDistance = 0
        Me.LayoutControlItemN5.TextVisible = False
        '
        'LayoutControlItemN6
        '
        Me.LayoutControlItemN6.Control = Me.BTextEditNaz6
        resources.ApplyResources(Me.LayoutControlItemN6, "LayoutControlItemN6")
        Me.LayoutControlItemN6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemN6.MaxSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN6.MinSize = New System.Drawing.Size(120, 23)
        Me.LayoutControlItemN6.Name = "LayoutControlItemN6"
        Me.LayoutControlItemN6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemN6.Size = New System.Drawing.Size(120, 109)
        Me.LayoutControlItemN6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemN6.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        Me.LayoutControlItemN6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemN6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemN6.TextToControlDistance = 0
        Me.LayoutControlItemN6.TextVisible = False
        '
        'BarButtonItemKategorie
        '
        Me.BarButtonItemKategorie.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        resources.ApplyResources(Me.BarButtonItemKategorie, "BarButtonItemKategorie")
        Me.BarButtonItemKategorie.Id = 13
        Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemKategorie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemKategorie.Name = "BarButtonItemKategorie"
        Me.BarButtonItemKategorie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKategorie)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'EditDokladStlpce
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDokladStlpce.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDokladStlpce"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemN6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNaz1 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditNaz2 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditNaz3 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditNaz4 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditNaz5 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditNaz6 As Fw.Win.bLabelControl
    Friend WithEvents BLookUpEditXpc1 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpc2 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpc3 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpc4 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpc5 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpc6 As Fw.Win.bLookUpEditXpc
    Friend WithEvents BarButtonItemKategorie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents LayoutControlItemK6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemK5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemK4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemK3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemK2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemK1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemN6 As Fw.Win.bLayoutControlItem
End Class
End Namespace
