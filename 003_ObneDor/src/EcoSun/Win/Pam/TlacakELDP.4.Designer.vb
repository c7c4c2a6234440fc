Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits TlacakEcoSun

    'Poznámka: Nasledujúca procedúra je potrebná pre Windows Form Designer
    'Môžete ju upraviť použitím Windows Form Designer.  
    'Nepoužívajte editor z editovania kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        CType(Me.BDateEditDomov.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDomov.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDomov.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDomov.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDomov.StyleController = Me.BLayoutControl1
        Me.lcgKtoreELDP.Control = Me.BRadioGroupKtoreELDP
        Me.lcgKtoreELDP.Location = New System.Drawing.Point(0, 330)
        Me.lcgKtoreELDP.MaxSize = New System.Drawing.Size(497, 42)
        Me.lcgKtoreELDP.MinSize = New System.Drawing.Size(497, 42)
        Me.lcgKtoreELDP.Name = "lcgKtoreELDP"
        Me.lcgKtoreELDP.Size = New System.Drawing.Size(497, 42)
        Me.lcgKtoreELDP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.lcgKtoreELDP, "lcgKtoreELDP")
        Me.lcgKtoreELDP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgKtoreELDP.TextSize = New System.Drawing.Size(50, 20)
        Me.lcgKtoreELDP.TextToControlDistance = 5
        Me.lcgKtoreELDP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BRadioGroupKtoreELDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupKtoreELDP, "BRadioGroupKtoreELDP")
        Me.BRadioGroupKtoreELDP.Name = "BRadioGroupKtoreELDP"
        Me.BRadioGroupKtoreELDP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupKtoreELDP.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupKtoreELDP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupKtoreELDP.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items1"), CType(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items2"), Boolean), resources.GetObject("BRadioGroupKtoreELDP.Properties.Items3"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items4")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items5"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items6"), CType(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items7"), Boolean), resources.GetObject("BRadioGroupKtoreELDP.Properties.Items8"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items9")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items10"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items11"), CType(resources.GetObject("BRadioGroupKtoreELDP.Properties.Items12"), Boolean), resources.GetObject("BRadioGroupKtoreELDP.Properties.Items13"), resources.GetString("BRadioGroupKtoreELDP.Properties.Items14"))})
        Me.BRadioGroupKtoreELDP.StyleController = Me.BLayoutControl1
        Me.emptyKtoreELDP.Location = New System.Drawing.Point(497, 330)
        Me.emptyKtoreELDP.Name = "emptyKtoreELDP"
        Me.emptyKtoreELDP.Size = New System.Drawing.Size(270, 42)
        Me.emptyKtoreELDP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLCitemPoslatElektronicky.Control = Me.BCheckEditPoslatElektronicky
        Me.BLCitemPoslatElektronicky.Location = New System.Drawing.Point(0, 520)
        Me.BLCitemPoslatElektronicky.Name = "BLCitemPoslatElektronicky"
        Me.BLCitemPoslatElektronicky.Size = New System.Drawing.Size(276, 30)
        Me.BLCitemPoslatElektronicky.TextVisible = False
        Me.BCheckEditPoslatElektronicky.EnterIndex = 0
        Me.BCheckEditPoslatElektronicky.EnterStop = False
        Me.BCheckEditPoslatElektronicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoslatElektronicky, "BCheckEditPoslatElektronicky")
        Me.BCheckEditPoslatElektronicky.Name = "BCheckEditPoslatElektronicky"
        Me.BCheckEditPoslatElektronicky.Properties.Caption = resources.GetString("BCheckEditPoslatElektronicky.Properties.Caption")
        Me.BCheckEditPoslatElektronicky.StyleController = Me.BLayoutControl1
        Me.LayoutStredisko.Control = Me.CheckedComboBoxEditStredisko
        resources.ApplyResources(Me.LayoutStredisko, "LayoutStredisko")
        Me.LayoutStredisko.Location = New System.Drawing.Point(0, 120)
        Me.LayoutStredisko.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutStredisko.MinSize = New System.Drawing.Size(240, 31)
        Me.LayoutStredisko.Name = "LayoutStredisko"
        Me.LayoutStredisko.Size = New System.Drawing.Size(767, 31)
        Me.LayoutStredisko.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutStredisko.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutStredisko.TextSize = New System.Drawing.Size(175, 21)
        Me.LayoutStredisko.TextToControlDistance = 5
        Me.LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutPracovnyPomer.Control = Me.CheckedComboBoxEditPracovnyPomer
        resources.ApplyResources(Me.LayoutPracovnyPomer, "LayoutPracovnyPomer")
        Me.LayoutPracovnyPomer.Location = New System.Drawing.Point(0, 372)
        Me.LayoutPracovnyPomer.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutPracovnyPomer.MinSize = New System.Drawing.Size(240, 31)
        Me.LayoutPracovnyPomer.Name = "LayoutPracovnyPomer"
        Me.LayoutPracovnyPomer.Size = New System.Drawing.Size(767, 31)
        Me.LayoutPracovnyPomer.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutPracovnyPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutPracovnyPomer.TextSize = New System.Drawing.Size(175, 21)
        Me.LayoutPracovnyPomer.TextToControlDistance = 5
        resources.ApplyResources(Me.BDateEditZrazene, "BDateEditZrazene")
        Me.BDateEditZrazene.EnterIndex = 0
        Me.BDateEditZrazene.EnterMoveNextControl = True
        Me.BDateEditZrazene.EnterStop = False
        Me.BDateEditZrazene.HodnotaAutomatickyPamatat = False
        Me.BDateEditZrazene.Name = "BDateEditZrazene"
        Me.BDateEditZrazene.NoUpAndDown = True
        Me.BDateEditZrazene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZrazene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZrazene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZrazene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZrazene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZrazene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZrazene.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZrazene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZrazene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZrazene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZrazene.Properties.Mask.EditMask = resources.GetString("BDateEditZrazene.Properties.Mask.EditMask")
        Me.BDateEditZrazene.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZrazene.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZrazene.Properties.ShowWeekNumbers = True
        Me.BDateEditZrazene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZrazene.StyleController = Me.BLayoutControl1
        Me.B8.EnterIndex = 0
        Me.B8.EnterStop = False
        Me.B8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B8, "B8")
        Me.B8.Name = "B8"
        Me.B8.NemenitDisabledColor = False
        Me.B8.NezobrazovatKalkulacku = True
        Me.B8.NezobrazovatNulu = False
        Me.B8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B8.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8.Properties.EditFormat.FormatString = "#0.00"
        Me.B8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8.Properties.MaskSettings.Set("mask", "n2")
        Me.B8.Properties.Precision = 2
        Me.B8.StyleController = Me.BLayoutControl1
        Me.B8.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem6.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LayoutControlItem6.Control = Me.BCheckEditPoukazanieBonusu
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 591)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(310, 24)
        Me.LayoutControlItem6.Tag = ""
        Me.LayoutControlItem6.TextVisible = False
        resources.ApplyResources(Me.BCheckEditPoukazanieBonusu, "BCheckEditPoukazanieBonusu")
        Me.BCheckEditPoukazanieBonusu.EnterIndex = 0
        Me.BCheckEditPoukazanieBonusu.EnterMoveNextControl = True
        Me.BCheckEditPoukazanieBonusu.EnterStop = False
        Me.BCheckEditPoukazanieBonusu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPoukazanieBonusu.Name = "BCheckEditPoukazanieBonusu"
        Me.BCheckEditPoukazanieBonusu.Properties.Appearance.Options.UseTextOptions = True
        Me.BCheckEditPoukazanieBonusu.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BCheckEditPoukazanieBonusu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPoukazanieBonusu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPoukazanieBonusu.Properties.Caption = resources.GetString("BCheckEditPoukazanieBonusu.Properties.Caption")
        Me.BCheckEditPoukazanieBonusu.StyleController = Me.BLayoutControl1
        Me.LayoutControlItem8.Control = Me.BCalcEditBonusZaStvrtrok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 495)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(761, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(337, 20)
        Me.LayoutControlItem8.TextToControlDistance = 5
        resources.ApplyResources(Me.BCalcEditBonusZaStvrtrok, "BCalcEditBonusZaStvrtrok")
        Me.BCalcEditBonusZaStvrtrok.EnterIndex = 0
        Me.BCalcEditBonusZaStvrtrok.EnterStop = False
        Me.BCalcEditBonusZaStvrtrok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBonusZaStvrtrok.Name = "BCalcEditBonusZaStvrtrok"
        Me.BCalcEditBonusZaStvrtrok.NemenitDisabledColor = False
        Me.BCalcEditBonusZaStvrtrok.NezobrazovatKalkulacku = True
        Me.BCalcEditBonusZaStvrtrok.NezobrazovatNulu = False
        Me.BCalcEditBonusZaStvrtrok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBonusZaStvrtrok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditBonusZaStvrtrok.Properties.Precision = 0
        Me.BCalcEditBonusZaStvrtrok.Properties.ReadOnly = True
        Me.BCalcEditBonusZaStvrtrok.StyleController = Me.BLayoutControl1
        Me.BCalcEditBonusZaStvrtrok.ZobrazovatNulyZaDesCiarkou = False
        Me.LayoutControlItem7.Control = Me.BCalcEditBonusSuma
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(239, 615)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(522, 24)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(337, 20)
        Me.LayoutControlItem7.TextToControlDistance = 5
        resources.ApplyResources(Me.BCalcEditBonusSuma, "BCalcEditBonusSuma")
        Me.BCalcEditBonusSuma.EnterIndex = 0
        Me.BCalcEditBonusSuma.EnterStop = False
        Me.BCalcEditBonusSuma.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBonusSuma.Name = "BCalcEditBonusSuma"
        Me.BCalcEditBonusSuma.NemenitDisabledColor = False
        Me.BCalcEditBonusSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditBonusSuma.NezobrazovatNulu = False
        Me.BCalcEditBonusSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditBonusSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditBonusSuma.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditBonusSuma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusSuma.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditBonusSuma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusSuma.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditBonusSuma.Properties.Precision = 2
        Me.BCalcEditBonusSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditBonusSuma.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem9.Control = Me.BRadioGroupSposobPoukazaniaDanovehoBonusu
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 735)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(761, 42)
        Me.LayoutControlItem9.TextVisible = False
        resources.ApplyResources(Me.BRadioGroupSposobPoukazaniaDanovehoBonusu, "BRadioGroupSposobPoukazaniaDanovehoBonusu")
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Name = "BRadioGroupSposobPoukazaniaDanovehoBonusu"
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Columns = 2
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Items"), resources.GetString("BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Items2"), resources.GetString("BRadioGroupSposobPoukazaniaDanovehoBonusu.Properties.Items3"))})
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.StyleController = Me.BLayoutControl1
        Me.LayoutControlItemBonusUcet.Control = Me.BLookUpEditXpcBonusUcet
        resources.ApplyResources(Me.LayoutControlItemBonusUcet, "LayoutControlItemBonusUcet")
        Me.LayoutControlItemBonusUcet.Location = New System.Drawing.Point(0, 777)
        Me.LayoutControlItemBonusUcet.Name = "LayoutControlItemBonusUcet"
        Me.LayoutControlItemBonusUcet.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 5, 5)
        Me.LayoutControlItemBonusUcet.Size = New System.Drawing.Size(761, 30)
        Me.LayoutControlItemBonusUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemBonusUcet.TextSize = New System.Drawing.Size(337, 20)
        Me.LayoutControlItemBonusUcet.TextToControlDistance = 5
        Me.BLookUpEditXpcBonusUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcBonusUcet.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcBonusUcet, "BLookUpEditXpcBonusUcet")
        Me.BLookUpEditXpcBonusUcet.EnterIndex = 0
        Me.BLookUpEditXpcBonusUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcBonusUcet.EnterStop = False
        Me.BLookUpEditXpcBonusUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcBonusUcet.Name = "BLookUpEditXpcBonusUcet"
        Me.BLookUpEditXpcBonusUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcBonusUcet.NoUpAndDown = True
        Me.BLookUpEditXpcBonusUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcBonusUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcBonusUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcBonusUcet.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcBonusUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcBonusUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcBonusUcet.Properties.NullText = resources.GetString("BLookUpEditXpcBonusUcet.Properties.NullText")
        Me.BLookUpEditXpcBonusUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcBonusUcet.VypniTriBodkyTlacitka = True
        Me.LayoutControlItem10.Control = Me.BCheckEditZamPremia
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 639)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(336, 24)
        Me.LayoutControlItem10.TextVisible = False
        resources.ApplyResources(Me.BCheckEditZamPremia, "BCheckEditZamPremia")
        Me.BCheckEditZamPremia.EnterIndex = 0
        Me.BCheckEditZamPremia.EnterMoveNextControl = True
        Me.BCheckEditZamPremia.EnterStop = False
        Me.BCheckEditZamPremia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZamPremia.Name = "BCheckEditZamPremia"
        Me.BCheckEditZamPremia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZamPremia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZamPremia.Properties.Caption = resources.GetString("BCheckEditZamPremia.Properties.Caption")
        Me.BCheckEditZamPremia.StyleController = Me.BLayoutControl1
        Me.LayoutControlItem11.Control = Me.BCalcEditZamPremiaSuma
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(239, 663)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(Me.UPtel, Me.UPtel, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(522, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(337, 20)
        Me.LayoutControlItem11.TextToControlDistance = 5
        resources.ApplyResources(Me.BCalcEditZamPremiaSuma, "BCalcEditZamPremiaSuma")
        Me.BCalcEditZamPremiaSuma.EnterIndex = 0
        Me.BCalcEditZamPremiaSuma.EnterStop = False
        Me.BCalcEditZamPremiaSuma.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamPremiaSuma.Name = "BCalcEditZamPremiaSuma"
        Me.BCalcEditZamPremiaSuma.NemenitDisabledColor = False
        Me.BCalcEditZamPremiaSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditZamPremiaSuma.NezobrazovatNulu = False
        Me.BCalcEditZamPremiaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZamPremiaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZamPremiaSuma.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditZamPremiaSuma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamPremiaSuma.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditZamPremiaSuma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamPremiaSuma.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZamPremiaSuma.Properties.Precision = 2
        Me.BCalcEditZamPremiaSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamPremiaSuma.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem13.Control = Me.BLookUpEditXpcZamPremiaUcet
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(506, 30)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(337, 48)
        Me.LayoutControlItem13.TextToControlDistance = 5
        Me.LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLookUpEditXpcZamPremiaUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcZamPremiaUcet.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZamPremiaUcet, "BLookUpEditXpcZamPremiaUcet")
        Me.BLookUpEditXpcZamPremiaUcet.EnterIndex = 0
        Me.BLookUpEditXpcZamPremiaUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcZamPremiaUcet.EnterStop = False
        Me.BLookUpEditXpcZamPremiaUcet.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZamPremiaUcet.Name = "BLookUpEditXpcZamPremiaUcet"
        Me.BLookUpEditXpcZamPremiaUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZamPremiaUcet.NoUpAndDown = True
        Me.BLookUpEditXpcZamPremiaUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZamPremiaUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZamPremiaUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZamPremiaUcet.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcZamPremiaUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZamPremiaUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZamPremiaUcet.Properties.NullText = resources.GetString("BLookUpEditXpcZamPremiaUcet.Properties.NullText")
        Me.BLookUpEditXpcZamPremiaUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamPremiaUcet.VypniTriBodkyTlacitka = True
        Me.LayoutControlItem14.Control = Me.BRadioGroupSposobPoukazaniaZamPremie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 408)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(390, 42)
        Me.LayoutControlItem14.TextVisible = False
        Me.LayoutControlItem14.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        resources.ApplyResources(Me.BRadioGroupSposobPoukazaniaZamPremie, "BRadioGroupSposobPoukazaniaZamPremie")
        Me.BRadioGroupSposobPoukazaniaZamPremie.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupSposobPoukazaniaZamPremie.Name = "BRadioGroupSposobPoukazaniaZamPremie"
        Me.BRadioGroupSposobPoukazaniaZamPremie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobPoukazaniaZamPremie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobPoukazaniaZamPremie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobPoukazaniaZamPremie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupSposobPoukazaniaZamPremie.Properties.Items"), resources.GetString("BRadioGroupSposobPoukazaniaZamPremie.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupSposobPoukazaniaZamPremie.Properties.Items2"), resources.GetString("BRadioGroupSposobPoukazaniaZamPremie.Properties.Items3"))})
        Me.BRadioGroupSposobPoukazaniaZamPremie.StyleController = Me.BLayoutControl1
        Me.LayoutControlItem12.Control = Me.BCalcEditZamPremiaZaStvrtrok
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(506, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(337, 48)
        Me.LayoutControlItem12.TextToControlDistance = 5
        Me.LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        resources.ApplyResources(Me.BCalcEditZamPremiaZaStvrtrok, "BCalcEditZamPremiaZaStvrtrok")
        Me.BCalcEditZamPremiaZaStvrtrok.EnterIndex = 0
        Me.BCalcEditZamPremiaZaStvrtrok.EnterStop = False
        Me.BCalcEditZamPremiaZaStvrtrok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamPremiaZaStvrtrok.Name = "BCalcEditZamPremiaZaStvrtrok"
        Me.BCalcEditZamPremiaZaStvrtrok.NemenitDisabledColor = False
        Me.BCalcEditZamPremiaZaStvrtrok.NezobrazovatKalkulacku = True
        Me.BCalcEditZamPremiaZaStvrtrok.NezobrazovatNulu = False
        Me.BCalcEditZamPremiaZaStvrtrok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZamPremiaZaStvrtrok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZamPremiaZaStvrtrok.Properties.Precision = 0
        Me.BCalcEditZamPremiaZaStvrtrok.Properties.ReadOnly = True
        Me.BCalcEditZamPremiaZaStvrtrok.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamPremiaZaStvrtrok.ZobrazovatNulyZaDesCiarkou = False
        Me.B7.EnterIndex = 0
        Me.B7.EnterStop = False
        Me.B7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B7, "B7")
        Me.B7.Name = "B7"
        Me.B7.NemenitDisabledColor = False
        Me.B7.NezobrazovatKalkulacku = True
        Me.B7.NezobrazovatNulu = False
        Me.B7.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B7.Properties.Appearance.Options.UseBackColor = True
        Me.B7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B7.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7.Properties.EditFormat.FormatString = "#0.00"
        Me.B7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7.Properties.MaskSettings.Set("mask", "n2")
        Me.B7.Properties.Precision = 2
        Me.B7.Properties.ReadOnly = True
        Me.B7.StyleController = Me.BLayoutControl1
        Me.B7.ZobrazovatNulyZaDesCiarkou = True
        Me.BC.EnterIndex = 0
        Me.BC.EnterStop = False
        Me.BC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BC, "BC")
        Me.BC.Name = "BC"
        Me.BC.NemenitDisabledColor = False
        Me.BC.NezobrazovatKalkulacku = True
        Me.BC.NezobrazovatNulu = False
        Me.BC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.BC.Properties.Appearance.Options.UseBackColor = True
        Me.BC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BC.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BC.Properties.EditFormat.FormatString = "#0.00"
        Me.BC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BC.Properties.MaskSettings.Set("mask", "n2")
        Me.BC.Properties.Precision = 2
        Me.BC.StyleController = Me.BLayoutControl1
        Me.BC.ZobrazovatNulyZaDesCiarkou = True
        Me.BD.EnterIndex = 0
        Me.BD.EnterStop = False
        Me.BD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BD, "BD")
        Me.BD.Name = "BD"
        Me.BD.NemenitDisabledColor = False
        Me.BD.NezobrazovatKalkulacku = True
        Me.BD.NezobrazovatNulu = False
        Me.BD.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BD.Properties.Appearance.Options.UseBackColor = True
        Me.BD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BD.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BD.Properties.EditFormat.FormatString = "#0.00"
        Me.BD.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BD.Properties.MaskSettings.Set("mask", "n2")
        Me.BD.Properties.Precision = 2
        Me.BD.Properties.ReadOnly = True
        Me.BD.StyleController = Me.BLayoutControl1
        Me.BD.ZobrazovatNulyZaDesCiarkou = True
        Me.B0.EnterIndex = 0
        Me.B0.EnterStop = False
        Me.B0.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B0, "B0")
        Me.B0.Name = "B0"
        Me.B0.NemenitDisabledColor = False
        Me.B0.NezobrazovatKalkulacku = True
        Me.B0.NezobrazovatNulu = False
        Me.B0.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B0.Properties.Appearance.Options.UseBackColor = True
        Me.B0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B0.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B0.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B0.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0.Properties.EditFormat.FormatString = "#0.00"
        Me.B0.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0.Properties.MaskSettings.Set("mask", "n2")
        Me.B0.Properties.Precision = 2
        Me.B0.Properties.ReadOnly = True
        Me.B0.StyleController = Me.BLayoutControl1
        Me.B0.ZobrazovatNulyZaDesCiarkou = True
        Me.B1.EnterIndex = 0
        Me.B1.EnterStop = False
        Me.B1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1, "B1")
        Me.B1.Name = "B1"
        Me.B1.NemenitDisabledColor = False
        Me.B1.NezobrazovatKalkulacku = True
        Me.B1.NezobrazovatNulu = False
        Me.B1.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B1.Properties.Appearance.Options.UseBackColor = True
        Me.B1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1.Properties.EditFormat.FormatString = "#0.00"
        Me.B1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1.Properties.MaskSettings.Set("mask", "n2")
        Me.B1.Properties.Precision = 2
        Me.B1.Properties.ReadOnly = True
        Me.B1.StyleController = Me.BLayoutControl1
        Me.B1.ZobrazovatNulyZaDesCiarkou = True
        Me.B2.EnterIndex = 0
        Me.B2.EnterStop = False
        Me.B2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B2, "B2")
        Me.B2.Name = "B2"
        Me.B2.NemenitDisabledColor = False
        Me.B2.NezobrazovatKalkulacku = True
        Me.B2.NezobrazovatNulu = False
        Me.B2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B2.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B2.Properties.EditFormat.FormatString = "#0.00"
        Me.B2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    End Sub

End Class
End Namespace
