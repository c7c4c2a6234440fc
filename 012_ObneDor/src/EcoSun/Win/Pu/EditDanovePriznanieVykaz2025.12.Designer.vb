Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        Me.BDs07tabDr4datumOd.Name = "BDs07tabDr4datumOd"
        Me.BDs07tabDr4datumOd.NoUpAndDown = True
        Me.BDs07tabDr4datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr4datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr4datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr4datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BTs07dic, "BTs07dic")
        Me.BTs07dic.EnterIndex = 0
        Me.BTs07dic.EnterStop = False
        Me.BTs07dic.HodnotaAutomatickyPamatat = False
        Me.BTs07dic.MenuManager = Me.BarManagerEdit
        Me.BTs07dic.Name = "BTs07dic"
        Me.BTs07dic.NoUpAndDown = True
        Me.BTs07dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox7.Image = My.Resources.Resources.PO2025_7
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabAr14)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr06)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr5)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr4)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabBr1)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabAr17)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabAr16)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05tabAr15)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r6)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r5)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r4)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC2r1)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r6)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r5)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r4)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r3)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r2)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tabC1r1)
        Me.XtraScrollableControl6.Controls.Add(Me.BTs06DIC)
        Me.XtraScrollableControl6.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.XtraScrollableControl6, "XtraScrollableControl6")
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.BCs05tabAr14.EnterIndex = 0
        Me.BCs05tabAr14.EnterStop = False
        Me.BCs05tabAr14.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr14, "BCs05tabAr14")
        Me.BCs05tabAr14.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr14.Name = "BCs05tabAr14"
        Me.BCs05tabAr14.NemenitDisabledColor = False
        Me.BCs05tabAr14.NezobrazovatKalkulacku = True
        Me.BCs05tabAr14.NezobrazovatNulu = False
        Me.BCs05tabAr14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr14.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr14.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr06.EnterIndex = 0
        Me.BCs05tabBr06.EnterStop = False
        Me.BCs05tabBr06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr06, "BCs05tabBr06")
        Me.BCs05tabBr06.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr06.Name = "BCs05tabBr06"
        Me.BCs05tabBr06.NemenitDisabledColor = False
        Me.BCs05tabBr06.NezobrazovatKalkulacku = True
        Me.BCs05tabBr06.NezobrazovatNulu = False
        Me.BCs05tabBr06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr5.EnterIndex = 0
        Me.BCs05tabBr5.EnterStop = False
        Me.BCs05tabBr5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr5, "BCs05tabBr5")
        Me.BCs05tabBr5.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr5.Name = "BCs05tabBr5"
        Me.BCs05tabBr5.NemenitDisabledColor = False
        Me.BCs05tabBr5.NezobrazovatKalkulacku = True
        Me.BCs05tabBr5.NezobrazovatNulu = False
        Me.BCs05tabBr5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr4.EnterIndex = 0
        Me.BCs05tabBr4.EnterStop = False
        Me.BCs05tabBr4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr4, "BCs05tabBr4")
        Me.BCs05tabBr4.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr4.Name = "BCs05tabBr4"
        Me.BCs05tabBr4.NemenitDisabledColor = False
        Me.BCs05tabBr4.NezobrazovatKalkulacku = True
        Me.BCs05tabBr4.NezobrazovatNulu = False
        Me.BCs05tabBr4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr3.EnterIndex = 0
        Me.BCs05tabBr3.EnterStop = False
        Me.BCs05tabBr3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr3, "BCs05tabBr3")
        Me.BCs05tabBr3.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr3.Name = "BCs05tabBr3"
        Me.BCs05tabBr3.NemenitDisabledColor = False
        Me.BCs05tabBr3.NezobrazovatKalkulacku = True
        Me.BCs05tabBr3.NezobrazovatNulu = False
        Me.BCs05tabBr3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr2.EnterIndex = 0
        Me.BCs05tabBr2.EnterStop = False
        Me.BCs05tabBr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr2, "BCs05tabBr2")
        Me.BCs05tabBr2.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr2.Name = "BCs05tabBr2"
        Me.BCs05tabBr2.NemenitDisabledColor = False
        Me.BCs05tabBr2.NezobrazovatKalkulacku = True
        Me.BCs05tabBr2.NezobrazovatNulu = False
        Me.BCs05tabBr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabBr1.EnterIndex = 0
        Me.BCs05tabBr1.EnterStop = False
        Me.BCs05tabBr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabBr1, "BCs05tabBr1")
        Me.BCs05tabBr1.MenuManager = Me.BarManagerEdit
        Me.BCs05tabBr1.Name = "BCs05tabBr1"
        Me.BCs05tabBr1.NemenitDisabledColor = False
        Me.BCs05tabBr1.NezobrazovatKalkulacku = True
        Me.BCs05tabBr1.NezobrazovatNulu = False
        Me.BCs05tabBr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabBr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabBr1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs05tabAr17, "BCs05tabAr17")
        Me.BCs05tabAr17.EnterIndex = 0
        Me.BCs05tabAr17.EnterStop = False
        Me.BCs05tabAr17.HodnotaAutomatickyPamatat = False
        Me.BCs05tabAr17.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr17.Name = "BCs05tabAr17"
        Me.BCs05tabAr17.NemenitDisabledColor = False
        Me.BCs05tabAr17.NezobrazovatKalkulacku = True
        Me.BCs05tabAr17.NezobrazovatNulu = False
        Me.BCs05tabAr17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr17.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr17.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr16.EnterIndex = 0
        Me.BCs05tabAr16.EnterStop = False
        Me.BCs05tabAr16.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr16, "BCs05tabAr16")
        Me.BCs05tabAr16.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr16.Name = "BCs05tabAr16"
        Me.BCs05tabAr16.NemenitDisabledColor = False
        Me.BCs05tabAr16.NezobrazovatKalkulacku = True
        Me.BCs05tabAr16.NezobrazovatNulu = False
        Me.BCs05tabAr16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr16.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr16.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr15.EnterIndex = 0
        Me.BCs05tabAr15.EnterStop = False
        Me.BCs05tabAr15.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr15, "BCs05tabAr15")
        Me.BCs05tabAr15.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr15.Name = "BCs05tabAr15"
        Me.BCs05tabAr15.NemenitDisabledColor = False
        Me.BCs05tabAr15.NezobrazovatKalkulacku = True
        Me.BCs05tabAr15.NezobrazovatNulu = False
        Me.BCs05tabAr15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr15.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr15.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r6.EnterIndex = 0
        Me.BCs06tabC2r6.EnterStop = False
        Me.BCs06tabC2r6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r6, "BCs06tabC2r6")
        Me.BCs06tabC2r6.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r6.Name = "BCs06tabC2r6"
        Me.BCs06tabC2r6.NemenitDisabledColor = False
        Me.BCs06tabC2r6.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r6.NezobrazovatNulu = False
        Me.BCs06tabC2r6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r6.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r5.EnterIndex = 0
        Me.BCs06tabC2r5.EnterStop = False
        Me.BCs06tabC2r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r5, "BCs06tabC2r5")
        Me.BCs06tabC2r5.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r5.Name = "BCs06tabC2r5"
        Me.BCs06tabC2r5.NemenitDisabledColor = False
        Me.BCs06tabC2r5.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r5.NezobrazovatNulu = False
        Me.BCs06tabC2r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r4.EnterIndex = 0
        Me.BCs06tabC2r4.EnterStop = False
        Me.BCs06tabC2r4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r4, "BCs06tabC2r4")
        Me.BCs06tabC2r4.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r4.Name = "BCs06tabC2r4"
        Me.BCs06tabC2r4.NemenitDisabledColor = False
        Me.BCs06tabC2r4.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r4.NezobrazovatNulu = False
        Me.BCs06tabC2r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r3.EnterIndex = 0
        Me.BCs06tabC2r3.EnterStop = False
        Me.BCs06tabC2r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r3, "BCs06tabC2r3")
        Me.BCs06tabC2r3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r3.Name = "BCs06tabC2r3"
        Me.BCs06tabC2r3.NemenitDisabledColor = False
        Me.BCs06tabC2r3.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r3.NezobrazovatNulu = False
        Me.BCs06tabC2r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r2.EnterIndex = 0
        Me.BCs06tabC2r2.EnterStop = False
        Me.BCs06tabC2r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r2, "BCs06tabC2r2")
        Me.BCs06tabC2r2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r2.Name = "BCs06tabC2r2"
        Me.BCs06tabC2r2.NemenitDisabledColor = False
        Me.BCs06tabC2r2.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r2.NezobrazovatNulu = False
        Me.BCs06tabC2r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC2r1.EnterIndex = 0
        Me.BCs06tabC2r1.EnterStop = False
        Me.BCs06tabC2r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC2r1, "BCs06tabC2r1")
        Me.BCs06tabC2r1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC2r1.Name = "BCs06tabC2r1"
        Me.BCs06tabC2r1.NemenitDisabledColor = False
        Me.BCs06tabC2r1.NezobrazovatKalkulacku = True
        Me.BCs06tabC2r1.NezobrazovatNulu = False
        Me.BCs06tabC2r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC2r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r6.EnterIndex = 0
        Me.BCs06tabC1r6.EnterStop = False
        Me.BCs06tabC1r6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r6, "BCs06tabC1r6")
        Me.BCs06tabC1r6.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r6.Name = "BCs06tabC1r6"
        Me.BCs06tabC1r6.NemenitDisabledColor = False
        Me.BCs06tabC1r6.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r6.NezobrazovatNulu = False
        Me.BCs06tabC1r6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r6.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r5.EnterIndex = 0
        Me.BCs06tabC1r5.EnterStop = False
        Me.BCs06tabC1r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r5, "BCs06tabC1r5")
        Me.BCs06tabC1r5.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r5.Name = "BCs06tabC1r5"
        Me.BCs06tabC1r5.NemenitDisabledColor = False
        Me.BCs06tabC1r5.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r5.NezobrazovatNulu = False
        Me.BCs06tabC1r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r4.EnterIndex = 0
        Me.BCs06tabC1r4.EnterStop = False
        Me.BCs06tabC1r4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r4, "BCs06tabC1r4")
        Me.BCs06tabC1r4.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r4.Name = "BCs06tabC1r4"
        Me.BCs06tabC1r4.NemenitDisabledColor = False
        Me.BCs06tabC1r4.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r4.NezobrazovatNulu = False
        Me.BCs06tabC1r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r3.EnterIndex = 0
        Me.BCs06tabC1r3.EnterStop = False
        Me.BCs06tabC1r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r3, "BCs06tabC1r3")
        Me.BCs06tabC1r3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r3.Name = "BCs06tabC1r3"
        Me.BCs06tabC1r3.NemenitDisabledColor = False
        Me.BCs06tabC1r3.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r3.NezobrazovatNulu = False
        Me.BCs06tabC1r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r2.EnterIndex = 0
        Me.BCs06tabC1r2.EnterStop = False
        Me.BCs06tabC1r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r2, "BCs06tabC1r2")
        Me.BCs06tabC1r2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r2.Name = "BCs06tabC1r2"
        Me.BCs06tabC1r2.NemenitDisabledColor = False
        Me.BCs06tabC1r2.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r2.NezobrazovatNulu = False
        Me.BCs06tabC1r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabC1r1.EnterIndex = 0
        Me.BCs06tabC1r1.EnterStop = False
        Me.BCs06tabC1r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabC1r1, "BCs06tabC1r1")
        Me.BCs06tabC1r1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabC1r1.Name = "BCs06tabC1r1"
        Me.BCs06tabC1r1.NemenitDisabledColor = False
        Me.BCs06tabC1r1.NezobrazovatKalkulacku = True
        Me.BCs06tabC1r1.NezobrazovatNulu = False
        Me.BCs06tabC1r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabC1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabC1r1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs06DIC, "BTs06DIC")
        Me.BTs06DIC.EnterIndex = 0
        Me.BTs06DIC.EnterStop = False
        Me.BTs06DIC.HodnotaAutomatickyPamatat = False
        Me.BTs06DIC.MenuManager = Me.BarManagerEdit
        Me.BTs06DIC.Name = "BTs06DIC"
        Me.BTs06DIC.NoUpAndDown = True
        Me.BTs06DIC.ReadOnlyKeepNormalColors = True
        Me.PictureBox6.Image = My.Resources.Resources.PO2025_6
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.XtraScrollableControl5.Controls.Add(Me.BCr1192)
        Me.XtraScrollableControl5.Controls.Add(Me.BCr1191)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1150)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1190)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1180)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1160)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1140)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1130)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1120)
        Me.XtraScrollableControl5.Controls.Add(Me.BDs04ddpDatum)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr13)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr12)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr11)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr10)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr09)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr08)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr07)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr06)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr05)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04r1170)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr04)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr03)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr02)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr01)
        Me.XtraScrollableControl5.Controls.Add(Me.BTs05dic)
        Me.XtraScrollableControl5.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.XtraScrollableControl5, "XtraScrollableControl5")
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.BCr1192.EnterIndex = 0
        Me.BCr1192.EnterStop = False
        Me.BCr1192.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr1192, "BCr1192")
        Me.BCr1192.MenuManager = Me.BarManagerEdit
        Me.BCr1192.Name = "BCr1192"
        Me.BCr1192.NemenitDisabledColor = False
        Me.BCr1192.NezobrazovatKalkulacku = True
        Me.BCr1192.NezobrazovatNulu = False
        Me.BCr1192.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr1192.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr1192.ZobrazovatNulyZaDesCiarkou = False
        Me.BCr1191.EnterIndex = 0
        Me.BCr1191.EnterStop = False
        Me.BCr1191.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr1191, "BCr1191")
        Me.BCr1191.MenuManager = Me.BarManagerEdit
        Me.BCr1191.Name = "BCr1191"
        Me.BCr1191.NemenitDisabledColor = False
        Me.BCr1191.NezobrazovatKalkulacku = True
        Me.BCr1191.NezobrazovatNulu = False
        Me.BCr1191.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr1191.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr1191.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1150.EnterIndex = 0
        Me.BCs04r1150.EnterStop = False
        Me.BCs04r1150.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1150, "BCs04r1150")
        Me.BCs04r1150.MenuManager = Me.BarManagerEdit
        Me.BCs04r1150.Name = "BCs04r1150"
        Me.BCs04r1150.NemenitDisabledColor = False
        Me.BCs04r1150.NezobrazovatKalkulacku = True
        Me.BCs04r1150.NezobrazovatNulu = False
        Me.BCs04r1150.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1150.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1150.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1190.EnterIndex = 0
        Me.BCs04r1190.EnterStop = False
        Me.BCs04r1190.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1190, "BCs04r1190")
        Me.BCs04r1190.MenuManager = Me.BarManagerEdit
        Me.BCs04r1190.Name = "BCs04r1190"
        Me.BCs04r1190.NemenitDisabledColor = False
        Me.BCs04r1190.NezobrazovatKalkulacku = True
        Me.BCs04r1190.NezobrazovatNulu = False
        Me.BCs04r1190.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1190.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1190.StyleController = Me.BLayoutControl1
        Me.BCs04r1190.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1180.EnterIndex = 0
        Me.BCs04r1180.EnterStop = False
        Me.BCs04r1180.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1180, "BCs04r1180")
        Me.BCs04r1180.MenuManager = Me.BarManagerEdit
        Me.BCs04r1180.Name = "BCs04r1180"
        Me.BCs04r1180.NemenitDisabledColor = False
        Me.BCs04r1180.NezobrazovatKalkulacku = True
        Me.BCs04r1180.NezobrazovatNulu = False
        Me.BCs04r1180.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1180.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1180.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1160.EnterIndex = 0
        Me.BCs04r1160.EnterStop = False
        Me.BCs04r1160.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1160, "BCs04r1160")
        Me.BCs04r1160.MenuManager = Me.BarManagerEdit
        Me.BCs04r1160.Name = "BCs04r1160"
        Me.BCs04r1160.NemenitDisabledColor = False
        Me.BCs04r1160.NezobrazovatKalkulacku = True
        Me.BCs04r1160.NezobrazovatNulu = False
        Me.BCs04r1160.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1160.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1160.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1140.EnterIndex = 0
        Me.BCs04r1140.EnterStop = False
        Me.BCs04r1140.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1140, "BCs04r1140")
        Me.BCs04r1140.MenuManager = Me.BarManagerEdit
        Me.BCs04r1140.Name = "BCs04r1140"
        Me.BCs04r1140.NemenitDisabledColor = False
        Me.BCs04r1140.NezobrazovatKalkulacku = True
        Me.BCs04r1140.NezobrazovatNulu = False
        Me.BCs04r1140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1140.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1140.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1130.EnterIndex = 0
        Me.BCs04r1130.EnterStop = False
        Me.BCs04r1130.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1130, "BCs04r1130")
        Me.BCs04r1130.MenuManager = Me.BarManagerEdit
        Me.BCs04r1130.Name = "BCs04r1130"
        Me.BCs04r1130.NemenitDisabledColor = False
        Me.BCs04r1130.NezobrazovatKalkulacku = True
        Me.BCs04r1130.NezobrazovatNulu = False
        Me.BCs04r1130.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1130.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1130.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1120.EnterIndex = 0
        Me.BCs04r1120.EnterStop = False
        Me.BCs04r1120.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1120, "BCs04r1120")
        Me.BCs04r1120.MenuManager = Me.BarManagerEdit
        Me.BCs04r1120.Name = "BCs04r1120"
        Me.BCs04r1120.NemenitDisabledColor = False
        Me.BCs04r1120.NezobrazovatKalkulacku = True
        Me.BCs04r1120.NezobrazovatNulu = False
        Me.BCs04r1120.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1120.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1120.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs04ddpDatum, "BDs04ddpDatum")
        Me.BDs04ddpDatum.EnterIndex = 0
        Me.BDs04ddpDatum.EnterStop = False
        Me.BDs04ddpDatum.HodnotaAutomatickyPamatat = False
        Me.BDs04ddpDatum.MenuManager = Me.BarManagerEdit
        Me.BDs04ddpDatum.Name = "BDs04ddpDatum"
        Me.BDs04ddpDatum.NoUpAndDown = True
        Me.BDs04ddpDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs04ddpDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs04ddpDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs04ddpDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs04ddpDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs04ddpDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs05tabAr13.EnterIndex = 0
        Me.BCs05tabAr13.EnterStop = False
        Me.BCs05tabAr13.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr13, "BCs05tabAr13")
        Me.BCs05tabAr13.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr13.Name = "BCs05tabAr13"
        Me.BCs05tabAr13.NemenitDisabledColor = False
        Me.BCs05tabAr13.NezobrazovatKalkulacku = True
        Me.BCs05tabAr13.NezobrazovatNulu = False
        Me.BCs05tabAr13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr13.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr12.EnterIndex = 0
        Me.BCs05tabAr12.EnterStop = False
        Me.BCs05tabAr12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr12, "BCs05tabAr12")
        Me.BCs05tabAr12.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr12.Name = "BCs05tabAr12"
        Me.BCs05tabAr12.NemenitDisabledColor = False
        Me.BCs05tabAr12.NezobrazovatKalkulacku = True
        Me.BCs05tabAr12.NezobrazovatNulu = False
        Me.BCs05tabAr12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr11.EnterIndex = 0
        Me.BCs05tabAr11.EnterStop = False
        Me.BCs05tabAr11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr11, "BCs05tabAr11")
        Me.BCs05tabAr11.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr11.Name = "BCs05tabAr11"
        Me.BCs05tabAr11.NemenitDisabledColor = False
        Me.BCs05tabAr11.NezobrazovatKalkulacku = True
        Me.BCs05tabAr11.NezobrazovatNulu = False
        Me.BCs05tabAr11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr10.EnterIndex = 0
        Me.BCs05tabAr10.EnterStop = False
        Me.BCs05tabAr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr10, "BCs05tabAr10")
        Me.BCs05tabAr10.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr10.Name = "BCs05tabAr10"
        Me.BCs05tabAr10.NemenitDisabledColor = False
        Me.BCs05tabAr10.NezobrazovatKalkulacku = True
        Me.BCs05tabAr10.NezobrazovatNulu = False
        Me.BCs05tabAr10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr10.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr09.EnterIndex = 0
        Me.BCs05tabAr09.EnterStop = False
        Me.BCs05tabAr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr09, "BCs05tabAr09")
        Me.BCs05tabAr09.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr09.Name = "BCs05tabAr09"
        Me.BCs05tabAr09.NemenitDisabledColor = False
        Me.BCs05tabAr09.NezobrazovatKalkulacku = True
        Me.BCs05tabAr09.NezobrazovatNulu = False
        Me.BCs05tabAr09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr08.EnterIndex = 0
        Me.BCs05tabAr08.EnterStop = False
        Me.BCs05tabAr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr08, "BCs05tabAr08")
        Me.BCs05tabAr08.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr08.Name = "BCs05tabAr08"
        Me.BCs05tabAr08.NemenitDisabledColor = False
        Me.BCs05tabAr08.NezobrazovatKalkulacku = True
        Me.BCs05tabAr08.NezobrazovatNulu = False
        Me.BCs05tabAr08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr07.EnterIndex = 0
        Me.BCs05tabAr07.EnterStop = False
        Me.BCs05tabAr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr07, "BCs05tabAr07")
        Me.BCs05tabAr07.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr07.Name = "BCs05tabAr07"
        Me.BCs05tabAr07.NemenitDisabledColor = False
        Me.BCs05tabAr07.NezobrazovatKalkulacku = True
        Me.BCs05tabAr07.NezobrazovatNulu = False
        Me.BCs05tabAr07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr06.EnterIndex = 0
        Me.BCs05tabAr06.EnterStop = False
        Me.BCs05tabAr06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr06, "BCs05tabAr06")
        Me.BCs05tabAr06.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr06.Name = "BCs05tabAr06"
        Me.BCs05tabAr06.NemenitDisabledColor = False
        Me.BCs05tabAr06.NezobrazovatKalkulacku = True
        Me.BCs05tabAr06.NezobrazovatNulu = False
        Me.BCs05tabAr06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr05.EnterIndex = 0
        Me.BCs05tabAr05.EnterStop = False
        Me.BCs05tabAr05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr05, "BCs05tabAr05")
        Me.BCs05tabAr05.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr05.Name = "BCs05tabAr05"
        Me.BCs05tabAr05.NemenitDisabledColor = False
        Me.BCs05tabAr05.NezobrazovatKalkulacku = True
        Me.BCs05tabAr05.NezobrazovatNulu = False
        Me.BCs05tabAr05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr05.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04r1170.EnterIndex = 0
        Me.BCs04r1170.EnterStop = False
        Me.BCs04r1170.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04r1170, "BCs04r1170")
        Me.BCs04r1170.MenuManager = Me.BarManagerEdit
        Me.BCs04r1170.Name = "BCs04r1170"
        Me.BCs04r1170.NemenitDisabledColor = False
        Me.BCs04r1170.NezobrazovatKalkulacku = True
        Me.BCs04r1170.NezobrazovatNulu = False
        Me.BCs04r1170.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04r1170.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04r1170.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr04.EnterIndex = 0
        Me.BCs05tabAr04.EnterStop = False
        Me.BCs05tabAr04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr04, "BCs05tabAr04")
        Me.BCs05tabAr04.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr04.Name = "BCs05tabAr04"
        Me.BCs05tabAr04.NemenitDisabledColor = False
        Me.BCs05tabAr04.NezobrazovatKalkulacku = True
        Me.BCs05tabAr04.NezobrazovatNulu = False
        Me.BCs05tabAr04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr03.EnterIndex = 0
        Me.BCs05tabAr03.EnterStop = False
        Me.BCs05tabAr03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr03, "BCs05tabAr03")
    End Sub
End Class
End Namespace
