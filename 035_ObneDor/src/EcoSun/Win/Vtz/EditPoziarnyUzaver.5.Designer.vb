Namespace EcoSun.Win.Vtz
Partial Class EditPoziarnyUzaver
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPoziarnyUzaver))
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditVystupnaTeplota
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem24"
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditDruhPaliva
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 128)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem25"
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        CType(Me.LayoutControlGroup6.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30})
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(246, 0)
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup6"
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup6, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(224, 188)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPlastObjem
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem26"
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPlastPracPretlak
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 32)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem27"
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPlastSkusobnyPretlak
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 64)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem28"
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPlastPracTeplota
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem29"
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPlastVystroj
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 128)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem30"
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem6"
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(12, 188)
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(470, 0)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem7"
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 188)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        CType(Me.LayoutControlGroup12.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20})
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(480, 0)
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup12"
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup12, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(224, 188)
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPoSysNajPracPretlak
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem6"
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysNajvPracTeplota
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 32)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem17"
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem18, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysSkusPretlak
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        CType(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 64)
        CType(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem18"
        CType(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem19, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysVypocPretlak
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        CType(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem19"
        CType(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysMenovitaSvetlost
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 128)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem20"
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(218, 32)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        CType(Me.LayoutControlGroup13.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem12, Me.LayoutControlItem31, Me.LayoutControlItem33, Me.LayoutControlItem32})
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(704, 0)
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup13"
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup13, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(268, 188)
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 64)
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem12"
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(262, 64)
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysVykonCerpadla
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem31"
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(262, 32)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysDlzkaPotrubia
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 32)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem33"
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(262, 32)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPotSysPracovnaLatka
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 128)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem32"
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(262, 32)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(131, 13)
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        CType(Me.LayoutControlGroup11.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup11"
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup11, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(972, 232)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).Control = Me.RtFpanel2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem8"
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(966, 204)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditStavebnyPrvok
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(234, 24)
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciStavebnyPrvok"
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(234, 24)
        resources.ApplyResources(Me.lciStavebnyPrvok, "lciStavebnyPrvok")
        CType(Me.lciStavebnyPrvok, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.lciPoschodie, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPoschodie
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 72)
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciPoschodie"
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciPoschodie, "lciPoschodie")
        CType(Me.lciPoschodie, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(72, 13)
        CType(Me.lciPoschodie, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditKancelariaZ
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(520, 96)
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciKancelariaZ"
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciKancelariaZ, "lciKancelariaZ")
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(72, 13)
        CType(Me.lciKancelariaZ, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditKancelariaDO
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(520, 96)
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).Name = "lciKancelariaDO"
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.lciKancelariaDO, "lciKancelariaDO")
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(72, 13)
        CType(Me.lciKancelariaDO, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(Me.LayoutControlGroup1.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.SimpleSeparator1, Me.GroupHlavny, Me.GroupPodrobnosti})
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Name = "Root"
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(840, 537)
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        CType(Me.TabbedControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 295)
        CType(Me.TabbedControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Name = "TabbedControlGroup2"
        CType(Me.TabbedControlGroup2, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroup7
        CType(Me.TabbedControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(840, 242)
        CType(Me.TabbedControlGroup2.TabPages, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.LayoutControlGroup16, Me.LayoutControlGroup4, Me.LayoutControlGroup10, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup14, Me.LayoutControlGroup15})
        CType(Me.LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        CType(Me.LayoutControlGroup7.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        CType(Me.LayoutControlGroup7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup7, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup7"
        CType(Me.LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup7, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridPrehliadky1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem3"
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup16, "LayoutControlGroup16")
        CType(Me.LayoutControlGroup16.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem43})
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup16"
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup16, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem43"
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        CType(Me.LayoutControlGroup4.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup4"
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup4, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem36"
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup10, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        CType(Me.LayoutControlGroup10.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        CType(Me.LayoutControlGroup10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup10, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup10"
        CType(Me.LayoutControlGroup10, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup10, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridObrazky
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem16"
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup8.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        CType(Me.LayoutControlGroup8.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40})
        CType(Me.LayoutControlGroup8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup8, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup8"
        CType(Me.LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup8, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.LayoutControlItem).Control = Me.RtFpanel1
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem40"
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup9, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        CType(Me.LayoutControlGroup9.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        CType(Me.LayoutControlGroup9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup9, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup9"
        CType(Me.LayoutControlGroup9, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup9, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup14, "LayoutControlGroup14")
        CType(Me.LayoutControlGroup14.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup14"
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup14, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem9"
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup15, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup15.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        CType(Me.LayoutControlGroup15.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39})
        CType(Me.LayoutControlGroup15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup15, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup15"
        CType(Me.LayoutControlGroup15, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup15, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem39"
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(836, 212)
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.SimpleSeparator1, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        CType(Me.SimpleSeparator1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 294)
        CType(Me.SimpleSeparator1, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(840, 1)
        CType(Me.GroupHlavny, DevExpress.XtraLayout.LayoutControlGroup).AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        CType(Me.GroupHlavny, DevExpress.XtraLayout.LayoutControlGroup).AppearanceGroup.Options.UseFont = True
        CType(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = CType(resources.GetObject("GroupHlavny.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        CType(Me.GroupHlavny.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem13, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem48, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem11, Me.LayoutControlItem47, Me.EmptySpaceItem10})
        CType(Me.GroupHlavny, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.GroupHlavny, DevExpress.XtraLayout.BaseLayoutItem).Name = "GroupHlavny"
        CType(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(840, 147)
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem7"
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(329, 24)
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 0)
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemPrevadzka"
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(505, 24)
        CType(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem13"
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(329, 24)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 24)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem5"
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(245, 24)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(574, 24)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(260, 24)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(72, 13)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 72)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem4"
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(329, 24)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(711, 72)
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem48"
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(123, 48)
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem48, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem50"
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(329, 24)
        CType(Me.LayoutControlItem50, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditNazov
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem51"
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(329, 24)
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        CType(Me.LayoutControlItem51, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextUmiestnenie2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 48)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem11"
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(505, 24)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 72)
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem47"
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(382, 24)
        CType(Me.LayoutControlItem47, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(329, 96)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem10"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(382, 24)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutControlGroup).AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutControlGroup).AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).ExpandButtonVisible = True
        CType(Me.GroupPodrobnosti.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem34, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem41, Me.LayoutControlItem44, Me.LayoutControlItemZodpovedny, Me.EmptySpaceItem9, Me.LayoutControlItem42, Me.LayoutControlItem45})
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 147)
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.BaseLayoutItem).Name = "GroupPodrobnosti"
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(840, 147)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextPoznamkaZariadenia
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(301, 72)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(533, 24)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditXnoVyrobca
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem10"
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(468, 24)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditSamozatvarac
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(468, 48)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem12"
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(124, 24)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditKoordinator
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(724, 48)
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem14"
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(110, 24)
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditkovanie
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(592, 48)
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem15"
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(132, 24)
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem34"
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditVyhovujePrevadzke
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(600, 96)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem37"
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(234, 24)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(301, 96)
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem38"
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(299, 24)
        CType(Me.LayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(119, 13)
        CType(Me.LayoutControlItem41, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoPoziarnaOdolnost
    End Sub
End Class
End Namespace
