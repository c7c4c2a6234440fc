Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKontrolnyVykazDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKontrolnyVykazDetail))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridDphZdroj = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.BSpinEditSuma = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BLookUpEditPlnenieDPH = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.grpDoklady = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPlnenieDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDphZdroj)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSuma)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlnenieDPH)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(267, 398, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridDphZdroj
        '
        Me.UPanelGridDphZdroj.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDphZdroj.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDphZdroj.ChangeColumnsDict = Nothing
        Me.UPanelGridDphZdroj.DataObjectType = Nothing
        Me.UPanelGridDphZdroj.DataSource = Nothing
        Me.UPanelGridDphZdroj.DataTypeCollection = Nothing
        Me.UPanelGridDphZdroj.DC_Postfix = ""
        Me.UPanelGridDphZdroj.filteringUIContext = Nothing
        Me.UPanelGridDphZdroj.FormatColumnsDict = Nothing
        Me.UPanelGridDphZdroj.GridID = Nothing
        Me.UPanelGridDphZdroj.GridStatusBar = CType(0, Byte)
        Me.UPanelGridDphZdroj.IsLinqDatasource = False
        Me.UPanelGridDphZdroj.jePrezeraciMod = False
        Me.UPanelGridDphZdroj.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDphZdroj, "UPanelGridDphZdroj")
        Me.UPanelGridDphZdroj.MaSumary = False
        Me.UPanelGridDphZdroj.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDphZdroj.Name = "UPanelGridDphZdroj"
        Me.UPanelGridDphZdroj.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDphZdroj.NechcemNacitavatPohlady = False
        Me.UPanelGridDphZdroj.NechcemSpravuFiltrov = False
        Me.UPanelGridDphZdroj.NedavatMesiacDoTextu = False
        Me.UPanelGridDphZdroj.NotSaveRestore = False
        Me.UPanelGridDphZdroj.oAplikaciaData = Nothing
        Me.UPanelGridDphZdroj.oAplikaciaWin = Nothing
        Me.UPanelGridDphZdroj.ObdobiePanelu = Nothing
        Me.UPanelGridDphZdroj.Oid = ""
        Me.UPanelGridDphZdroj.ParentPanel = Nothing
        Me.UPanelGridDphZdroj.PivotForm = Nothing
        Me.UPanelGridDphZdroj.PomObjectType = Nothing
        Me.UPanelGridDphZdroj.PovolDragDropNaPaneli = False
        Me.UPanelGridDphZdroj.PriamaTlac = False
        Me.UPanelGridDphZdroj.QuickSearchEnabled = False
        Me.UPanelGridDphZdroj.RiadkovaEditacia = False
        Me.UPanelGridDphZdroj.RokVisible = False
        Me.UPanelGridDphZdroj.SchovavatTooBar = False
        Me.UPanelGridDphZdroj.SchovavatZalozku = False
        Me.UPanelGridDphZdroj.SpravcaRozlozeni = Nothing
        Me.UPanelGridDphZdroj.StlpcePostFix = Nothing
        Me.UPanelGridDphZdroj.StlpcePostFixPivot = Nothing
        Me.UPanelGridDphZdroj.Uow = Nothing
        Me.UPanelGridDphZdroj.UseQuickSearch = True
        Me.UPanelGridDphZdroj.ZakazKopia = False
        Me.UPanelGridDphZdroj.ZobrazitBarNadpis = True
        '
        'BSpinEditSuma
        '
        resources.ApplyResources(Me.BSpinEditSuma, "BSpinEditSuma")
        Me.BSpinEditSuma.EnterIndex = 0
        Me.BSpinEditSuma.EnterMoveNextControl = True
        Me.BSpinEditSuma.EnterStop = False
        Me.BSpinEditSuma.HodnotaAutomatickyPamatat = False
        Me.BSpinEditSuma.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSuma.Name = "BSpinEditSuma"
        Me.BSpinEditSuma.NemenitDisabledColor = False
        Me.BSpinEditSuma.NezobrazovatKalkulacku = True
        Me.BSpinEditSuma.NezobrazovatNulu = False
        Me.BSpinEditSuma.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BSpinEditSuma.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BSpinEditSuma.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BSpinEditSuma.Properties.Appearance.Options.UseFont = True
        Me.BSpinEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditSuma.Properties.Buttons1"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, SerializableAppearanceObject10, resources.GetString("BSpinEditSuma.Properties.Buttons6"), resources.GetObject("BSpinEditSuma.Properties.Buttons7"), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BSpinEditSuma.Properties.Mask.EditMask = resources.GetString("BSpinEditSuma.Properties.Mask.EditMask")
        Me.BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BSpinEditSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BSpinEditSuma.Properties.ReadOnly = True
        Me.BSpinEditSuma.StyleController = Me.BLayoutControl1
        Me.BSpinEditSuma.TabStop = False
        Me.BSpinEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditPlnenieDPH
        '
        Me.BLookUpEditPlnenieDPH.DajLenPrezeranie = False
        Me.BLookUpEditPlnenieDPH.EditValueObject = Nothing
        Me.BLookUpEditPlnenieDPH.EnterIndex = 0
        Me.BLookUpEditPlnenieDPH.EnterMoveNextControl = True
        Me.BLookUpEditPlnenieDPH.EnterStop = False
        Me.BLookUpEditPlnenieDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPlnenieDPH, "BLookUpEditPlnenieDPH")
        Me.BLookUpEditPlnenieDPH.Name = "BLookUpEditPlnenieDPH"
        Me.BLookUpEditPlnenieDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPlnenieDPH.NoUpAndDown = True
        Me.BLookUpEditPlnenieDPH.Properties.AllowNullInput = CType(resources.GetObject("BLookUpEditPlnenieDPH.Properties.AllowNullInput"), DevExpress.Utils.DefaultBoolean)
        Me.BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPlnenieDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPlnenieDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPlnenieDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPlnenieDPH.Properties.NullText = resources.GetString("BLookUpEditPlnenieDPH.Properties.NullText")
        Me.BLookUpEditPlnenieDPH.Properties.ReadOnly = True
        Me.BLookUpEditPlnenieDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlnenieDPH.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = CType(resources.GetObject("LayoutControlGroup1.EnableIndentsWithoutBorders"), DevExpress.Utils.DefaultBoolean)
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem2, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(627, 304)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(436, 48)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.LayoutControlItem5.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem5.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.BSpinEditSuma
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(34, 14)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditPlnenieDPH
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(34, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(607, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 58)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.grpDoklady
        Me.BTabbedGroup1.SelectedTabPageIndex = 0
        Me.BTabbedGroup1.Size = New System.Drawing.Size(607, 226)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpDoklady})
        '
        'grpDoklady
        '
        Me.grpDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.grpDoklady.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklady.Name = "grpDoklady"
        Me.grpDoklady.Size = New System.Drawing.Size(583, 180)
        resources.ApplyResources(Me.grpDoklady, "grpDoklady")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDphZdroj
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(583, 180)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EditKontrolnyVykazDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKontrolnyVykazDetail"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPlnenieDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditSuma As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPlnenieDPH As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDphZdroj As uPanelGridDPH
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents grpDoklady As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
