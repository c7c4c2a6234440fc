Partial Class parPamMzdoveRezimy
    Inherits _parEcoSun


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
        Me.BCalcEditStupNaroc2Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc2Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc2Rezim1.AllowDrop = True
        Me.BCalcEditStupNaroc2Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc2Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc2Rezim1, "BCalcEditStupNaroc2Rezim1")
        Me.BCalcEditStupNaroc2Rezim1.Name = "BCalcEditStupNaroc2Rezim1"
        Me.BCalcEditStupNaroc2Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc2Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc2Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc2Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc2Rezim1.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNaroc2Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc2Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc2Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc2Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur2.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur2, "BCalcEditStupNarocEur2")
        Me.BCalcEditStupNarocEur2.Name = "BCalcEditStupNarocEur2"
        Me.BCalcEditStupNarocEur2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur2.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNarocEur2.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur2.Properties.Precision = 2
        Me.BCalcEditStupNarocEur2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef2.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef2, "BCalcEditStupNarocKoef2")
        Me.BCalcEditStupNarocKoef2.Name = "BCalcEditStupNarocKoef2"
        Me.BCalcEditStupNarocKoef2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef2.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef2.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef2.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc1Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc1Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc1Rezim3, "BCalcEditStupNaroc1Rezim3")
        Me.BCalcEditStupNaroc1Rezim3.Name = "BCalcEditStupNaroc1Rezim3"
        Me.BCalcEditStupNaroc1Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc1Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc1Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim3.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNaroc1Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc1Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc1Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc1Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc1Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc1Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc1Rezim2, "BCalcEditStupNaroc1Rezim2")
        Me.BCalcEditStupNaroc1Rezim2.Name = "BCalcEditStupNaroc1Rezim2"
        Me.BCalcEditStupNaroc1Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc1Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc1Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim2.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNaroc1Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc1Rezim2.Properties.Precision = 2
        Me.BCalcEditStupNaroc1Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc1Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc1Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc1Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc1Rezim1, "BCalcEditStupNaroc1Rezim1")
        Me.BCalcEditStupNaroc1Rezim1.Name = "BCalcEditStupNaroc1Rezim1"
        Me.BCalcEditStupNaroc1Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc1Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc1Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc1Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc1Rezim1.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNaroc1Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc1Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc1Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc1Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur1.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur1, "BCalcEditStupNarocEur1")
        Me.BCalcEditStupNarocEur1.Name = "BCalcEditStupNarocEur1"
        Me.BCalcEditStupNarocEur1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur1.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNarocEur1.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur1.Properties.Precision = 2
        Me.BCalcEditStupNarocEur1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditMinHodinovaTarifa.EnterMoveNextControl = True
        Me.BCalcEditMinHodinovaTarifa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinHodinovaTarifa, "BCalcEditMinHodinovaTarifa")
        Me.BCalcEditMinHodinovaTarifa.Name = "BCalcEditMinHodinovaTarifa"
        Me.BCalcEditMinHodinovaTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinHodinovaTarifa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMinHodinovaTarifa.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinHodinovaTarifa.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinHodinovaTarifa.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinHodinovaTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinHodinovaTarifa.Properties.Mask.EditMask = resources.GetString("BCalcEditMinHodinovaTarifa.Properties.Mask.EditMask")
        Me.BCalcEditMinHodinovaTarifa.Properties.Precision = 2
        Me.BCalcEditMinHodinovaTarifa.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinHodinovaTarifa.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditMesacnaMzda.EnterMoveNextControl = True
        Me.BCalcEditMesacnaMzda.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesacnaMzda, "BCalcEditMesacnaMzda")
        Me.BCalcEditMesacnaMzda.Name = "BCalcEditMesacnaMzda"
        Me.BCalcEditMesacnaMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesacnaMzda.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesacnaMzda.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesacnaMzda.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesacnaMzda.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesacnaMzda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesacnaMzda.Properties.Mask.EditMask = resources.GetString("BCalcEditMesacnaMzda.Properties.Mask.EditMask")
        Me.BCalcEditMesacnaMzda.Properties.Precision = 2
        Me.BCalcEditMesacnaMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesacnaMzda.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef1.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef1, "BCalcEditStupNarocKoef1")
        Me.BCalcEditStupNarocKoef1.Name = "BCalcEditStupNarocKoef1"
        Me.BCalcEditStupNarocKoef1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef1.Properties.Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef1.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef1.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem15, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem34, Me.LayoutControlItem48, Me.LayoutControlItem54, Me.LayoutControlItem60, Me.LayoutControlItem66, Me.LayoutControlItem72, Me.LayoutControlItem78, Me.LayoutControlItem84, Me.LayoutControlItem90, Me.LayoutControlItem96, Me.LayoutControlItem102, Me.LayoutControlItem108, Me.LayoutControlItem114, Me.LayoutControlItem120, Me.LayoutControlItem126, Me.LayoutControlItem132, Me.LayoutControlItem138, Me.LayoutControlItem144, Me.LayoutControlItem150, Me.LayoutControlItem156, Me.LayoutControlItem162, Me.LayoutControlItem168, Me.LayoutControlItem174, Me.LayoutControlItem180, Me.LayoutControlItem186, Me.LayoutControlItem192, Me.LayoutControlItem198, Me.LayoutControlItem204, Me.LayoutControlItem210, Me.LayoutControlItem216, Me.LayoutControlItem222, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem223, Me.LayoutControlItemLabel1, Me.LayoutControlItemLabel5, Me.LayoutControlItemLabel4, Me.LayoutControlItemLabel2, Me.LayoutControlItemLabel3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 414)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlItem4.Control = Me.BCalcEditMesacnaMzda
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(215, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        Me.LayoutControlItem6.Control = Me.BCalcEditMinHodinovaTarifa
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(215, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(215, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(305, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(215, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(305, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem15.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.BCalcEditStupNarocKoef1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        Me.LayoutControlItem8.Control = Me.BCalcEditStupNarocEur1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(78, 219)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        Me.LayoutControlItem10.Control = Me.BCalcEditStupNaroc1Rezim1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(188, 219)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        Me.LayoutControlItem12.Control = Me.BCalcEditStupNaroc1Rezim2
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(298, 219)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        Me.LayoutControlItem16.Control = Me.BCalcEditStupNaroc1Rezim3
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(408, 219)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        Me.LayoutControlItem34.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem34.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem34.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem34.Control = Me.BCalcEditStupNarocKoef2
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 249)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        Me.LayoutControlItem48.Control = Me.BCalcEditStupNarocEur2
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(78, 249)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem48.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem48.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem48.TextToControlDistance = 5
        Me.LayoutControlItem54.Control = Me.BCalcEditStupNaroc2Rezim1
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(188, 249)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem54.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem54.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem54.TextToControlDistance = 5
        Me.LayoutControlItem60.Control = Me.BCalcEditStupNaroc2Rezim2
        resources.ApplyResources(Me.LayoutControlItem60, "LayoutControlItem60")
        Me.LayoutControlItem60.Location = New System.Drawing.Point(298, 249)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem60.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem60.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem60.TextToControlDistance = 5
        Me.LayoutControlItem66.Control = Me.BCalcEditStupNaroc2Rezim3
        resources.ApplyResources(Me.LayoutControlItem66, "LayoutControlItem66")
        Me.LayoutControlItem66.Location = New System.Drawing.Point(408, 249)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem66.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem66.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem66.TextToControlDistance = 5
        Me.LayoutControlItem72.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem72.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem72.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem72.Control = Me.BCalcEditStupNarocKoef3
        resources.ApplyResources(Me.LayoutControlItem72, "LayoutControlItem72")
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem72.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem72.TextToControlDistance = 5
        Me.LayoutControlItem78.Control = Me.BCalcEditStupNaroc3Rezim1
        resources.ApplyResources(Me.LayoutControlItem78, "LayoutControlItem78")
        Me.LayoutControlItem78.Location = New System.Drawing.Point(188, 279)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem78.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem78.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem78.TextToControlDistance = 5
        Me.LayoutControlItem84.Control = Me.BCalcEditStupNaroc3Rezim2
        resources.ApplyResources(Me.LayoutControlItem84, "LayoutControlItem84")
        Me.LayoutControlItem84.Location = New System.Drawing.Point(298, 279)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem84.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem84.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem84.TextToControlDistance = 5
        Me.LayoutControlItem90.Control = Me.BCalcEditStupNaroc3Rezim3
        resources.ApplyResources(Me.LayoutControlItem90, "LayoutControlItem90")
        Me.LayoutControlItem90.Location = New System.Drawing.Point(408, 279)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem90.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem90.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem90.TextToControlDistance = 5
        Me.LayoutControlItem96.Control = Me.BCalcEditStupNarocEur3
        resources.ApplyResources(Me.LayoutControlItem96, "LayoutControlItem96")
        Me.LayoutControlItem96.Location = New System.Drawing.Point(78, 279)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem96.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem96.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem96.TextToControlDistance = 5
        Me.LayoutControlItem102.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem102.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem102.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem102.Control = Me.BCalcEditStupNarocKoef4
        resources.ApplyResources(Me.LayoutControlItem102, "LayoutControlItem102")
        Me.LayoutControlItem102.Location = New System.Drawing.Point(0, 309)
        Me.LayoutControlItem102.Name = "LayoutControlItem102"
        Me.LayoutControlItem102.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem102.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem102.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem102.TextToControlDistance = 5
        Me.LayoutControlItem108.Control = Me.BCalcEditStupNaroc4Rezim1
        resources.ApplyResources(Me.LayoutControlItem108, "LayoutControlItem108")
        Me.LayoutControlItem108.Location = New System.Drawing.Point(188, 309)
        Me.LayoutControlItem108.Name = "LayoutControlItem108"
        Me.LayoutControlItem108.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem108.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem108.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem108.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem108.TextToControlDistance = 5
        Me.LayoutControlItem114.Control = Me.BCalcEditStupNaroc4Rezim2
        resources.ApplyResources(Me.LayoutControlItem114, "LayoutControlItem114")
        Me.LayoutControlItem114.Location = New System.Drawing.Point(298, 309)
        Me.LayoutControlItem114.Name = "LayoutControlItem114"
        Me.LayoutControlItem114.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem114.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem114.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem114.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem114.TextToControlDistance = 5
        Me.LayoutControlItem120.Control = Me.BCalcEditStupNaroc4Rezim3
        resources.ApplyResources(Me.LayoutControlItem120, "LayoutControlItem120")
        Me.LayoutControlItem120.Location = New System.Drawing.Point(408, 309)
        Me.LayoutControlItem120.Name = "LayoutControlItem120"
        Me.LayoutControlItem120.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem120.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem120.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem120.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem120.TextToControlDistance = 5
        Me.LayoutControlItem126.Control = Me.BCalcEditStupNarocEur4
        resources.ApplyResources(Me.LayoutControlItem126, "LayoutControlItem126")
        Me.LayoutControlItem126.Location = New System.Drawing.Point(78, 309)
        Me.LayoutControlItem126.Name = "LayoutControlItem126"
        Me.LayoutControlItem126.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem126.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem126.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem126.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem126.TextToControlDistance = 5
        Me.LayoutControlItem132.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem132.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem132.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem132.Control = Me.BCalcEditStupNarocKoef5
        resources.ApplyResources(Me.LayoutControlItem132, "LayoutControlItem132")
        Me.LayoutControlItem132.Location = New System.Drawing.Point(0, 339)
        Me.LayoutControlItem132.Name = "LayoutControlItem132"
        Me.LayoutControlItem132.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem132.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem132.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem132.TextToControlDistance = 5
        Me.LayoutControlItem138.Control = Me.BCalcEditStupNaroc5Rezim2
        resources.ApplyResources(Me.LayoutControlItem138, "LayoutControlItem138")
        Me.LayoutControlItem138.Location = New System.Drawing.Point(298, 339)
        Me.LayoutControlItem138.Name = "LayoutControlItem138"
        Me.LayoutControlItem138.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem138.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem138.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem138.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem138.TextToControlDistance = 5
        Me.LayoutControlItem144.Control = Me.BCalcEditStupNaroc5Rezim1
        resources.ApplyResources(Me.LayoutControlItem144, "LayoutControlItem144")
        Me.LayoutControlItem144.Location = New System.Drawing.Point(188, 339)
        Me.LayoutControlItem144.Name = "LayoutControlItem144"
        Me.LayoutControlItem144.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem144.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem144.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem144.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem144.TextToControlDistance = 5
        Me.LayoutControlItem150.Control = Me.BCalcEditStupNaroc5Rezim3
        resources.ApplyResources(Me.LayoutControlItem150, "LayoutControlItem150")
        Me.LayoutControlItem150.Location = New System.Drawing.Point(408, 339)
        Me.LayoutControlItem150.Name = "LayoutControlItem150"
        Me.LayoutControlItem150.Size = New System.Drawing.Size(112, 30)
        Me.LayoutControlItem150.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem150.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem150.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem150.TextToControlDistance = 5
        Me.LayoutControlItem156.Control = Me.BCalcEditStupNarocEur5
        resources.ApplyResources(Me.LayoutControlItem156, "LayoutControlItem156")
        Me.LayoutControlItem156.Location = New System.Drawing.Point(78, 339)
        Me.LayoutControlItem156.Name = "LayoutControlItem156"
        Me.LayoutControlItem156.Size = New System.Drawing.Size(110, 30)
        Me.LayoutControlItem156.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem156.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem156.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem156.TextToControlDistance = 5
        Me.LayoutControlItem162.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem162.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem162.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem162.Control = Me.BCalcEditStupNarocKoef6
        resources.ApplyResources(Me.LayoutControlItem162, "LayoutControlItem162")
        Me.LayoutControlItem162.Location = New System.Drawing.Point(0, 369)
        Me.LayoutControlItem162.Name = "LayoutControlItem162"
        Me.LayoutControlItem162.Size = New System.Drawing.Size(78, 45)
        Me.LayoutControlItem162.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem162.TextSize = New System.Drawing.Size(10, 13)
        Me.LayoutControlItem162.TextToControlDistance = 5
        Me.LayoutControlItem168.Control = Me.BCalcEditStupNarocEur6
        resources.ApplyResources(Me.LayoutControlItem168, "LayoutControlItem168")
        Me.LayoutControlItem168.Location = New System.Drawing.Point(78, 369)
        Me.LayoutControlItem168.Name = "LayoutControlItem168"
        Me.LayoutControlItem168.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem168.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem168.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem168.TextSize = New System.Drawing.Size(16, 13)
        Me.LayoutControlItem168.TextToControlDistance = 5
        Me.LayoutControlItem174.Control = Me.BCalcEditStupNaroc6Rezim1
        resources.ApplyResources(Me.LayoutControlItem174, "LayoutControlItem174")
        Me.LayoutControlItem174.Location = New System.Drawing.Point(188, 369)
        Me.LayoutControlItem174.Name = "LayoutControlItem174"
        Me.LayoutControlItem174.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem174.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem174.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem174.TextSize = New System.Drawing.Size(42, 13)
        Me.LayoutControlItem174.TextToControlDistance = 5
        Me.LayoutControlItem180.Control = Me.BCalcEditStupNaroc6Rezim2
        resources.ApplyResources(Me.LayoutControlItem180, "LayoutControlItem180")
        Me.LayoutControlItem180.Location = New System.Drawing.Point(298, 369)
        Me.LayoutControlItem180.Name = "LayoutControlItem180"
        Me.LayoutControlItem180.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem180.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem180.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem180.TextSize = New System.Drawing.Size(42, 13)
    End Sub

End Class
