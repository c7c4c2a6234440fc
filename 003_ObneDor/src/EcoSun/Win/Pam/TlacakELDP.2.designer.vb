Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlGroupMesiac, Me.LayoutControlGroupRokMesiac, Me.LayoutStredisko, Me.LayoutControlGroupNastav, Me.LayoutControlGroupZamPremia, Me.TabbedControlGroupPrehl, Me.LayoutZaCeluOrganizaciu, Me.LayoutSCiastkami, Me.LayoutControlItemDatumTlace, Me.EmptySpaceItemDatumTlace, Me.LCGroupKontrolnaZostava, Me.LCGroupObdobie, Me.LCSkupinaZamestnancov, Me.LayoutControlGroupZakazky, Me.LayoutZaStrediska, Me.BLayoutControlPodlaDruhu, Me.BLCSkupinyHS, Me.BLCGroupPrijimatel2p, Me.EmptySpaceItem11, Me.BLControlItemMzdovePolozky, Me.BLCTriedenie, Me.BLGroupSoNe, Me.LayoutControlPoZamestnancoch, Me.BLCitemPoslatElektronicky, Me.lcgVyrovnanieDane, Me.lciMincovkaFinPrispevkuHotovost, Me.medzeraObdobieODDO, Me.medzeraObdobieODDO2, Me.LayoutPracovnyPomer, Me.lciObdobieOD, Me.lciObdobieDO, Me.esiZaCeluOraganizaciu, Me.textPotvrdenia, Me.esiTlacMzdovychPoloziek, Me.esiZaSkupinyHS, Me.esiPoZamestnancoch, Me.esiCenaPracePodlaDruhu, Me.esiPoStrediskach, Me.esiZaslatElektronicky, Me.esiTlacSVyplNaUcet, Me.esiMincovkaSciastkami, Me.lciZostavaPreFP_GK, Me.esiZostavaPreFP_GK, Me.lciRekapPoUvazkoch, Me.lcgKtoreELDP, Me.emptyKtoreELDP, Me.LayoutIbaCenaPrace, Me.esiPotrediskach01})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(767, 3397)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, OSPnec)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, OSPnec)
        '
        'BCheckEditUlozitPrilohu
        '
        Me.BCheckEditUlozitPrilohu.EnterIndex = 0
        Me.BCheckEditUlozitPrilohu.EnterMoveNextControl = True
        Me.BCheckEditUlozitPrilohu.EnterStop = False
        Me.BCheckEditUlozitPrilohu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUlozitPrilohu, "BCheckEditUlozitPrilohu")
        Me.BCheckEditUlozitPrilohu.Name = "BCheckEditUlozitPrilohu"
        Me.BCheckEditUlozitPrilohu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUlozitPrilohu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUlozitPrilohu.Properties.Caption = resources.GetString("BCheckEditUlozitPrilohu.Properties.Caption")
        Me.BCheckEditUlozitPrilohu.StyleController = Me.BLayoutControl2
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditUlozitPrilohu)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.Root
        Me.BLayoutControl2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPriloha})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(757, 30)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemPriloha
        '
        Me.LayoutControlItemPriloha.Control = Me.BCheckEditUlozitPrilohu
        resources.ApplyResources(Me.LayoutControlItemPriloha, "LayoutControlItemPriloha")
        Me.LayoutControlItemPriloha.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPriloha.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItemPriloha.MinSize = New System.Drawing.Size(277, 30)
        Me.LayoutControlItemPriloha.Name = "LayoutControlItemPriloha"
        Me.LayoutControlItemPriloha.Size = New System.Drawing.Size(757, 30)
        Me.LayoutControlItemPriloha.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPriloha.TextVisible = False
        Me.LayoutControlItemPriloha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'CheckedComboBoxEditPracovnyPomer
        '
        resources.ApplyResources(Me.CheckedComboBoxEditPracovnyPomer, "CheckedComboBoxEditPracovnyPomer")
        Me.CheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = True
        Me.CheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.CheckedComboBoxEditPracovnyPomer.Name = "CheckedComboBoxEditPracovnyPomer"
        Me.CheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.CheckedComboBoxEditPracovnyPomer.NoUpAndDown = False
        Me.CheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditPracovnyPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        '
        'CheckedComboBoxEditRok
        '
        resources.ApplyResources(Me.CheckedComboBoxEditRok, "CheckedComboBoxEditRok")
        Me.CheckedComboBoxEditRok.Name = "CheckedComboBoxEditRok"
        Me.CheckedComboBoxEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditRok.Properties.ShowPopupCloseButton = False
        Me.CheckedComboBoxEditRok.StyleController = Me.BLayoutControl1
        '
        'CheckedComboBoxEditStredisko
        '
        resources.ApplyResources(Me.CheckedComboBoxEditStredisko, "CheckedComboBoxEditStredisko")
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditStredisko.Properties.ShowPopupCloseButton = False
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        '
        'CheckedComboBoxEditMesiac
        '
        resources.ApplyResources(Me.CheckedComboBoxEditMesiac, "CheckedComboBoxEditMesiac")
        Me.CheckedComboBoxEditMesiac.Name = "CheckedComboBoxEditMesiac"
        Me.CheckedComboBoxEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CheckedComboBoxEditMesiac.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLayoutControl2
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 1952)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(767, 40)
        Me.LayoutControlItem2.TextVisible = False
        '
        'ComboBoxEditMesiac
        '
        Me.ComboBoxEditMesiac.EnterIndex = 0
        Me.ComboBoxEditMesiac.EnterStop = False
        Me.ComboBoxEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ComboBoxEditMesiac, "ComboBoxEditMesiac")
        Me.ComboBoxEditMesiac.Name = "ComboBoxEditMesiac"
        Me.ComboBoxEditMesiac.NoUpAndDown = False
        Me.ComboBoxEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxEditMesiac.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDanoveNedoplatky
        '
        Me.BCalcEditDanoveNedoplatky.EnterIndex = 0
        Me.BCalcEditDanoveNedoplatky.EnterStop = False
        Me.BCalcEditDanoveNedoplatky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDanoveNedoplatky, "BCalcEditDanoveNedoplatky")
        Me.BCalcEditDanoveNedoplatky.Name = "BCalcEditDanoveNedoplatky"
        Me.BCalcEditDanoveNedoplatky.NemenitDisabledColor = False
        Me.BCalcEditDanoveNedoplatky.NezobrazovatKalkulacku = True
        Me.BCalcEditDanoveNedoplatky.NezobrazovatNulu = False
        Me.BCalcEditDanoveNedoplatky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDanoveNedoplatky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDanoveNedoplatky.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditDanoveNedoplatky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanoveNedoplatky.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditDanoveNedoplatky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanoveNedoplatky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDanoveNedoplatky.Properties.Precision = 2
        Me.BCalcEditDanoveNedoplatky.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanoveNedoplatky.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutRok
        '
        Me.LayoutRok.Control = Me.CheckedComboBoxEditRok
        resources.ApplyResources(Me.LayoutRok, "LayoutRok")
        Me.LayoutRok.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRok.Name = "LayoutRok"
        Me.LayoutRok.Size = New System.Drawing.Size(253, 31)
        Me.LayoutRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutRok.TextSize = New System.Drawing.Size(175, 21)
        Me.LayoutRok.TextToControlDistance = 5
        '
        'LayoutMesiac
        '
        Me.LayoutMesiac.Control = Me.CheckedComboBoxEditMesiac
        resources.ApplyResources(Me.LayoutMesiac, "LayoutMesiac")
        Me.LayoutMesiac.Location = New System.Drawing.Point(253, 0)
        Me.LayoutMesiac.MaxSize = New System.Drawing.Size(147, 31)
        Me.LayoutMesiac.MinSize = New System.Drawing.Size(147, 31)
        Me.LayoutMesiac.Name = "LayoutMesiac"
        Me.LayoutMesiac.Size = New System.Drawing.Size(147, 31)
        Me.LayoutMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutMesiac.TextSize = New System.Drawing.Size(80, 21)
        Me.LayoutMesiac.TextToControlDistance = 5
        '
        'EmptySpaceItemRokMesiac
        '
        resources.ApplyResources(Me.EmptySpaceItemRokMesiac, "EmptySpaceItemRokMesiac")
        Me.EmptySpaceItemRokMesiac.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItemRokMesiac.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItemRokMesiac.MinSize = New System.Drawing.Size(UPtel, 31)
        Me.EmptySpaceItemRokMesiac.Name = "EmptySpaceItemRokMesiac"
        Me.EmptySpaceItemRokMesiac.Size = New System.Drawing.Size(367, 31)
        Me.EmptySpaceItemRokMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutMesiac2
        '
        Me.LayoutMesiac2.Control = Me.ComboBoxEditMesiac
        resources.ApplyResources(Me.LayoutMesiac2, "LayoutMesiac2")
        Me.LayoutMesiac2.Location = New System.Drawing.Point(0, UPtel)
        Me.LayoutMesiac2.Name = "LayoutMesiac2"
        Me.LayoutMesiac2.Size = New System.Drawing.Size(372, 32)
        Me.LayoutMesiac2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutMesiac2.TextSize = New System.Drawing.Size(157, 21)
        Me.LayoutMesiac2.TextToControlDistance = 5
        '
        'LayoutControlGroupMesiac
        '
        resources.ApplyResources(Me.LayoutControlGroupMesiac, "LayoutControlGroupMesiac")
        Me.LayoutControlGroupMesiac.GroupBordersVisible = False
        Me.LayoutControlGroupMesiac.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhVykazu, Me.LayoutMesiac2, Me.LayoutControlItem52, Me.LayoutControlItem51, Me.LayoutControlItemVytvoritXML, Me.LayoutControlItemOpravnyDatum, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroupMesiac.Location = New System.Drawing.Point(0, 1373)
        Me.LayoutControlGroupMesiac.Name = "LayoutControlGroupMesiac"
        Me.LayoutControlGroupMesiac.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMesiac.Size = New System.Drawing.Size(767, 73)
        Me.LayoutControlGroupMesiac.TextVisible = False
        '
        'LayoutControlItemDruhVykazu
        '
        Me.LayoutControlItemDruhVykazu.Control = Me.BEnumGridLookUpEditDruhVykazu
        resources.ApplyResources(Me.LayoutControlItemDruhVykazu, "LayoutControlItemDruhVykazu")
        Me.LayoutControlItemDruhVykazu.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItemDruhVykazu.Name = "LayoutControlItemDruhVykazu"
        Me.LayoutControlItemDruhVykazu.Size = New System.Drawing.Size(212, 31)
        Me.LayoutControlItemDruhVykazu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDruhVykazu.TextSize = New System.Drawing.Size(70, OSPnec)
        Me.LayoutControlItemDruhVykazu.TextToControlDistance = 5
        '
        'BEnumGridLookUpEditDruhVykazu
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhVykazu, "BEnumGridLookUpEditDruhVykazu")
        Me.BEnumGridLookUpEditDruhVykazu.Name = "BEnumGridLookUpEditDruhVykazu"
        Me.BEnumGridLookUpEditDruhVykazu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhVykazu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhVykazu.Properties.PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditDruhVykazu.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.SimpleButton1
        Me.LayoutControlItem52.Location = New System.Drawing.Point(372, UPtel)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(108, 32)
        Me.LayoutControlItem52.TextVisible = False
        '
        'SimpleButton1
        '
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.SimpleButtonHistoria
        Me.LayoutControlItem51.Location = New System.Drawing.Point(480, UPtel)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(287, 32)
        Me.LayoutControlItem51.TextVisible = False
        '
        'SimpleButtonHistoria
        '
        resources.ApplyResources(Me.SimpleButtonHistoria, "SimpleButtonHistoria")
        Me.SimpleButtonHistoria.Name = "SimpleButtonHistoria"
        Me.SimpleButtonHistoria.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemVytvoritXML
        '
        Me.LayoutControlItemVytvoritXML.Control = Me.BCheckEditVytvoritXML
        Me.LayoutControlItemVytvoritXML.Location = New System.Drawing.Point(423, 42)
        Me.LayoutControlItemVytvoritXML.Name = "LayoutControlItemVytvoritXML"
        Me.LayoutControlItemVytvoritXML.Size = New System.Drawing.Size(142, 31)
        Me.LayoutControlItemVytvoritXML.TextVisible = False
        Me.LayoutControlItemVytvoritXML.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditVytvoritXML
        '
        resources.ApplyResources(Me.BCheckEditVytvoritXML, "BCheckEditVytvoritXML")
        Me.BCheckEditVytvoritXML.EnterIndex = 0
        Me.BCheckEditVytvoritXML.EnterStop = False
        Me.BCheckEditVytvoritXML.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVytvoritXML.Name = "BCheckEditVytvoritXML"
        Me.BCheckEditVytvoritXML.Properties.Caption = resources.GetString("BCheckEditVytvoritXML.Properties.Caption")
        Me.BCheckEditVytvoritXML.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemOpravnyDatum
        '
        Me.LayoutControlItemOpravnyDatum.Control = Me.BDateEditOpravnyDatum
        Me.LayoutControlItemOpravnyDatum.Location = New System.Drawing.Point(212, 42)
        Me.LayoutControlItemOpravnyDatum.Name = "LayoutControlItemOpravnyDatum"
        Me.LayoutControlItemOpravnyDatum.Size = New System.Drawing.Size(211, 31)
        resources.ApplyResources(Me.LayoutControlItemOpravnyDatum, "LayoutControlItemOpravnyDatum")
        Me.LayoutControlItemOpravnyDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemOpravnyDatum.TextSize = New System.Drawing.Size(66, OSPnec)
        Me.LayoutControlItemOpravnyDatum.TextToControlDistance = 5
        Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BDateEditOpravnyDatum
        '
        resources.ApplyResources(Me.BDateEditOpravnyDatum, "BDateEditOpravnyDatum")
        Me.BDateEditOpravnyDatum.EnterIndex = 0
        Me.BDateEditOpravnyDatum.EnterStop = False
        Me.BDateEditOpravnyDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOpravnyDatum.Name = "BDateEditOpravnyDatum"
        Me.BDateEditOpravnyDatum.NoUpAndDown = True
        Me.BDateEditOpravnyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOpravnyDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOpravnyDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOpravnyDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOpravnyDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOpravnyDatum.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(565, 42)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(UPtel, 31)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(202, 31)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(767, UPtel)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 1926)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(767, UPtel)
        '
        'LCSkupinaZamestnancov
        '
        Me.LCSkupinaZamestnancov.Control = Me.BEnumGridLookUpEditSkupinaZam
        Me.LCSkupinaZamestnancov.Location = New System.Drawing.Point(0, 181)
        Me.LCSkupinaZamestnancov.MaxSize = New System.Drawing.Size(0, 30)
        Me.LCSkupinaZamestnancov.MinSize = New System.Drawing.Size(240, 30)
        Me.LCSkupinaZamestnancov.Name = "LCSkupinaZamestnancov"
        Me.LCSkupinaZamestnancov.Size = New System.Drawing.Size(767, 30)
        Me.LCSkupinaZamestnancov.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LCSkupinaZamestnancov, "LCSkupinaZamestnancov")
        Me.LCSkupinaZamestnancov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCSkupinaZamestnancov.TextSize = New System.Drawing.Size(175, OSPnec)
        Me.LCSkupinaZamestnancov.TextToControlDistance = 5
        Me.LCSkupinaZamestnancov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEnumGridLookUpEditSkupinaZam
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditSkupinaZam, "BEnumGridLookUpEditSkupinaZam")
        Me.BEnumGridLookUpEditSkupinaZam.Name = "BEnumGridLookUpEditSkupinaZam"
        Me.BEnumGridLookUpEditSkupinaZam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditSkupinaZam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditSkupinaZam.Properties.PopupView = Me.GridView1
        Me.BEnumGridLookUpEditSkupinaZam.StyleController = Me.BLayoutControl1
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LCGroupObdobie
        '
        Me.LCGroupObdobie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem55, Me.LayoutControlItem56, Me.EmptySpaceItem10, Me.EmptySpaceItem1})
        Me.LCGroupObdobie.Location = New System.Drawing.Point(0, 272)
        Me.LCGroupObdobie.Name = "LCGroupObdobie"
        Me.LCGroupObdobie.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupObdobie.Size = New System.Drawing.Size(767, 58)
        resources.ApplyResources(Me.LCGroupObdobie, "LCGroupObdobie")
        Me.LCGroupObdobie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.BDateEditObdobieOd
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(25, OSPnec)
        Me.LayoutControlItem55.TextToControlDistance = 5
        '
        'BDateEditObdobieOd
        '
        resources.ApplyResources(Me.BDateEditObdobieOd, "BDateEditObdobieOd")
        Me.BDateEditObdobieOd.EnterIndex = 0
        Me.BDateEditObdobieOd.EnterStop = False
        Me.BDateEditObdobieOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditObdobieOd.Name = "BDateEditObdobieOd"
        Me.BDateEditObdobieOd.NoUpAndDown = True
        Me.BDateEditObdobieOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObdobieOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObdobieOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObdobieOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObdobieOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditObdobieOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditObdobieOd.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.BDateEditObdobieDo
        Me.LayoutControlItem56.Location = New System.Drawing.Point(214, 0)
        Me.LayoutControlItem56.MaxSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem56.MinSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(25, OSPnec)
        Me.LayoutControlItem56.TextToControlDistance = 5
        '
        'BDateEditObdobieDo
        '
        resources.ApplyResources(Me.BDateEditObdobieDo, "BDateEditObdobieDo")
        Me.BDateEditObdobieDo.EnterIndex = 0
        Me.BDateEditObdobieDo.EnterStop = False
        Me.BDateEditObdobieDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditObdobieDo.Name = "BDateEditObdobieDo"
        Me.BDateEditObdobieDo.NoUpAndDown = True
        Me.BDateEditObdobieDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObdobieDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObdobieDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditObdobieDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditObdobieDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditObdobieDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditObdobieDo.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(417, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(UPtel, 31)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(344, 31)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(203, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(GPtel, 31)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(GPtel, 31)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(GPtel, 31)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupRokMesiac
        '
        resources.ApplyResources(Me.LayoutControlGroupRokMesiac, "LayoutControlGroupRokMesiac")
        Me.LayoutControlGroupRokMesiac.GroupBordersVisible = False
        Me.LayoutControlGroupRokMesiac.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutRok, Me.LCBradford12Mes, Me.LayoutMesiac, Me.EmptySpaceItemRokMesiac, Me.LayoutGroupRekreacia, Me.lciDanPoSadzbach, Me.BLCExportXLS, Me.esiDanPoPolozkach, Me.esiPoslednych12Mes, Me.esiExportXLS, Me.lcgPotvrdenieOTrvaniPP})
        Me.LayoutControlGroupRokMesiac.Location = New System.Drawing.Point(0, 848)
        Me.LayoutControlGroupRokMesiac.Name = "LayoutControlGroupRokMesiac"
        Me.LayoutControlGroupRokMesiac.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRokMesiac.Size = New System.Drawing.Size(767, 525)
        Me.LayoutControlGroupRokMesiac.TextVisible = False
        '
        'LCBradford12Mes
        '
        Me.LCBradford12Mes.Control = Me.BCheckEditBradfor12Mes
        Me.LCBradford12Mes.Location = New System.Drawing.Point(0, 61)
        Me.LCBradford12Mes.Name = "LCBradford12Mes"
        Me.LCBradford12Mes.Size = New System.Drawing.Size(208, 30)
        Me.LCBradford12Mes.TextVisible = False
        '
        'BCheckEditBradfor12Mes
        '
        Me.BCheckEditBradfor12Mes.EnterIndex = 0
        Me.BCheckEditBradfor12Mes.EnterStop = False
        Me.BCheckEditBradfor12Mes.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditBradfor12Mes, "BCheckEditBradfor12Mes")
        Me.BCheckEditBradfor12Mes.Name = "BCheckEditBradfor12Mes"
        Me.BCheckEditBradfor12Mes.Properties.Caption = resources.GetString("BCheckEditBradfor12Mes.Properties.Caption")
        Me.BCheckEditBradfor12Mes.StyleController = Me.BLayoutControl1
        '
        'LayoutGroupRekreacia
        '
        Me.LayoutGroupRekreacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutRekreacia, Me.EmptySpaceItem5, Me.EmptySpaceItem31})
        Me.LayoutGroupRekreacia.Location = New System.Drawing.Point(0, 398)
        Me.LayoutGroupRekreacia.Name = "LayoutGroupRekreacia"
        Me.LayoutGroupRekreacia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutGroupRekreacia.Size = New System.Drawing.Size(767, 127)
        resources.ApplyResources(Me.LayoutGroupRekreacia, "LayoutGroupRekreacia")
        '
        'LayoutRekreacia
        '
        Me.LayoutRekreacia.Control = Me.BRadioGroupRekreacia
        Me.LayoutRekreacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRekreacia.MaxSize = New System.Drawing.Size(0, 90)
        Me.LayoutRekreacia.MinSize = New System.Drawing.Size(135, 90)
        Me.LayoutRekreacia.Name = "LayoutRekreacia"
        Me.LayoutRekreacia.Size = New System.Drawing.Size(287, 90)
        Me.LayoutRekreacia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutRekreacia.TextVisible = False
        '
        'BRadioGroupRekreacia
        '
        resources.ApplyResources(Me.BRadioGroupRekreacia, "BRadioGroupRekreacia")
        Me.BRadioGroupRekreacia.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupRekreacia.Name = "BRadioGroupRekreacia"
        Me.BRadioGroupRekreacia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRekreacia.Properties.Appearance.GradientMode = CType(resources.GetObject("BRadioGroupRekreacia.Properties.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.BRadioGroupRekreacia.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRekreacia.Properties.AppearanceDisabled.GradientMode = CType(resources.GetObject("BRadioGroupRekreacia.Properties.AppearanceDisabled.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.BRadioGroupRekreacia.Properties.AppearanceFocused.GradientMode = CType(resources.GetObject("BRadioGroupRekreacia.Properties.AppearanceFocused.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.BRadioGroupRekreacia.Properties.AppearanceReadOnly.GradientMode = CType(resources.GetObject("BRadioGroupRekreacia.Properties.AppearanceReadOnly.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.BRadioGroupRekreacia.Properties.Columns = 1
        Me.BRadioGroupRekreacia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BRadioGroupRekreacia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BRadioGroupRekreacia.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupRekreacia.Properties.Items"), Object), resources.GetString("BRadioGroupRekreacia.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupRekreacia.Properties.Items2"), Object), resources.GetString("BRadioGroupRekreacia.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupRekreacia.Properties.Items4"), Object), resources.GetString("BRadioGroupRekreacia.Properties.Items5"))})
        Me.BRadioGroupRekreacia.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Column
        Me.BRadioGroupRekreacia.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(761, UPtel)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(287, 0)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(0, 90)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(UPtel, 90)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(474, 90)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lciDanPoSadzbach
        '
        Me.lciDanPoSadzbach.Control = Me.BCheckEditRozpisDane
        resources.ApplyResources(Me.lciDanPoSadzbach, "lciDanPoSadzbach")
        Me.lciDanPoSadzbach.Location = New System.Drawing.Point(0, 31)
        Me.lciDanPoSadzbach.Name = "lciDanPoSadzbach"
        Me.lciDanPoSadzbach.Size = New System.Drawing.Size(221, 30)
        Me.lciDanPoSadzbach.TextVisible = False
        '
        'BCheckEditRozpisDane
        '
        Me.BCheckEditRozpisDane.EnterIndex = 0
        Me.BCheckEditRozpisDane.EnterStop = False
        Me.BCheckEditRozpisDane.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRozpisDane, "BCheckEditRozpisDane")
        Me.BCheckEditRozpisDane.Name = "BCheckEditRozpisDane"
        Me.BCheckEditRozpisDane.Properties.Caption = resources.GetString("BCheckEditRozpisDane.Properties.Caption")
        Me.BCheckEditRozpisDane.StyleController = Me.BLayoutControl1
        '
        'BLCExportXLS
        '
        Me.BLCExportXLS.Control = Me.BCheckEditExportXLS
        Me.BLCExportXLS.Location = New System.Drawing.Point(0, 91)
        Me.BLCExportXLS.Name = "BLCExportXLS"
        Me.BLCExportXLS.Size = New System.Drawing.Size(159, 30)
        Me.BLCExportXLS.TextVisible = False
        '
        'BCheckEditExportXLS
        '
        Me.BCheckEditExportXLS.EnterIndex = 0
        Me.BCheckEditExportXLS.EnterStop = False
        Me.BCheckEditExportXLS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditExportXLS, "BCheckEditExportXLS")
        Me.BCheckEditExportXLS.Name = "BCheckEditExportXLS"
        Me.BCheckEditExportXLS.Properties.Caption = resources.GetString("BCheckEditExportXLS.Properties.Caption")
        Me.BCheckEditExportXLS.StyleController = Me.BLayoutControl1
        '
        'esiDanPoPolozkach
        '
        Me.esiDanPoPolozkach.Location = New System.Drawing.Point(221, 31)
        Me.esiDanPoPolozkach.MaxSize = New System.Drawing.Size(0, 30)
        Me.esiDanPoPolozkach.MinSize = New System.Drawing.Size(UPtel, 30)
        Me.esiDanPoPolozkach.Name = "esiDanPoPolozkach"
        Me.esiDanPoPolozkach.Size = New System.Drawing.Size(546, 30)
        Me.esiDanPoPolozkach.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'esiPoslednych12Mes
        '
        Me.esiPoslednych12Mes.Location = New System.Drawing.Point(208, 61)
        Me.esiPoslednych12Mes.MaxSize = New System.Drawing.Size(0, 30)
        Me.esiPoslednych12Mes.MinSize = New System.Drawing.Size(UPtel, 30)
        Me.esiPoslednych12Mes.Name = "esiPoslednych12Mes"
        Me.esiPoslednych12Mes.Size = New System.Drawing.Size(559, 30)
        Me.esiPoslednych12Mes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'esiExportXLS
        '
        Me.esiExportXLS.Location = New System.Drawing.Point(159, 91)
        Me.esiExportXLS.MaxSize = New System.Drawing.Size(0, 30)
        Me.esiExportXLS.MinSize = New System.Drawing.Size(UPtel, 30)
        Me.esiExportXLS.Name = "esiExportXLS"
        Me.esiExportXLS.Size = New System.Drawing.Size(608, 30)
        Me.esiExportXLS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lcgPotvrdenieOTrvaniPP
        '
        Me.lcgPotvrdenieOTrvaniPP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem36, Me.BLayoutControlItem37, Me.BLayoutControlItem38, Me.BLayoutControlItem39, Me.BLayoutControlItem40, Me.BLayoutControlItem41, Me.BLayoutControlItem42, Me.BLayoutControlItem43, Me.BLayoutControlItem44, Me.BLayoutControlItem45, Me.BLayoutControlItem46, Me.BLayoutControlItem47, Me.BLayoutControlItem48, Me.BLayoutControlItem49, Me.BLayoutControlItem50, Me.EmptySpaceItem22, Me.EmptySpaceItem20, Me.BLayoutControlItem51, Me.BLayoutControlItem52, Me.BLayoutControlItem53, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.BLayoutControlItem54, Me.BLayoutControlItem55, Me.BLayoutControlItem56})
        Me.lcgPotvrdenieOTrvaniPP.Location = New System.Drawing.Point(0, 121)
        Me.lcgPotvrdenieOTrvaniPP.Name = "lcgPotvrdenieOTrvaniPP"
        Me.lcgPotvrdenieOTrvaniPP.Size = New System.Drawing.Size(767, 277)
        resources.ApplyResources(Me.lcgPotvrdenieOTrvaniPP, "lcgPotvrdenieOTrvaniPP")
        Me.lcgPotvrdenieOTrvaniPP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.D01
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'D01
        '
        Me.D01.EnterIndex = 0
        Me.D01.EnterStop = False
        Me.D01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.D01, "D01")
        Me.D01.Name = "D01"
        Me.D01.Properties.Caption = resources.GetString("D01.Properties.Caption")
        Me.D01.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.D10
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(405, 0)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(45, 30)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'D10
        '
        Me.D10.EnterIndex = 0
        Me.D10.EnterStop = False
    End Sub

End Class
End Namespace
