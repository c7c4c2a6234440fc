Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        Me.BDateEditZrazene2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZrazene2019.Properties.Mask.EditMask = resources.GetString("BDateEditZrazene2019.Properties.Mask.EditMask")
        Me.BDateEditZrazene2019.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZrazene2019.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZrazene2019.Properties.ShowWeekNumbers = True
        Me.BDateEditZrazene2019.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZrazene2019.StyleController = Me.BLayoutControl1
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 432)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(751, 30)
        Me.lcgPrehl2019_1a_Mesiac.Control = Me.BTextEditObdobieB1a
        Me.lcgPrehl2019_1a_Mesiac.Location = New System.Drawing.Point(0, 48)
        Me.lcgPrehl2019_1a_Mesiac.Name = "lcgPrehl2019_1a_Mesiac"
        Me.lcgPrehl2019_1a_Mesiac.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lcgPrehl2019_1a_Mesiac.Size = New System.Drawing.Size(531, 24)
        resources.ApplyResources(Me.lcgPrehl2019_1a_Mesiac, "lcgPrehl2019_1a_Mesiac")
        Me.lcgPrehl2019_1a_Mesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_1a_Mesiac.TextSize = New System.Drawing.Size(436, 20)
        Me.lcgPrehl2019_1a_Mesiac.TextToControlDistance = 5
        Me.BTextEditObdobieB1a.EnterIndex = 0
        Me.BTextEditObdobieB1a.EnterStop = False
        Me.BTextEditObdobieB1a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObdobieB1a, "BTextEditObdobieB1a")
        Me.BTextEditObdobieB1a.Name = "BTextEditObdobieB1a"
        Me.BTextEditObdobieB1a.NoUpAndDown = True
        Me.BTextEditObdobieB1a.ReadOnlyKeepNormalColors = True
        Me.BTextEditObdobieB1a.StyleController = Me.BLayoutControl1
        Me.lcgPrehl2019_1a_Ciastka.Control = Me.B1a_2019
        Me.lcgPrehl2019_1a_Ciastka.Location = New System.Drawing.Point(531, 48)
        Me.lcgPrehl2019_1a_Ciastka.Name = "lcgPrehl2019_1a_Ciastka"
        Me.lcgPrehl2019_1a_Ciastka.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lcgPrehl2019_1a_Ciastka.Size = New System.Drawing.Size(220, 24)
        Me.lcgPrehl2019_1a_Ciastka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_1a_Ciastka.TextToControlDistance = 0
        Me.lcgPrehl2019_1a_Ciastka.TextVisible = False
        Me.B1a_2019.EnterIndex = 0
        Me.B1a_2019.EnterStop = False
        Me.B1a_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1a_2019, "B1a_2019")
        Me.B1a_2019.Name = "B1a_2019"
        Me.B1a_2019.NemenitDisabledColor = False
        Me.B1a_2019.NezobrazovatKalkulacku = True
        Me.B1a_2019.NezobrazovatNulu = False
        Me.B1a_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1a_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1a_2019.Properties.DisplayFormat.FormatString = "n2"
        Me.B1a_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1a_2019.Properties.EditFormat.FormatString = "n2"
        Me.B1a_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1a_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B1a_2019.StyleController = Me.BLayoutControl1
        Me.B1a_2019.ZobrazovatNulyZaDesCiarkou = False
        Me.lcgPrehl2019_8b_par40.Control = Me.B8_2019PostupPar40
        Me.lcgPrehl2019_8b_par40.Location = New System.Drawing.Point(0, 264)
        Me.lcgPrehl2019_8b_par40.Name = "lcgPrehl2019_8b_par40"
        Me.lcgPrehl2019_8b_par40.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lcgPrehl2019_8b_par40.Size = New System.Drawing.Size(483, 24)
        resources.ApplyResources(Me.lcgPrehl2019_8b_par40, "lcgPrehl2019_8b_par40")
        Me.lcgPrehl2019_8b_par40.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_8b_par40.TextSize = New System.Drawing.Size(250, 20)
        Me.lcgPrehl2019_8b_par40.TextToControlDistance = 5
        Me.B8_2019PostupPar40.EnterIndex = 0
        Me.B8_2019PostupPar40.EnterStop = False
        Me.B8_2019PostupPar40.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B8_2019PostupPar40, "B8_2019PostupPar40")
        Me.B8_2019PostupPar40.Name = "B8_2019PostupPar40"
        Me.B8_2019PostupPar40.Properties.Caption = resources.GetString("B8_2019PostupPar40.Properties.Caption")
        Me.B8_2019PostupPar40.StyleController = Me.BLayoutControl1
        Me.lciPrehladDuI1b2019.Control = Me.B1b_2019
        Me.lciPrehladDuI1b2019.Location = New System.Drawing.Point(0, 72)
        Me.lciPrehladDuI1b2019.Name = "lciPrehladDuI1b2019"
        Me.lciPrehladDuI1b2019.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lciPrehladDuI1b2019.Size = New System.Drawing.Size(751, 24)
        resources.ApplyResources(Me.lciPrehladDuI1b2019, "lciPrehladDuI1b2019")
        Me.lciPrehladDuI1b2019.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.lciPrehladDuI1b2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.B1b_2019.EnterIndex = 0
        Me.B1b_2019.EnterStop = False
        Me.B1b_2019.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1b_2019, "B1b_2019")
        Me.B1b_2019.Name = "B1b_2019"
        Me.B1b_2019.NemenitDisabledColor = False
        Me.B1b_2019.NezobrazovatKalkulacku = True
        Me.B1b_2019.NezobrazovatNulu = False
        Me.B1b_2019.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1b_2019.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1b_2019.Properties.DisplayFormat.FormatString = "n2"
        Me.B1b_2019.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1b_2019.Properties.EditFormat.FormatString = "n2"
        Me.B1b_2019.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1b_2019.Properties.MaskSettings.Set("mask", "n2")
        Me.B1b_2019.StyleController = Me.BLayoutControl1
        Me.B1b_2019.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup9})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(757, 468)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMesiace1, Me.LayoutControlItem73, Me.LayoutControlItem74, Me.LayoutControlItem75, Me.LayoutControlItem76, Me.LayoutControlItem77, Me.LayoutControlItem78, Me.LayoutControlItem79, Me.LayoutControlItem80, Me.LayoutControlItem81, Me.LayoutControlItem82, Me.LayoutControlItem83, Me.LayoutControlItem84, Me.LayoutControlItem85, Me.LayoutControlItem86, Me.LayoutControlItem87, Me.LayoutControlItem88, Me.LayoutControlItem89, Me.lcgPrehl2019_1a_Mesiac1, Me.lcgPrehl2019_1a_Ciastka1, Me.lcgPrehl2019_8b_par1, Me.lciPrehladDuI1b2019Hist})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(757, 468)
        Me.LayoutControlGroup9.TextVisible = False
        Me.LayoutControlItemMesiace1.Control = Me.TabControlMesiace2019
        resources.ApplyResources(Me.LayoutControlItemMesiace1, "LayoutControlItemMesiace1")
        Me.LayoutControlItemMesiace1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMesiace1.Name = "LayoutControlItemMesiace1"
        Me.LayoutControlItemMesiace1.Size = New System.Drawing.Size(751, 30)
        Me.LayoutControlItemMesiace1.TextVisible = False
        Me.TabControlMesiace2019.CausesValidation = False
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage13)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage14)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage15)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage16)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage17)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage18)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage19)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage20)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage21)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage22)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage23)
        Me.TabControlMesiace2019.Controls.Add(Me.TabPage24)
        resources.ApplyResources(Me.TabControlMesiace2019, "TabControlMesiace2019")
        Me.TabControlMesiace2019.Name = "TabControlMesiace2019"
        Me.TabControlMesiace2019.SelectedIndex = 0
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.LayoutControlItem73.Control = Me.B0hist
        resources.ApplyResources(Me.LayoutControlItem73, "LayoutControlItem73")
        Me.LayoutControlItem73.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem73.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B0hist.EnterIndex = 0
        Me.B0hist.EnterStop = False
        Me.B0hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B0hist, "B0hist")
        Me.B0hist.Name = "B0hist"
        Me.B0hist.NemenitDisabledColor = False
        Me.B0hist.NezobrazovatKalkulacku = True
        Me.B0hist.NezobrazovatNulu = False
        Me.B0hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B0hist.Properties.Appearance.Options.UseBackColor = True
        Me.B0hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B0hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B0hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B0hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B0hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B0hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B0hist.Properties.Precision = 2
        Me.B0hist.Properties.ReadOnly = True
        Me.B0hist.StyleController = Me.BLayoutControl1
        Me.B0hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem74.Control = Me.B1hist
        resources.ApplyResources(Me.LayoutControlItem74, "LayoutControlItem74")
        Me.LayoutControlItem74.Location = New System.Drawing.Point(233, 54)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem74.Size = New System.Drawing.Size(518, 24)
        Me.LayoutControlItem74.TextVisible = False
        Me.B1hist.EnterIndex = 0
        Me.B1hist.EnterStop = False
        Me.B1hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1hist, "B1hist")
        Me.B1hist.Name = "B1hist"
        Me.B1hist.NemenitDisabledColor = False
        Me.B1hist.NezobrazovatKalkulacku = True
        Me.B1hist.NezobrazovatNulu = False
        Me.B1hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B1hist.Properties.Appearance.Options.UseBackColor = True
        Me.B1hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B1hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B1hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B1hist.Properties.Precision = 2
        Me.B1hist.Properties.ReadOnly = True
        Me.B1hist.StyleController = Me.BLayoutControl1
        Me.B1hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem75.Control = Me.BRZDhist
        resources.ApplyResources(Me.LayoutControlItem75, "LayoutControlItem75")
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem75.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BRZDhist.EnterIndex = 0
        Me.BRZDhist.EnterStop = False
        Me.BRZDhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRZDhist, "BRZDhist")
        Me.BRZDhist.Name = "BRZDhist"
        Me.BRZDhist.NemenitDisabledColor = False
        Me.BRZDhist.NezobrazovatKalkulacku = True
        Me.BRZDhist.NezobrazovatNulu = False
        Me.BRZDhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BRZDhist.Properties.Appearance.Options.UseBackColor = True
        Me.BRZDhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRZDhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRZDhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BRZDhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BRZDhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BRZDhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BRZDhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BRZDhist.Properties.Precision = 2
        Me.BRZDhist.Properties.ReadOnly = True
        Me.BRZDhist.StyleController = Me.BLayoutControl1
        Me.BRZDhist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem76.Control = Me.B2hist
        resources.ApplyResources(Me.LayoutControlItem76, "LayoutControlItem76")
        Me.LayoutControlItem76.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem76.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B2hist.EnterIndex = 0
        Me.B2hist.EnterStop = False
        Me.B2hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B2hist, "B2hist")
        Me.B2hist.Name = "B2hist"
        Me.B2hist.NemenitDisabledColor = False
        Me.B2hist.NezobrazovatKalkulacku = True
        Me.B2hist.NezobrazovatNulu = False
        Me.B2hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B2hist.Properties.Appearance.Options.UseBackColor = True
        Me.B2hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B2hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B2hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B2hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B2hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B2hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B2hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B2hist.Properties.Precision = 2
        Me.B2hist.Properties.ReadOnly = True
        Me.B2hist.StyleController = Me.BLayoutControl1
        Me.B2hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem77.Control = Me.B3hist
        resources.ApplyResources(Me.LayoutControlItem77, "LayoutControlItem77")
        Me.LayoutControlItem77.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem77.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B3hist.EnterIndex = 0
        Me.B3hist.EnterStop = False
        Me.B3hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B3hist, "B3hist")
        Me.B3hist.Name = "B3hist"
        Me.B3hist.NemenitDisabledColor = False
        Me.B3hist.NezobrazovatKalkulacku = True
        Me.B3hist.NezobrazovatNulu = False
        Me.B3hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B3hist.Properties.Appearance.Options.UseBackColor = True
        Me.B3hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B3hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B3hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B3hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B3hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B3hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B3hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B3hist.Properties.Precision = 2
        Me.B3hist.Properties.ReadOnly = True
        Me.B3hist.StyleController = Me.BLayoutControl1
        Me.B3hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem78.Control = Me.B4hist
        resources.ApplyResources(Me.LayoutControlItem78, "LayoutControlItem78")
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem78.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B4hist.EnterIndex = 0
        Me.B4hist.EnterStop = False
        Me.B4hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B4hist, "B4hist")
        Me.B4hist.Name = "B4hist"
        Me.B4hist.NemenitDisabledColor = False
        Me.B4hist.NezobrazovatKalkulacku = True
        Me.B4hist.NezobrazovatNulu = False
        Me.B4hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B4hist.Properties.Appearance.Options.UseBackColor = True
        Me.B4hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B4hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B4hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B4hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B4hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B4hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B4hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B4hist.Properties.Precision = 2
        Me.B4hist.Properties.ReadOnly = True
        Me.B4hist.StyleController = Me.BLayoutControl1
        Me.B4hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem79.Control = Me.B5hist
        resources.ApplyResources(Me.LayoutControlItem79, "LayoutControlItem79")
        Me.LayoutControlItem79.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem79.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B5hist.EnterIndex = 0
        Me.B5hist.EnterStop = False
        Me.B5hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B5hist, "B5hist")
        Me.B5hist.Name = "B5hist"
        Me.B5hist.NemenitDisabledColor = False
        Me.B5hist.NezobrazovatKalkulacku = True
        Me.B5hist.NezobrazovatNulu = False
        Me.B5hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B5hist.Properties.Appearance.Options.UseBackColor = True
        Me.B5hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B5hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B5hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B5hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B5hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B5hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B5hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B5hist.Properties.Precision = 2
        Me.B5hist.Properties.ReadOnly = True
        Me.B5hist.StyleController = Me.BLayoutControl1
        Me.B5hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem80.Control = Me.B6hist
        resources.ApplyResources(Me.LayoutControlItem80, "LayoutControlItem80")
        Me.LayoutControlItem80.Location = New System.Drawing.Point(0, 246)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem80.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B6hist.EnterIndex = 0
        Me.B6hist.EnterStop = False
        Me.B6hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B6hist, "B6hist")
        Me.B6hist.Name = "B6hist"
        Me.B6hist.NemenitDisabledColor = False
        Me.B6hist.NezobrazovatKalkulacku = True
        Me.B6hist.NezobrazovatNulu = False
        Me.B6hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B6hist.Properties.Appearance.Options.UseBackColor = True
        Me.B6hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B6hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B6hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B6hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B6hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B6hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B6hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B6hist.Properties.Precision = 2
        Me.B6hist.Properties.ReadOnly = True
        Me.B6hist.StyleController = Me.BLayoutControl1
        Me.B6hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem81.Control = Me.B7hist
        resources.ApplyResources(Me.LayoutControlItem81, "LayoutControlItem81")
        Me.LayoutControlItem81.Location = New System.Drawing.Point(0, 270)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem81.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.B7hist.EnterIndex = 0
        Me.B7hist.EnterStop = False
        Me.B7hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B7hist, "B7hist")
        Me.B7hist.Name = "B7hist"
        Me.B7hist.NemenitDisabledColor = False
        Me.B7hist.NezobrazovatKalkulacku = True
        Me.B7hist.NezobrazovatNulu = False
        Me.B7hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B7hist.Properties.Appearance.Options.UseBackColor = True
        Me.B7hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B7hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B7hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B7hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B7hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B7hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B7hist.Properties.Precision = 2
        Me.B7hist.Properties.ReadOnly = True
        Me.B7hist.StyleController = Me.BLayoutControl1
        Me.B7hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem82.Control = Me.B8hist
        resources.ApplyResources(Me.LayoutControlItem82, "LayoutControlItem82")
        Me.LayoutControlItem82.Location = New System.Drawing.Point(427, 294)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem82.Size = New System.Drawing.Size(324, 24)
        Me.LayoutControlItem82.TextVisible = False
        Me.B8hist.EnterIndex = 0
        Me.B8hist.EnterStop = False
        Me.B8hist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B8hist, "B8hist")
        Me.B8hist.Name = "B8hist"
        Me.B8hist.NemenitDisabledColor = False
        Me.B8hist.NezobrazovatKalkulacku = True
        Me.B8hist.NezobrazovatNulu = False
        Me.B8hist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.B8hist.Properties.Appearance.Options.UseBackColor = True
        Me.B8hist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B8hist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B8hist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.B8hist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8hist.Properties.EditFormat.FormatString = "#0.00"
        Me.B8hist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B8hist.Properties.MaskSettings.Set("mask", "n2")
        Me.B8hist.Properties.Precision = 2
        Me.B8hist.Properties.ReadOnly = True
        Me.B8hist.StyleController = Me.BLayoutControl1
        Me.B8hist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem83.Control = Me.BAhist
        resources.ApplyResources(Me.LayoutControlItem83, "LayoutControlItem83")
        Me.LayoutControlItem83.Location = New System.Drawing.Point(0, 318)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem83.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BAhist.EnterIndex = 0
        Me.BAhist.EnterStop = False
        Me.BAhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BAhist, "BAhist")
        Me.BAhist.Name = "BAhist"
        Me.BAhist.NemenitDisabledColor = False
        Me.BAhist.NezobrazovatKalkulacku = True
        Me.BAhist.NezobrazovatNulu = False
        Me.BAhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BAhist.Properties.Appearance.Options.UseBackColor = True
        Me.BAhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BAhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BAhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BAhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BAhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BAhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BAhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BAhist.Properties.Precision = 2
        Me.BAhist.Properties.ReadOnly = True
        Me.BAhist.StyleController = Me.BLayoutControl1
        Me.BAhist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem84.Control = Me.BBhist
        resources.ApplyResources(Me.LayoutControlItem84, "LayoutControlItem84")
        Me.LayoutControlItem84.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem84.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BBhist.EnterIndex = 0
        Me.BBhist.EnterStop = False
        Me.BBhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BBhist, "BBhist")
        Me.BBhist.Name = "BBhist"
        Me.BBhist.NemenitDisabledColor = False
        Me.BBhist.NezobrazovatKalkulacku = True
        Me.BBhist.NezobrazovatNulu = False
        Me.BBhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BBhist.Properties.Appearance.Options.UseBackColor = True
        Me.BBhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BBhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BBhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BBhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BBhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BBhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BBhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BBhist.Properties.Precision = 2
        Me.BBhist.Properties.ReadOnly = True
        Me.BBhist.StyleController = Me.BLayoutControl1
        Me.BBhist.ZobrazovatNulyZaDesCiarkou = True
        Me.LayoutControlItem85.Control = Me.BChist
        resources.ApplyResources(Me.LayoutControlItem85, "LayoutControlItem85")
        Me.LayoutControlItem85.Location = New System.Drawing.Point(0, 366)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem85.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.BChist.EnterIndex = 0
        Me.BChist.EnterStop = False
        Me.BChist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChist, "BChist")
        Me.BChist.Name = "BChist"
        Me.BChist.NemenitDisabledColor = False
        Me.BChist.NezobrazovatKalkulacku = True
        Me.BChist.NezobrazovatNulu = False
        Me.BChist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BChist.Properties.Appearance.Options.UseBackColor = True
        Me.BChist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BChist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})

    End Sub

End Class
End Namespace
