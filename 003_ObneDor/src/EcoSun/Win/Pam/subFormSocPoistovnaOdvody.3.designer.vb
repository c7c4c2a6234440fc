Namespace EcoSun.Win.Pam
Partial Class subFormSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

    'Poznámka: nasledujúca procedúra je vyžadovaná návrhárom formulárov systému Windows
    'Môže sa upravovať pomocou návrhára formulárov systému Windows. 
    'Neupravujte ju v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subFormSocPoistovnaOdvody))
        CType(BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Precision = 2
        CType(BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditRfsOdvodZamestnavatelZnizeny.StyleController = BLayoutControl7
        BCalcEditRfsOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        BCalcEditRfsOdvodZamestnavatel.EnterIndex = 0
        BCalcEditRfsOdvodZamestnavatel.EnterMoveNextControl = True
        BCalcEditRfsOdvodZamestnavatel.EnterStop = False
        BCalcEditRfsOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditRfsOdvodZamestnavatel, "BCalcEditRfsOdvodZamestnavatel")
        BCalcEditRfsOdvodZamestnavatel.Name = "BCalcEditRfsOdvodZamestnavatel"
        BCalcEditRfsOdvodZamestnavatel.NemenitDisabledColor = False
        BCalcEditRfsOdvodZamestnavatel.NezobrazovatKalkulacku = True
        BCalcEditRfsOdvodZamestnavatel.NezobrazovatNulu = False
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRfsOdvodZamestnavatel.Properties.Mask.EditMask")
        BCalcEditRfsOdvodZamestnavatel.Properties.Precision = 2
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditRfsOdvodZamestnavatel.StyleController = BLayoutControl7
        BCalcEditRfsOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        BCalcEditRfsMaximalnyVZ.EnterIndex = 0
        BCalcEditRfsMaximalnyVZ.EnterMoveNextControl = True
        BCalcEditRfsMaximalnyVZ.EnterStop = False
        BCalcEditRfsMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditRfsMaximalnyVZ, "BCalcEditRfsMaximalnyVZ")
        BCalcEditRfsMaximalnyVZ.Name = "BCalcEditRfsMaximalnyVZ"
        BCalcEditRfsMaximalnyVZ.NemenitDisabledColor = False
        BCalcEditRfsMaximalnyVZ.NezobrazovatKalkulacku = True
        BCalcEditRfsMaximalnyVZ.NezobrazovatNulu = False
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRfsMaximalnyVZ.Properties.Mask.EditMask")
        BCalcEditRfsMaximalnyVZ.Properties.Precision = 2
        CType(BCalcEditRfsMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditRfsMaximalnyVZ.StyleController = BLayoutControl7
        BCalcEditRfsMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        BCalcEditRfsMinimalnyVZ.EnterIndex = 0
        BCalcEditRfsMinimalnyVZ.EnterMoveNextControl = True
        BCalcEditRfsMinimalnyVZ.EnterStop = False
        BCalcEditRfsMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditRfsMinimalnyVZ, "BCalcEditRfsMinimalnyVZ")
        BCalcEditRfsMinimalnyVZ.Name = "BCalcEditRfsMinimalnyVZ"
        BCalcEditRfsMinimalnyVZ.NemenitDisabledColor = False
        BCalcEditRfsMinimalnyVZ.NezobrazovatKalkulacku = True
        BCalcEditRfsMinimalnyVZ.NezobrazovatNulu = False
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRfsMinimalnyVZ.Properties.Mask.EditMask")
        BCalcEditRfsMinimalnyVZ.Properties.Precision = 2
        CType(BCalcEditRfsMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditRfsMinimalnyVZ.StyleController = BLayoutControl7
        BCalcEditRfsMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(LayoutControlGroup7, "LayoutControlGroup7")
        CType(LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        CType(LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(LayoutControlGroup7, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem23, LayoutControlItem25, LayoutControlGroup14})
        CType(LayoutControlGroup7, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup7"
        CType(LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(614, 183)
        CType(LayoutControlGroup7, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'LayoutControlItem23
        '
        CType(LayoutControlItem23, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditRfsMinimalnyVZ
        resources.ApplyResources(LayoutControlItem23, "LayoutControlItem23")
        CType(LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem23"
        CType(LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(306, 30)
        CType(LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem25
        '
        CType(LayoutControlItem25, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditRfsMaximalnyVZ
        resources.ApplyResources(LayoutControlItem25, "LayoutControlItem25")
        CType(LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(306, 0)
        CType(LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem25"
        CType(LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(308, 30)
        CType(LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup14
        '
        CType(LayoutControlGroup14, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup14.AppearanceGroup.Font"), System.Drawing.Font)
        CType(LayoutControlGroup14, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(LayoutControlGroup14, "LayoutControlGroup14")
        CType(LayoutControlGroup14, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem3, LayoutControlItem63, EmptySpaceItem4, LayoutControlItem67})
        CType(LayoutControlGroup14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        CType(LayoutControlGroup14, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup14"
        CType(LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(614, 153)
        '
        'EmptySpaceItem3
        '
        CType(EmptySpaceItem3, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem3, "EmptySpaceItem3")
        CType(EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(303, 30)
        CType(EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem63
        '
        CType(LayoutControlItem63, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditRfsOdvodZamestnavatel
        resources.ApplyResources(LayoutControlItem63, "LayoutControlItem63")
        CType(LayoutControlItem63, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(303, 0)
        CType(LayoutControlItem63, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem63"
        CType(LayoutControlItem63, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(305, 30)
        CType(LayoutControlItem63, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem4
        '
        CType(EmptySpaceItem4, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem4, "EmptySpaceItem4")
        CType(EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        CType(EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem4"
        CType(EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(303, 96)
        CType(EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem67
        '
        CType(LayoutControlItem67, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditRfsOdvodZamestnavatelZnizeny
        resources.ApplyResources(LayoutControlItem67, "LayoutControlItem67")
        CType(LayoutControlItem67, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(303, 30)
        CType(LayoutControlItem67, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem67"
        CType(LayoutControlItem67, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(305, 96)
        CType(LayoutControlItem67, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = Global.DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(LayoutControlItem67, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(199, 13)
        CType(LayoutControlItem67, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        '
        'XtraTabPage7
        '
        CType(XtraTabPage7, System.Windows.Forms.Control).Controls.Add(BLayoutControl8)
        CType(XtraTabPage7, System.Windows.Forms.Control).Name = "XtraTabPage7"
        XtraTabPage7.PageVisibleByUser = True
        XtraTabPage7.PageVisibleOnFirstStart = True
        XtraTabPage7.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(XtraTabPage7, "XtraTabPage7")
        XtraTabPage7.Visibility = True
        '
        'BLayoutControl8
        '
        CType(BLayoutControl8, System.Windows.Forms.Control).Controls.Add(BCalcEditUpOdvodZamestnavatelZnizeny)
        CType(BLayoutControl8, System.Windows.Forms.Control).Controls.Add(BCalcEditUpOdvodZamestnavatel)
        CType(BLayoutControl8, System.Windows.Forms.Control).Controls.Add(BCalcEditUpMaximalnyVZ)
        CType(BLayoutControl8, System.Windows.Forms.Control).Controls.Add(BCalcEditUpMinimalnyVZ)
        resources.ApplyResources(BLayoutControl8, "BLayoutControl8")
        CType(BLayoutControl8, System.Windows.Forms.Control).Name = "BLayoutControl8"
        BLayoutControl8.OptionsFocus.AllowFocusGroups = False
        BLayoutControl8.OptionsView.UseSkinIndents = False
        BLayoutControl8.Root = LayoutControlGroup8
        '
        'BCalcEditUpOdvodZamestnavatelZnizeny
        '
        BCalcEditUpOdvodZamestnavatelZnizeny.EnterIndex = 0
        BCalcEditUpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        BCalcEditUpOdvodZamestnavatelZnizeny.EnterStop = False
        BCalcEditUpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditUpOdvodZamestnavatelZnizeny, "BCalcEditUpOdvodZamestnavatelZnizeny")
        BCalcEditUpOdvodZamestnavatelZnizeny.Name = "BCalcEditUpOdvodZamestnavatelZnizeny"
        BCalcEditUpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        BCalcEditUpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        BCalcEditUpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Precision = 2
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditUpOdvodZamestnavatelZnizeny.StyleController = BLayoutControl8
        BCalcEditUpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUpOdvodZamestnavatel
        '
        BCalcEditUpOdvodZamestnavatel.EnterIndex = 0
        BCalcEditUpOdvodZamestnavatel.EnterMoveNextControl = True
        BCalcEditUpOdvodZamestnavatel.EnterStop = False
        BCalcEditUpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditUpOdvodZamestnavatel, "BCalcEditUpOdvodZamestnavatel")
        BCalcEditUpOdvodZamestnavatel.Name = "BCalcEditUpOdvodZamestnavatel"
        BCalcEditUpOdvodZamestnavatel.NemenitDisabledColor = False
        BCalcEditUpOdvodZamestnavatel.NezobrazovatKalkulacku = True
        BCalcEditUpOdvodZamestnavatel.NezobrazovatNulu = False
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditUpOdvodZamestnavatel.Properties.Mask.EditMask")
        BCalcEditUpOdvodZamestnavatel.Properties.Precision = 2
        CType(BCalcEditUpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditUpOdvodZamestnavatel.StyleController = BLayoutControl8
        BCalcEditUpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUpMaximalnyVZ
        '
        BCalcEditUpMaximalnyVZ.EnterIndex = 0
        BCalcEditUpMaximalnyVZ.EnterMoveNextControl = True
        BCalcEditUpMaximalnyVZ.EnterStop = False
        BCalcEditUpMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditUpMaximalnyVZ, "BCalcEditUpMaximalnyVZ")
        BCalcEditUpMaximalnyVZ.Name = "BCalcEditUpMaximalnyVZ"
        BCalcEditUpMaximalnyVZ.NemenitDisabledColor = False
        BCalcEditUpMaximalnyVZ.NezobrazovatKalkulacku = True
        BCalcEditUpMaximalnyVZ.NezobrazovatNulu = False
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditUpMaximalnyVZ.Properties.Mask.EditMask")
        BCalcEditUpMaximalnyVZ.Properties.Precision = 2
        CType(BCalcEditUpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditUpMaximalnyVZ.StyleController = BLayoutControl8
        BCalcEditUpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUpMinimalnyVZ
        '
        BCalcEditUpMinimalnyVZ.EnterIndex = 0
        BCalcEditUpMinimalnyVZ.EnterMoveNextControl = True
        BCalcEditUpMinimalnyVZ.EnterStop = False
        BCalcEditUpMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(BCalcEditUpMinimalnyVZ, "BCalcEditUpMinimalnyVZ")
        BCalcEditUpMinimalnyVZ.Name = "BCalcEditUpMinimalnyVZ"
        BCalcEditUpMinimalnyVZ.NemenitDisabledColor = False
        BCalcEditUpMinimalnyVZ.NezobrazovatKalkulacku = True
        BCalcEditUpMinimalnyVZ.NezobrazovatNulu = False
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = Global.System.Drawing.Color.WhiteSmoke
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "###,###,###.##"
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = Global.DevExpress.Utils.FormatType.Custom
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditUpMinimalnyVZ.Properties.Mask.EditMask")
        BCalcEditUpMinimalnyVZ.Properties.Precision = 2
        CType(BCalcEditUpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).ReadOnly = True
        BCalcEditUpMinimalnyVZ.StyleController = BLayoutControl8
        BCalcEditUpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup8
        '
        resources.ApplyResources(LayoutControlGroup8, "LayoutControlGroup8")
        CType(LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        CType(LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(LayoutControlGroup8, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem27, LayoutControlItem29, LayoutControlGroup15})
        CType(LayoutControlGroup8, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup8"
        CType(LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(614, 183)
        CType(LayoutControlGroup8, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'LayoutControlItem27
        '
        CType(LayoutControlItem27, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditUpMinimalnyVZ
        resources.ApplyResources(LayoutControlItem27, "LayoutControlItem27")
        CType(LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem27"
        CType(LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(306, 30)
        CType(LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem29
        '
        CType(LayoutControlItem29, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditUpMaximalnyVZ
        resources.ApplyResources(LayoutControlItem29, "LayoutControlItem29")
        CType(LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(306, 0)
        CType(LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem29"
        CType(LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(308, 30)
        CType(LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup15
        '
        CType(LayoutControlGroup15, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup15.AppearanceGroup.Font"), System.Drawing.Font)
        CType(LayoutControlGroup15, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(LayoutControlGroup15, "LayoutControlGroup15")
        CType(LayoutControlGroup15, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem5, LayoutControlItem71, EmptySpaceItem6, LayoutControlItem73})
        CType(LayoutControlGroup15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        CType(LayoutControlGroup15, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup15"
        CType(LayoutControlGroup15, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(LayoutControlGroup15, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(614, 153)
        '
        'EmptySpaceItem5
        '
        CType(EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem5, "EmptySpaceItem5")
        CType(EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem5"
        CType(EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(303, 30)
        CType(EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem71
        '
        CType(LayoutControlItem71, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditUpOdvodZamestnavatel
        resources.ApplyResources(LayoutControlItem71, "LayoutControlItem71")
        CType(LayoutControlItem71, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(303, 0)
        CType(LayoutControlItem71, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem71"
        CType(LayoutControlItem71, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(305, 30)
        CType(LayoutControlItem71, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem6
        '
        CType(EmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem6, "EmptySpaceItem6")
        CType(EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        CType(EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem6"
        CType(EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(303, 96)
        CType(EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem73
        '
        CType(LayoutControlItem73, DevExpress.XtraLayout.LayoutControlItem).Control = BCalcEditUpOdvodZamestnavatelZnizeny
        resources.ApplyResources(LayoutControlItem73, "LayoutControlItem73")
        CType(LayoutControlItem73, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(303, 30)
        CType(LayoutControlItem73, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem73"
        CType(LayoutControlItem73, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(305, 96)
        CType(LayoutControlItem73, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = Global.DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(LayoutControlItem73, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(199, 13)
        CType(LayoutControlItem73, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        CType(LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        CType(LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(LayoutControlGroup1, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        CType(LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup1"
        CType(LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(626, 218)
        CType(LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'LayoutControlItem1
        '
        CType(LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = XtraTabControl1
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(626, 218)
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'LayoutControlItem14
        '
        CType(LayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).Control = BButtonEditVykazy
        resources.ApplyResources(LayoutControlItem14, "LayoutControlItem14")
        CType(LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 115)
        CType(LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem14"
        CType(LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(586, 30)
        CType(LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem16
        '
        CType(LayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).Control = BButtonEditOznamenia
        resources.ApplyResources(LayoutControlItem16, "LayoutControlItem16")
        CType(LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 145)
        CType(LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem16"
        CType(LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(586, 36)
        CType(LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(136, 13)
        '
        'subFormSocPoistovnaOdvody
        '
        CType(Me, System.Windows.Forms.Control).Controls.Add(BLayoutControl1)
        CType(Me, System.Windows.Forms.Control).Name = "subFormSocPoistovnaOdvody"
        resources.ApplyResources(Me, "$this")
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabControl1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(XtraTabPage1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl2, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BButtonEditOznamenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BButtonEditVykazy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage2, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl3, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditSpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage3, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl4, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditIpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditIpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditIpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditIpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditIpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditIpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage4, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl5, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditPvnOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPvnOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPvnOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPvnOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPvnMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPvnMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage5, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl6, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditGpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditGpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditGpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditGpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage6, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl7, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditRfsOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRfsOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRfsMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditRfsMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabPage7, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BLayoutControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl8, System.Windows.Forms.Control).ResumeLayout(False)
        CType(BCalcEditUpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.Windows.Forms.Control).ResumeLayout(False)

    End Sub

End Class
End Namespace
