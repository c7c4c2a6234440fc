Namespace EcoSun.Win.Pam
Partial Public Class EditSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Upravovať pomocou programu Windows Form Designer, prípadné úpravy v procedúre code
    'editora vykonané pomocou editora kódu môžu spôsobiť výskyt chýb a zmeny nemusia
    'byť zobrazené v grafickom editore.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSocPoistovnaOdvody))
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsMaximalnyVZ)
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl7, "BLayoutControl7")
        Me.BLayoutControl7.Name = "BLayoutControl7"
        Me.BLayoutControl7.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl7.OptionsView.UseSkinIndents = False
        Me.BLayoutControl7.Root = Me.LayoutControlGroup7
        '
        'BCalcEditRfsOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRfsOdvodZamestnavatelZnizeny, "BCalcEditRfsOdvodZamestnavatelZnizeny")
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Name = "BCalcEditRfsOdvodZamestnavatelZnizeny"
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl7
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRfsOdvodZamestnavatel
        '
        Me.BCalcEditRfsOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditRfsOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditRfsOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditRfsOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRfsOdvodZamestnavatel, "BCalcEditRfsOdvodZamestnavatel")
        Me.BCalcEditRfsOdvodZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRfsOdvodZamestnavatel.Name = "BCalcEditRfsOdvodZamestnavatel"
        Me.BCalcEditRfsOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditRfsOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditRfsOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditRfsOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditRfsOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditRfsOdvodZamestnavatel.StyleController = Me.BLayoutControl7
        Me.BCalcEditRfsOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRfsMaximalnyVZ
        '
        Me.BCalcEditRfsMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditRfsMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditRfsMaximalnyVZ.EnterStop = False
        Me.BCalcEditRfsMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRfsMaximalnyVZ, "BCalcEditRfsMaximalnyVZ")
        Me.BCalcEditRfsMaximalnyVZ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRfsMaximalnyVZ.Name = "BCalcEditRfsMaximalnyVZ"
        Me.BCalcEditRfsMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditRfsMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditRfsMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditRfsMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRfsMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditRfsMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditRfsMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditRfsMaximalnyVZ.StyleController = Me.BLayoutControl7
        Me.BCalcEditRfsMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRfsMinimalnyVZ
        '
        Me.BCalcEditRfsMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditRfsMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditRfsMinimalnyVZ.EnterStop = False
        Me.BCalcEditRfsMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRfsMinimalnyVZ, "BCalcEditRfsMinimalnyVZ")
        Me.BCalcEditRfsMinimalnyVZ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRfsMinimalnyVZ.Name = "BCalcEditRfsMinimalnyVZ"
        Me.BCalcEditRfsMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditRfsMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditRfsMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditRfsMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRfsMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRfsMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditRfsMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditRfsMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditRfsMinimalnyVZ.StyleController = Me.BLayoutControl7
        Me.BCalcEditRfsMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup7
        '
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem25, Me.LayoutControlGroup14})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(551, 168)
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCalcEditRfsMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(275, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCalcEditRfsMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(275, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup14.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup14.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem63, Me.EmptySpaceItem4, Me.LayoutControlItem67})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(551, 138)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(272, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.BCalcEditRfsOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem63, "LayoutControlItem63")
        Me.LayoutControlItem63.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(273, 30)
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(272, 84)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem67
        '
        Me.LayoutControlItem67.Control = Me.BCalcEditRfsOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem67, "LayoutControlItem67")
        Me.LayoutControlItem67.Location = New System.Drawing.Point(272, 30)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(273, 84)
        Me.LayoutControlItem67.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem67.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(567, 181)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.XtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(567, 181)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditNpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditNpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditSpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem5"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem6"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditIpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem5"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditIpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem6"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditPvnMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem5"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditPvnMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem6"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditGpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem5"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditGpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem6"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCalcEditRfsMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem5"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditRfsMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem6"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditUpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem5"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCalcEditUpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem6"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCalcEditNpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem1"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BCalcEditNpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem2"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCalcEditNpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem34.Name = "LayoutControlItem3"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BCalcEditNpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem36.Name = "LayoutControlItem4"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCalcEditSpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem1"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BCalcEditSpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem2"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BCalcEditSpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem42.Name = "LayoutControlItem3"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BCalcEditSpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem44.Name = "LayoutControlItem4"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem44.TextToControlDistance = 5
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BCalcEditIpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem1"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BCalcEditIpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem2"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCalcEditIpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem50.Name = "LayoutControlItem3"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem50.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem50.TextToControlDistance = 5
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BCalcEditIpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem52.Name = "LayoutControlItem4"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem52.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem52.TextToControlDistance = 5
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.BCalcEditPvnOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem1"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.BCalcEditPvnOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem56.Name = "LayoutControlItem2"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.BCalcEditPvnOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem58.Name = "LayoutControlItem3"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem58.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem58.TextToControlDistance = 5
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.BCalcEditPvnOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem60, "LayoutControlItem60")
        Me.LayoutControlItem60.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem60.Name = "LayoutControlItem4"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem60.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem60.TextToControlDistance = 5
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.BCalcEditGpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem64, "LayoutControlItem64")
        Me.LayoutControlItem64.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem64.Name = "LayoutControlItem2"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.BCalcEditGpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem68, "LayoutControlItem68")
        Me.LayoutControlItem68.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem68.Name = "LayoutControlItem4"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem68.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem68.TextToControlDistance = 5
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.BCalcEditRfsOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem62, "LayoutControlItem62")
        Me.LayoutControlItem62.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem2"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.BCalcEditRfsOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem66, "LayoutControlItem66")
        Me.LayoutControlItem66.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem66.Name = "LayoutControlItem4"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem66.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem66.TextToControlDistance = 5
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.BCalcEditUpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem70, "LayoutControlItem70")
        Me.LayoutControlItem70.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem70.Name = "LayoutControlItem2"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.BCalcEditUpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem72, "LayoutControlItem72")
        Me.LayoutControlItem72.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem72.Name = "LayoutControlItem4"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem72.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem72.TextToControlDistance = 5
        '
        'EditSocPoistovnaOdvody
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSocPoistovnaOdvody"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BCalcEditNpOdvodZamestnavatelZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNpOdvodZamestnanecZnizeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNpOdvodZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNpOdvodZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNpMaximalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNpMinimalnyVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
