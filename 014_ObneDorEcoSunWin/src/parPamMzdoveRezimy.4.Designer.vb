Partial Class parPamMzdoveRezimy
  Inherits _parEcoSun

  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart4()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
    Me.LayoutControlItem180.TextToControlDistance = 5
    Me.LayoutControlItem186.Control = Me.BCalcEditStupNaroc6Rezim3
    resources.ApplyResources(Me.LayoutControlItem186, "LayoutControlItem186")
    Me.LayoutControlItem186.Location = New System.Drawing.Point(408, 369)
    Me.LayoutControlItem186.Name = "LayoutControlItem186"
    Me.LayoutControlItem186.Size = New System.Drawing.Size(112, 45)
    Me.LayoutControlItem186.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem186.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem186.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem186.TextToControlDistance = 5
    Me.LayoutControlItem192.Control = Me.BCalcEditRezim1Hod
    resources.ApplyResources(Me.LayoutControlItem192, "LayoutControlItem192")
    Me.LayoutControlItem192.Location = New System.Drawing.Point(0, 60)
    Me.LayoutControlItem192.Name = "LayoutControlItem192"
    Me.LayoutControlItem192.Size = New System.Drawing.Size(159, 30)
    Me.LayoutControlItem192.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem192.TextSize = New System.Drawing.Size(70, 13)
    Me.LayoutControlItem192.TextToControlDistance = 5
    Me.LayoutControlItem198.Control = Me.BCalcEditRezim1Eur
    resources.ApplyResources(Me.LayoutControlItem198, "LayoutControlItem198")
    Me.LayoutControlItem198.Location = New System.Drawing.Point(159, 60)
    Me.LayoutControlItem198.Name = "LayoutControlItem198"
    Me.LayoutControlItem198.Size = New System.Drawing.Size(117, 30)
    Me.LayoutControlItem198.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem198.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem198.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem198.TextToControlDistance = 5
    Me.LayoutControlItem204.Control = Me.BCalcEditRezim2Hod
    resources.ApplyResources(Me.LayoutControlItem204, "LayoutControlItem204")
    Me.LayoutControlItem204.Location = New System.Drawing.Point(0, 90)
    Me.LayoutControlItem204.Name = "LayoutControlItem204"
    Me.LayoutControlItem204.Size = New System.Drawing.Size(159, 30)
    Me.LayoutControlItem204.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem204.TextSize = New System.Drawing.Size(70, 13)
    Me.LayoutControlItem204.TextToControlDistance = 5
    Me.LayoutControlItem210.Control = Me.BCalcEditRezim2Eur
    resources.ApplyResources(Me.LayoutControlItem210, "LayoutControlItem210")
    Me.LayoutControlItem210.Location = New System.Drawing.Point(159, 90)
    Me.LayoutControlItem210.Name = "LayoutControlItem210"
    Me.LayoutControlItem210.Size = New System.Drawing.Size(117, 30)
    Me.LayoutControlItem210.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem210.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem210.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem210.TextToControlDistance = 5
    Me.LayoutControlItem216.Control = Me.BCalcEditRezim3Hod
    resources.ApplyResources(Me.LayoutControlItem216, "LayoutControlItem216")
    Me.LayoutControlItem216.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItem216.Name = "LayoutControlItem216"
    Me.LayoutControlItem216.Size = New System.Drawing.Size(159, 30)
    Me.LayoutControlItem216.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem216.TextSize = New System.Drawing.Size(70, 13)
    Me.LayoutControlItem216.TextToControlDistance = 5
    Me.LayoutControlItem222.Control = Me.BCalcEditRezim3Eur
    resources.ApplyResources(Me.LayoutControlItem222, "LayoutControlItem222")
    Me.LayoutControlItem222.Location = New System.Drawing.Point(159, 120)
    Me.LayoutControlItem222.Name = "LayoutControlItem222"
    Me.LayoutControlItem222.Size = New System.Drawing.Size(117, 30)
    Me.LayoutControlItem222.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem222.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem222.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem222.TextToControlDistance = 5
    Me.EmptySpaceItem3.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(276, 60)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(244, 30)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.EmptySpaceItem4.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(276, 90)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(244, 30)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.EmptySpaceItem5.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(276, 120)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(244, 30)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem223.Control = Me.BCheckEditZvysitPriemZarobok
    resources.ApplyResources(Me.LayoutControlItem223, "LayoutControlItem223")
    Me.LayoutControlItem223.Location = New System.Drawing.Point(0, 150)
    Me.LayoutControlItem223.Name = "LayoutControlItem223"
    Me.LayoutControlItem223.Size = New System.Drawing.Size(520, 29)
    Me.LayoutControlItem223.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem223.TextToControlDistance = 0
    Me.LayoutControlItem223.TextVisible = False
    Me.LayoutControlItemLabel1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlItemLabel1.Control = Me.BLabel1
    resources.ApplyResources(Me.LayoutControlItemLabel1, "LayoutControlItemLabel1")
    Me.LayoutControlItemLabel1.Location = New System.Drawing.Point(0, 179)
    Me.LayoutControlItemLabel1.Name = "LayoutControlItemLabel1"
    Me.LayoutControlItemLabel1.Size = New System.Drawing.Size(78, 40)
    Me.LayoutControlItemLabel1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemLabel1.TextToControlDistance = 0
    Me.LayoutControlItemLabel1.TextVisible = False
    Me.LayoutControlItemLabel5.Control = Me.BLabel2
    resources.ApplyResources(Me.LayoutControlItemLabel5, "LayoutControlItemLabel5")
    Me.LayoutControlItemLabel5.Location = New System.Drawing.Point(408, 179)
    Me.LayoutControlItemLabel5.Name = "LayoutControlItemLabel5"
    Me.LayoutControlItemLabel5.Size = New System.Drawing.Size(112, 40)
    Me.LayoutControlItemLabel5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemLabel5.TextToControlDistance = 0
    Me.LayoutControlItemLabel5.TextVisible = False
    Me.LayoutControlItemLabel4.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlItemLabel4.Control = Me.BLabel3
    resources.ApplyResources(Me.LayoutControlItemLabel4, "LayoutControlItemLabel4")
    Me.LayoutControlItemLabel4.Location = New System.Drawing.Point(298, 179)
    Me.LayoutControlItemLabel4.Name = "LayoutControlItemLabel4"
    Me.LayoutControlItemLabel4.Size = New System.Drawing.Size(110, 40)
    Me.LayoutControlItemLabel4.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemLabel4.TextToControlDistance = 0
    Me.LayoutControlItemLabel4.TextVisible = False
    Me.LayoutControlItemLabel2.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlItemLabel2.Control = Me.BLabel4
    resources.ApplyResources(Me.LayoutControlItemLabel2, "LayoutControlItemLabel2")
    Me.LayoutControlItemLabel2.Location = New System.Drawing.Point(78, 179)
    Me.LayoutControlItemLabel2.Name = "LayoutControlItemLabel2"
    Me.LayoutControlItemLabel2.Size = New System.Drawing.Size(110, 40)
    Me.LayoutControlItemLabel2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemLabel2.TextToControlDistance = 0
    Me.LayoutControlItemLabel2.TextVisible = False
    Me.LayoutControlItemLabel3.Control = Me.BLabel5
    resources.ApplyResources(Me.LayoutControlItemLabel3, "LayoutControlItemLabel3")
    Me.LayoutControlItemLabel3.Location = New System.Drawing.Point(188, 179)
    Me.LayoutControlItemLabel3.Name = "LayoutControlItemLabel3"
    Me.LayoutControlItemLabel3.Size = New System.Drawing.Size(110, 40)
    Me.LayoutControlItemLabel3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemLabel3.TextToControlDistance = 0
    Me.LayoutControlItemLabel3.TextVisible = False
    Me.LayoutControlItem14.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
    Me.LayoutControlItem14.Location = New System.Drawing.Point(398, 0)
    Me.LayoutControlItem14.Name = "LayoutControlItem7"
    Me.LayoutControlItem14.Size = New System.Drawing.Size(116, 30)
    Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem14.TextSize = New System.Drawing.Size(51, 13)
    Me.LayoutControlItem14.TextToControlDistance = 5
    Me.LayoutControlItem2.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem2.Name = "LayoutControlItem15"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem2.TextToControlDistance = 5
    Me.LayoutControlItem1.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem1.Name = "LayoutControlItem15"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem1.TextToControlDistance = 5
    Me.LayoutControlItem3.Control = Me.BCalcEditMesacnaMzda
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem3.Name = "LayoutControlItem15"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem3.TextToControlDistance = 5
    Me.LayoutControlItem5.Control = Me.BCalcEditMinHodinovaTarifa
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem5.Name = "LayoutControlItem15"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem5.TextToControlDistance = 5
    Me.LayoutControlItem7.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem7.Name = "LayoutControlItem15"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem7.TextToControlDistance = 5
    Me.LayoutControlItem9.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
    Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem9.Name = "LayoutControlItem15"
    Me.LayoutControlItem9.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem9.TextToControlDistance = 5
    Me.LayoutControlItem11.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem11.Name = "LayoutControlItem15"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem11.TextToControlDistance = 5
    Me.LayoutControlItem13.Control = Me.BCalcEditStupNaroc1Rezim3
    resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
    Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 116)
    Me.LayoutControlItem13.Name = "LayoutControlItem15"
    Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 59)
    Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(153, 13)
    Me.LayoutControlItem13.TextToControlDistance = 5
    Me.LayoutControlItem17.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
    Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem17.Name = "LayoutControlItem15"
    Me.LayoutControlItem17.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem17.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem17.TextToControlDistance = 5
    Me.LayoutControlItem18.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
    Me.LayoutControlItem18.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem18.Name = "LayoutControlItem8"
    Me.LayoutControlItem18.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem18.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem18.TextToControlDistance = 5
    Me.LayoutControlItem19.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
    Me.LayoutControlItem19.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem19.Name = "LayoutControlItem10"
    Me.LayoutControlItem19.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem19.TextToControlDistance = 5
    Me.LayoutControlItem20.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
    Me.LayoutControlItem20.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem20.Name = "LayoutControlItem12"
    Me.LayoutControlItem20.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem20.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem20.TextToControlDistance = 5
    Me.LayoutControlItem23.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
    Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem23.Name = "LayoutControlItem15"
    Me.LayoutControlItem23.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem23.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem23.TextToControlDistance = 5
    Me.LayoutControlItem24.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
    Me.LayoutControlItem24.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem24.Name = "LayoutControlItem8"
    Me.LayoutControlItem24.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem24.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem24.TextToControlDistance = 5
    Me.LayoutControlItem25.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
    Me.LayoutControlItem25.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem25.Name = "LayoutControlItem10"
    Me.LayoutControlItem25.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem25.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem25.TextToControlDistance = 5
    Me.LayoutControlItem26.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
    Me.LayoutControlItem26.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem26.Name = "LayoutControlItem12"
    Me.LayoutControlItem26.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem26.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem26.TextToControlDistance = 5
    Me.LayoutControlItem29.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
    Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem29.Name = "LayoutControlItem15"
    Me.LayoutControlItem29.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem29.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem29.TextToControlDistance = 5
    Me.LayoutControlItem30.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
    Me.LayoutControlItem30.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem30.Name = "LayoutControlItem8"
    Me.LayoutControlItem30.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem30.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem30.TextToControlDistance = 5
    Me.LayoutControlItem31.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
    Me.LayoutControlItem31.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem31.Name = "LayoutControlItem10"
    Me.LayoutControlItem31.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem31.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem31.TextToControlDistance = 5
    Me.LayoutControlItem32.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
    Me.LayoutControlItem32.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem32.Name = "LayoutControlItem12"
    Me.LayoutControlItem32.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem32.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem32.TextToControlDistance = 5
    Me.LayoutControlItem35.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
    Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem35.Name = "LayoutControlItem15"
    Me.LayoutControlItem35.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem35.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem35.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem35.TextToControlDistance = 5
    Me.LayoutControlItem36.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
    Me.LayoutControlItem36.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem36.Name = "LayoutControlItem8"
    Me.LayoutControlItem36.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem36.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem36.TextToControlDistance = 5
    Me.LayoutControlItem37.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
    Me.LayoutControlItem37.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem37.Name = "LayoutControlItem10"
    Me.LayoutControlItem37.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem37.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem37.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem37.TextToControlDistance = 5
    Me.LayoutControlItem38.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
    Me.LayoutControlItem38.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem38.Name = "LayoutControlItem12"
    Me.LayoutControlItem38.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem38.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem38.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem38.TextToControlDistance = 5
    Me.LayoutControlItem41.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
    Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem41.Name = "LayoutControlItem15"
    Me.LayoutControlItem41.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem41.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem41.TextToControlDistance = 5
    Me.LayoutControlItem42.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
    Me.LayoutControlItem42.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem42.Name = "LayoutControlItem8"
    Me.LayoutControlItem42.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem42.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem42.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem42.TextToControlDistance = 5
    Me.LayoutControlItem43.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
    Me.LayoutControlItem43.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem43.Name = "LayoutControlItem10"
    Me.LayoutControlItem43.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem43.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem43.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem43.TextToControlDistance = 5
    Me.LayoutControlItem44.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
    Me.LayoutControlItem44.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem44.Name = "LayoutControlItem12"
    Me.LayoutControlItem44.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem44.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem44.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem44.TextToControlDistance = 5
    Me.LayoutControlItem21.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
    Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem21.Name = "LayoutControlItem15"
    Me.LayoutControlItem21.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem21.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem21.TextToControlDistance = 5
    Me.LayoutControlItem22.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
    Me.LayoutControlItem22.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem22.Name = "LayoutControlItem8"
    Me.LayoutControlItem22.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem22.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem22.TextToControlDistance = 5
    Me.LayoutControlItem27.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
    Me.LayoutControlItem27.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem27.Name = "LayoutControlItem10"
    Me.LayoutControlItem27.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem27.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem27.TextToControlDistance = 5
    Me.LayoutControlItem28.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
    Me.LayoutControlItem28.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem28.Name = "LayoutControlItem12"
    Me.LayoutControlItem28.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem28.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem28.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem28.TextToControlDistance = 5
    Me.LayoutControlItem33.Control = Me.BCalcEditStupNarocKoef2
    resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
    Me.LayoutControlItem33.Location = New System.Drawing.Point(405, 0)
    Me.LayoutControlItem33.Name = "LayoutControlItem16"
    Me.LayoutControlItem33.Size = New System.Drawing.Size(109, 235)
    Me.LayoutControlItem33.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem33.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem33.TextToControlDistance = 5
    Me.LayoutControlItem39.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
    Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem39.Name = "LayoutControlItem15"
    Me.LayoutControlItem39.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem39.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem39.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem39.TextToControlDistance = 5
    Me.LayoutControlItem40.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
    Me.LayoutControlItem40.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem40.Name = "LayoutControlItem8"
    Me.LayoutControlItem40.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem40.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem40.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem40.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem40.TextToControlDistance = 5
    Me.LayoutControlItem45.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
    Me.LayoutControlItem45.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem45.Name = "LayoutControlItem10"
    Me.LayoutControlItem45.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem45.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem45.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem45.TextToControlDistance = 5
    Me.LayoutControlItem46.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
    Me.LayoutControlItem46.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem46.Name = "LayoutControlItem12"
    Me.LayoutControlItem46.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem46.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem46.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem46.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem46.TextToControlDistance = 5
    Me.LayoutControlItem47.Control = Me.BCalcEditStupNarocEur2
    resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
    Me.LayoutControlItem47.Location = New System.Drawing.Point(405, 0)
    Me.LayoutControlItem47.Name = "LayoutControlItem16"
    Me.LayoutControlItem47.Size = New System.Drawing.Size(109, 235)
    Me.LayoutControlItem47.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem47.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem47.TextToControlDistance = 5
    Me.LayoutControlItem49.Control = Me.BCalcEditStupNarocKoef1
    resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
    Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem49.Name = "LayoutControlItem15"
    Me.LayoutControlItem49.Size = New System.Drawing.Size(75, 235)
    Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem49.TextSize = New System.Drawing.Size(10, 13)
    Me.LayoutControlItem49.TextToControlDistance = 5
    Me.LayoutControlItem50.Control = Me.BCalcEditStupNarocEur1
    resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
    Me.LayoutControlItem50.Location = New System.Drawing.Point(75, 0)
    Me.LayoutControlItem50.Name = "LayoutControlItem8"
    Me.LayoutControlItem50.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem50.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem50.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem50.TextSize = New System.Drawing.Size(16, 13)
    Me.LayoutControlItem50.TextToControlDistance = 5
    Me.LayoutControlItem51.Control = Me.BCalcEditStupNaroc1Rezim1
    resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
    Me.LayoutControlItem51.Location = New System.Drawing.Point(185, 0)
    Me.LayoutControlItem51.Name = "LayoutControlItem10"
    Me.LayoutControlItem51.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem51.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem51.TextToControlDistance = 5
    Me.LayoutControlItem52.Control = Me.BCalcEditStupNaroc1Rezim2
    resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
    Me.LayoutControlItem52.Location = New System.Drawing.Point(295, 0)
    Me.LayoutControlItem52.Name = "LayoutControlItem12"
    Me.LayoutControlItem52.Size = New System.Drawing.Size(110, 235)
    Me.LayoutControlItem52.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem52.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem52.TextToControlDistance = 5
    Me.LayoutControlItem53.Control = Me.BCalcEditStupNaroc2Rezim1
    resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
    Me.LayoutControlItem53.Location = New System.Drawing.Point(405, 0)
    Me.LayoutControlItem53.Name = "LayoutControlItem16"
    Me.LayoutControlItem53.Size = New System.Drawing.Size(109, 235)
  End Sub

End Class
