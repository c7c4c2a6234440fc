Partial Class parPamMzdoveRezimy
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
        Me.LayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem53.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem53.TextToControlDistance = 5
        Me.LayoutControlItem55.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem55.Name = "LayoutControlItem15"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem55.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem55.TextToControlDistance = 5
        Me.LayoutControlItem56.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem56.Name = "LayoutControlItem8"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem56.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem56.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem56.TextToControlDistance = 5
        Me.LayoutControlItem57.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem10"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem57.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem57.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem57.TextToControlDistance = 5
        Me.LayoutControlItem58.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem58.Name = "LayoutControlItem12"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem58.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem58.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem58.TextToControlDistance = 5
        Me.LayoutControlItem59.Control = Me.BCalcEditStupNaroc2Rezim2
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem59.Name = "LayoutControlItem16"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem59.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem59.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem59.TextToControlDistance = 5
        Me.LayoutControlItem61.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem61, "LayoutControlItem61")
        Me.LayoutControlItem61.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem61.Name = "LayoutControlItem15"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem61.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem61.TextToControlDistance = 5
        Me.LayoutControlItem62.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem62, "LayoutControlItem62")
        Me.LayoutControlItem62.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem8"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem62.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem62.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem62.TextToControlDistance = 5
        Me.LayoutControlItem63.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem63, "LayoutControlItem63")
        Me.LayoutControlItem63.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem63.Name = "LayoutControlItem10"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem63.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem63.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem63.TextToControlDistance = 5
        Me.LayoutControlItem64.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem64, "LayoutControlItem64")
        Me.LayoutControlItem64.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem64.Name = "LayoutControlItem12"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem64.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem64.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem64.TextToControlDistance = 5
        Me.LayoutControlItem65.Control = Me.BCalcEditStupNaroc2Rezim3
        resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
        Me.LayoutControlItem65.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem65.Name = "LayoutControlItem16"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem65.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem65.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem65.TextToControlDistance = 5
        Me.LayoutControlItem67.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem67, "LayoutControlItem67")
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem67.Name = "LayoutControlItem15"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem67.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem67.TextToControlDistance = 5
        Me.LayoutControlItem68.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem68, "LayoutControlItem68")
        Me.LayoutControlItem68.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem68.Name = "LayoutControlItem8"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem68.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem68.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem68.TextToControlDistance = 5
        Me.LayoutControlItem69.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
        Me.LayoutControlItem69.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem69.Name = "LayoutControlItem10"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem69.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem69.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem69.TextToControlDistance = 5
        Me.LayoutControlItem70.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem70, "LayoutControlItem70")
        Me.LayoutControlItem70.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem70.Name = "LayoutControlItem12"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem70.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem70.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem70.TextToControlDistance = 5
        Me.LayoutControlItem71.Control = Me.BCalcEditStupNarocKoef3
        resources.ApplyResources(Me.LayoutControlItem71, "LayoutControlItem71")
        Me.LayoutControlItem71.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem71.Name = "LayoutControlItem16"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem71.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem71.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem71.TextToControlDistance = 5
        Me.LayoutControlItem73.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem73, "LayoutControlItem73")
        Me.LayoutControlItem73.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem73.Name = "LayoutControlItem15"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem73.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem73.TextToControlDistance = 5
        Me.LayoutControlItem74.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem74, "LayoutControlItem74")
        Me.LayoutControlItem74.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem74.Name = "LayoutControlItem8"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem74.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem74.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem74.TextToControlDistance = 5
        Me.LayoutControlItem75.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem75, "LayoutControlItem75")
        Me.LayoutControlItem75.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem75.Name = "LayoutControlItem10"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem75.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem75.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem75.TextToControlDistance = 5
        Me.LayoutControlItem76.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem76, "LayoutControlItem76")
        Me.LayoutControlItem76.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem76.Name = "LayoutControlItem12"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem76.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem76.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem76.TextToControlDistance = 5
        Me.LayoutControlItem77.Control = Me.BCalcEditStupNaroc3Rezim1
        resources.ApplyResources(Me.LayoutControlItem77, "LayoutControlItem77")
        Me.LayoutControlItem77.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem77.Name = "LayoutControlItem16"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem77.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem77.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem77.TextToControlDistance = 5
        Me.LayoutControlItem79.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem79, "LayoutControlItem79")
        Me.LayoutControlItem79.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem79.Name = "LayoutControlItem15"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem79.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem79.TextToControlDistance = 5
        Me.LayoutControlItem80.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem80, "LayoutControlItem80")
        Me.LayoutControlItem80.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem80.Name = "LayoutControlItem8"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem80.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem80.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem80.TextToControlDistance = 5
        Me.LayoutControlItem81.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem81, "LayoutControlItem81")
        Me.LayoutControlItem81.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem81.Name = "LayoutControlItem10"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem81.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem81.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem81.TextToControlDistance = 5
        Me.LayoutControlItem82.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem82, "LayoutControlItem82")
        Me.LayoutControlItem82.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem82.Name = "LayoutControlItem12"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem82.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem82.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem82.TextToControlDistance = 5
        Me.LayoutControlItem83.Control = Me.BCalcEditStupNaroc3Rezim2
        resources.ApplyResources(Me.LayoutControlItem83, "LayoutControlItem83")
        Me.LayoutControlItem83.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem83.Name = "LayoutControlItem16"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem83.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem83.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem83.TextToControlDistance = 5
        Me.LayoutControlItem85.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem85, "LayoutControlItem85")
        Me.LayoutControlItem85.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem85.Name = "LayoutControlItem15"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem85.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem85.TextToControlDistance = 5
        Me.LayoutControlItem86.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem86, "LayoutControlItem86")
        Me.LayoutControlItem86.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem86.Name = "LayoutControlItem8"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem86.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem86.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem86.TextToControlDistance = 5
        Me.LayoutControlItem87.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem87.Name = "LayoutControlItem10"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem87.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem87.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem87.TextToControlDistance = 5
        Me.LayoutControlItem88.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem88, "LayoutControlItem88")
        Me.LayoutControlItem88.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem88.Name = "LayoutControlItem12"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem88.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem88.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem88.TextToControlDistance = 5
        Me.LayoutControlItem89.Control = Me.BCalcEditStupNaroc3Rezim3
        resources.ApplyResources(Me.LayoutControlItem89, "LayoutControlItem89")
        Me.LayoutControlItem89.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem89.Name = "LayoutControlItem16"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem89.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem89.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem89.TextToControlDistance = 5
        Me.LayoutControlItem91.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem91, "LayoutControlItem91")
        Me.LayoutControlItem91.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem91.Name = "LayoutControlItem15"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem91.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem91.TextToControlDistance = 5
        Me.LayoutControlItem92.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem92, "LayoutControlItem92")
        Me.LayoutControlItem92.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem92.Name = "LayoutControlItem8"
        Me.LayoutControlItem92.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem92.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem92.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem92.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem92.TextToControlDistance = 5
        Me.LayoutControlItem93.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem93, "LayoutControlItem93")
        Me.LayoutControlItem93.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem93.Name = "LayoutControlItem10"
        Me.LayoutControlItem93.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem93.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem93.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem93.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem93.TextToControlDistance = 5
        Me.LayoutControlItem94.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem94, "LayoutControlItem94")
        Me.LayoutControlItem94.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem94.Name = "LayoutControlItem12"
        Me.LayoutControlItem94.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem94.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem94.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem94.TextToControlDistance = 5
        Me.LayoutControlItem95.Control = Me.BCalcEditStupNarocEur3
        resources.ApplyResources(Me.LayoutControlItem95, "LayoutControlItem95")
        Me.LayoutControlItem95.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem95.Name = "LayoutControlItem16"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem95.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem95.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem95.TextToControlDistance = 5
        Me.LayoutControlItem97.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem97, "LayoutControlItem97")
        Me.LayoutControlItem97.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem97.Name = "LayoutControlItem15"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem97.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem97.TextToControlDistance = 5
        Me.LayoutControlItem98.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem98, "LayoutControlItem98")
        Me.LayoutControlItem98.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem98.Name = "LayoutControlItem8"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem98.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem98.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem98.TextToControlDistance = 5
        Me.LayoutControlItem99.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem99, "LayoutControlItem99")
        Me.LayoutControlItem99.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem99.Name = "LayoutControlItem10"
        Me.LayoutControlItem99.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem99.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem99.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem99.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem99.TextToControlDistance = 5
        Me.LayoutControlItem100.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem100, "LayoutControlItem100")
        Me.LayoutControlItem100.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem100.Name = "LayoutControlItem12"
        Me.LayoutControlItem100.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem100.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem100.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem100.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem100.TextToControlDistance = 5
        Me.LayoutControlItem101.Control = Me.BCalcEditStupNarocKoef4
        resources.ApplyResources(Me.LayoutControlItem101, "LayoutControlItem101")
        Me.LayoutControlItem101.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem101.Name = "LayoutControlItem16"
        Me.LayoutControlItem101.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem101.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem101.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem101.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem101.TextToControlDistance = 5
        Me.LayoutControlItem103.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem103, "LayoutControlItem103")
        Me.LayoutControlItem103.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem103.Name = "LayoutControlItem15"
        Me.LayoutControlItem103.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem103.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem103.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem103.TextToControlDistance = 5
        Me.LayoutControlItem104.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem104, "LayoutControlItem104")
        Me.LayoutControlItem104.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem104.Name = "LayoutControlItem8"
        Me.LayoutControlItem104.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem104.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem104.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem104.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem104.TextToControlDistance = 5
        Me.LayoutControlItem105.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem105, "LayoutControlItem105")
        Me.LayoutControlItem105.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem105.Name = "LayoutControlItem10"
        Me.LayoutControlItem105.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem105.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem105.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem105.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem105.TextToControlDistance = 5
        Me.LayoutControlItem106.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem106, "LayoutControlItem106")
        Me.LayoutControlItem106.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem106.Name = "LayoutControlItem12"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem106.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem106.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem106.TextToControlDistance = 5
        Me.LayoutControlItem107.Control = Me.BCalcEditStupNaroc4Rezim1
        resources.ApplyResources(Me.LayoutControlItem107, "LayoutControlItem107")
        Me.LayoutControlItem107.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem107.Name = "LayoutControlItem16"
        Me.LayoutControlItem107.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem107.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem107.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem107.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem107.TextToControlDistance = 5
        Me.LayoutControlItem109.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem109, "LayoutControlItem109")
        Me.LayoutControlItem109.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem109.Name = "LayoutControlItem15"
        Me.LayoutControlItem109.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem109.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem109.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem109.TextToControlDistance = 5
        Me.LayoutControlItem110.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem110, "LayoutControlItem110")
        Me.LayoutControlItem110.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem110.Name = "LayoutControlItem8"
        Me.LayoutControlItem110.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem110.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem110.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem110.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem110.TextToControlDistance = 5
        Me.LayoutControlItem111.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem111, "LayoutControlItem111")
        Me.LayoutControlItem111.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem111.Name = "LayoutControlItem10"
        Me.LayoutControlItem111.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem111.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem111.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem111.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem111.TextToControlDistance = 5
        Me.LayoutControlItem112.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem112, "LayoutControlItem112")
        Me.LayoutControlItem112.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem112.Name = "LayoutControlItem12"
        Me.LayoutControlItem112.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem112.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem112.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem112.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem112.TextToControlDistance = 5
        Me.LayoutControlItem113.Control = Me.BCalcEditStupNaroc4Rezim2
        resources.ApplyResources(Me.LayoutControlItem113, "LayoutControlItem113")
        Me.LayoutControlItem113.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem113.Name = "LayoutControlItem16"
        Me.LayoutControlItem113.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem113.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem113.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem113.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem113.TextToControlDistance = 5
        Me.LayoutControlItem115.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem115, "LayoutControlItem115")
        Me.LayoutControlItem115.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem115.Name = "LayoutControlItem15"
        Me.LayoutControlItem115.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem115.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem115.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem115.TextToControlDistance = 5
        Me.LayoutControlItem116.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem116, "LayoutControlItem116")
        Me.LayoutControlItem116.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem116.Name = "LayoutControlItem8"
        Me.LayoutControlItem116.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem116.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem116.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem116.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem116.TextToControlDistance = 5
        Me.LayoutControlItem117.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem117, "LayoutControlItem117")
        Me.LayoutControlItem117.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem117.Name = "LayoutControlItem10"
        Me.LayoutControlItem117.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem117.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem117.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem117.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem117.TextToControlDistance = 5
        Me.LayoutControlItem118.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem118, "LayoutControlItem118")
        Me.LayoutControlItem118.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem118.Name = "LayoutControlItem12"
        Me.LayoutControlItem118.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem118.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem118.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem118.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem118.TextToControlDistance = 5
        Me.LayoutControlItem119.Control = Me.BCalcEditStupNaroc4Rezim3
        resources.ApplyResources(Me.LayoutControlItem119, "LayoutControlItem119")
        Me.LayoutControlItem119.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem119.Name = "LayoutControlItem16"
        Me.LayoutControlItem119.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem119.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem119.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem119.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem119.TextToControlDistance = 5
        Me.LayoutControlItem121.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem121, "LayoutControlItem121")
        Me.LayoutControlItem121.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem121.Name = "LayoutControlItem15"
        Me.LayoutControlItem121.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem121.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem121.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem121.TextToControlDistance = 5
        Me.LayoutControlItem122.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem122, "LayoutControlItem122")
        Me.LayoutControlItem122.Location = New System.Drawing.Point(75, 0)
    End Sub

End Class
