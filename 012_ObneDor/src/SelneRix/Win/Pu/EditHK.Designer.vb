Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHK
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Requires sa použiť Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: NasledujÃºca procedúra je vyžadovaná pre Windows Form Designer
    'Dá sa modifikovať pomocou Windows Form Designer.  Pre úpravy nepoužívajta
    'Code Editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHK))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSkutStav = New ObneDor.Fw.Win.bCalcEdit()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCalcEditMinRokMD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinRokDL = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditTypUctu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHS = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUcet = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMena = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNacitane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditSkutStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinRokMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinRokDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNacitane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNacitane)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkutStav)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinRokMD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinRokDL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypUctu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMena)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(336, 399, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditSkutStav
        '
        Me.BCalcEditSkutStav.EnterIndex = 0
        Me.BCalcEditSkutStav.EnterStop = False
        Me.BCalcEditSkutStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSkutStav, "BCalcEditSkutStav")
        Me.BCalcEditSkutStav.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSkutStav.Name = "BCalcEditSkutStav"
        Me.BCalcEditSkutStav.NemenitDisabledColor = False
        Me.BCalcEditSkutStav.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutStav.NezobrazovatNulu = False
        Me.BCalcEditSkutStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSkutStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSkutStav.StyleController = Me.BLayoutControl1
        Me.BCalcEditSkutStav.ZobrazovatNulyZaDesCiarkou = False
        '
        'BMemoEditPoznamka
        '
        resources.ApplyResources(Me.BMemoEditPoznamka, "BMemoEditPoznamka")
        Me.BMemoEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BCalcEditMinRokMD
        '
        Me.BCalcEditMinRokMD.EnterIndex = 0
        Me.BCalcEditMinRokMD.EnterStop = False
        Me.BCalcEditMinRokMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinRokMD, "BCalcEditMinRokMD")
        Me.BCalcEditMinRokMD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMinRokMD.Name = "BCalcEditMinRokMD"
        Me.BCalcEditMinRokMD.NemenitDisabledColor = False
        Me.BCalcEditMinRokMD.NezobrazovatKalkulacku = True
        Me.BCalcEditMinRokMD.NezobrazovatNulu = False
        Me.BCalcEditMinRokMD.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinRokMD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinRokDL
        '
        Me.BCalcEditMinRokDL.EnterIndex = 0
        Me.BCalcEditMinRokDL.EnterStop = False
        Me.BCalcEditMinRokDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinRokDL, "BCalcEditMinRokDL")
        Me.BCalcEditMinRokDL.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMinRokDL.Name = "BCalcEditMinRokDL"
        Me.BCalcEditMinRokDL.NemenitDisabledColor = False
        Me.BCalcEditMinRokDL.NezobrazovatKalkulacku = True
        Me.BCalcEditMinRokDL.NezobrazovatNulu = False
        Me.BCalcEditMinRokDL.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinRokDL.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditTypUctu
        '
        Me.BTextEditTypUctu.EnterIndex = 0
        Me.BTextEditTypUctu.EnterMoveNextControl = True
        Me.BTextEditTypUctu.EnterStop = False
        Me.BTextEditTypUctu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypUctu, "BTextEditTypUctu")
        Me.BTextEditTypUctu.Name = "BTextEditTypUctu"
        Me.BTextEditTypUctu.NoUpAndDown = True
        Me.BTextEditTypUctu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTypUctu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypUctu.Properties.ReadOnly = True
        Me.BTextEditTypUctu.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypUctu.StyleController = Me.BLayoutControl1
        Me.BTextEditTypUctu.TabStop = False
        '
        'BTextEditHS
        '
        Me.BTextEditHS.EnterIndex = 0
        Me.BTextEditHS.EnterMoveNextControl = True
        Me.BTextEditHS.EnterStop = False
        Me.BTextEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHS, "BTextEditHS")
        Me.BTextEditHS.MenuManager = Me.BarManagerEdit
        Me.BTextEditHS.Name = "BTextEditHS"
        Me.BTextEditHS.NoUpAndDown = True
        Me.BTextEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHS.Properties.ReadOnly = True
        Me.BTextEditHS.ReadOnlyKeepNormalColors = True
        Me.BTextEditHS.StyleController = Me.BLayoutControl1
        Me.BTextEditHS.TabStop = False
        '
        'BTextEditUcet
        '
        Me.BTextEditUcet.EnterIndex = 0
        Me.BTextEditUcet.EnterMoveNextControl = True
        Me.BTextEditUcet.EnterStop = False
        Me.BTextEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcet, "BTextEditUcet")
        Me.BTextEditUcet.MenuManager = Me.BarManagerEdit
        Me.BTextEditUcet.Name = "BTextEditUcet"
        Me.BTextEditUcet.NoUpAndDown = True
        Me.BTextEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcet.Properties.ReadOnly = True
        Me.BTextEditUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcet.StyleController = Me.BLayoutControl1
        Me.BTextEditUcet.TabStop = False
        '
        'BTextEditMena
        '
        Me.BTextEditMena.EnterIndex = 0
        Me.BTextEditMena.EnterMoveNextControl = True
        Me.BTextEditMena.EnterStop = False
        Me.BTextEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMena, "BTextEditMena")
        Me.BTextEditMena.Name = "BTextEditMena"
        Me.BTextEditMena.NoUpAndDown = True
        Me.BTextEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMena.Properties.ReadOnly = True
        Me.BTextEditMena.ReadOnlyKeepNormalColors = True
        Me.BTextEditMena.StyleController = Me.BLayoutControl1
        Me.BTextEditMena.TabStop = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItemPoznamka, Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(378, 170)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditUcet
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditHS
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(170, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditTypUctu
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(180, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditMinRokDL
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(170, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditMena
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(180, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(180, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(129, 48)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditMinRokMD
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(170, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(309, 10)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(170, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemPoznamka
        '
        Me.BLayoutControlItemPoznamka.Control = Me.BMemoEditPoznamka
        Me.BLayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemPoznamka.Name = "BLayoutControlItemPoznamka"
        Me.BLayoutControlItemPoznamka.Size = New System.Drawing.Size(309, 20)
        resources.ApplyResources(Me.BLayoutControlItemPoznamka, "BLayoutControlItemPoznamka")
        Me.BLayoutControlItemPoznamka.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditSkutStav
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(170, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(309, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(49, 150)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(170, 116)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditTypUctu
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BCheckEditNacitane
        '
        Me.BCheckEditNacitane.EnterIndex = 0
        Me.BCheckEditNacitane.EnterStop = False
        Me.BCheckEditNacitane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNacitane, "BCheckEditNacitane")
        Me.BCheckEditNacitane.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNacitane.Name = "BCheckEditNacitane"
        Me.BCheckEditNacitane.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditNacitane.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditNacitane
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(180, 116)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditHK
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditHK.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditHK"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSkutStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinRokMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinRokDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNacitane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditHS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUcet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypUctu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMinRokMD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMinRokDL As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditMena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkutStav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNacitane As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
