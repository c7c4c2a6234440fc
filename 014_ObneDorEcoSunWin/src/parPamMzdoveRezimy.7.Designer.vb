Partial Class parPamMzdoveRezimy
    Inherits _parEcoSun

    'Pozn.: nasledujúci postup je vyžadovaný disaignérom Windows Form Designer-a
    'Môže sa upravovať použitím disaignéra Windows Form Designer-a
    'Nepomocou editora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
  Private sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
        '
        'LayoutControlItem189
        '
        Me.LayoutControlItem189.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem189.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem189.TextToControlDistance = 5
        '
        'LayoutControlItem190
        '
        Me.LayoutControlItem190.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem190, "LayoutControlItem190")
        Me.LayoutControlItem190.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem190.Name = "LayoutControlItem12"
        Me.LayoutControlItem190.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem190.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem190.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem190.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem190.TextToControlDistance = 5
        '
        'LayoutControlItem191
        '
        Me.LayoutControlItem191.Control = Me.BCalcEditRezim1Hod
        resources.ApplyResources(Me.LayoutControlItem191, "LayoutControlItem191")
        Me.LayoutControlItem191.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem191.Name = "LayoutControlItem16"
        Me.LayoutControlItem191.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem191.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem191.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem191.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem191.TextToControlDistance = 5
        '
        'LayoutControlItem193
        '
        Me.LayoutControlItem193.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem193, "LayoutControlItem193")
        Me.LayoutControlItem193.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem193.Name = "LayoutControlItem15"
        Me.LayoutControlItem193.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem193.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem193.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem193.TextToControlDistance = 5
        '
        'LayoutControlItem194
        '
        Me.LayoutControlItem194.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem194, "LayoutControlItem194")
        Me.LayoutControlItem194.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem194.Name = "LayoutControlItem8"
        Me.LayoutControlItem194.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem194.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem194.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem194.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem194.TextToControlDistance = 5
        '
        'LayoutControlItem195
        '
        Me.LayoutControlItem195.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem195, "LayoutControlItem195")
        Me.LayoutControlItem195.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem195.Name = "LayoutControlItem10"
        Me.LayoutControlItem195.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem195.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem195.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem195.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem195.TextToControlDistance = 5
        '
        'LayoutControlItem196
        '
        Me.LayoutControlItem196.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem196, "LayoutControlItem196")
        Me.LayoutControlItem196.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem196.Name = "LayoutControlItem12"
        Me.LayoutControlItem196.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem196.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem196.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem196.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem196.TextToControlDistance = 5
        '
        'LayoutControlItem197
        '
        Me.LayoutControlItem197.Control = Me.BCalcEditRezim1Eur
        resources.ApplyResources(Me.LayoutControlItem197, "LayoutControlItem197")
        Me.LayoutControlItem197.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem197.Name = "LayoutControlItem16"
        Me.LayoutControlItem197.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem197.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem197.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem197.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem197.TextToControlDistance = 5
        '
        'LayoutControlItem199
        '
        Me.LayoutControlItem199.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem199, "LayoutControlItem199")
        Me.LayoutControlItem199.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem199.Name = "LayoutControlItem15"
        Me.LayoutControlItem199.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem199.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem199.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem199.TextToControlDistance = 5
        '
        'LayoutControlItem200
        '
        Me.LayoutControlItem200.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem200, "LayoutControlItem200")
        Me.LayoutControlItem200.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem200.Name = "LayoutControlItem8"
        Me.LayoutControlItem200.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem200.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem200.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem200.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem200.TextToControlDistance = 5
        '
        'LayoutControlItem201
        '
        Me.LayoutControlItem201.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem201, "LayoutControlItem201")
        Me.LayoutControlItem201.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem201.Name = "LayoutControlItem10"
        Me.LayoutControlItem201.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem201.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem201.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem201.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem201.TextToControlDistance = 5
        '
        'LayoutControlItem202
        '
        Me.LayoutControlItem202.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem202, "LayoutControlItem202")
        Me.LayoutControlItem202.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem202.Name = "LayoutControlItem12"
        Me.LayoutControlItem202.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem202.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem202.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem202.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem202.TextToControlDistance = 5
        '
        'LayoutControlItem203
        '
        Me.LayoutControlItem203.Control = Me.BCalcEditRezim2Hod
        resources.ApplyResources(Me.LayoutControlItem203, "LayoutControlItem203")
        Me.LayoutControlItem203.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem203.Name = "LayoutControlItem16"
        Me.LayoutControlItem203.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem203.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem203.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem203.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem203.TextToControlDistance = 5
        '
        'LayoutControlItem205
        '
        Me.LayoutControlItem205.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem205, "LayoutControlItem205")
        Me.LayoutControlItem205.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem205.Name = "LayoutControlItem15"
        Me.LayoutControlItem205.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem205.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem205.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem205.TextToControlDistance = 5
        '
        'LayoutControlItem206
        '
        Me.LayoutControlItem206.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem206, "LayoutControlItem206")
        Me.LayoutControlItem206.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem206.Name = "LayoutControlItem8"
        Me.LayoutControlItem206.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem206.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem206.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem206.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem206.TextToControlDistance = 5
        '
        'LayoutControlItem207
        '
        Me.LayoutControlItem207.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem207, "LayoutControlItem207")
        Me.LayoutControlItem207.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem207.Name = "LayoutControlItem10"
        Me.LayoutControlItem207.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem207.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem207.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem207.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem207.TextToControlDistance = 5
        '
        'LayoutControlItem208
        '
        Me.LayoutControlItem208.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem208, "LayoutControlItem208")
        Me.LayoutControlItem208.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem208.Name = "LayoutControlItem12"
        Me.LayoutControlItem208.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem208.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem208.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem208.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem208.TextToControlDistance = 5
        '
        'LayoutControlItem209
        '
        Me.LayoutControlItem209.Control = Me.BCalcEditRezim2Eur
        resources.ApplyResources(Me.LayoutControlItem209, "LayoutControlItem209")
        Me.LayoutControlItem209.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem209.Name = "LayoutControlItem16"
        Me.LayoutControlItem209.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem209.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem209.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem209.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem209.TextToControlDistance = 5
        '
        'LayoutControlItem211
        '
        Me.LayoutControlItem211.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem211, "LayoutControlItem211")
        Me.LayoutControlItem211.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem211.Name = "LayoutControlItem15"
        Me.LayoutControlItem211.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem211.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem211.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem211.TextToControlDistance = 5
        '
        'LayoutControlItem212
        '
        Me.LayoutControlItem212.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem212, "LayoutControlItem212")
        Me.LayoutControlItem212.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem212.Name = "LayoutControlItem8"
        Me.LayoutControlItem212.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem212.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem212.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem212.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem212.TextToControlDistance = 5
        '
        'LayoutControlItem213
        '
        Me.LayoutControlItem213.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem213, "LayoutControlItem213")
        Me.LayoutControlItem213.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem213.Name = "LayoutControlItem10"
        Me.LayoutControlItem213.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem213.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem213.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem213.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem213.TextToControlDistance = 5
        '
        'LayoutControlItem214
        '
        Me.LayoutControlItem214.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem214, "LayoutControlItem214")
        Me.LayoutControlItem214.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem214.Name = "LayoutControlItem12"
        Me.LayoutControlItem214.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem214.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem214.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem214.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem214.TextToControlDistance = 5
        '
        'LayoutControlItem215
        '
        Me.LayoutControlItem215.Control = Me.BCalcEditRezim3Hod
        resources.ApplyResources(Me.LayoutControlItem215, "LayoutControlItem215")
        Me.LayoutControlItem215.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem215.Name = "LayoutControlItem16"
        Me.LayoutControlItem215.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem215.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem215.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem215.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem215.TextToControlDistance = 5
        '
        'LayoutControlItem217
        '
        Me.LayoutControlItem217.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem217, "LayoutControlItem217")
        Me.LayoutControlItem217.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem217.Name = "LayoutControlItem15"
        Me.LayoutControlItem217.Size = New System.Drawing.Size(75, 235)
        Me.LayoutControlItem217.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem217.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem217.TextToControlDistance = 5
        '
        'LayoutControlItem218
        '
        Me.LayoutControlItem218.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem218, "LayoutControlItem218")
        Me.LayoutControlItem218.Location = New System.Drawing.Point(75, 0)
        Me.LayoutControlItem218.Name = "LayoutControlItem8"
        Me.LayoutControlItem218.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem218.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem218.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem218.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem218.TextToControlDistance = 5
        '
        'LayoutControlItem219
        '
        Me.LayoutControlItem219.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem219, "LayoutControlItem219")
        Me.LayoutControlItem219.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem219.Name = "LayoutControlItem10"
        Me.LayoutControlItem219.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem219.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem219.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem219.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem219.TextToControlDistance = 5
        '
        'LayoutControlItem220
        '
        Me.LayoutControlItem220.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem220, "LayoutControlItem220")
        Me.LayoutControlItem220.Location = New System.Drawing.Point(295, 0)
        Me.LayoutControlItem220.Name = "LayoutControlItem12"
        Me.LayoutControlItem220.Size = New System.Drawing.Size(110, 235)
        Me.LayoutControlItem220.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem220.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem220.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem220.TextToControlDistance = 5
        '
        'LayoutControlItem221
        '
        Me.LayoutControlItem221.Control = Me.BCalcEditRezim3Eur
        resources.ApplyResources(Me.LayoutControlItem221, "LayoutControlItem221")
        Me.LayoutControlItem221.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem221.Name = "LayoutControlItem16"
        Me.LayoutControlItem221.Size = New System.Drawing.Size(109, 235)
        Me.LayoutControlItem221.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem221.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem221.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem221.TextToControlDistance = 5
        '
        'parPamMzdoveRezimy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamMzdoveRezimy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(false)
        CType(Me.BCheckEditZvysitPriemZarobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim3Eur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim3Hod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim2Eur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim2Hod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim1Eur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezim1Hod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc6Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc6Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc6Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc5Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc5Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc5Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc4Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc4Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc4Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc3Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc3Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc3Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc2Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc2Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc2Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc1Rezim3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc1Rezim2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNaroc1Rezim1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocEur1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinHodinovaTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesacnaMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditStupNarocKoef1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem156, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem162, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem168, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem174, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem186, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem192, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem198, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem210, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem216, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem222, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem223, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem139, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem142, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem143, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem145, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem146, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem148, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem149, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem151, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem152, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem153, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem154, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem157, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem158, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem159, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem160, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem161, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem163, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem164, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem165, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem166, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem167, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem169, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem170, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem171, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem172, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem173, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem175, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem176, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem177, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem178, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem179, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem181, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem182, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem183, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem184, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem185, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem187, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem188, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem189, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem190, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem191, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem193, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem194, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem195, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem196, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem197, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem199, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem205, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem208, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem209, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem211, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem212, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem213, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem214, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem215, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem217, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem218, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem219, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem220, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem221, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub
End Class
