Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTlakove))
        CType(BTextEditOsvedcenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        BTextEditOsvedcenie.ReadOnlyKeepNormalColors = True
        '
        'BTextEditOsvedcenie
        '
        BTextEditOsvedcenie.StyleController = BLayoutControl1
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(LayoutControlGroup2, "LayoutControlGroup2")
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem1, EmptySpaceItem4})
        LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New System.Drawing.Size(922, 234)
        LayoutControlGroup2.TextVisible = False
        LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem1, "EmptySpaceItem1")
        EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New System.Drawing.Size(914, 70)
        EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem4, "EmptySpaceItem4")
        EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New System.Drawing.Size(914, 139)
        EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {TabbedControlGroup2, GroupHlavny, GroupPodrobnosti})
        LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New System.Drawing.Size(884, 632)
        LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(TabbedControlGroup2, "TabbedControlGroup2")
        TabbedControlGroup2.Location = New System.Drawing.Point(0, 414)
        TabbedControlGroup2.Name = "TabbedControlGroup2"
        TabbedControlGroup2.SelectedTabPage = LayoutControlGroup3
        TabbedControlGroup2.SelectedTabPageIndex = 0
        TabbedControlGroup2.Size = New System.Drawing.Size(884, 218)
        TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup3, LayoutControlGroup11, LayoutControlGroup7, LayoutControlGroup14, LayoutControlGroup4, LayoutControlGroup10, LayoutControlGroup8, LayoutControlGroup9, LayoutControlGroup13, LayoutControlGroupTechnickaDokumentacia, LayoutControlGroupObsluha})
        '
        'LayoutControlGroup3
        '
        LayoutControlGroup3.CaptionImage = My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(LayoutControlGroup3, "LayoutControlGroup3")
        LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem5, EmptySpaceItem8, LayoutControlGroup5, LayoutControlGroup6, EmptySpaceItem6, EmptySpaceItem7, LayoutControlGroup12})
        LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup3.Name = "LayoutControlGroup3"
        LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup3.Size = New System.Drawing.Size(876, 185)
        '
        'EmptySpaceItem5
        '
        EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem5, "EmptySpaceItem5")
        EmptySpaceItem5.Location = New System.Drawing.Point(0, 174)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New System.Drawing.Size(876, 11)
        EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem8, "EmptySpaceItem8")
        EmptySpaceItem8.Location = New System.Drawing.Point(233, 0)
        EmptySpaceItem8.Name = "EmptySpaceItem8"
        EmptySpaceItem8.Size = New System.Drawing.Size(10, 174)
        EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(LayoutControlGroup5, "LayoutControlGroup5")
        LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem22, LayoutControlItem23, LayoutControlItem24, LayoutControlItem25, LayoutControlItem50})
        LayoutControlGroup5.Location = New System.Drawing.Point(10, 0)
        LayoutControlGroup5.Name = "LayoutControlGroup5"
        LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup5.Size = New System.Drawing.Size(223, 174)
        '
        'LayoutControlItem22
        '
        LayoutControlItem22.Control = BTextEditVyhrevnaPlocha
        resources.ApplyResources(LayoutControlItem22, "LayoutControlItem22")
        LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem22.Name = "LayoutControlItem22"
        LayoutControlItem22.Size = New System.Drawing.Size(217, 30)
        LayoutControlItem22.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem23
        '
        LayoutControlItem23.Control = BTextEditTeplNaplVody
        resources.ApplyResources(LayoutControlItem23, "LayoutControlItem23")
        LayoutControlItem23.Location = New System.Drawing.Point(0, 60)
        LayoutControlItem23.Name = "LayoutControlItem23"
        LayoutControlItem23.Size = New System.Drawing.Size(217, 30)
        LayoutControlItem23.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem24
        '
        LayoutControlItem24.Control = BTextEditVystupnaTeplota
        resources.ApplyResources(LayoutControlItem24, "LayoutControlItem24")
        LayoutControlItem24.Location = New System.Drawing.Point(0, 90)
        LayoutControlItem24.Name = "LayoutControlItem24"
        LayoutControlItem24.Size = New System.Drawing.Size(217, 30)
        LayoutControlItem24.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem25
        '
        LayoutControlItem25.Control = BTextEditDruhPaliva
        resources.ApplyResources(LayoutControlItem25, "LayoutControlItem25")
        LayoutControlItem25.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem25.Name = "LayoutControlItem25"
        LayoutControlItem25.Size = New System.Drawing.Size(217, 30)
        LayoutControlItem25.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem50
        '
        LayoutControlItem50.Control = BCalcEditVykon
        LayoutControlItem50.Location = New System.Drawing.Point(0, 30)
        LayoutControlItem50.Name = "LayoutControlItem50"
        LayoutControlItem50.Size = New System.Drawing.Size(217, 30)
        resources.ApplyResources(LayoutControlItem50, "LayoutControlItem50")
        LayoutControlItem50.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(LayoutControlGroup6, "LayoutControlGroup6")
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem26, LayoutControlItem29, LayoutControlItem30, LayoutControlItemNajvPracTlak, LayoutControlItemSkusobnyTlak})
        LayoutControlGroup6.Location = New System.Drawing.Point(243, 0)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup6.Size = New System.Drawing.Size(216, 174)
        '
        'LayoutControlItem26
        '
        LayoutControlItem26.Control = BTextEditPlastObjem
        resources.ApplyResources(LayoutControlItem26, "LayoutControlItem26")
        LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem26.Name = "LayoutControlItem26"
        LayoutControlItem26.Size = New System.Drawing.Size(210, 30)
        LayoutControlItem26.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem29
        '
        LayoutControlItem29.Control = BTextEditPlastPracTeplota
        resources.ApplyResources(LayoutControlItem29, "LayoutControlItem29")
        LayoutControlItem29.Location = New System.Drawing.Point(0, 90)
        LayoutControlItem29.Name = "LayoutControlItem29"
        LayoutControlItem29.Size = New System.Drawing.Size(210, 30)
        LayoutControlItem29.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem30
        '
        LayoutControlItem30.Control = BTextEditPlastVystroj
        resources.ApplyResources(LayoutControlItem30, "LayoutControlItem30")
        LayoutControlItem30.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem30.Name = "LayoutControlItem30"
        LayoutControlItem30.Size = New System.Drawing.Size(210, 30)
        LayoutControlItem30.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItemNajvPracTlak
        '
        LayoutControlItemNajvPracTlak.Control = BCalcEditPlastPracPretlak
        LayoutControlItemNajvPracTlak.Location = New System.Drawing.Point(0, 30)
        LayoutControlItemNajvPracTlak.Name = "LayoutControlItemNajvPracTlak"
        LayoutControlItemNajvPracTlak.Size = New System.Drawing.Size(210, 30)
        resources.ApplyResources(LayoutControlItemNajvPracTlak, "LayoutControlItemNajvPracTlak")
        LayoutControlItemNajvPracTlak.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItemSkusobnyTlak
        '
        LayoutControlItemSkusobnyTlak.Control = BCalcEditSkusobnyTlak
        LayoutControlItemSkusobnyTlak.Location = New System.Drawing.Point(0, 60)
        LayoutControlItemSkusobnyTlak.Name = "LayoutControlItemSkusobnyTlak"
        LayoutControlItemSkusobnyTlak.Size = New System.Drawing.Size(210, 30)
        resources.ApplyResources(LayoutControlItemSkusobnyTlak, "LayoutControlItemSkusobnyTlak")
        LayoutControlItemSkusobnyTlak.TextSize = New System.Drawing.Size(131, 13)
        '
        'EmptySpaceItem6
        '
        EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem6, "EmptySpaceItem6")
        EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New System.Drawing.Size(10, 174)
        EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem7, "EmptySpaceItem7")
        EmptySpaceItem7.Location = New System.Drawing.Point(459, 0)
        EmptySpaceItem7.Name = "EmptySpaceItem7"
        EmptySpaceItem7.Size = New System.Drawing.Size(10, 174)
        EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup12
        '
        resources.ApplyResources(LayoutControlGroup12, "LayoutControlGroup12")
        LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem6, LayoutControlItem17, LayoutControlItem18, LayoutControlItem19, LayoutControlItem20, LayoutControlItem33, LayoutControlItem31, LayoutControlItem32, EmptySpaceItem12})
        LayoutControlGroup12.Location = New System.Drawing.Point(469, 0)
        LayoutControlGroup12.Name = "LayoutControlGroup12"
        LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup12.Size = New System.Drawing.Size(407, 174)
        '
        'LayoutControlItem6
        '
        LayoutControlItem6.Control = BTextPoSysNajPracPretlak
        resources.ApplyResources(LayoutControlItem6, "LayoutControlItem6")
        LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem6.Name = "LayoutControlItem6"
        LayoutControlItem6.Size = New System.Drawing.Size(200, 30)
        LayoutControlItem6.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem17
        '
        LayoutControlItem17.Control = BTextPotSysNajvPracTeplota
        resources.ApplyResources(LayoutControlItem17, "LayoutControlItem17")
        LayoutControlItem17.Location = New System.Drawing.Point(0, 30)
        LayoutControlItem17.Name = "LayoutControlItem17"
        LayoutControlItem17.Size = New System.Drawing.Size(200, 30)
        LayoutControlItem17.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem18
        '
        LayoutControlItem18.Control = BTextPotSysSkusPretlak
        resources.ApplyResources(LayoutControlItem18, "LayoutControlItem18")
        LayoutControlItem18.Location = New System.Drawing.Point(0, 60)
        LayoutControlItem18.Name = "LayoutControlItem18"
        LayoutControlItem18.Size = New System.Drawing.Size(200, 30)
        LayoutControlItem18.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem19
        '
        LayoutControlItem19.Control = BTextPotSysVypocPretlak
        resources.ApplyResources(LayoutControlItem19, "LayoutControlItem19")
        LayoutControlItem19.Location = New System.Drawing.Point(0, 90)
        LayoutControlItem19.Name = "LayoutControlItem19"
        LayoutControlItem19.Size = New System.Drawing.Size(200, 30)
        LayoutControlItem19.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem20
        '
        LayoutControlItem20.Control = BTextPotSysMenovitaSvetlost
        resources.ApplyResources(LayoutControlItem20, "LayoutControlItem20")
        LayoutControlItem20.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem20.Name = "LayoutControlItem20"
        LayoutControlItem20.Size = New System.Drawing.Size(200, 30)
        LayoutControlItem20.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem33
        '
        LayoutControlItem33.Control = BTextPotSysDlzkaPotrubia
        resources.ApplyResources(LayoutControlItem33, "LayoutControlItem33")
        LayoutControlItem33.Location = New System.Drawing.Point(200, 30)
        LayoutControlItem33.Name = "LayoutControlItem33"
        LayoutControlItem33.Size = New System.Drawing.Size(201, 30)
        LayoutControlItem33.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem31
        '
        LayoutControlItem31.Control = BTextPotSysVykonCerpadla
        resources.ApplyResources(LayoutControlItem31, "LayoutControlItem31")
        LayoutControlItem31.Location = New System.Drawing.Point(200, 0)
        LayoutControlItem31.Name = "LayoutControlItem31"
        LayoutControlItem31.Size = New System.Drawing.Size(201, 30)
        LayoutControlItem31.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem32
        '
        LayoutControlItem32.Control = BTextPotSysPracovnaLatka
        resources.ApplyResources(LayoutControlItem32, "LayoutControlItem32")
        LayoutControlItem32.Location = New System.Drawing.Point(200, 60)
        LayoutControlItem32.Name = "LayoutControlItem32"
        LayoutControlItem32.Size = New System.Drawing.Size(201, 30)
        LayoutControlItem32.TextSize = New System.Drawing.Size(131, 13)
        '
        'EmptySpaceItem12
        '
        EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem12, "EmptySpaceItem12")
        EmptySpaceItem12.Location = New System.Drawing.Point(200, 90)
        EmptySpaceItem12.Name = "EmptySpaceItem12"
        EmptySpaceItem12.Size = New System.Drawing.Size(201, 60)
        EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup11
        '
        LayoutControlGroup11.CaptionImage = My.Resources.Resources.list
        resources.ApplyResources(LayoutControlGroup11, "LayoutControlGroup11")
        LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem8})
        LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup11.Name = "LayoutControlGroup11"
        LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup11.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem8
        '
        LayoutControlItem8.Control = RtFpanelBezpecPrislusenstvo
        resources.ApplyResources(LayoutControlItem8, "LayoutControlItem8")
        LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup7
        '
        LayoutControlGroup7.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(LayoutControlGroup7, "LayoutControlGroup7")
        LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem47})
        LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup7.Name = "LayoutControlGroup7"
        LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup7.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem47
        '
        LayoutControlItem47.Control = UPanelGridPrehliadky
        resources.ApplyResources(LayoutControlItem47, "LayoutControlItem47")
        LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem47.Name = "LayoutControlItem47"
        LayoutControlItem47.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem47.TextVisible = False
        '
        'LayoutControlGroup14
        '
        LayoutControlGroup14.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(LayoutControlGroup14, "LayoutControlGroup14")
        LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem12})
        LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup14.Name = "LayoutControlGroup14"
        LayoutControlGroup14.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup14.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem12
        '
        LayoutControlItem12.Control = UPanelGridPorucha
        resources.ApplyResources(LayoutControlItem12, "LayoutControlItem12")
        LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem12.Name = "LayoutControlItem12"
        LayoutControlItem12.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup4
        '
        LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(LayoutControlGroup4, "LayoutControlGroup4")
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem36})
        LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem36
        '
        LayoutControlItem36.Control = UPanelGridFilePrilohy
        resources.ApplyResources(LayoutControlItem36, "LayoutControlItem36")
        LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem36.Name = "LayoutControlItem36"
        LayoutControlItem36.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup10
        '
        LayoutControlGroup10.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(LayoutControlGroup10, "LayoutControlGroup10")
        LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem16})
        LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup10.Name = "LayoutControlGroup10"
        LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup10.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem16
        '
        LayoutControlItem16.Control = UPanelGridObrazky
        resources.ApplyResources(LayoutControlItem16, "LayoutControlItem16")
        LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup8
        '
        LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(LayoutControlGroup8, "LayoutControlGroup8")
        LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem40})
        LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup8.Name = "LayoutControlGroup8"
        LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup8.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem40
        '
        LayoutControlItem40.Control = RtFpanelPoznamky
        resources.ApplyResources(LayoutControlItem40, "LayoutControlItem40")
        LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem40.Name = "LayoutControlItem40"
        LayoutControlItem40.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup9
        '
        LayoutControlGroup9.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(LayoutControlGroup9, "LayoutControlGroup9")
        LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3})
        LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup9.Name = "LayoutControlGroup9"
        LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup9.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem3
        '
        LayoutControlItem3.Control = UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(LayoutControlItem3, "LayoutControlItem3")
        LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup13
        '
        LayoutControlGroup13.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(LayoutControlGroup13, "LayoutControlGroup13")
        LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem48})
        LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup13.Name = "LayoutControlGroup13"
        LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup13.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem48
        '
        LayoutControlItem48.Control = UPanelGridPolozkyZariadenia1
        resources.ApplyResources(LayoutControlItem48, "LayoutControlItem48")
        LayoutControlItem48.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem48.Name = "LayoutControlItem48"
        LayoutControlItem48.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem48.TextVisible = False
        '
        'LayoutControlGroupTechnickaDokumentacia
        '
        LayoutControlGroupTechnickaDokumentacia.CaptionImage = CType(resources.GetObject("LayoutControlGroupTechnickaDokumentacia.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(LayoutControlGroupTechnickaDokumentacia, "LayoutControlGroupTechnickaDokumentacia")
        LayoutControlGroupTechnickaDokumentacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem13})
        LayoutControlGroupTechnickaDokumentacia.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroupTechnickaDokumentacia.Name = "LayoutControlGroupTechnickaDokumentacia"
        LayoutControlGroupTechnickaDokumentacia.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroupTechnickaDokumentacia.Size = New System.Drawing.Size(876, 185)
        '
        'LayoutControlItem13
        '
        LayoutControlItem13.Control = UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(LayoutControlItem13, "LayoutControlItem13")
        LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem13.Name = "LayoutControlItem13"
        LayoutControlItem13.Size = New System.Drawing.Size(876, 185)
        LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem13.TextVisible = False
        '
        'GroupHlavny
        '
        GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        GroupHlavny.AppearanceGroup.Options.UseFont = True
        GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(GroupHlavny, "GroupHlavny")
        GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem4, LayoutControlItemPrevadzka, LayoutControlItem2, LayoutControlItem35, LayoutControlItem5, LayoutControlItem1, LayoutControlItem15, LayoutControlItem44, EmptySpaceItem10, LayoutControlItemDefiniciaPrehliadok, LayoutControlItem43})
        GroupHlavny.Location = New System.Drawing.Point(0, 0)
        GroupHlavny.Name = "GroupHlavny"
        GroupHlavny.OptionsItemText.TextToControlDistance = 5
        GroupHlavny.Size = New System.Drawing.Size(884, 180)
        '
        'LayoutControlItem4
        '
        LayoutControlItem4.Control = BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(LayoutControlItem4, "LayoutControlItem4")
        LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem4.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItemPrevadzka
        '
        LayoutControlItemPrevadzka.Control = BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        LayoutControlItemPrevadzka.Location = New System.Drawing.Point(437, 0)
        LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        LayoutControlItemPrevadzka.Size = New System.Drawing.Size(441, 30)
        LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem2
        '
        LayoutControlItem2.Control = BTextEditNazov
        resources.ApplyResources(LayoutControlItem2, "LayoutControlItem2")
        LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem2.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem35
        '
        LayoutControlItem35.Control = BLookUpEditXnoUmiestnenie
        resources.ApplyResources(LayoutControlItem35, "LayoutControlItem35")
        LayoutControlItem35.Location = New System.Drawing.Point(0, 60)
        LayoutControlItem35.Name = "LayoutControlItem35"
        LayoutControlItem35.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem35.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem5
        '
        LayoutControlItem5.Control = BTextEditVyrobneCislo
        resources.ApplyResources(LayoutControlItem5, "LayoutControlItem5")
        LayoutControlItem5.Location = New System.Drawing.Point(437, 30)
        LayoutControlItem5.Name = "LayoutControlItem5"
        LayoutControlItem5.Size = New System.Drawing.Size(222, 30)
        LayoutControlItem5.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.Control = BTextEditEvidCislo
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New System.Drawing.Point(659, 30)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New System.Drawing.Size(219, 30)
        LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        LayoutControlItem15.Control = BTextEditUmiestnenieText
        resources.ApplyResources(LayoutControlItem15, "LayoutControlItem15")
        LayoutControlItem15.Location = New System.Drawing.Point(437, 60)
        LayoutControlItem15.Name = "LayoutControlItem15"
        LayoutControlItem15.Size = New System.Drawing.Size(441, 30)
        LayoutControlItem15.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem44
        '
        LayoutControlItem44.Control = BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(LayoutControlItem44, "LayoutControlItem44")
        LayoutControlItem44.Location = New System.Drawing.Point(0, 90)
        LayoutControlItem44.Name = "LayoutControlItem44"
        LayoutControlItem44.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem44.TextSize = New System.Drawing.Size(131, 13)
        '
        'EmptySpaceItem10
        '
        EmptySpaceItem10.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem10, "EmptySpaceItem10")
        EmptySpaceItem10.Location = New System.Drawing.Point(437, 90)
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New System.Drawing.Size(220, 60)
        EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDefiniciaPrehliadok
        '
        LayoutControlItemDefiniciaPrehliadok.Control = BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        LayoutControlItemDefiniciaPrehliadok.Location = New System.Drawing.Point(657, 90)
        LayoutControlItemDefiniciaPrehliadok.Name = "LayoutControlItemDefiniciaPrehliadok"
        LayoutControlItemDefiniciaPrehliadok.Size = New System.Drawing.Size(221, 60)
        LayoutControlItemDefiniciaPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItemDefiniciaPrehliadok.TextVisible = False
        '
        'LayoutControlItem43
        '
        LayoutControlItem43.Control = BLookUpEditXnoDruhMerania
        resources.ApplyResources(LayoutControlItem43, "LayoutControlItem43")
        LayoutControlItem43.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem43.Name = "LayoutControlItem43"
        LayoutControlItem43.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem43.TextSize = New System.Drawing.Size(131, 13)
        '
        'GroupPodrobnosti
        '
        GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(GroupPodrobnosti, "GroupPodrobnosti")
        GroupPodrobnosti.ExpandButtonVisible = True
        GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem38, LayoutControlItem9, LayoutControlItem11, LayoutControlItem10, LayoutControlItem42, LayoutControlItem7, LayoutControlItem37, LayoutControlItemZodpovedny, LayoutControlItem39, LayoutControlItem41, LayoutControlItem45, LayoutControlItem46, EmptySpaceItem9, LayoutControlItem14})
        GroupPodrobnosti.Location = New System.Drawing.Point(0, 180)
        GroupPodrobnosti.Name = "GroupPodrobnosti"
        GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        GroupPodrobnosti.Size = New System.Drawing.Size(884, 234)
        '
        'LayoutControlItem38
        '
        LayoutControlItem38.Control = BTextEditBezpecSucinitel
        resources.ApplyResources(LayoutControlItem38, "LayoutControlItem38")
        LayoutControlItem38.Location = New System.Drawing.Point(384, 60)
        LayoutControlItem38.Name = "LayoutControlItem38"
        LayoutControlItem38.Size = New System.Drawing.Size(494, 30)
        LayoutControlItem38.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem9
        '
        LayoutControlItem9.Control = BTextEditTypoveOznacenie
        resources.ApplyResources(LayoutControlItem9, "LayoutControlItem9")
        LayoutControlItem9.Location = New System.Drawing.Point(506, 0)
        LayoutControlItem9.Name = "LayoutControlItem9"
        LayoutControlItem9.Size = New System.Drawing.Size(372, 30)
        LayoutControlItem9.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem11
        '
        LayoutControlItem11.Control = BTextEditVyrobca
        resources.ApplyResources(LayoutControlItem11, "LayoutControlItem11")
        LayoutControlItem11.Location = New System.Drawing.Point(0, 120)
        LayoutControlItem11.Name = "LayoutControlItem11"
        LayoutControlItem11.Size = New System.Drawing.Size(384, 30)
        LayoutControlItem11.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem10
        '
        LayoutControlItem10.Control = BTextEditRokVyroby
        resources.ApplyResources(LayoutControlItem10, "LayoutControlItem10")
        LayoutControlItem10.Location = New System.Drawing.Point(280, 0)
        LayoutControlItem10.Name = "LayoutControlItem10"
        LayoutControlItem10.Size = New System.Drawing.Size(226, 30)
        LayoutControlItem10.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem42
        '
        LayoutControlItem42.Control = BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(LayoutControlItem42, "LayoutControlItem42")
        LayoutControlItem42.Location = New System.Drawing.Point(0, 30)
        LayoutControlItem42.Name = "LayoutControlItem42"
        LayoutControlItem42.Size = New System.Drawing.Size(437, 30)
        LayoutControlItem42.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem7
        '
        LayoutControlItem7.Control = BTextEditOsvedcenie
        resources.ApplyResources(LayoutControlItem7, "LayoutControlItem7")
        LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New System.Drawing.Size(384, 30)
        LayoutControlItem7.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem37
        '
        LayoutControlItem37.Control = BTextEditPopis
        resources.ApplyResources(LayoutControlItem37, "LayoutControlItem37")
        LayoutControlItem37.Location = New System.Drawing.Point(0, 90)
        LayoutControlItem37.Name = "LayoutControlItem37"
        LayoutControlItem37.Size = New System.Drawing.Size(878, 30)
        LayoutControlItem37.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItemZodpovedny
        '
        LayoutControlItemZodpovedny.Control = BLookUpEditXnoZodpovedny
        resources.ApplyResources(LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        LayoutControlItemZodpovedny.Location = New System.Drawing.Point(384, 120)
        LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        LayoutControlItemZodpovedny.Size = New System.Drawing.Size(494, 30)
        LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem39
        '
        LayoutControlItem39.Control = BLookUpEditXnoStav
        resources.ApplyResources(LayoutControlItem39, "LayoutControlItem39")
        LayoutControlItem39.Location = New System.Drawing.Point(0, 180)
        LayoutControlItem39.Name = "LayoutControlItem39"
        LayoutControlItem39.Size = New System.Drawing.Size(280, 30)
        LayoutControlItem39.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem41
        '
        LayoutControlItem41.Control = BTextEditPopisStavu
        resources.ApplyResources(LayoutControlItem41, "LayoutControlItem41")
        LayoutControlItem41.Location = New System.Drawing.Point(280, 180)
        LayoutControlItem41.Name = "LayoutControlItem41"
        LayoutControlItem41.Size = New System.Drawing.Size(318, 30)
        LayoutControlItem41.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem45
        '
        LayoutControlItem45.Control = BCheckEditVyhovujePrevadzke
        resources.ApplyResources(LayoutControlItem45, "LayoutControlItem45")
        LayoutControlItem45.Location = New System.Drawing.Point(598, 180)
    End Sub

End Class
End Namespace
