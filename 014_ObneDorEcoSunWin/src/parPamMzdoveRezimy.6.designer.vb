Partial Class parPamMzdoveRezimy
    Inherits Win._parEcoSun

    'Poznámka: Nasledujúca procedúra je nutná pre Windows Form Designer
    'Dá sa upravovať pomocou programu Windows Form Designer.  
    'Nedajte sa upravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
        Me.LayoutControlItem122.Name = "LayoutControlItem8"
        Me.LayoutControlItem122.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem122.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem122.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem122.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem122.TextToControlDistance = 5
        Me.LayoutControlItem123.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem123, "LayoutControlItem123")
        Me.LayoutControlItem123.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem123.Name = "LayoutControlItem10"
        Me.LayoutControlItem123.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem123.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem123.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem123.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem123.TextToControlDistance = 5
        Me.LayoutControlItem124.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem124, "LayoutControlItem124")
        Me.LayoutControlItem124.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem124.Name = "LayoutControlItem12"
        Me.LayoutControlItem124.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem124.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem124.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem124.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem124.TextToControlDistance = 5
        Me.LayoutControlItem125.Control = Me.BCalcEditStupNarocEur4
        resources.ApplyResources(Me.LayoutControlItem125, "LayoutControlItem125")
        Me.LayoutControlItem125.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem125.Name = "LayoutControlItem16"
        Me.LayoutControlItem125.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem125.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem125.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem125.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem125.TextToControlDistance = 5
        Me.LayoutControlItem127.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem127, "LayoutControlItem127")
        Me.LayoutControlItem127.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem127.Name = "LayoutControlItem15"
        Me.LayoutControlItem127.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem127.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem127.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem127.TextToControlDistance = 5
        Me.LayoutControlItem128.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem128, "LayoutControlItem128")
        Me.LayoutControlItem128.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem128.Name = "LayoutControlItem8"
        Me.LayoutControlItem128.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem128.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem128.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem128.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem128.TextToControlDistance = 5
        Me.LayoutControlItem129.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem129, "LayoutControlItem129")
        Me.LayoutControlItem129.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem129.Name = "LayoutControlItem10"
        Me.LayoutControlItem129.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem129.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem129.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem129.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem129.TextToControlDistance = 5
        Me.LayoutControlItem130.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem130, "LayoutControlItem130")
        Me.LayoutControlItem130.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem130.Name = "LayoutControlItem12"
        Me.LayoutControlItem130.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem130.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem130.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem130.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem130.TextToControlDistance = 5
        Me.LayoutControlItem131.Control = Me.BCalcEditStupNarocKoef5
        resources.ApplyResources(Me.LayoutControlItem131, "LayoutControlItem131")
        Me.LayoutControlItem131.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem131.Name = "LayoutControlItem16"
        Me.LayoutControlItem131.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem131.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem131.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem131.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem131.TextToControlDistance = 5
        Me.LayoutControlItem133.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem133, "LayoutControlItem133")
        Me.LayoutControlItem133.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem133.Name = "LayoutControlItem15"
        Me.LayoutControlItem133.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem133.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem133.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem133.TextToControlDistance = 5
        Me.LayoutControlItem134.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem134, "LayoutControlItem134")
        Me.LayoutControlItem134.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem134.Name = "LayoutControlItem8"
        Me.LayoutControlItem134.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem134.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem134.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem134.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem134.TextToControlDistance = 5
        Me.LayoutControlItem135.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem135, "LayoutControlItem135")
        Me.LayoutControlItem135.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem135.Name = "LayoutControlItem10"
        Me.LayoutControlItem135.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem135.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem135.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem135.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem135.TextToControlDistance = 5
        Me.LayoutControlItem136.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem136, "LayoutControlItem136")
        Me.LayoutControlItem136.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem136.Name = "LayoutControlItem12"
        Me.LayoutControlItem136.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem136.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem136.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem136.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem136.TextToControlDistance = 5
        Me.LayoutControlItem137.Control = Me.BCalcEditStupNaroc5Rezim2
        resources.ApplyResources(Me.LayoutControlItem137, "LayoutControlItem137")
        Me.LayoutControlItem137.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem137.Name = "LayoutControlItem16"
        Me.LayoutControlItem137.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem137.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem137.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem137.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem137.TextToControlDistance = 5
        Me.LayoutControlItem139.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem139, "LayoutControlItem139")
        Me.LayoutControlItem139.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem139.Name = "LayoutControlItem15"
        Me.LayoutControlItem139.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem139.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem139.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem139.TextToControlDistance = 5
        Me.LayoutControlItem140.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem140, "LayoutControlItem140")
        Me.LayoutControlItem140.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem140.Name = "LayoutControlItem8"
        Me.LayoutControlItem140.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem140.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem140.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem140.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem140.TextToControlDistance = 5
        Me.LayoutControlItem141.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem141, "LayoutControlItem141")
        Me.LayoutControlItem141.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem141.Name = "LayoutControlItem10"
        Me.LayoutControlItem141.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem141.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem141.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem141.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem141.TextToControlDistance = 5
        Me.LayoutControlItem142.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem142, "LayoutControlItem142")
        Me.LayoutControlItem142.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem142.Name = "LayoutControlItem12"
        Me.LayoutControlItem142.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem142.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem142.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem142.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem142.TextToControlDistance = 5
        Me.LayoutControlItem143.Control = Me.BCalcEditStupNaroc5Rezim1
        resources.ApplyResources(Me.LayoutControlItem143, "LayoutControlItem143")
        Me.LayoutControlItem143.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem143.Name = "LayoutControlItem16"
        Me.LayoutControlItem143.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem143.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem143.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem143.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem143.TextToControlDistance = 5
        Me.LayoutControlItem145.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem145, "LayoutControlItem145")
        Me.LayoutControlItem145.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem145.Name = "LayoutControlItem15"
        Me.LayoutControlItem145.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem145.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem145.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem145.TextToControlDistance = 5
        Me.LayoutControlItem146.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem146, "LayoutControlItem146")
        Me.LayoutControlItem146.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem146.Name = "LayoutControlItem8"
        Me.LayoutControlItem146.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem146.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem146.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem146.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem146.TextToControlDistance = 5
        Me.LayoutControlItem147.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem147, "LayoutControlItem147")
        Me.LayoutControlItem147.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem147.Name = "LayoutControlItem10"
        Me.LayoutControlItem147.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem147.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem147.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem147.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem147.TextToControlDistance = 5
        Me.LayoutControlItem148.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem148, "LayoutControlItem148")
        Me.LayoutControlItem148.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem148.Name = "LayoutControlItem12"
        Me.LayoutControlItem148.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem148.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem148.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem148.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem148.TextToControlDistance = 5
        Me.LayoutControlItem149.Control = Me.BCalcEditStupNaroc5Rezim3
        resources.ApplyResources(Me.LayoutControlItem149, "LayoutControlItem149")
        Me.LayoutControlItem149.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem149.Name = "LayoutControlItem16"
        Me.LayoutControlItem149.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem149.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem149.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem149.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem149.TextToControlDistance = 5
        Me.LayoutControlItem151.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem151, "LayoutControlItem151")
        Me.LayoutControlItem151.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem151.Name = "LayoutControlItem15"
        Me.LayoutControlItem151.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem151.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem151.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem151.TextToControlDistance = 5
        Me.LayoutControlItem152.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem152, "LayoutControlItem152")
        Me.LayoutControlItem152.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem152.Name = "LayoutControlItem8"
        Me.LayoutControlItem152.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem152.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem152.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem152.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem152.TextToControlDistance = 5
        Me.LayoutControlItem153.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem153, "LayoutControlItem153")
        Me.LayoutControlItem153.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem153.Name = "LayoutControlItem10"
        Me.LayoutControlItem153.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem153.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem153.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem153.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem153.TextToControlDistance = 5
        Me.LayoutControlItem154.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem154, "LayoutControlItem154")
        Me.LayoutControlItem154.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem154.Name = "LayoutControlItem12"
        Me.LayoutControlItem154.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem154.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem154.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem154.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem154.TextToControlDistance = 5
        Me.LayoutControlItem155.Control = Me.BCalcEditStupNarocEur5
        resources.ApplyResources(Me.LayoutControlItem155, "LayoutControlItem155")
        Me.LayoutControlItem155.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem155.Name = "LayoutControlItem16"
        Me.LayoutControlItem155.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem155.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem155.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem155.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem155.TextToControlDistance = 5
        Me.LayoutControlItem157.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem157, "LayoutControlItem157")
        Me.LayoutControlItem157.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem157.Name = "LayoutControlItem15"
        Me.LayoutControlItem157.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem157.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem157.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem157.TextToControlDistance = 5
        Me.LayoutControlItem158.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem158, "LayoutControlItem158")
        Me.LayoutControlItem158.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem158.Name = "LayoutControlItem8"
        Me.LayoutControlItem158.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem158.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem158.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem158.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem158.TextToControlDistance = 5
        Me.LayoutControlItem159.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem159, "LayoutControlItem159")
        Me.LayoutControlItem159.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem159.Name = "LayoutControlItem10"
        Me.LayoutControlItem159.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem159.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem159.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem159.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem159.TextToControlDistance = 5
        Me.LayoutControlItem160.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem160, "LayoutControlItem160")
        Me.LayoutControlItem160.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem160.Name = "LayoutControlItem12"
        Me.LayoutControlItem160.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem160.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem160.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem160.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem160.TextToControlDistance = 5
        Me.LayoutControlItem161.Control = Me.BCalcEditStupNarocKoef6
        resources.ApplyResources(Me.LayoutControlItem161, "LayoutControlItem161")
        Me.LayoutControlItem161.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem161.Name = "LayoutControlItem16"
        Me.LayoutControlItem161.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem161.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem161.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem161.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem161.TextToControlDistance = 5
        Me.LayoutControlItem163.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem163, "LayoutControlItem163")
        Me.LayoutControlItem163.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem163.Name = "LayoutControlItem15"
        Me.LayoutControlItem163.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem163.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem163.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem163.TextToControlDistance = 5
        Me.LayoutControlItem164.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem164, "LayoutControlItem164")
        Me.LayoutControlItem164.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem164.Name = "LayoutControlItem8"
        Me.LayoutControlItem164.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem164.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem164.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem164.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem164.TextToControlDistance = 5
        Me.LayoutControlItem165.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem165, "LayoutControlItem165")
        Me.LayoutControlItem165.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem165.Name = "LayoutControlItem10"
        Me.LayoutControlItem165.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem165.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem165.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem165.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem165.TextToControlDistance = 5
        Me.LayoutControlItem166.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem166, "LayoutControlItem166")
        Me.LayoutControlItem166.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem166.Name = "LayoutControlItem12"
        Me.LayoutControlItem166.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem166.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem166.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem166.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem166.TextToControlDistance = 5
        Me.LayoutControlItem167.Control = Me.BCalcEditStupNarocEur6
        resources.ApplyResources(Me.LayoutControlItem167, "LayoutControlItem167")
        Me.LayoutControlItem167.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem167.Name = "LayoutControlItem16"
        Me.LayoutControlItem167.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem167.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem167.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem167.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem167.TextToControlDistance = 5
        Me.LayoutControlItem169.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem169, "LayoutControlItem169")
        Me.LayoutControlItem169.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem169.Name = "LayoutControlItem15"
        Me.LayoutControlItem169.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem169.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem169.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem169.TextToControlDistance = 5
        Me.LayoutControlItem170.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem170, "LayoutControlItem170")
        Me.LayoutControlItem170.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem170.Name = "LayoutControlItem8"
        Me.LayoutControlItem170.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem170.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem170.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem170.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem170.TextToControlDistance = 5
        Me.LayoutControlItem171.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem171, "LayoutControlItem171")
        Me.LayoutControlItem171.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem171.Name = "LayoutControlItem10"
        Me.LayoutControlItem171.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem171.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem171.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem171.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem171.TextToControlDistance = 5
        Me.LayoutControlItem172.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem172, "LayoutControlItem172")
        Me.LayoutControlItem172.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem172.Name = "LayoutControlItem12"
        Me.LayoutControlItem172.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem172.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem172.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem172.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem172.TextToControlDistance = 5
        Me.LayoutControlItem173.Control = Me.BCalcEditStupNaroc6Rezim1
        resources.ApplyResources(Me.LayoutControlItem173, "LayoutControlItem173")
        Me.LayoutControlItem173.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem173.Name = "LayoutControlItem16"
        Me.LayoutControlItem173.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem173.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem173.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem173.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem173.TextToControlDistance = 5
        Me.LayoutControlItem175.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem175, "LayoutControlItem175")
        Me.LayoutControlItem175.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem175.Name = "LayoutControlItem15"
        Me.LayoutControlItem175.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem175.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem175.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem175.TextToControlDistance = 5
        Me.LayoutControlItem176.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem176, "LayoutControlItem176")
        Me.LayoutControlItem176.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem176.Name = "LayoutControlItem8"
        Me.LayoutControlItem176.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem176.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem176.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem176.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem176.TextToControlDistance = 5
        Me.LayoutControlItem177.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem177, "LayoutControlItem177")
        Me.LayoutControlItem177.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem177.Name = "LayoutControlItem10"
        Me.LayoutControlItem177.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem177.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem177.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem177.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem177.TextToControlDistance = 5
        Me.LayoutControlItem178.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem178, "LayoutControlItem178")
        Me.LayoutControlItem178.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem178.Name = "LayoutControlItem12"
        Me.LayoutControlItem178.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem178.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem178.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem178.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem178.TextToControlDistance = 5
        Me.LayoutControlItem179.Control = Me.BCalcEditStupNaroc6Rezim2
        resources.ApplyResources(Me.LayoutControlItem179, "LayoutControlItem179")
        Me.LayoutControlItem179.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem179.Name = "LayoutControlItem16"
        Me.LayoutControlItem179.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem179.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem179.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem179.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem179.TextToControlDistance = 5
        Me.LayoutControlItem181.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem181, "LayoutControlItem181")
        Me.LayoutControlItem181.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem181.Name = "LayoutControlItem15"
        Me.LayoutControlItem181.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem181.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem181.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem181.TextToControlDistance = 5
        Me.LayoutControlItem182.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem182, "LayoutControlItem182")
        Me.LayoutControlItem182.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem182.Name = "LayoutControlItem8"
        Me.LayoutControlItem182.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem182.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem182.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem182.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem182.TextToControlDistance = 5
        Me.LayoutControlItem183.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem183, "LayoutControlItem183")
        Me.LayoutControlItem183.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem183.Name = "LayoutControlItem10"
        Me.LayoutControlItem183.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem183.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem183.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem183.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem183.TextToControlDistance = 5
        Me.LayoutControlItem184.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem184, "LayoutControlItem184")
        Me.LayoutControlItem184.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem184.Name = "LayoutControlItem12"
        Me.LayoutControlItem184.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem184.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem184.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem184.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem184.TextToControlDistance = 5
        Me.LayoutControlItem185.Control = Me.BCalcEditStupNaroc6Rezim3
        resources.ApplyResources(Me.LayoutControlItem185, "LayoutControlItem185")
        Me.LayoutControlItem185.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem185.Name = "LayoutControlItem16"
        Me.LayoutControlItem185.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem185.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem185.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem185.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem185.TextToControlDistance = 5
        Me.LayoutControlItem187.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem187, "LayoutControlItem187")
        Me.LayoutControlItem187.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem187.Name = "LayoutControlItem15"
        Me.LayoutControlItem187.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem187.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem187.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem187.TextToControlDistance = 5
        Me.LayoutControlItem188.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem188, "LayoutControlItem188")
        Me.LayoutControlItem188.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem188.Name = "LayoutControlItem8"
        Me.LayoutControlItem188.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem188.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem188.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem188.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem188.TextToControlDistance = 5
        Me.LayoutControlItem189.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem189, "LayoutControlItem189")
        Me.LayoutControlItem189.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem189.Name = "LayoutControlItem10"
        Me.LayoutControlItem189.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem189.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    End Sub

End Class
