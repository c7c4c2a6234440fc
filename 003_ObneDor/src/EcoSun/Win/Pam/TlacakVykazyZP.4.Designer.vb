Namespace EcoSun.Win.Pam
Partial Class TlacakVykazyZP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'POZNÁMKA: Nasledujúca procedúra je pre Návrhár komponentov
    'Pre úpravu pomocou Návrhár komponentov použite, prosím, Návrhár komponentov.  
    'Neupravujte pomocou editora kódu to, čo je vygenerované 
    '
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazyZP))
        '
        'BCalcEditPoistneZamestnavatelInv
        '
        Me.BCalcEditPoistneZamestnavatelInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoistneZamestnavatelInv.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZamestnavatelInv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditPoistneZamestnanecInv
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(452, 408)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextToControlDistance = 0
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BCalcEditPoistneZamestnanecInv
        '
        Me.BCalcEditPoistneZamestnanecInv.EnterIndex = 0
        Me.BCalcEditPoistneZamestnanecInv.EnterStop = False
        Me.BCalcEditPoistneZamestnanecInv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoistneZamestnanecInv, "BCalcEditPoistneZamestnanecInv")
        Me.BCalcEditPoistneZamestnanecInv.Name = "BCalcEditPoistneZamestnanecInv"
        Me.BCalcEditPoistneZamestnanecInv.NemenitDisabledColor = False
        Me.BCalcEditPoistneZamestnanecInv.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneZamestnanecInv.NezobrazovatNulu = False
        Me.BCalcEditPoistneZamestnanecInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneZamestnanecInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoistneZamestnanecInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
        Me.BCalcEditPoistneZamestnanecInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoistneZamestnanecInv.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneZamestnanecInv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditPoistneInv
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(452, 432)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextToControlDistance = 0
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BCalcEditPoistneInv
        '
        Me.BCalcEditPoistneInv.EnterIndex = 0
        Me.BCalcEditPoistneInv.EnterStop = False
        Me.BCalcEditPoistneInv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoistneInv, "BCalcEditPoistneInv")
        Me.BCalcEditPoistneInv.Name = "BCalcEditPoistneInv"
        Me.BCalcEditPoistneInv.NemenitDisabledColor = False
        Me.BCalcEditPoistneInv.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneInv.NezobrazovatNulu = False
        Me.BCalcEditPoistneInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneInv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoistneInv.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
        Me.BCalcEditPoistneInv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoistneInv.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneInv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCalcEditPoistneCelkom
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(452, 456)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextToControlDistance = 0
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BCalcEditPoistneCelkom
        '
        Me.BCalcEditPoistneCelkom.EnterIndex = 0
        Me.BCalcEditPoistneCelkom.EnterStop = False
        Me.BCalcEditPoistneCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoistneCelkom, "BCalcEditPoistneCelkom")
        Me.BCalcEditPoistneCelkom.Name = "BCalcEditPoistneCelkom"
        Me.BCalcEditPoistneCelkom.NemenitDisabledColor = False
        Me.BCalcEditPoistneCelkom.NezobrazovatKalkulacku = True
        Me.BCalcEditPoistneCelkom.NezobrazovatNulu = False
        Me.BCalcEditPoistneCelkom.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditPoistneCelkom.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditPoistneCelkom.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPoistneCelkom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoistneCelkom.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoistneCelkom.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
        Me.BCalcEditPoistneCelkom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPoistneCelkom.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoistneCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditDopocetMinZP
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(452, 240)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextToControlDistance = 0
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BCalcEditDopocetMinZP
        '
        Me.BCalcEditDopocetMinZP.EnterIndex = 0
        Me.BCalcEditDopocetMinZP.EnterStop = False
        Me.BCalcEditDopocetMinZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDopocetMinZP, "BCalcEditDopocetMinZP")
        Me.BCalcEditDopocetMinZP.Name = "BCalcEditDopocetMinZP"
        Me.BCalcEditDopocetMinZP.NemenitDisabledColor = False
        Me.BCalcEditDopocetMinZP.NezobrazovatKalkulacku = True
        Me.BCalcEditDopocetMinZP.NezobrazovatNulu = False
        Me.BCalcEditDopocetMinZP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDopocetMinZP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDopocetMinZP.Properties.DisplayFormat.FormatString = "{0:#,##0.00;;\0.00}"
        Me.BCalcEditDopocetMinZP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDopocetMinZP.StyleController = Me.BLayoutControl1
        Me.BCalcEditDopocetMinZP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BLabel7
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(410, 24)
        Me.BLayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextToControlDistance = 0
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLabel7
        '
        resources.ApplyResources(Me.BLabel7, "BLabel7")
        Me.BLabel7.Name = "BLabel7"
        '
        'BLCZamok
        '
        Me.BLCZamok.Control = Me.BCheckButtonZamok
        Me.BLCZamok.Location = New System.Drawing.Point(455, 0)
        Me.BLCZamok.Name = "BLCZamok"
        Me.BLCZamok.Size = New System.Drawing.Size(166, 32)
        Me.BLCZamok.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCZamok.TextVisible = False
        '
        'BCheckButtonZamok
        '
        Me.BCheckButtonZamok.EnterMoveNextControl = True
        resources.ApplyResources(Me.BCheckButtonZamok, "BCheckButtonZamok")
        Me.BCheckButtonZamok.Name = "BCheckButtonZamok"
        Me.BCheckButtonZamok.StyleController = Me.BLayoutControl1
        '
        'LCZPVykaz
        '
        Me.LCZPVykaz.Control = Me.BGridLookUpEditXnoZPVykaz
        resources.ApplyResources(Me.LCZPVykaz, "LCZPVykaz")
        Me.LCZPVykaz.Location = New System.Drawing.Point(0, 0)
        Me.LCZPVykaz.Name = "LCZPVykaz"
        Me.LCZPVykaz.Size = New System.Drawing.Size(455, 32)
        Me.LCZPVykaz.TextSize = New System.Drawing.Size(85, 13)
        '
        'BGridLookUpEditXnoZPVykaz
        '
        Me.BGridLookUpEditXnoZPVykaz.DetailMember = Nothing
        Me.BGridLookUpEditXnoZPVykaz.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZPVykaz.EnterIndex = 0
        Me.BGridLookUpEditXnoZPVykaz.EnterStop = False
        Me.BGridLookUpEditXnoZPVykaz.Funkcie = Nothing
        Me.BGridLookUpEditXnoZPVykaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoZPVykaz, "BGridLookUpEditXnoZPVykaz")
        Me.BGridLookUpEditXnoZPVykaz.Name = "BGridLookUpEditXnoZPVykaz"
        Me.BGridLookUpEditXnoZPVykaz.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZPVykaz.NoUpAndDown = False
        Me.BGridLookUpEditXnoZPVykaz.ParentObject = Nothing
        Me.BGridLookUpEditXnoZPVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZPVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZPVykaz.Properties.PopupView = Me.BGridLookUpEditXno1View1
        Me.BGridLookUpEditXnoZPVykaz.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZPVykaz.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZPVykaz.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXnoZPVykaz.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View1
        '
        Me.BGridLookUpEditXno1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View1.Name = "BGridLookUpEditXno1View1"
        Me.BGridLookUpEditXno1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View1.OptionsView.ShowGroupPanel = False
        '
        'LCR5_3
        '
        Me.LCR5_3.Control = Me.BLabelR5_3
        Me.LCR5_3.Location = New System.Drawing.Point(444, 144)
        Me.LCR5_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR5_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR5_3.Name = "LCR5_3"
        Me.LCR5_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR5_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR5_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR5_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR5_3.TextVisible = False
        '
        'BLabelR5_3
        '
        resources.ApplyResources(Me.BLabelR5_3, "BLabelR5_3")
        Me.BLabelR5_3.Name = "BLabelR5_3"
        '
        'LCR6_3
        '
        Me.LCR6_3.Control = Me.BLabelR6_3
        Me.LCR6_3.Location = New System.Drawing.Point(444, 168)
        Me.LCR6_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR6_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR6_3.Name = "LCR6_3"
        Me.LCR6_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR6_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR6_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR6_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR6_3.TextVisible = False
        '
        'BLabelR6_3
        '
        resources.ApplyResources(Me.BLabelR6_3, "BLabelR6_3")
        Me.BLabelR6_3.Name = "BLabelR6_3"
        '
        'LCR7_3
        '
        Me.LCR7_3.Control = Me.BLabelR7_3
        Me.LCR7_3.Location = New System.Drawing.Point(444, 192)
        Me.LCR7_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR7_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR7_3.Name = "LCR7_3"
        Me.LCR7_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR7_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR7_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR7_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR7_3.TextVisible = False
        '
        'BLabelR7_3
        '
        resources.ApplyResources(Me.BLabelR7_3, "BLabelR7_3")
        Me.BLabelR7_3.Name = "BLabelR7_3"
        '
        'LCR8_3
        '
        Me.LCR8_3.Control = Me.BLabelR8_3
        Me.LCR8_3.Location = New System.Drawing.Point(444, 216)
        Me.LCR8_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR8_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR8_3.Name = "LCR8_3"
        Me.LCR8_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR8_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR8_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR8_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR8_3.TextVisible = False
        '
        'BLabelR8_3
        '
        resources.ApplyResources(Me.BLabelR8_3, "BLabelR8_3")
        Me.BLabelR8_3.Name = "BLabelR8_3"
        '
        'LCR9_3
        '
        Me.LCR9_3.Control = Me.BLabelR9_3
        Me.LCR9_3.Location = New System.Drawing.Point(444, 264)
        Me.LCR9_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR9_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR9_3.Name = "LCR9_3"
        Me.LCR9_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR9_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR9_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR9_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR9_3.TextVisible = False
        '
        'BLabelR9_3
        '
        resources.ApplyResources(Me.BLabelR9_3, "BLabelR9_3")
        Me.BLabelR9_3.Name = "BLabelR9_3"
        '
        'LCR10_3
        '
        Me.LCR10_3.Control = Me.BLabelR10_3
        Me.LCR10_3.Location = New System.Drawing.Point(444, 288)
        Me.LCR10_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR10_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR10_3.Name = "LCR10_3"
        Me.LCR10_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR10_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR10_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR10_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR10_3.TextVisible = False
        '
        'BLabelR10_3
        '
        resources.ApplyResources(Me.BLabelR10_3, "BLabelR10_3")
        Me.BLabelR10_3.Name = "BLabelR10_3"
        '
        'LCR11_3
        '
        Me.LCR11_3.Control = Me.BLabelR11_3
        Me.LCR11_3.Location = New System.Drawing.Point(444, 312)
        Me.LCR11_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR11_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR11_3.Name = "LCR11_3"
        Me.LCR11_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR11_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR11_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR11_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR11_3.TextVisible = False
        '
        'BLabelR11_3
        '
        resources.ApplyResources(Me.BLabelR11_3, "BLabelR11_3")
        Me.BLabelR11_3.Name = "BLabelR11_3"
        '
        'LCR12_3
        '
        Me.LCR12_3.Control = Me.BLabelR12_3
        Me.LCR12_3.Location = New System.Drawing.Point(444, 336)
        Me.LCR12_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR12_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR12_3.Name = "LCR12_3"
        Me.LCR12_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR12_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR12_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR12_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR12_3.TextVisible = False
        '
        'BLabelR12_3
        '
        resources.ApplyResources(Me.BLabelR12_3, "BLabelR12_3")
        Me.BLabelR12_3.Name = "BLabelR12_3"
        '
        'LCR13_3
        '
        Me.LCR13_3.Control = Me.BLabelR13_3
        Me.LCR13_3.Location = New System.Drawing.Point(444, 360)
        Me.LCR13_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR13_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR13_3.Name = "LCR13_3"
        Me.LCR13_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR13_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR13_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR13_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR13_3.TextVisible = False
        '
        'BLabelR13_3
        '
        resources.ApplyResources(Me.BLabelR13_3, "BLabelR13_3")
        Me.BLabelR13_3.Name = "BLabelR13_3"
        '
        'LCR14_3
        '
        Me.LCR14_3.Control = Me.BLabelR14_3
        Me.LCR14_3.Location = New System.Drawing.Point(444, 384)
        Me.LCR14_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR14_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR14_3.Name = "LCR14_3"
        Me.LCR14_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR14_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR14_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR14_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR14_3.TextVisible = False
        '
        'BLabelR14_3
        '
        resources.ApplyResources(Me.BLabelR14_3, "BLabelR14_3")
        Me.BLabelR14_3.Name = "BLabelR14_3"
        '
        'LCR15_3
        '
        Me.LCR15_3.Control = Me.BLabelR15_3
        Me.LCR15_3.Location = New System.Drawing.Point(444, 408)
        Me.LCR15_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR15_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR15_3.Name = "LCR15_3"
        Me.LCR15_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR15_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR15_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR15_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR15_3.TextVisible = False
        '
        'BLabelR15_3
        '
        resources.ApplyResources(Me.BLabelR15_3, "BLabelR15_3")
        Me.BLabelR15_3.Name = "BLabelR15_3"
        '
        'LCR16_3
        '
        Me.LCR16_3.Control = Me.BLabelR16_3
        Me.LCR16_3.Location = New System.Drawing.Point(444, 432)
        Me.LCR16_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR16_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR16_3.Name = "LCR16_3"
        Me.LCR16_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR16_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR16_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR16_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR16_3.TextVisible = False
        '
        'BLabelR16_3
        '
        resources.ApplyResources(Me.BLabelR16_3, "BLabelR16_3")
        Me.BLabelR16_3.Name = "BLabelR16_3"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLabel1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLabel2
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'BLabel3
        '
        resources.ApplyResources(Me.BLabel3, "BLabel3")
        Me.BLabel3.Name = "BLabel3"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabel3
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLabel4
        '
        resources.ApplyResources(Me.BLabel4, "BLabel4")
        Me.BLabel4.Name = "BLabel4"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabel4
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'BLabel5
        '
        resources.ApplyResources(Me.BLabel5, "BLabel5")
        Me.BLabel5.Name = "BLabel5"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLabel5
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'BLabel6
        '
        resources.ApplyResources(Me.BLabel6, "BLabel6")
        Me.BLabel6.Name = "BLabel6"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabel6
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'BLabelDiv1
        '
        resources.ApplyResources(Me.BLabelDiv1, "BLabelDiv1")
        Me.BLabelDiv1.Name = "BLabelDiv1"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLabelDiv1
        Me.LayoutControlItem12.Location = New System.Drawing.Point(511, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'BLabelDiv2
        '
        resources.ApplyResources(Me.BLabelDiv2, "BLabelDiv2")
        Me.BLabelDiv2.Name = "BLabelDiv2"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLabelDiv2
        Me.LayoutControlItem13.Location = New System.Drawing.Point(511, 24)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'BLabelDiv3
        '
        resources.ApplyResources(Me.BLabelDiv3, "BLabelDiv3")
        Me.BLabelDiv3.Name = "BLabelDiv3"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabelDiv3
        Me.LayoutControlItem14.Location = New System.Drawing.Point(511, 48)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLabelDiv4
        '
        resources.ApplyResources(Me.BLabelDiv4, "BLabelDiv4")
        Me.BLabelDiv4.Name = "BLabelDiv4"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLabelDiv4
        Me.LayoutControlItem15.Location = New System.Drawing.Point(511, 72)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'BLabelDiv5
        '
        resources.ApplyResources(Me.BLabelDiv5, "BLabelDiv5")
        Me.BLabelDiv5.Name = "BLabelDiv5"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLabelDiv5
        Me.LayoutControlItem16.Location = New System.Drawing.Point(511, 96)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'BLabelDiv6
        '
        resources.ApplyResources(Me.BLabelDiv6, "BLabelDiv6")
        Me.BLabelDiv6.Name = "BLabelDiv6"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLabelDiv6
        Me.LayoutControlItem17.Location = New System.Drawing.Point(511, 120)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(30, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(110, 24)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LClGroupDividendy
        '
        Me.LClGroupDividendy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LClGroupDividendy.Location = New System.Drawing.Point(0, 733)
        Me.LClGroupDividendy.Name = "LClGroupDividendy"
        Me.LClGroupDividendy.OptionsItemText.TextToControlDistance = 5
        Me.LClGroupDividendy.Size = New System.Drawing.Size(627, 150)
        Me.LClGroupDividendy.TextVisible = False
        '
        'BCheckEditStrankovanie
        '
        Me.BCheckEditStrankovanie.EnterIndex = 0
        Me.BCheckEditStrankovanie.EnterStop = False
        Me.BCheckEditStrankovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStrankovanie, "BCheckEditStrankovanie")
        Me.BCheckEditStrankovanie.Name = "BCheckEditStrankovanie"
        Me.BCheckEditStrankovanie.Properties.Caption = resources.GetString("BCheckEditStrankovanie.Properties.Caption")
        Me.BCheckEditStrankovanie.StyleController = Me.BLayoutControl1
        '
        'LCStrankovanieZostavy
        '
        Me.LCStrankovanieZostavy.Control = Me.BCheckEditStrankovanie
        Me.LCStrankovanieZostavy.Location = New System.Drawing.Point(0, 158)
        Me.LCStrankovanieZostavy.Name = "LCStrankovanieZostavy"
        Me.LCStrankovanieZostavy.Size = New System.Drawing.Size(627, 30)
        Me.LCStrankovanieZostavy.TextSize = New System.Drawing.Size(0, 0)
        Me.LCStrankovanieZostavy.TextVisible = False
        '
        'btnPrilohaVykazu
        '
        Me.btnPrilohaVykazu.EnterIndex = 0
        Me.btnPrilohaVykazu.EnterMoveNextControl = False
        Me.btnPrilohaVykazu.EnterStop = False
        resources.ApplyResources(Me.btnPrilohaVykazu, "btnPrilohaVykazu")
        Me.btnPrilohaVykazu.Name = "btnPrilohaVykazu"
        Me.btnPrilohaVykazu.PaintDisabledAsEnabled = False
    End Sub

End Class
End Namespace
