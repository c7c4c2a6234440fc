Namespace EcoSun.Win.Fenrevel
Partial Class EditCP

    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(459, 24)
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(510, 35)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem4"
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(260, 24)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditICDPH
        resources.ApplyResources(Me.LayoutICDPH, "LayoutICDPH")
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(510, 59)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutICDPH"
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(260, 24)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 107)
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(0, 20)
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(10, 20)
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem2"
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 20)
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 177)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(0, 20)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(10, 20)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 20)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutHS, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutHS, "LayoutHS")
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(508, 197)
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutHS"
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(261, 24)
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSearchLookUpEditZakazka
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(508, 221)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutZakazka"
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(459, 39)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutKS1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditDodaciePodmienky
        resources.ApplyResources(Me.LayoutKS1, "LayoutKS1")
        CType(Me.LayoutKS1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(253, 221)
        CType(Me.LayoutKS1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutKS1"
        CType(Me.LayoutKS1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(235, 39)
        CType(Me.LayoutKS1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(490, 35)
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem9"
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 72)
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem9, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(488, 127)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem10"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 50)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(488, 197)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem13"
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 63)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(490, 0)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem15"
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(477, 35)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup2"
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(490, 35)
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        CType(Me.LayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(481, 24)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(14, 13)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.LayoutControlItem).Control = Me.ButtonEditKurz
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(245, 151)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem5"
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(60, 26)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.LayoutControlItem).Control = Me.bCheckButtonZadavatVMene
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(305, 151)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem23"
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(183, 26)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEdit1CisloCD
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(508, 151)
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem1"
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(224, 26)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditXnoAdresaDorucenia
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 83)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutAdresaDorucenia"
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(490, 24)
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutDoprava.Control = Me.BLookUpEditDoprava
        resources.ApplyResources(Me.LayoutDoprava, "LayoutDoprava")
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 221)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDoprava"
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(243, 39)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem4.AllowHotTrack = False
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(243, 197)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem4"
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 63)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem16.AllowHotTrack = False
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(769, 197)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem16"
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(198, 24)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCisloObj
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(742, 151)
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem2"
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(225, 26)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem21.AllowHotTrack = False
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(732, 151)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem21"
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 26)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdberZlava.Control = Me.BTextEditOdberZlava
        resources.ApplyResources(Me.BLayoutControlItemOdberZlava, "BLayoutControlItemOdberZlava")
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(510, 83)
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemOdberZlava"
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(260, 24)
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.EmptySpaceItem19, Me.EmptySpaceItem14, Me.EmptySpaceItem17, Me.LayoutControlItem13, Me.BEmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem12, Me.BLayoutKontaktnaOsoba, Me.EmptySpaceItem22, Me.BLayoutControlItemPlocha, Me.BLayoutControlItemPopis, Me.BLayoutControlItemSpecialnaCenaNazov, Me.BLayoutControlItemPrenajomCenaNazov, Me.BLayoutControlItemSpecialnaCena, Me.BLayoutControlItemPrenajomCena, Me.BLayoutControlItemZadavatVelicinyManualne, Me.BEmptySpaceItem2, Me.BLayoutControlItem42})
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup3"
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(967, 260)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboDphVypocet
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem7"
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(271, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        CType(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.EmptySpaceItem19, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem19, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(860, 24)
        CType(Me.EmptySpaceItem19, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem19"
        CType(Me.EmptySpaceItem19, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(107, 48)
        CType(Me.EmptySpaceItem19, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem14.AllowHotTrack = False
        CType(Me.EmptySpaceItem14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(477, 82)
        CType(Me.EmptySpaceItem14, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem14"
        CType(Me.EmptySpaceItem14, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(490, 85)
        CType(Me.EmptySpaceItem14, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 239)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem17"
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 21)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditKat1
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem13"
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(271, 48)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 72)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(0, 10)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(10, 10)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem1"
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 10)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditStav
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(281, 0)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(269, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem12.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(281, 48)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem12"
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(269, 24)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.LayoutControlItem).Control = Me.UPanelKontaktnaOsoba
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 82)
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutKontaktnaOsoba"
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(477, 85)
        resources.ApplyResources(Me.BLayoutKontaktnaOsoba, "BLayoutKontaktnaOsoba")
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).TextLocation = DevExpress.Utils.Locations.Left
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(81, 13)
        CType(Me.BLayoutKontaktnaOsoba, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        Me.EmptySpaceItem22.AllowHotTrack = False
        CType(Me.EmptySpaceItem22, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(271, 0)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem22, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem22"
        CType(Me.EmptySpaceItem22, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 72)
        CType(Me.EmptySpaceItem22, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem22, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItemPlocha, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditPlocha
        CType(Me.BLayoutControlItemPlocha, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(686, 0)
        CType(Me.BLayoutControlItemPlocha, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemPlocha"
        CType(Me.BLayoutControlItemPlocha, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(281, 24)
        resources.ApplyResources(Me.BLayoutControlItemPlocha, "BLayoutControlItemPlocha")
        CType(Me.BLayoutControlItemPlocha, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.BLayoutControlItemPopis, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPopis
        CType(Me.BLayoutControlItemPopis, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 167)
        CType(Me.BLayoutControlItemPopis, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemPopis"
        CType(Me.BLayoutControlItemPopis, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 24)
        resources.ApplyResources(Me.BLayoutControlItemPopis, "BLayoutControlItemPopis")
        CType(Me.BLayoutControlItemPopis, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditSpecialnaCenaNazov
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(540, 191)
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemSpecialnaCenaNazov"
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(427, 24)
        resources.ApplyResources(Me.BLayoutControlItemSpecialnaCenaNazov, "BLayoutControlItemSpecialnaCenaNazov")
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(106, 13)
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditPrenajomCenaNazov
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(540, 215)
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemPrenajomCenaNazov"
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(427, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrenajomCenaNazov, "BLayoutControlItemPrenajomCenaNazov")
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(106, 13)
        CType(Me.BLayoutControlItemPrenajomCenaNazov, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditSpecialnaCena
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 191)
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemSpecialnaCena"
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(540, 24)
        resources.ApplyResources(Me.BLayoutControlItemSpecialnaCena, "BLayoutControlItemSpecialnaCena")
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(80, 13)
        CType(Me.BLayoutControlItemSpecialnaCena, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditPrenajomCena
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 215)
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemPrenajomCena"
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(540, 24)
        resources.ApplyResources(Me.BLayoutControlItemPrenajomCena, "BLayoutControlItemPrenajomCena")
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(80, 13)
        CType(Me.BLayoutControlItemPrenajomCena, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditZadatVelicinyManualne
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(686, 24)
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemZadavatVelicinyManualne"
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(174, 48)
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(550, 0)
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(0, 24)
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(10, 24)
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem2"
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(136, 72)
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BEmptySpaceItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem42, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSearchLookUpPartner
        CType(Me.BLayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(281, 24)
        CType(Me.BLayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem42"
        CType(Me.BLayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(269, 24)
        resources.ApplyResources(Me.BLayoutControlItem42, "BLayoutControlItem42")
        CType(Me.BLayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(64, 13)
        CType(Me.BLayoutControlGroup2, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem10, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem38, Me.EmptySpaceItem8, Me.EmptySpaceItem36, Me.BLayoutControlItem39, Me.BLayoutControlItem40, Me.BLayoutControlItem41, Me.BEmptySpaceItem8, Me.BEmptySpaceItem6})
        CType(Me.BLayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlGroup2, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlGroup2"
        CType(Me.BLayoutControlGroup2, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(967, 260)
        resources.ApplyResources(Me.BLayoutControlGroup2, "BLayoutControlGroup2")
        CType(Me.BEmptySpaceItem4, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.BEmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 144)
        CType(Me.BEmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem4"
        CType(Me.BEmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 10)
        CType(Me.BEmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditVyslednaMarzaPercenta
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem9"
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet1Percenta
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(329, 24)
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem11"
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet2Percenta
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 72)
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(329, 24)
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem12"
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet3Percenta
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(329, 24)
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem13"
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditKonecnaProviziaPercenta
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 120)
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(329, 24)
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem14"
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditZaklProvOZPercenta
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(329, 24)
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem10"
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 13)
        CType(Me.BLayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditVyslednaMarza
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 0)
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem15"
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditZaklProvOZ
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 24)
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem16"
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet1
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 48)
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem17"
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet2
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 72)
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem18"
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditOdpocet3
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 96)
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem19"
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditKonecnaProvizia
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 120)
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem20"
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(164, 24)
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditSucetProvizii
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 154)
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem38"
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem38, "BLayoutControlItem38")
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 20)
        CType(Me.BLayoutControlItem38, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        Me.EmptySpaceItem8.AllowHotTrack = False
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 250)
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem8"
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(967, 10)
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem36.AllowHotTrack = False
        CType(Me.EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(350, 154)
        CType(Me.EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem36"
        CType(Me.EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(617, 96)
        CType(Me.EmptySpaceItem36, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditVyskaProvizie
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 178)
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem39"
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.BLayoutControlItem39, "BLayoutControlItem39")
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 20)
        CType(Me.BLayoutControlItem39, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditMaxVyskaProviz
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 202)
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem40"
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.BLayoutControlItem40, "BLayoutControlItem40")
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 20)
        CType(Me.BLayoutControlItem40, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditRezerva
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 226)
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem41"
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(350, 24)
        resources.ApplyResources(Me.BLayoutControlItem41, "BLayoutControlItem41")
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(270, 20)
        CType(Me.BLayoutControlItem41, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(601, 0)
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem8"
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(366, 144)
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(350, 0)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(87, 144)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(87, 144)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem6"
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(87, 144)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
    End Sub
#End Region

End Class
End Namespace
