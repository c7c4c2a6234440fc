Partial Class parPamMzdoveRezimy
    Inherits _parEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamMzdoveRezimy))
        Me.BCalcEditRezim3Eur.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim3Eur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim3Eur.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim3Eur.Properties.Mask.EditMask")
        Me.BCalcEditRezim3Eur.Properties.Precision = 2
        Me.BCalcEditRezim3Eur.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim3Eur.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditRezim3Hod.EnterMoveNextControl = True
        Me.BCalcEditRezim3Hod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezim3Hod, "BCalcEditRezim3Hod")
        Me.BCalcEditRezim3Hod.Name = "BCalcEditRezim3Hod"
        Me.BCalcEditRezim3Hod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezim3Hod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezim3Hod.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim3Hod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRezim3Hod.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim3Hod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim3Hod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim3Hod.Properties.Mask.EditMask")
        Me.BCalcEditRezim3Hod.Properties.Precision = 2
        Me.BCalcEditRezim3Hod.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim3Hod.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditRezim2Eur.EnterMoveNextControl = True
        Me.BCalcEditRezim2Eur.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezim2Eur, "BCalcEditRezim2Eur")
        Me.BCalcEditRezim2Eur.Name = "BCalcEditRezim2Eur"
        Me.BCalcEditRezim2Eur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezim2Eur.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezim2Eur.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim2Eur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRezim2Eur.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim2Eur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim2Eur.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim2Eur.Properties.Mask.EditMask")
        Me.BCalcEditRezim2Eur.Properties.Precision = 2
        Me.BCalcEditRezim2Eur.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim2Eur.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditRezim2Hod.EnterMoveNextControl = True
        Me.BCalcEditRezim2Hod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezim2Hod, "BCalcEditRezim2Hod")
        Me.BCalcEditRezim2Hod.Name = "BCalcEditRezim2Hod"
        Me.BCalcEditRezim2Hod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezim2Hod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezim2Hod.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim2Hod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRezim2Hod.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim2Hod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim2Hod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim2Hod.Properties.Mask.EditMask")
        Me.BCalcEditRezim2Hod.Properties.Precision = 2
        Me.BCalcEditRezim2Hod.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim2Hod.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditRezim1Eur.EnterMoveNextControl = True
        Me.BCalcEditRezim1Eur.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezim1Eur, "BCalcEditRezim1Eur")
        Me.BCalcEditRezim1Eur.Name = "BCalcEditRezim1Eur"
        Me.BCalcEditRezim1Eur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezim1Eur.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezim1Eur.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim1Eur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRezim1Eur.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim1Eur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim1Eur.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim1Eur.Properties.Mask.EditMask")
        Me.BCalcEditRezim1Eur.Properties.Precision = 2
        Me.BCalcEditRezim1Eur.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim1Eur.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditRezim1Hod.EnterMoveNextControl = True
        Me.BCalcEditRezim1Hod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezim1Hod, "BCalcEditRezim1Hod")
        Me.BCalcEditRezim1Hod.Name = "BCalcEditRezim1Hod"
        Me.BCalcEditRezim1Hod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezim1Hod.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezim1Hod.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim1Hod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRezim1Hod.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRezim1Hod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditRezim1Hod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditRezim1Hod.Properties.Mask.EditMask")
        Me.BCalcEditRezim1Hod.Properties.Precision = 2
        Me.BCalcEditRezim1Hod.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezim1Hod.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc6Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc6Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc6Rezim3, "BCalcEditStupNaroc6Rezim3")
        Me.BCalcEditStupNaroc6Rezim3.Name = "BCalcEditStupNaroc6Rezim3"
        Me.BCalcEditStupNaroc6Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc6Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc6Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc6Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc6Rezim3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc6Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc6Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc6Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc6Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc6Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc6Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc6Rezim2, "BCalcEditStupNaroc6Rezim2")
        Me.BCalcEditStupNaroc6Rezim2.Name = "BCalcEditStupNaroc6Rezim2"
        Me.BCalcEditStupNaroc6Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc6Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc6Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc6Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc6Rezim2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc6Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc6Rezim2.Properties.Precision = 2
        Me.BCalcEditStupNaroc6Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc6Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc6Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc6Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc6Rezim1, "BCalcEditStupNaroc6Rezim1")
        Me.BCalcEditStupNaroc6Rezim1.Name = "BCalcEditStupNaroc6Rezim1"
        Me.BCalcEditStupNaroc6Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc6Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc6Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc6Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc6Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc6Rezim1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc6Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc6Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc6Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc6Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur6.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur6, "BCalcEditStupNarocEur6")
        Me.BCalcEditStupNarocEur6.Name = "BCalcEditStupNarocEur6"
        Me.BCalcEditStupNarocEur6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur6.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur6.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocEur6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocEur6.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur6.Properties.Precision = 2
        Me.BCalcEditStupNarocEur6.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur6.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef6.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef6, "BCalcEditStupNarocKoef6")
        Me.BCalcEditStupNarocKoef6.Name = "BCalcEditStupNarocKoef6"
        Me.BCalcEditStupNarocKoef6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef6.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef6.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocKoef6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef6.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef6.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef6.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef6.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur5.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur5, "BCalcEditStupNarocEur5")
        Me.BCalcEditStupNarocEur5.Name = "BCalcEditStupNarocEur5"
        Me.BCalcEditStupNarocEur5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur5.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur5.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocEur5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocEur5.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur5.Properties.Precision = 2
        Me.BCalcEditStupNarocEur5.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc5Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc5Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc5Rezim3, "BCalcEditStupNaroc5Rezim3")
        Me.BCalcEditStupNaroc5Rezim3.Name = "BCalcEditStupNaroc5Rezim3"
        Me.BCalcEditStupNaroc5Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc5Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc5Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc5Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc5Rezim3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc5Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc5Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc5Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc5Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc5Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc5Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc5Rezim1, "BCalcEditStupNaroc5Rezim1")
        Me.BCalcEditStupNaroc5Rezim1.Name = "BCalcEditStupNaroc5Rezim1"
        Me.BCalcEditStupNaroc5Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc5Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc5Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc5Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc5Rezim1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc5Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc5Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc5Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc5Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc5Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc5Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc5Rezim2, "BCalcEditStupNaroc5Rezim2")
        Me.BCalcEditStupNaroc5Rezim2.Name = "BCalcEditStupNaroc5Rezim2"
        Me.BCalcEditStupNaroc5Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc5Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc5Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc5Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc5Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc5Rezim2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc5Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc5Rezim2.Properties.Precision = 2
        Me.BCalcEditStupNaroc5Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc5Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef5.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef5, "BCalcEditStupNarocKoef5")
        Me.BCalcEditStupNarocKoef5.Name = "BCalcEditStupNarocKoef5"
        Me.BCalcEditStupNarocKoef5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef5.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef5.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocKoef5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef5.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef5.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef5.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur4.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur4, "BCalcEditStupNarocEur4")
        Me.BCalcEditStupNarocEur4.Name = "BCalcEditStupNarocEur4"
        Me.BCalcEditStupNarocEur4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur4.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur4.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocEur4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocEur4.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur4.Properties.Precision = 2
        Me.BCalcEditStupNarocEur4.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc4Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc4Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc4Rezim3, "BCalcEditStupNaroc4Rezim3")
        Me.BCalcEditStupNaroc4Rezim3.Name = "BCalcEditStupNaroc4Rezim3"
        Me.BCalcEditStupNaroc4Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc4Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc4Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc4Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc4Rezim3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc4Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc4Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc4Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc4Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc4Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc4Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc4Rezim2, "BCalcEditStupNaroc4Rezim2")
        Me.BCalcEditStupNaroc4Rezim2.Name = "BCalcEditStupNaroc4Rezim2"
        Me.BCalcEditStupNaroc4Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc4Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc4Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc4Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc4Rezim2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc4Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc4Rezim2.Properties.Precision = 2
        Me.BCalcEditStupNaroc4Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc4Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc4Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc4Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc4Rezim1, "BCalcEditStupNaroc4Rezim1")
        Me.BCalcEditStupNaroc4Rezim1.Name = "BCalcEditStupNaroc4Rezim1"
        Me.BCalcEditStupNaroc4Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc4Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc4Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc4Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc4Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc4Rezim1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc4Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc4Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc4Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc4Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef4.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef4, "BCalcEditStupNarocKoef4")
        Me.BCalcEditStupNarocKoef4.Name = "BCalcEditStupNarocKoef4"
        Me.BCalcEditStupNarocKoef4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef4.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef4.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocKoef4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef4.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef4.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef4.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocEur3.EnterMoveNextControl = True
        Me.BCalcEditStupNarocEur3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocEur3, "BCalcEditStupNarocEur3")
        Me.BCalcEditStupNarocEur3.Name = "BCalcEditStupNarocEur3"
        Me.BCalcEditStupNarocEur3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocEur3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocEur3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocEur3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocEur3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocEur3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocEur3.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocEur3.Properties.Precision = 2
        Me.BCalcEditStupNarocEur3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocEur3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc3Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc3Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc3Rezim3, "BCalcEditStupNaroc3Rezim3")
        Me.BCalcEditStupNaroc3Rezim3.Name = "BCalcEditStupNaroc3Rezim3"
        Me.BCalcEditStupNaroc3Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc3Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc3Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc3Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc3Rezim3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc3Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc3Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc3Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc3Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc3Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc3Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc3Rezim2, "BCalcEditStupNaroc3Rezim2")
        Me.BCalcEditStupNaroc3Rezim2.Name = "BCalcEditStupNaroc3Rezim2"
        Me.BCalcEditStupNaroc3Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc3Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc3Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc3Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc3Rezim2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc3Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc3Rezim2.Properties.Precision = 2
        Me.BCalcEditStupNaroc3Rezim2.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc3Rezim2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc3Rezim1.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc3Rezim1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc3Rezim1, "BCalcEditStupNaroc3Rezim1")
        Me.BCalcEditStupNaroc3Rezim1.Name = "BCalcEditStupNaroc3Rezim1"
        Me.BCalcEditStupNaroc3Rezim1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc3Rezim1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc3Rezim1.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc3Rezim1.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc3Rezim1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc3Rezim1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc3Rezim1.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc3Rezim1.Properties.Precision = 2
        Me.BCalcEditStupNaroc3Rezim1.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc3Rezim1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNarocKoef3.EnterMoveNextControl = True
        Me.BCalcEditStupNarocKoef3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNarocKoef3, "BCalcEditStupNarocKoef3")
        Me.BCalcEditStupNarocKoef3.Name = "BCalcEditStupNarocKoef3"
        Me.BCalcEditStupNarocKoef3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNarocKoef3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNarocKoef3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNarocKoef3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNarocKoef3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNarocKoef3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNarocKoef3.Properties.Mask.EditMask")
        Me.BCalcEditStupNarocKoef3.Properties.Precision = 2
        Me.BCalcEditStupNarocKoef3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNarocKoef3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc2Rezim3.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc2Rezim3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc2Rezim3, "BCalcEditStupNaroc2Rezim3")
        Me.BCalcEditStupNaroc2Rezim3.Name = "BCalcEditStupNaroc2Rezim3"
        Me.BCalcEditStupNaroc2Rezim3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc2Rezim3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc2Rezim3.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc2Rezim3.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc2Rezim3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc2Rezim3.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc2Rezim3.Properties.Precision = 2
        Me.BCalcEditStupNaroc2Rezim3.StyleController = Me.BLayoutControl1
        Me.BCalcEditStupNaroc2Rezim3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditStupNaroc2Rezim2.EnterMoveNextControl = True
        Me.BCalcEditStupNaroc2Rezim2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditStupNaroc2Rezim2, "BCalcEditStupNaroc2Rezim2")
        Me.BCalcEditStupNaroc2Rezim2.Name = "BCalcEditStupNaroc2Rezim2"
        Me.BCalcEditStupNaroc2Rezim2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditStupNaroc2Rezim2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditStupNaroc2Rezim2.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditStupNaroc2Rezim2.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditStupNaroc2Rezim2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditStupNaroc2Rezim2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditStupNaroc2Rezim2.Properties.Mask.EditMask")
        Me.BCalcEditStupNaroc2Rezim2.Properties.Precision = 2
    End Sub

End Class
