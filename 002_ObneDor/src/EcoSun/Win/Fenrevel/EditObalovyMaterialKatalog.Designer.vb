Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditObalovyMaterialKatalog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditObalovyMaterialKatalog))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPlastovaTaska = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNebezpecneLatky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOpakovanePouzitelny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcObalMat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditZdrojObalu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditHrubkaTasky = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHrubka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPlastovaTaska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNebezpecneLatky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOpakovanePouzitelny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcObalMat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZdrojObalu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditHrubkaTasky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHrubka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPlastovaTaska)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNebezpecneLatky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOpakovanePouzitelny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcObalMat)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZdrojObalu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditHrubkaTasky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(688, 173, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditPlastovaTaska
        '
        Me.BCheckEditPlastovaTaska.EnterIndex = 0
        Me.BCheckEditPlastovaTaska.EnterStop = False
        Me.BCheckEditPlastovaTaska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPlastovaTaska, "BCheckEditPlastovaTaska")
        Me.BCheckEditPlastovaTaska.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPlastovaTaska.Name = "BCheckEditPlastovaTaska"
        Me.BCheckEditPlastovaTaska.Properties.Caption = resources.GetString("BCheckEditPlastovaTaska.Properties.Caption")
        Me.BCheckEditPlastovaTaska.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNebezpecneLatky
        '
        Me.BCheckEditNebezpecneLatky.EnterIndex = 0
        Me.BCheckEditNebezpecneLatky.EnterStop = False
        Me.BCheckEditNebezpecneLatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNebezpecneLatky, "BCheckEditNebezpecneLatky")
        Me.BCheckEditNebezpecneLatky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNebezpecneLatky.Name = "BCheckEditNebezpecneLatky"
        Me.BCheckEditNebezpecneLatky.Properties.Caption = resources.GetString("BCheckEditNebezpecneLatky.Properties.Caption")
        Me.BCheckEditNebezpecneLatky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOpakovanePouzitelny
        '
        Me.BCheckEditOpakovanePouzitelny.EnterIndex = 0
        Me.BCheckEditOpakovanePouzitelny.EnterStop = False
        Me.BCheckEditOpakovanePouzitelny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOpakovanePouzitelny, "BCheckEditOpakovanePouzitelny")
        Me.BCheckEditOpakovanePouzitelny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOpakovanePouzitelny.Name = "BCheckEditOpakovanePouzitelny"
        Me.BCheckEditOpakovanePouzitelny.Properties.Caption = resources.GetString("BCheckEditOpakovanePouzitelny.Properties.Caption")
        Me.BCheckEditOpakovanePouzitelny.StyleController = Me.BLayoutControl1
        '
        'BCalcEditHmotnost
        '
        Me.BCalcEditHmotnost.EnterIndex = 0
        Me.BCalcEditHmotnost.EnterStop = False
        Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHmotnost, "BCalcEditHmotnost")
        Me.BCalcEditHmotnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
        Me.BCalcEditHmotnost.NemenitDisabledColor = False
        Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditHmotnost.NezobrazovatNulu = False
        Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcObalMat
        '
        Me.BLookUpEditXpcObalMat.DajLenPrezeranie = False
        Me.BLookUpEditXpcObalMat.EditValueObject = Nothing
        Me.BLookUpEditXpcObalMat.EnterIndex = 0
        Me.BLookUpEditXpcObalMat.EnterStop = False
        Me.BLookUpEditXpcObalMat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcObalMat, "BLookUpEditXpcObalMat")
        Me.BLookUpEditXpcObalMat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcObalMat.Name = "BLookUpEditXpcObalMat"
        Me.BLookUpEditXpcObalMat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcObalMat.NoUpAndDown = True
        Me.BLookUpEditXpcObalMat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcObalMat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcObalMat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcObalMat.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditZdrojObalu
        '
        Me.BImageComboBoxEditZdrojObalu.EnterIndex = 0
        Me.BImageComboBoxEditZdrojObalu.EnterStop = False
        Me.BImageComboBoxEditZdrojObalu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZdrojObalu, "BImageComboBoxEditZdrojObalu")
        Me.BImageComboBoxEditZdrojObalu.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZdrojObalu.Name = "BImageComboBoxEditZdrojObalu"
        Me.BImageComboBoxEditZdrojObalu.NoUpAndDown = True
        Me.BImageComboBoxEditZdrojObalu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZdrojObalu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZdrojObalu.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditHrubkaTasky
        '
        Me.BImageComboBoxEditHrubkaTasky.EnterIndex = 0
        Me.BImageComboBoxEditHrubkaTasky.EnterStop = False
        Me.BImageComboBoxEditHrubkaTasky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditHrubkaTasky, "BImageComboBoxEditHrubkaTasky")
        Me.BImageComboBoxEditHrubkaTasky.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditHrubkaTasky.Name = "BImageComboBoxEditHrubkaTasky"
        Me.BImageComboBoxEditHrubkaTasky.NoUpAndDown = True
        Me.BImageComboBoxEditHrubkaTasky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditHrubkaTasky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditHrubkaTasky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.EmptySpaceItem9, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.BLayoutControlItem5, Me.EmptySpaceItem10, Me.BLayoutControlItem7, Me.BLayoutControlItemHrubka, Me.EmptySpaceItem4, Me.BLayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 193)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(513, 47)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(259, 92)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(254, 34)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditZdrojObalu
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 102)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcObalMat
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(259, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(259, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(513, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditHmotnost
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(259, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditOpakovanePouzitelny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditNebezpecneLatky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(259, 34)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(254, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(259, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditPlastovaTaska
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItemHrubka
        '
        Me.BLayoutControlItemHrubka.Control = Me.BImageComboBoxEditHrubkaTasky
        Me.BLayoutControlItemHrubka.Location = New System.Drawing.Point(259, 68)
        Me.BLayoutControlItemHrubka.Name = "BLayoutControlItem6"
        Me.BLayoutControlItemHrubka.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItemHrubka, "BLayoutControlItemHrubka")
        Me.BLayoutControlItemHrubka.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(259, 58)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(254, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BImageComboBoxEditHrubkaTasky
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(280, 102)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(322, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(93, 13)
        '
        'EditObalovyMaterialKatalog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditObalovyMaterialKatalog"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPlastovaTaska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNebezpecneLatky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOpakovanePouzitelny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcObalMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZdrojObalu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditHrubkaTasky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHrubka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditZdrojObalu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditHrubkaTasky As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcObalMat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNebezpecneLatky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOpakovanePouzitelny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPlastovaTaska As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHrubka As Fw.Win.bLayoutControlItem
End Class
End Namespace
