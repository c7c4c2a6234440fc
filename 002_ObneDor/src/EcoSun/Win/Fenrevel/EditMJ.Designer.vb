Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMJ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMJ))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNedelitelna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditKoefPreStitky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.Peppol = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKoefStitky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblStitkyPomoc = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPeppol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemLinkPeppol = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedelitelna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoefPreStitky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Peppol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKoefStitky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStitkyPomoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPeppol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemLinkPeppol, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedelitelna)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoefPreStitky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.Peppol)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(773, 266, 510, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditCislo4
        '
        Me.BTextEditCislo4.EnterIndex = CType(0, Long)
        Me.BTextEditCislo4.EnterStop = False
        Me.BTextEditCislo4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo4, "BTextEditCislo4")
        Me.BTextEditCislo4.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo4.Name = "BTextEditCislo4"
        Me.BTextEditCislo4.NoUpAndDown = True
        Me.BTextEditCislo4.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo4.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo3
        '
        Me.BTextEditCislo3.EnterIndex = CType(0, Long)
        Me.BTextEditCislo3.EnterStop = False
        Me.BTextEditCislo3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo3, "BTextEditCislo3")
        Me.BTextEditCislo3.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo3.Name = "BTextEditCislo3"
        Me.BTextEditCislo3.NoUpAndDown = True
        Me.BTextEditCislo3.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo3.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo2
        '
        Me.BTextEditCislo2.EnterIndex = CType(0, Long)
        Me.BTextEditCislo2.EnterStop = False
        Me.BTextEditCislo2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo2, "BTextEditCislo2")
        Me.BTextEditCislo2.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo2.Name = "BTextEditCislo2"
        Me.BTextEditCislo2.NoUpAndDown = True
        Me.BTextEditCislo2.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNedelitelna
        '
        Me.BCheckEditNedelitelna.EnterIndex = CType(0, Long)
        Me.BCheckEditNedelitelna.EnterStop = False
        Me.BCheckEditNedelitelna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedelitelna, "BCheckEditNedelitelna")
        Me.BCheckEditNedelitelna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedelitelna.Name = "BCheckEditNedelitelna"
        Me.BCheckEditNedelitelna.Properties.Caption = resources.GetString("BCheckEditNedelitelna.Properties.Caption")
        Me.BCheckEditNedelitelna.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKoefPreStitky
        '
        Me.BCalcEditKoefPreStitky.EnterIndex = CType(0, Long)
        Me.BCalcEditKoefPreStitky.EnterMoveNextControl = True
        Me.BCalcEditKoefPreStitky.EnterStop = False
        Me.BCalcEditKoefPreStitky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKoefPreStitky, "BCalcEditKoefPreStitky")
        Me.BCalcEditKoefPreStitky.Name = "BCalcEditKoefPreStitky"
        Me.BCalcEditKoefPreStitky.NemenitDisabledColor = False
        Me.BCalcEditKoefPreStitky.NezobrazovatKalkulacku = True
        Me.BCalcEditKoefPreStitky.NezobrazovatNulu = False
        Me.BCalcEditKoefPreStitky.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditKoefPreStitky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditKoefPreStitky.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BCalcEditKoefPreStitky.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BCalcEditKoefPreStitky.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BCalcEditKoefPreStitky.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BCalcEditKoefPreStitky.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoefPreStitky.ZobrazovatNulyZaDesCiarkou = Nothing
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = CType(0, Long)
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
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = CType(0, Long)
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'Peppol
        '
        Me.Peppol.EnterIndex = CType(0, Long)
        Me.Peppol.EnterStop = False
        Me.Peppol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.Peppol, "Peppol")
        Me.Peppol.MenuManager = Me.BarManagerEdit
        Me.Peppol.Name = "Peppol"
        Me.Peppol.NoUpAndDown = True
        Me.Peppol.ReadOnlyKeepNormalColors = True
        Me.Peppol.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditCislo2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(290, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(122, 69)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCislo3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(168, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(244, 69)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditCislo4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(46, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(366, 69)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.layKoefStitky, Me.EmptySpaceItem3, Me.lblStitkyPomoc, Me.BLayoutControlItem1, Me.layPeppol, Me.BEmptySpaceItem1, Me.BEmptySpaceItemLinkPeppol})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 195)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(147, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(412, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(147, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(265, 24)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(412, 35)
        '
        'layKoefStitky
        '
        Me.layKoefStitky.Control = Me.BCalcEditKoefPreStitky
        Me.layKoefStitky.Location = New System.Drawing.Point(0, 82)
        Me.layKoefStitky.Name = "layKoefStitky"
        Me.layKoefStitky.Size = New System.Drawing.Size(194, 24)
        resources.ApplyResources(Me.layKoefStitky, "layKoefStitky")
        Me.layKoefStitky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layKoefStitky.TextSize = New System.Drawing.Size(135, 13)
        Me.layKoefStitky.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(412, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lblStitkyPomoc
        '
        Me.lblStitkyPomoc.Location = New System.Drawing.Point(194, 82)
        Me.lblStitkyPomoc.Name = "lblStitkyPomoc"
        Me.lblStitkyPomoc.Size = New System.Drawing.Size(218, 24)
        resources.ApplyResources(Me.lblStitkyPomoc, "lblStitkyPomoc")
        Me.lblStitkyPomoc.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblStitkyPomoc.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNedelitelna
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(412, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'layPeppol
        '
        Me.layPeppol.Control = Me.Peppol
        resources.ApplyResources(Me.layPeppol, "layPeppol")
        Me.layPeppol.Location = New System.Drawing.Point(0, 116)
        Me.layPeppol.Name = "layPeppol"
        Me.layPeppol.Size = New System.Drawing.Size(147, 24)
        Me.layPeppol.TextSize = New System.Drawing.Size(52, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 106)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(412, 10)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemLinkPeppol
        '
        Me.BEmptySpaceItemLinkPeppol.Location = New System.Drawing.Point(147, 116)
        Me.BEmptySpaceItemLinkPeppol.Name = "BEmptySpaceItemLinkPeppol"
        Me.BEmptySpaceItemLinkPeppol.Size = New System.Drawing.Size(265, 24)
        '
        'EditMJ
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMJ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedelitelna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoefPreStitky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Peppol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKoefStitky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStitkyPomoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPeppol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemLinkPeppol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Peppol As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layPeppol As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditKoefPreStitky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layKoefStitky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblStitkyPomoc As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditNedelitelna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCislo4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemLinkPeppol As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
