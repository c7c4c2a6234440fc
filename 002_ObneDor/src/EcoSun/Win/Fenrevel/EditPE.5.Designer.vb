Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPE
    Inherits EditDokladExterny

    'Vyžaduje Návrhár formulárov systému Windows
    'Metóda InitializeComponent sa dá upraviť pomocou Návrhára formulárov systému Windows.  
    'Tu sa pomocou kódu Editora nedá meniť.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPE))
        Me.BGridLookUpEditDodaciaAdresa.Funkcie = Nothing
        Me.BGridLookUpEditDodaciaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditDodaciaAdresa, "BGridLookUpEditDodaciaAdresa")
        Me.BGridLookUpEditDodaciaAdresa.Name = "BGridLookUpEditDodaciaAdresa"
        Me.BGridLookUpEditDodaciaAdresa.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditDodaciaAdresa.NoUpAndDown = True
        Me.BGridLookUpEditDodaciaAdresa.ParentObject = Nothing
        Me.BGridLookUpEditDodaciaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditDodaciaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditDodaciaAdresa.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditDodaciaAdresa.VypniEditTlacitka = False
        Me.BGridLookUpEditDodaciaAdresa.VypniGridTlacitko = False
        Me.BGridLookUpEditDodaciaAdresa.VypniNovy = False
        Me.BGridLookUpEditDodaciaAdresa.VypniTriBodkyTlacitka = False
        Me.BCheckEditIntrastatNezaradit.EnterIndex = 0
        Me.BCheckEditIntrastatNezaradit.EnterStop = False
        Me.BCheckEditIntrastatNezaradit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIntrastatNezaradit, "BCheckEditIntrastatNezaradit")
        Me.BCheckEditIntrastatNezaradit.Name = "BCheckEditIntrastatNezaradit"
        Me.BCheckEditIntrastatNezaradit.Properties.Caption = resources.GetString("BCheckEditIntrastatNezaradit.Properties.Caption")
        Me.BCheckEditIntrastatNezaradit.StyleController = Me.BLayoutControl1
        Me.BTextEditIntrastatObdobie.EnterIndex = 0
        Me.BTextEditIntrastatObdobie.EnterStop = False
        Me.BTextEditIntrastatObdobie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIntrastatObdobie, "BTextEditIntrastatObdobie")
        Me.BTextEditIntrastatObdobie.Name = "BTextEditIntrastatObdobie"
        Me.BTextEditIntrastatObdobie.NoUpAndDown = True
        Me.BTextEditIntrastatObdobie.ReadOnlyKeepNormalColors = True
        Me.BTextEditIntrastatObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcClenskyStatEU.DajLenPrezeranie = False
        Me.BLookUpEditXpcClenskyStatEU.EditValueObject = Nothing
        Me.BLookUpEditXpcClenskyStatEU.EnterIndex = 0
        Me.BLookUpEditXpcClenskyStatEU.EnterStop = False
        Me.BLookUpEditXpcClenskyStatEU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcClenskyStatEU, "BLookUpEditXpcClenskyStatEU")
        Me.BLookUpEditXpcClenskyStatEU.Name = "BLookUpEditXpcClenskyStatEU"
        Me.BLookUpEditXpcClenskyStatEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcClenskyStatEU.NoUpAndDown = True
        Me.BLookUpEditXpcClenskyStatEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcClenskyStatEU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcClenskyStatEU.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcClenskyStatEU.VypniTriBodkyTlacitka = False
        Me.BTextEditKonstantnySymbol.EnterIndex = 0
        Me.BTextEditKonstantnySymbol.EnterMoveNextControl = True
        Me.BTextEditKonstantnySymbol.EnterStop = False
        Me.BTextEditKonstantnySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKonstantnySymbol, "BTextEditKonstantnySymbol")
        Me.BTextEditKonstantnySymbol.Name = "BTextEditKonstantnySymbol"
        Me.BTextEditKonstantnySymbol.NoUpAndDown = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKonstantnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditKonstantnySymbol.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKonstantnySymbol.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditKonstantnySymbol.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditKonstantnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditKonstantnySymbol.StyleController = Me.BLayoutControl1
        Me.BTextEditSpecifickySymbol.EnterIndex = 0
        Me.BTextEditSpecifickySymbol.EnterMoveNextControl = True
        Me.BTextEditSpecifickySymbol.EnterStop = False
        Me.BTextEditSpecifickySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecifickySymbol, "BTextEditSpecifickySymbol")
        Me.BTextEditSpecifickySymbol.Name = "BTextEditSpecifickySymbol"
        Me.BTextEditSpecifickySymbol.NoUpAndDown = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditSpecifickySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditSpecifickySymbol.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditSpecifickySymbol.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditSpecifickySymbol.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditSpecifickySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecifickySymbol.StyleController = Me.BLayoutControl1
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(801, 308)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.layVP.Control = Me.BLookUpEditVP
        resources.ApplyResources(Me.layVP, "layVP")
        Me.layVP.Location = New System.Drawing.Point(0, 72)
        Me.layVP.Name = "layVP"
        Me.layVP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layVP.Size = New System.Drawing.Size(412, 24)
        Me.layVP.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutControlItem22.Control = Me.BTextEditVlICDPH
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(414, 134)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(63, 13)
        Me.LayoutControlItem18.Control = Me.BTextEditKS
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(414, 116)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItemCasNarocnost.Control = Me.BCalcEditCasNarocnost
        Me.BLayoutControlItemCasNarocnost.Location = New System.Drawing.Point(0, 300)
        Me.BLayoutControlItemCasNarocnost.Name = "BLayoutControlItemCasNarocnost"
        Me.BLayoutControlItemCasNarocnost.Size = New System.Drawing.Size(173, 30)
        resources.ApplyResources(Me.BLayoutControlItemCasNarocnost, "BLayoutControlItemCasNarocnost")
        Me.BLayoutControlItemCasNarocnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemCasNarocnost.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItemCasNarocnost.TextToControlDistance = 5
        Me.BLayoutControlItemKontroloval.Control = Me.BLookUpEditKontroloval
        Me.BLayoutControlItemKontroloval.Location = New System.Drawing.Point(0, 270)
        Me.BLayoutControlItemKontroloval.Name = "BLayoutControlItemKontroloval"
        Me.BLayoutControlItemKontroloval.Size = New System.Drawing.Size(173, 30)
        resources.ApplyResources(Me.BLayoutControlItemKontroloval, "BLayoutControlItemKontroloval")
        Me.BLayoutControlItemKontroloval.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItemChystal.Control = Me.BLookUpEditChystal
        Me.BLayoutControlItemChystal.Location = New System.Drawing.Point(193, 270)
        Me.BLayoutControlItemChystal.Name = "BLayoutControlItemChystal"
        Me.BLayoutControlItemChystal.Size = New System.Drawing.Size(173, 30)
        resources.ApplyResources(Me.BLayoutControlItemChystal, "BLayoutControlItemChystal")
        Me.BLayoutControlItemChystal.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItem13.Control = Me.BTextEditCisloObj
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(173, 124)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(653, 30)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(50, 20)
        Me.layPriznak2.Control = Me.BCheckEditPriznak2
        Me.layPriznak2.Location = New System.Drawing.Point(446, 196)
        Me.layPriznak2.Name = "layPriznak2"
        Me.layPriznak2.Size = New System.Drawing.Size(190, 30)
        Me.layPriznak2.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(850, 536)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem32, Me.LayoutControlItem33, Me.EmptySpaceItem1, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.LayoutControlItem43})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(850, 206)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        Me.LayoutControlItem32.Control = Me.BTextEditZaklad
        Me.LayoutControlItem32.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem32.TextToControlDistance = 5
        Me.LayoutControlItem33.Control = Me.BTextEditCelkom
        Me.LayoutControlItem33.Location = New System.Drawing.Point(163, 168)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextVisible = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(296, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(258, 32)
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(554, 168)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(708, 168)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextVisible = False
        Me.LayoutControlItem43.Control = Me.XtraTabControl1
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(844, 168)
        Me.LayoutControlItem43.TextVisible = False
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup7
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(850, 320)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup9, Me.LayoutControlGroupIntrastat})
        Me.LayoutControlGroup9.ExpandButtonVisible = True
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem4, Me.LayoutControlItem14, Me.LayoutControlItem35, Me.LayoutControlItem30, Me.EmptySpaceItem25, Me.SimpleLabelItem1, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem41, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItemDatumNadobudnutia, Me.BLayoutControlItemKonstantnySymbol, Me.BLayoutControlItemSpecifickySymbol, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.EmptySpaceItem23, Me.BLayoutControlItem14, Me.BEmptySpaceItem3, Me.BLayoutControlItem15})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 15, 15)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(826, 270)
        Me.LayoutControlGroup9.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlItem23.Control = Me.BTextEditCOP
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem4.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(173, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem14.Control = Me.BLookUpEditVypocetON
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(346, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 1)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem35.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem35.Control = Me.BLookUpEditVytvorilPR
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem30.Control = Me.ButtonEditKurzDPH
        Me.LayoutControlItem30.Location = New System.Drawing.Point(519, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(182, 24)
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(67, 13)
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(0, 256)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(826, 14)
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 96)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(826, 28)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        Me.LayoutControlItem9.Control = Me.BLookUpEditVytvorilFA
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(173, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem1.Control = Me.BCheckEditFiltKartLenZaDodavatela
        Me.LayoutControlItem1.Location = New System.Drawing.Point(519, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem36.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(346, 24)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem37.Control = Me.BSearchLookUpPartner
        Me.LayoutControlItem37.Location = New System.Drawing.Point(519, 24)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(307, 24)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem41.Control = Me.BTextEditPopis
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(519, 24)
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItem9.Control = Me.BDateEditDphVykaz
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(173, 172)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(273, 24)
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(151, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        Me.BLayoutControlItem10.Control = Me.BDateEditDphKV
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(173, 148)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(273, 24)
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(151, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 172)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(173, 24)
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(446, 124)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(380, 72)
        Me.BLayoutControlItemDatumNadobudnutia.Control = Me.BDateEditDatumNadobudnutia
        Me.BLayoutControlItemDatumNadobudnutia.Location = New System.Drawing.Point(173, 124)
        Me.BLayoutControlItemDatumNadobudnutia.Name = "BLayoutControlItemDatumNadobudnutia"
        Me.BLayoutControlItemDatumNadobudnutia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemDatumNadobudnutia.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.BLayoutControlItemDatumNadobudnutia, "BLayoutControlItemDatumNadobudnutia")
        Me.BLayoutControlItemDatumNadobudnutia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDatumNadobudnutia.TextSize = New System.Drawing.Size(151, 13)
        Me.BLayoutControlItemDatumNadobudnutia.TextToControlDistance = 5
        Me.BLayoutControlItemKonstantnySymbol.Control = Me.BTextEditKonstantnySymbol
        resources.ApplyResources(Me.BLayoutControlItemKonstantnySymbol, "BLayoutControlItemKonstantnySymbol")
        Me.BLayoutControlItemKonstantnySymbol.Location = New System.Drawing.Point(0, 124)
        Me.BLayoutControlItemKonstantnySymbol.Name = "BLayoutControlItemKonstantnySymbol"
        Me.BLayoutControlItemKonstantnySymbol.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemKonstantnySymbol.Size = New System.Drawing.Size(173, 24)
        Me.BLayoutControlItemKonstantnySymbol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemKonstantnySymbol.TextSize = New System.Drawing.Size(91, 13)
        Me.BLayoutControlItemKonstantnySymbol.TextToControlDistance = 5
        Me.BLayoutControlItemSpecifickySymbol.Control = Me.BTextEditSpecifickySymbol
        resources.ApplyResources(Me.BLayoutControlItemSpecifickySymbol, "BLayoutControlItemSpecifickySymbol")
        Me.BLayoutControlItemSpecifickySymbol.Location = New System.Drawing.Point(0, 148)
        Me.BLayoutControlItemSpecifickySymbol.Name = "BLayoutControlItemSpecifickySymbol"
        Me.BLayoutControlItemSpecifickySymbol.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSpecifickySymbol.Size = New System.Drawing.Size(173, 24)
        Me.BLayoutControlItemSpecifickySymbol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSpecifickySymbol.TextSize = New System.Drawing.Size(91, 13)
        Me.BLayoutControlItemSpecifickySymbol.TextToControlDistance = 5
        Me.BLayoutControlItem7.Control = Me.BCalcEditPercentoSkonta
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItem8.Control = Me.BCalcEditPriUhradeXDni
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(346, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItem11.Control = Me.BImageComboBoxEditSkontoDatum
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(519, 72)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(307, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(15, 13)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        Me.BLayoutControlItem12.Control = Me.BCalcEditSkonto
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(173, 72)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(173, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(67, 13)
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(701, 0)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(125, 24)
        Me.BLayoutControlItem14.Control = Me.BDateEditUhradaColnemuUradu
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 196)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(446, 30)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(269, 13)
        Me.BLayoutControlItem14.TextToControlDistance = 5
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(446, 196)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(380, 30)
        Me.BLayoutControlItem15.Control = Me.BCheckEditNezobrazitSkener
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 226)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(826, 30)
        Me.BLayoutControlItem15.TextVisible = False
        Me.LayoutControlGroup7.CaptionImageOptions.Image = My.Resources.Resources.pefa
        Me.LayoutControlGroup7.ExpandButtonVisible = True
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.LayCtrlTypDokladu, Me.LayoutZakazka, Me.LayoutControlItem20, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.LayoutControlItem17, Me.LayoutControlItem27, Me.LayoutControlItem24, Me.LayoutControlItem16, Me.EmptySpaceItem10, Me.LayoutControlItemKat3, Me.LayoutControlItemKat4, Me.LayoutControlItemKat5, Me.LayoutControlItemKat6, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem25, Me.EmptySpaceItem8, Me.LayoutControlItem28, Me.LayoutControlItem21, Me.EmptySpaceItem9, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.EmptySpaceItem16, Me.EmptySpaceItem11, Me.EmptySpaceItem14, Me.EmptySpaceItem17, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LayoutControlItemKat1, Me.LayoutControlItemKat2, Me.LayoutControlItem19, Me.LayoutControlGroup3, Me.LayoutControlItem29, Me.LayoutControlItem42, Me.LayoutControlItem15, Me.LayoutControlItem6, Me.LayoutControlItem31, Me.EmptySpaceItem15, Me.LayoutControlItem10, Me.EmptySpaceItem18, Me.LayoutControlItem26, Me.LayoutControlItem34, Me.layFormaUhrady, Me.layNeponukatVPrikazochNaUhradu, Me.LayoutControlItem3, Me.layGenerovatKorekcnePolozkyPreDPH, Me.layPripojitDL})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(826, 270)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlItemKat1.Control = Me.BLookUpEditKat1
        resources.ApplyResources(Me.LayoutControlItemKat1, "LayoutControlItemKat1")
        Me.LayoutControlItemKat1.Location = New System.Drawing.Point(500, 0)
        Me.LayoutControlItemKat1.Name = "LayoutControlItemKat1"
        Me.LayoutControlItemKat1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKat1.Size = New System.Drawing.Size(163, 36)
        Me.LayoutControlItemKat1.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItemKat2.Control = Me.BLookUpEditKat2
        resources.ApplyResources(Me.LayoutControlItemKat2, "LayoutControlItemKat2")
        Me.LayoutControlItemKat2.Location = New System.Drawing.Point(663, 0)
        Me.LayoutControlItemKat2.Name = "LayoutControlItemKat2"
        Me.LayoutControlItemKat2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKat2.Size = New System.Drawing.Size(163, 36)
        Me.LayoutControlItemKat2.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItemKat3.Control = Me.BLookUpEditKat3
        resources.ApplyResources(Me.LayoutControlItemKat3, "LayoutControlItemKat3")
        Me.LayoutControlItemKat3.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItemKat3.Name = "LayoutControlItemKat3"
        Me.LayoutControlItemKat3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.LayoutControlItemKat3.Size = New System.Drawing.Size(206, 20)
        Me.LayoutControlItemKat3.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItemKat4.Control = Me.BLookUpEditKat4
        resources.ApplyResources(Me.LayoutControlItemKat4, "LayoutControlItemKat4")
        Me.LayoutControlItemKat4.Location = New System.Drawing.Point(206, 108)
        Me.LayoutControlItemKat4.Name = "LayoutControlItemKat4"
        Me.LayoutControlItemKat4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.LayoutControlItemKat4.Size = New System.Drawing.Size(206, 20)
        Me.LayoutControlItemKat4.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItemKat5.Control = Me.BLookUpEditKat5
        resources.ApplyResources(Me.LayoutControlItemKat5, "LayoutControlItemKat5")
        Me.LayoutControlItemKat5.Location = New System.Drawing.Point(412, 108)
        Me.LayoutControlItemKat5.Name = "LayoutControlItemKat5"
        Me.LayoutControlItemKat5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.LayoutControlItemKat5.Size = New System.Drawing.Size(207, 20)
        Me.LayoutControlItemKat5.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItemKat6.Control = Me.BLookUpEditKat6
        resources.ApplyResources(Me.LayoutControlItemKat6, "LayoutControlItemKat6")
        Me.LayoutControlItemKat6.Location = New System.Drawing.Point(619, 108)
        Me.LayoutControlItemKat6.Name = "LayoutControlItemKat6"
        Me.LayoutControlItemKat6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 0)
        Me.LayoutControlItemKat6.Size = New System.Drawing.Size(207, 20)
        Me.LayoutControlItemKat6.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem8.Control = Me.BDateEditDatDanPln
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(193, 222)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
    End Sub

End Class
End Namespace
