Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakELDP))
        '
        'BChist
        '
        Me.BChist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BChist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BChist.Properties.EditFormat.FormatString = "#0.00"
        Me.BChist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BChist.Properties.MaskSettings.Set("mask", "n2")
        Me.BChist.Properties.Precision = 2
        Me.BChist.Properties.ReadOnly = True
        Me.BChist.StyleController = Me.BLayoutControl1
        Me.BChist.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.Control = Me.BDhist
        resources.ApplyResources(Me.LayoutControlItem86, "LayoutControlItem86")
        Me.LayoutControlItem86.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem86.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BDhist
        '
        Me.BDhist.EnterIndex = 0
        Me.BDhist.EnterStop = False
        Me.BDhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BDhist, "BDhist")
        Me.BDhist.Name = "BDhist"
        Me.BDhist.NemenitDisabledColor = False
        Me.BDhist.NezobrazovatKalkulacku = True
        Me.BDhist.NezobrazovatNulu = False
        Me.BDhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BDhist.Properties.Appearance.Options.UseBackColor = True
        Me.BDhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BDhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BDhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BDhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BDhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BDhist.Properties.Precision = 2
        Me.BDhist.Properties.ReadOnly = True
        Me.BDhist.StyleController = Me.BLayoutControl1
        Me.BDhist.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BEhist
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(0, 414)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem87.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BEhist
        '
        Me.BEhist.EnterIndex = 0
        Me.BEhist.EnterStop = False
        Me.BEhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEhist, "BEhist")
        Me.BEhist.Name = "BEhist"
        Me.BEhist.NemenitDisabledColor = False
        Me.BEhist.NezobrazovatKalkulacku = True
        Me.BEhist.NezobrazovatNulu = False
        Me.BEhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BEhist.Properties.Appearance.Options.UseBackColor = True
        Me.BEhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BEhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BEhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BEhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BEhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BEhist.Properties.Precision = 2
        Me.BEhist.Properties.ReadOnly = True
        Me.BEhist.StyleController = Me.BLayoutControl1
        Me.BEhist.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem88
        '
        Me.LayoutControlItem88.Control = Me.BFhist
        resources.ApplyResources(Me.LayoutControlItem88, "LayoutControlItem88")
        Me.LayoutControlItem88.Location = New System.Drawing.Point(0, 438)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem88.Size = New System.Drawing.Size(751, 24)
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BFhist
        '
        Me.BFhist.EnterIndex = 0
        Me.BFhist.EnterStop = False
        Me.BFhist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BFhist, "BFhist")
        Me.BFhist.Name = "BFhist"
        Me.BFhist.NemenitDisabledColor = False
        Me.BFhist.NezobrazovatKalkulacku = True
        Me.BFhist.NezobrazovatNulu = False
        Me.BFhist.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BFhist.Properties.Appearance.Options.UseBackColor = True
        Me.BFhist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BFhist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BFhist.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BFhist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BFhist.Properties.EditFormat.FormatString = "#0.00"
        Me.BFhist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BFhist.Properties.MaskSettings.Set("mask", "n2")
        Me.BFhist.Properties.Precision = 2
        Me.BFhist.Properties.ReadOnly = True
        Me.BFhist.StyleController = Me.BLayoutControl1
        Me.BFhist.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.BDateEdit4
        resources.ApplyResources(Me.LayoutControlItem89, "LayoutControlItem89")
        Me.LayoutControlItem89.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem89.Size = New System.Drawing.Size(233, 24)
        Me.LayoutControlItem89.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(112, 20)
        Me.LayoutControlItem89.TextToControlDistance = 5
        '
        'BDateEdit4
        '
        resources.ApplyResources(Me.BDateEdit4, "BDateEdit4")
        Me.BDateEdit4.EnterIndex = 0
        Me.BDateEdit4.EnterStop = False
        Me.BDateEdit4.HodnotaAutomatickyPamatat = False
        Me.BDateEdit4.Name = "BDateEdit4"
        Me.BDateEdit4.NoUpAndDown = True
        Me.BDateEdit4.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BDateEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.BDateEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit4.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEdit4.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit4.Properties.ReadOnly = True
        Me.BDateEdit4.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit4.StyleController = Me.BLayoutControl1
        '
        'lcgPrehl2019_1a_Mesiac1
        '
        Me.lcgPrehl2019_1a_Mesiac1.Control = Me.B1aObdobieHist
        resources.ApplyResources(Me.lcgPrehl2019_1a_Mesiac1, "lcgPrehl2019_1a_Mesiac1")
        Me.lcgPrehl2019_1a_Mesiac1.Location = New System.Drawing.Point(0, 78)
        Me.lcgPrehl2019_1a_Mesiac1.Name = "lcgPrehl2019_1a_Mesiac1"
        Me.lcgPrehl2019_1a_Mesiac1.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, 5, 2, 2)
        Me.lcgPrehl2019_1a_Mesiac1.Size = New System.Drawing.Size(409, 24)
        Me.lcgPrehl2019_1a_Mesiac1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_1a_Mesiac1.TextSize = New System.Drawing.Size(310, 20)
        Me.lcgPrehl2019_1a_Mesiac1.TextToControlDistance = 5
        '
        'B1aObdobieHist
        '
        Me.B1aObdobieHist.EnterIndex = 0
        Me.B1aObdobieHist.EnterStop = False
        Me.B1aObdobieHist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1aObdobieHist, "B1aObdobieHist")
        Me.B1aObdobieHist.Name = "B1aObdobieHist"
        Me.B1aObdobieHist.NoUpAndDown = True
        Me.B1aObdobieHist.ReadOnlyKeepNormalColors = True
        Me.B1aObdobieHist.StyleController = Me.BLayoutControl1
        '
        'lcgPrehl2019_1a_Ciastka1
        '
        Me.lcgPrehl2019_1a_Ciastka1.Control = Me.B1aHist
        resources.ApplyResources(Me.lcgPrehl2019_1a_Ciastka1, "lcgPrehl2019_1a_Ciastka1")
        Me.lcgPrehl2019_1a_Ciastka1.Location = New System.Drawing.Point(409, 78)
        Me.lcgPrehl2019_1a_Ciastka1.Name = "lcgPrehl2019_1a_Ciastka1"
        Me.lcgPrehl2019_1a_Ciastka1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, UPtel, 2, 2)
        Me.lcgPrehl2019_1a_Ciastka1.Size = New System.Drawing.Size(342, 24)
        Me.lcgPrehl2019_1a_Ciastka1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_1a_Ciastka1.TextToControlDistance = 0
        Me.lcgPrehl2019_1a_Ciastka1.TextVisible = False
        '
        'B1aHist
        '
        Me.B1aHist.EnterIndex = 0
        Me.B1aHist.EnterStop = False
        Me.B1aHist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1aHist, "B1aHist")
        Me.B1aHist.Name = "B1aHist"
        Me.B1aHist.NemenitDisabledColor = False
        Me.B1aHist.NezobrazovatKalkulacku = True
        Me.B1aHist.NezobrazovatNulu = False
        Me.B1aHist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1aHist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1aHist.Properties.DisplayFormat.FormatString = "n2"
        Me.B1aHist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1aHist.Properties.EditFormat.FormatString = "n2"
        Me.B1aHist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1aHist.Properties.MaskSettings.Set("mask", "n2")
        Me.B1aHist.StyleController = Me.BLayoutControl1
        Me.B1aHist.ZobrazovatNulyZaDesCiarkou = False
        '
        'lcgPrehl2019_8b_par1
        '
        Me.lcgPrehl2019_8b_par1.Control = Me.B8HistPostupPar401
        resources.ApplyResources(Me.lcgPrehl2019_8b_par1, "lcgPrehl2019_8b_par1")
        Me.lcgPrehl2019_8b_par1.Location = New System.Drawing.Point(0, 294)
        Me.lcgPrehl2019_8b_par1.Name = "lcgPrehl2019_8b_par1"
        Me.lcgPrehl2019_8b_par1.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lcgPrehl2019_8b_par1.Size = New System.Drawing.Size(427, 24)
        Me.lcgPrehl2019_8b_par1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lcgPrehl2019_8b_par1.TextSize = New System.Drawing.Size(250, 20)
        Me.lcgPrehl2019_8b_par1.TextToControlDistance = 5
        '
        'B8HistPostupPar401
        '
        Me.B8HistPostupPar401.EnterIndex = 0
        Me.B8HistPostupPar401.EnterStop = False
        Me.B8HistPostupPar401.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B8HistPostupPar401, "B8HistPostupPar401")
        Me.B8HistPostupPar401.Name = "B8HistPostupPar401"
        Me.B8HistPostupPar401.Properties.Caption = resources.GetString("B8HistPostupPar401.Properties.Caption")
        Me.B8HistPostupPar401.StyleController = Me.BLayoutControl1
        '
        'lciPrehladDuI1b2019Hist
        '
        Me.lciPrehladDuI1b2019Hist.Control = Me.B1bHist
        Me.lciPrehladDuI1b2019Hist.Location = New System.Drawing.Point(0, 102)
        Me.lciPrehladDuI1b2019Hist.Name = "lciPrehladDuI1b2019Hist"
        Me.lciPrehladDuI1b2019Hist.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.lciPrehladDuI1b2019Hist.Size = New System.Drawing.Size(751, 24)
        resources.ApplyResources(Me.lciPrehladDuI1b2019Hist, "lciPrehladDuI1b2019Hist")
        Me.lciPrehladDuI1b2019Hist.TextSize = New System.Drawing.Size(501, OSPnec)
        Me.lciPrehladDuI1b2019Hist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'B1bHist
        '
        Me.B1bHist.EnterIndex = 0
        Me.B1bHist.EnterStop = False
        Me.B1bHist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.B1bHist, "B1bHist")
        Me.B1bHist.Name = "B1bHist"
        Me.B1bHist.NemenitDisabledColor = False
        Me.B1bHist.NezobrazovatKalkulacku = True
        Me.B1bHist.NezobrazovatNulu = False
        Me.B1bHist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("B1bHist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.B1bHist.Properties.DisplayFormat.FormatString = "n2"
        Me.B1bHist.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1bHist.Properties.EditFormat.FormatString = "n2"
        Me.B1bHist.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.B1bHist.Properties.MaskSettings.Set("mask", "n2")
        Me.B1bHist.StyleController = Me.BLayoutControl1
        Me.B1bHist.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BCalcEditPreplatokPremia
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 543)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(761, 24)
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BCalcEditPreplatokPremia
        '
        Me.BCalcEditPreplatokPremia.EnterIndex = 0
        Me.BCalcEditPreplatokPremia.EnterStop = False
        Me.BCalcEditPreplatokPremia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPreplatokPremia, "BCalcEditPreplatokPremia")
        Me.BCalcEditPreplatokPremia.Name = "BCalcEditPreplatokPremia"
        Me.BCalcEditPreplatokPremia.NemenitDisabledColor = False
        Me.BCalcEditPreplatokPremia.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokPremia.NezobrazovatNulu = False
        Me.BCalcEditPreplatokPremia.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPreplatokPremia.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPreplatokPremia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPreplatokPremia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPreplatokPremia.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokPremia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokPremia.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokPremia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokPremia.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPreplatokPremia.Properties.Precision = 2
        Me.BCalcEditPreplatokPremia.Properties.ReadOnly = True
        Me.BCalcEditPreplatokPremia.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokPremia.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCalcEditPreplatokBonusUroky
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 567)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(761, 24)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BCalcEditPreplatokBonusUroky
        '
        Me.BCalcEditPreplatokBonusUroky.EnterIndex = 0
        Me.BCalcEditPreplatokBonusUroky.EnterStop = False
        Me.BCalcEditPreplatokBonusUroky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPreplatokBonusUroky, "BCalcEditPreplatokBonusUroky")
        Me.BCalcEditPreplatokBonusUroky.Name = "BCalcEditPreplatokBonusUroky"
        Me.BCalcEditPreplatokBonusUroky.NemenitDisabledColor = False
        Me.BCalcEditPreplatokBonusUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokBonusUroky.NezobrazovatNulu = False
        Me.BCalcEditPreplatokBonusUroky.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPreplatokBonusUroky.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPreplatokBonusUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPreplatokBonusUroky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPreplatokBonusUroky.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokBonusUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokBonusUroky.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditPreplatokBonusUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokBonusUroky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPreplatokBonusUroky.Properties.Precision = 2
        Me.BCalcEditPreplatokBonusUroky.Properties.ReadOnly = True
        Me.BCalcEditPreplatokBonusUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokBonusUroky.ZobrazovatNulyZaDesCiarkou = True
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 615)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(239, 24)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 663)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(239, 24)
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.BCheckEditBonusUroky
        resources.ApplyResources(Me.LayoutControlItem72, "LayoutControlItem72")
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 687)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem72.Size = New System.Drawing.Size(314, 24)
        Me.LayoutControlItem72.TextVisible = False
        '
        'BCheckEditBonusUroky
        '
        resources.ApplyResources(Me.BCheckEditBonusUroky, "BCheckEditBonusUroky")
        Me.BCheckEditBonusUroky.EnterIndex = 0
        Me.BCheckEditBonusUroky.EnterMoveNextControl = True
        Me.BCheckEditBonusUroky.EnterStop = False
        Me.BCheckEditBonusUroky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBonusUroky.Name = "BCheckEditBonusUroky"
        Me.BCheckEditBonusUroky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditBonusUroky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditBonusUroky.Properties.Caption = resources.GetString("BCheckEditBonusUroky.Properties.Caption")
        Me.BCheckEditBonusUroky.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem16
        '
        resources.ApplyResources(Me.EmptySpaceItem16, "EmptySpaceItem16")
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 711)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(239, 24)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BCalcEditVratitBonusUroky
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(239, 711)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Padding = New DevExpress.XtraLayout.Utils.Padding(UPtel, UPtel, 2, 2)
        Me.LayoutControlItem53.Size = New System.Drawing.Size(522, 24)
        Me.LayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(337, 20)
        Me.LayoutControlItem53.TextToControlDistance = 5
        '
        'BCalcEditVratitBonusUroky
        '
        resources.ApplyResources(Me.BCalcEditVratitBonusUroky, "BCalcEditVratitBonusUroky")
        Me.BCalcEditVratitBonusUroky.EnterIndex = 0
        Me.BCalcEditVratitBonusUroky.EnterStop = False
        Me.BCalcEditVratitBonusUroky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVratitBonusUroky.Name = "BCalcEditVratitBonusUroky"
        Me.BCalcEditVratitBonusUroky.NemenitDisabledColor = False
        Me.BCalcEditVratitBonusUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditVratitBonusUroky.NezobrazovatNulu = False
        Me.BCalcEditVratitBonusUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVratitBonusUroky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVratitBonusUroky.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditVratitBonusUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditVratitBonusUroky.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditVratitBonusUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditVratitBonusUroky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditVratitBonusUroky.Properties.Precision = 2
        Me.BCalcEditVratitBonusUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditVratitBonusUroky.ZobrazovatNulyZaDesCiarkou = True
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 807)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(761, UPtel)
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(310, 591)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(UPtel, 24)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(451, 24)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(336, 639)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(UPtel, 24)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(425, 24)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(314, 687)
        Me.EmptySpaceItem35.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem35.MinSize = New System.Drawing.Size(UPtel, 24)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(447, 24)
        Me.EmptySpaceItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlGroupZamPremia
        '
        Me.LayoutControlGroupZamPremia.Location = New System.Drawing.Point(0, 3391)
        Me.LayoutControlGroupZamPremia.Name = "LayoutControlGroupZamPremia"
        Me.LayoutControlGroupZamPremia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZamPremia.Size = New System.Drawing.Size(767, 6)
        Me.LayoutControlGroupZamPremia.TextVisible = False
        '
        'TabbedControlGroupPrehl
        '
        Me.TabbedControlGroupPrehl.AppearanceGroup.BackColor = System.Drawing.Color.Transparent
        Me.TabbedControlGroupPrehl.AppearanceGroup.BackColor2 = CType(resources.GetObject("TabbedControlGroupPrehl.AppearanceGroup.BackColor2"), System.Drawing.Color)
        Me.TabbedControlGroupPrehl.AppearanceGroup.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TabbedControlGroupPrehl.AppearanceGroup.Options.UseBackColor = True
        Me.TabbedControlGroupPrehl.AppearanceGroup.Options.UseBorderColor = True
        Me.TabbedControlGroupPrehl.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.Transparent
        Me.TabbedControlGroupPrehl.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.TabbedControlGroupPrehl.Location = New System.Drawing.Point(0, 1992)
        Me.TabbedControlGroupPrehl.Name = "TabbedControlGroupPrehl"
        Me.TabbedControlGroupPrehl.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroupPrehl.Size = New System.Drawing.Size(767, 576)
        Me.TabbedControlGroupPrehl.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton()})
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(763, 549)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.LayoutControlItem48, Me.LayoutControlItem20, Me.LayoutControlItemNedoplatky, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem15, Me.LayoutControlItem4, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem5, Me.LayoutControlItem21})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(763, 549)
        Me.LayoutControlGroup16.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AppearanceItemCaption.BackColor = System.Drawing.Color.Transparent
        Me.EmptySpaceItem4.AppearanceItemCaption.Options.UseBackColor = True
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(757, 54)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.B0
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.B1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(547, 84)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(210, 41)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BCalcEditRocne
        Me.LayoutControlItem48.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'BCalcEditRocne
        '
        Me.BCalcEditRocne.EnterIndex = 0
        Me.BCalcEditRocne.EnterStop = False
        Me.BCalcEditRocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRocne, "BCalcEditRocne")
        Me.BCalcEditRocne.Name = "BCalcEditRocne"
        Me.BCalcEditRocne.NemenitDisabledColor = False
        Me.BCalcEditRocne.NezobrazovatKalkulacku = True
        Me.BCalcEditRocne.NezobrazovatNulu = False
        Me.BCalcEditRocne.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditRocne.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditRocne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRocne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRocne.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditRocne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRocne.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditRocne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRocne.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditRocne.Properties.Precision = 2
        Me.BCalcEditRocne.Properties.ReadOnly = True
        Me.BCalcEditRocne.StyleController = Me.BLayoutControl1
        Me.BCalcEditRocne.ZobrazovatNulyZaDesCiarkou = True
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.B2
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItemNedoplatky
        '
        Me.LayoutControlItemNedoplatky.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItemNedoplatky.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlItemNedoplatky.Control = Me.BCalcEditDanoveNedoplatky
        resources.ApplyResources(Me.LayoutControlItemNedoplatky, "LayoutControlItemNedoplatky")
        Me.LayoutControlItemNedoplatky.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItemNedoplatky.Name = "LayoutControlItemNedoplatky"
        Me.LayoutControlItemNedoplatky.Size = New System.Drawing.Size(757, 30)
        Me.LayoutControlItemNedoplatky.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.B4
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.B5
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.B6
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.B7
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 305)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(757, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlItem4.Control = Me.B8
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(547, 335)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(210, 28)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BA
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 363)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BB
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 393)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(757, 30)
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BC
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 423)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(757, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(501, OSPnec)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BD
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 453)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(757, 30)
    End Sub

End Class
End Namespace
