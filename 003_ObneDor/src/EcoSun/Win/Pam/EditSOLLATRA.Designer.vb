Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditSOLLATRA
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form Overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSOLLATRA))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditUlozeniePriloh = New ObneDor.Fw.Win.bButtonEdit()
        Me.BTextEditSpecifickySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKonstantnySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVariabilnySymbol = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoPostovaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloPlatitela = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemUdaje = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemSpojenie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BButtonEditUlozeniePriloh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloPlatitela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSpojenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditUlozeniePriloh)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecifickySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKonstantnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilnySymbol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPlatitela)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BButtonEditUlozeniePriloh
        '
        Me.BButtonEditUlozeniePriloh.EnterIndex = 0
        Me.BButtonEditUlozeniePriloh.EnterStop = False
        Me.BButtonEditUlozeniePriloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditUlozeniePriloh, "BButtonEditUlozeniePriloh")
        Me.BButtonEditUlozeniePriloh.MenuManager = Me.BarManagerEdit
        Me.BButtonEditUlozeniePriloh.Name = "BButtonEditUlozeniePriloh"
        Me.BButtonEditUlozeniePriloh.NoUpAndDown = True
        Me.BButtonEditUlozeniePriloh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditUlozeniePriloh.StyleController = Me.BLayoutControl1
        '
        'BTextEditSpecifickySymbol
        '
        Me.BTextEditSpecifickySymbol.EnterIndex = 0
        Me.BTextEditSpecifickySymbol.EnterMoveNextControl = True
        Me.BTextEditSpecifickySymbol.EnterStop = False
        Me.BTextEditSpecifickySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditSpecifickySymbol, "BTextEditSpecifickySymbol")
        Me.BTextEditSpecifickySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpecifickySymbol.Name = "BTextEditSpecifickySymbol"
        Me.BTextEditSpecifickySymbol.NoUpAndDown = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSpecifickySymbol.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecifickySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecifickySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditKonstantnySymbol
        '
        Me.BTextEditKonstantnySymbol.EnterIndex = 0
        Me.BTextEditKonstantnySymbol.EnterMoveNextControl = True
        Me.BTextEditKonstantnySymbol.EnterStop = False
        Me.BTextEditKonstantnySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditKonstantnySymbol, "BTextEditKonstantnySymbol")
        Me.BTextEditKonstantnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditKonstantnySymbol.Name = "BTextEditKonstantnySymbol"
        Me.BTextEditKonstantnySymbol.NoUpAndDown = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKonstantnySymbol.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstantnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstantnySymbol.StyleController = Me.BLayoutControl1
        '
        'BTextEditVariabilnySymbol
        '
        Me.BTextEditVariabilnySymbol.EnterIndex = 0
        Me.BTextEditVariabilnySymbol.EnterMoveNextControl = True
        Me.BTextEditVariabilnySymbol.EnterStop = False
        Me.BTextEditVariabilnySymbol.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditVariabilnySymbol, "BTextEditVariabilnySymbol")
        Me.BTextEditVariabilnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVariabilnySymbol.Name = "BTextEditVariabilnySymbol"
        Me.BTextEditVariabilnySymbol.NoUpAndDown = True
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVariabilnySymbol.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariabilnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilnySymbol.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoUcet
        '
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.Properties.NullText = resources.GetString("BLookUpEditXnoUcet.Properties.NullText")
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPostovaAdresa
        '
        Me.BLookUpEditXnoPostovaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoPostovaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoPostovaAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoPostovaAdresa.EnterStop = False
        Me.BLookUpEditXnoPostovaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoPostovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPostovaAdresa, "BLookUpEditXnoPostovaAdresa")
        Me.BLookUpEditXnoPostovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPostovaAdresa.Name = "BLookUpEditXnoPostovaAdresa"
        Me.BLookUpEditXnoPostovaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPostovaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoPostovaAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPostovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPostovaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoPostovaAdresa.Properties.NullText")
        Me.BLookUpEditXnoPostovaAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPostovaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoPostovaAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoPostovaAdresa.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloPlatitela
        '
        Me.BTextEditCisloPlatitela.EnterIndex = 0
        Me.BTextEditCisloPlatitela.EnterMoveNextControl = True
        Me.BTextEditCisloPlatitela.EnterStop = False
        Me.BTextEditCisloPlatitela.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditCisloPlatitela, "BTextEditCisloPlatitela")
        Me.BTextEditCisloPlatitela.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPlatitela.Name = "BTextEditCisloPlatitela"
        Me.BTextEditCisloPlatitela.NoUpAndDown = True
        Me.BTextEditCisloPlatitela.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloPlatitela.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloPlatitela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloPlatitela.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPlatitela.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SimpleLabelItemUdaje, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.SimpleLabelItemSpojenie, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 253)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloPlatitela
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(181, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(383, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(564, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(564, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        '
        'SimpleLabelItemUdaje
        '
        Me.SimpleLabelItemUdaje.AllowHotTrack = False
        Me.SimpleLabelItemUdaje.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemUdaje.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemUdaje.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemUdaje.Location = New System.Drawing.Point(0, 24)
        Me.SimpleLabelItemUdaje.Name = "SimpleLabelItemUdaje"
        Me.SimpleLabelItemUdaje.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemUdaje.Size = New System.Drawing.Size(564, 28)
        resources.ApplyResources(Me.SimpleLabelItemUdaje, "SimpleLabelItemUdaje")
        Me.SimpleLabelItemUdaje.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemUdaje.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(351, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(361, 128)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(203, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(191, 152)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(361, 152)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(83, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BButtonEditUlozeniePriloh
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(564, 57)
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(82, 13)
        '
        'SimpleLabelItemSpojenie
        '
        Me.SimpleLabelItemSpojenie.AllowHotTrack = False
        Me.SimpleLabelItemSpojenie.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemSpojenie.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemSpojenie.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemSpojenie.Location = New System.Drawing.Point(0, 100)
        Me.SimpleLabelItemSpojenie.Name = "SimpleLabelItemSpojenie"
        Me.SimpleLabelItemSpojenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemSpojenie.Size = New System.Drawing.Size(564, 28)
        resources.ApplyResources(Me.SimpleLabelItemSpojenie, "SimpleLabelItemSpojenie")
        Me.SimpleLabelItemSpojenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemSpojenie.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(181, 152)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(351, 128)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditCisloPlatitela
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(199, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(379, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(578, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(337, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(83, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(207, 30)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(337, 30)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(83, 13)
        '
        'EditSOLLATRA
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSOLLATRA"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BButtonEditUlozeniePriloh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecifickySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKonstantnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilnySymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPlatitela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSpojenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloPlatitela As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPostovaAdresa As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcet As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVariabilnySymbol As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKonstantnySymbol As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpecifickySymbol As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditUlozeniePriloh As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemUdaje As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemSpojenie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
