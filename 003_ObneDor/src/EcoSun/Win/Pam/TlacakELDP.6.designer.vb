Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Poznámka: Nasledujúca procedúra je vyžadovaná pre Windows Form Designer
    'Je možné ju upravovať pomocou Windows Form Designer.  
    'Neupravovat pomocou editora kódu.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        Me.LayoutControlItem29.Size = New System.Drawing.Size(761, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BCalcEditPreplatokBonus.EnterIndex = 0
        Me.BCalcEditPreplatokBonus.EnterStop = False
        Me.BCalcEditPreplatokBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPreplatokBonus, "BCalcEditPreplatokBonus")
        Me.BCalcEditPreplatokBonus.Name = "BCalcEditPreplatokBonus"
        Me.BCalcEditPreplatokBonus.NemenitDisabledColor = False
        Me.BCalcEditPreplatokBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokBonus.NezobrazovatNulu = False
        Me.BCalcEditPreplatokBonus.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPreplatokBonus.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPreplatokBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPreplatokBonus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPreplatokBonus.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokBonus.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokBonus.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPreplatokBonus.Properties.Precision = 2
        Me.BCalcEditPreplatokBonus.Properties.ReadOnly = True
        Me.BCalcEditPreplatokBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokBonus.ZobrazovatNulyZaDesCiarkou = True
        resources.ApplyResources(Me.TabbedControlGroupPrehl2019, "TabbedControlGroupPrehl2019")
        Me.TabbedControlGroupPrehl2019.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroupPrehl2019.Name = "TabbedControlGroupPrehl2019"
        Me.TabbedControlGroupPrehl2019.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroupPrehl2019.Size = New System.Drawing.Size(761, 495)
        Me.TabbedControlGroupPrehl2019.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup8})
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(757, 468)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem54, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.LayoutControlItemNedoplatky1, Me.LayoutControlItem60, Me.LayoutControlItem61, Me.LayoutControlItem62, Me.LayoutControlItem63, Me.LayoutControlItem64, Me.LayoutControlItem65, Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem68, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71, Me.EmptySpaceItem17, Me.lcgPrehl2019_1a_Mesiac, Me.lcgPrehl2019_1a_Ciastka, Me.lcgPrehl2019_8b_par40, Me.lciPrehladDuI1b2019})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(757, 468)
        Me.LayoutControlGroup7.TextVisible = False
        Me.LayoutControlItem54.Control = Me.B0_2019
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem54.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B0_2019.EnterIndex = 0
        Me.B0_2019.EnterStop = False
        Me.B0_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B0_2019, "B0_2019")
        Me.B0_2019.Name = "B0_2019"
        Me.B0_2019.NemenitDisabledColor = False
        Me.B0_2019.NezobrazovatKalkulacku = True
        Me.B0_2019.NezobrazovatNulu = False
        Me.B0_2019.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B0_2019.Properties.Appearance.Options.UseBackColor = True
        Me.B0_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B0_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B0_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B0_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B0_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B0_2019.Properties.Precision = 2
        Me.B0_2019.Properties.ReadOnly = True
        Me.B0_2019.StyleController = Me.BLayoutControl1
        Me.B0_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem57.Control = Me.B1_2019
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(557, 24)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem57.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem57.TextVisible = False
        Me.B1_2019.EnterIndex = 0
        Me.B1_2019.EnterStop = False
        Me.B1_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1_2019, "B1_2019")
        Me.B1_2019.Name = "B1_2019"
        Me.B1_2019.NemenitDisabledColor = False
        Me.B1_2019.NezobrazovatKalkulacku = True
        Me.B1_2019.NezobrazovatNulu = False
        Me.B1_2019.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B1_2019.Properties.Appearance.Options.UseBackColor = True
        Me.B1_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B1_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B1_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B1_2019.Properties.Precision = 2
        Me.B1_2019.Properties.ReadOnly = True
        Me.B1_2019.StyleController = Me.BLayoutControl1
        Me.B1_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem58.Control = Me.BCalcEditrocne2019
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem58.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BCalcEditrocne2019.EnterIndex = 0
        Me.BCalcEditrocne2019.EnterStop = False
        Me.BCalcEditrocne2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditrocne2019, "BCalcEditrocne2019")
        Me.BCalcEditrocne2019.Name = "BCalcEditrocne2019"
        Me.BCalcEditrocne2019.NemenitDisabledColor = False
        Me.BCalcEditrocne2019.NezobrazovatKalkulacku = True
        Me.BCalcEditrocne2019.NezobrazovatNulu = False
        Me.BCalcEditrocne2019.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditrocne2019.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditrocne2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditrocne2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditrocne2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditrocne2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditrocne2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditrocne2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditrocne2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditrocne2019.Properties.Precision = 2
        Me.BCalcEditrocne2019.Properties.ReadOnly = True
        Me.BCalcEditrocne2019.StyleController = Me.BLayoutControl1
        Me.BCalcEditrocne2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem59.Control = Me.B2_2019
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem59.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B2_2019.EnterIndex = 0
        Me.B2_2019.EnterStop = False
        Me.B2_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B2_2019, "B2_2019")
        Me.B2_2019.Name = "B2_2019"
        Me.B2_2019.NemenitDisabledColor = False
        Me.B2_2019.NezobrazovatKalkulacku = True
        Me.B2_2019.NezobrazovatNulu = False
        Me.B2_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B2_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B2_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B2_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B2_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B2_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B2_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B2_2019.Properties.Precision = 2
        Me.B2_2019.StyleController = Me.BLayoutControl1
        Me.B2_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItemNedoplatky1.Control = Me.B3_2019
        resources.ApplyResources(Me.LayoutControlItemNedoplatky1, "LayoutControlItemNedoplatky1")
        Me.LayoutControlItemNedoplatky1.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemNedoplatky1.Name = "LayoutControlItemNedoplatky1"
        Me.LayoutControlItemNedoplatky1.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItemNedoplatky1.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItemNedoplatky1.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B3_2019.EnterIndex = 0
        Me.B3_2019.EnterStop = False
        Me.B3_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B3_2019, "B3_2019")
        Me.B3_2019.Name = "B3_2019"
        Me.B3_2019.NemenitDisabledColor = False
        Me.B3_2019.NezobrazovatKalkulacku = True
        Me.B3_2019.NezobrazovatNulu = False
        Me.B3_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B3_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B3_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B3_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B3_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B3_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B3_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B3_2019.Properties.Precision = 2
        Me.B3_2019.StyleController = Me.BLayoutControl1
        Me.B3_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem60.Control = Me.B4_2019
        resources.ApplyResources(Me.LayoutControlItem60, "LayoutControlItem60")
        Me.LayoutControlItem60.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem60.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B4_2019.EnterIndex = 0
        Me.B4_2019.EnterStop = False
        Me.B4_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B4_2019, "B4_2019")
        Me.B4_2019.Name = "B4_2019"
        Me.B4_2019.NemenitDisabledColor = False
        Me.B4_2019.NezobrazovatKalkulacku = True
        Me.B4_2019.NezobrazovatNulu = False
        Me.B4_2019.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B4_2019.Properties.Appearance.Options.UseBackColor = True
        Me.B4_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B4_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B4_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B4_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B4_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B4_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B4_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B4_2019.Properties.Precision = 2
        Me.B4_2019.Properties.ReadOnly = True
        Me.B4_2019.StyleController = Me.BLayoutControl1
        Me.B4_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem61.Control = Me.B5_2019
        resources.ApplyResources(Me.LayoutControlItem61, "LayoutControlItem61")
        Me.LayoutControlItem61.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem61.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B5_2019.EnterIndex = 0
        Me.B5_2019.EnterStop = False
        Me.B5_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B5_2019, "B5_2019")
        Me.B5_2019.Name = "B5_2019"
        Me.B5_2019.NemenitDisabledColor = False
        Me.B5_2019.NezobrazovatKalkulacku = True
        Me.B5_2019.NezobrazovatNulu = False
        Me.B5_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B5_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B5_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B5_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B5_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B5_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B5_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B5_2019.Properties.Precision = 2
        Me.B5_2019.StyleController = Me.BLayoutControl1
        Me.B5_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem62.Control = Me.B6_2019
        resources.ApplyResources(Me.LayoutControlItem62, "LayoutControlItem62")
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem62.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B6_2019.EnterIndex = 0
        Me.B6_2019.EnterStop = False
        Me.B6_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B6_2019, "B6_2019")
        Me.B6_2019.Name = "B6_2019"
        Me.B6_2019.NemenitDisabledColor = False
        Me.B6_2019.NezobrazovatKalkulacku = True
        Me.B6_2019.NezobrazovatNulu = False
        Me.B6_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B6_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B6_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B6_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B6_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B6_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B6_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B6_2019.Properties.Precision = 2
        Me.B6_2019.StyleController = Me.BLayoutControl1
        Me.B6_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem63.Control = Me.B7_2019
        resources.ApplyResources(Me.LayoutControlItem63, "LayoutControlItem63")
        Me.LayoutControlItem63.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem63.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B7_2019.EnterIndex = 0
        Me.B7_2019.EnterStop = False
        Me.B7_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B7_2019, "B7_2019")
        Me.B7_2019.Name = "B7_2019"
        Me.B7_2019.NemenitDisabledColor = False
        Me.B7_2019.NezobrazovatKalkulacku = True
        Me.B7_2019.NezobrazovatNulu = False
        Me.B7_2019.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.B7_2019.Properties.Appearance.Options.UseBackColor = True
        Me.B7_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B7_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B7_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B7_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B7_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B7_2019.Properties.Precision = 2
        Me.B7_2019.StyleController = Me.BLayoutControl1
        Me.B7_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem64.Control = Me.B8_2019
        resources.ApplyResources(Me.LayoutControlItem64, "LayoutControlItem64")
        Me.LayoutControlItem64.Location = New System.Drawing.Point(483, 264)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem64.Size = New System.Drawing.Size(268, 24)
        Me.LayoutControlItem64.TextVisible = False
        Me.B8_2019.EnterIndex = 0
        Me.B8_2019.EnterStop = False
        Me.B8_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B8_2019, "B8_2019")
        Me.B8_2019.Name = "B8_2019"
        Me.B8_2019.NemenitDisabledColor = False
        Me.B8_2019.NezobrazovatKalkulacku = True
        Me.B8_2019.NezobrazovatNulu = False
        Me.B8_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B8_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B8_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B8_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.B8_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B8_2019.Properties.Precision = 2
        Me.B8_2019.StyleController = Me.BLayoutControl1
        Me.B8_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem65.Control = Me.BA_2019
        resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem65.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BA_2019.EnterIndex = 0
        Me.BA_2019.EnterStop = False
        Me.BA_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BA_2019, "BA_2019")
        Me.BA_2019.Name = "BA_2019"
        Me.BA_2019.NemenitDisabledColor = False
        Me.BA_2019.NezobrazovatKalkulacku = True
        Me.BA_2019.NezobrazovatNulu = False
        Me.BA_2019.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.BA_2019.Properties.Appearance.Options.UseBackColor = True
        Me.BA_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BA_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BA_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BA_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BA_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BA_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BA_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BA_2019.Properties.Precision = 2
        Me.BA_2019.StyleController = Me.BLayoutControl1
        Me.BA_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem66.Control = Me.BB_2019
        resources.ApplyResources(Me.LayoutControlItem66, "LayoutControlItem66")
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem66.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BB_2019.EnterIndex = 0
        Me.BB_2019.EnterStop = False
        Me.BB_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BB_2019, "BB_2019")
        Me.BB_2019.Name = "BB_2019"
        Me.BB_2019.NemenitDisabledColor = False
        Me.BB_2019.NezobrazovatKalkulacku = True
        Me.BB_2019.NezobrazovatNulu = False
        Me.BB_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BB_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BB_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BB_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BB_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BB_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BB_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BB_2019.Properties.Precision = 2
        Me.BB_2019.StyleController = Me.BLayoutControl1
        Me.BB_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem67.Control = Me.BC_2019
        resources.ApplyResources(Me.LayoutControlItem67, "LayoutControlItem67")
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem67.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BC_2019.EnterIndex = 0
        Me.BC_2019.EnterStop = False
        Me.BC_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BC_2019, "BC_2019")
        Me.BC_2019.Name = "BC_2019"
        Me.BC_2019.NemenitDisabledColor = False
        Me.BC_2019.NezobrazovatKalkulacku = True
        Me.BC_2019.NezobrazovatNulu = False
        Me.BC_2019.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.BC_2019.Properties.Appearance.Options.UseBackColor = True
        Me.BC_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BC_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BC_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BC_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BC_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BC_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BC_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BC_2019.Properties.Precision = 2
        Me.BC_2019.StyleController = Me.BLayoutControl1
        Me.BC_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem68.Control = Me.BD_2019
        resources.ApplyResources(Me.LayoutControlItem68, "LayoutControlItem68")
        Me.LayoutControlItem68.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem68.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BD_2019.EnterIndex = 0
        Me.BD_2019.EnterStop = False
        Me.BD_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BD_2019, "BD_2019")
        Me.BD_2019.Name = "BD_2019"
        Me.BD_2019.NemenitDisabledColor = False
        Me.BD_2019.NezobrazovatKalkulacku = True
        Me.BD_2019.NezobrazovatNulu = False
        Me.BD_2019.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BD_2019.Properties.Appearance.Options.UseBackColor = True
        Me.BD_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BD_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BD_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BD_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BD_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BD_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BD_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BD_2019.Properties.Precision = 2
        Me.BD_2019.Properties.ReadOnly = True
        Me.BD_2019.StyleController = Me.BLayoutControl1
        Me.BD_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem69.Control = Me.BE_2019
        resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
        Me.LayoutControlItem69.Location = New System.Drawing.Point(0, 384)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem69.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BE_2019.EnterIndex = 0
        Me.BE_2019.EnterStop = False
        Me.BE_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BE_2019, "BE_2019")
        Me.BE_2019.Name = "BE_2019"
        Me.BE_2019.NemenitDisabledColor = False
        Me.BE_2019.NezobrazovatKalkulacku = True
        Me.BE_2019.NezobrazovatNulu = False
        Me.BE_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BE_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BE_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BE_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BE_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BE_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BE_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BE_2019.Properties.Precision = 2
        Me.BE_2019.StyleController = Me.BLayoutControl1
        Me.BE_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem70.Control = Me.BF_2019
        resources.ApplyResources(Me.LayoutControlItem70, "LayoutControlItem70")
        Me.LayoutControlItem70.Location = New System.Drawing.Point(0, 408)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem70.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BF_2019.EnterIndex = 0
        Me.BF_2019.EnterStop = False
        Me.BF_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BF_2019, "BF_2019")
        Me.BF_2019.Name = "BF_2019"
        Me.BF_2019.NemenitDisabledColor = False
        Me.BF_2019.NezobrazovatKalkulacku = True
        Me.BF_2019.NezobrazovatNulu = False
        Me.BF_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BF_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BF_2019.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BF_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BF_2019.Properties.EditFormat.FormatString = "#0.00"
        Me.BF_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BF_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.BF_2019.Properties.Precision = 2
        Me.BF_2019.StyleController = Me.BLayoutControl1
        Me.BF_2019.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem71.Control = Me.BDateEditZrazene2019
        resources.ApplyResources(Me.LayoutControlItem71, "LayoutControlItem71")
        Me.LayoutControlItem71.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem71.Size = New System.Drawing.Size(557, 24)
        Me.LayoutControlItem71.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(436, 20)
        Me.LayoutControlItem71.TextToControlDistance = 5
        resources.ApplyResources(Me.BDateEditZrazene2019, "BDateEditZrazene2019")
        Me.BDateEditZrazene2019.EnterIndex = 0
        Me.BDateEditZrazene2019.EnterMoveNextControl = True
        Me.BDateEditZrazene2019.EnterStop = False
        Me.BDateEditZrazene2019.HodnotaAutomatickyPamatat = False
        Me.BDateEditZrazene2019.Name = "BDateEditZrazene2019"
        Me.BDateEditZrazene2019.NoUpAndDown = True
        Me.BDateEditZrazene2019.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZrazene2019.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZrazene2019.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZrazene2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZrazene2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZrazene2019.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZrazene2019.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZrazene2019.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZrazene2019.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
    End Sub

End Class
End Namespace
