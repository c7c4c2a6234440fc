Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        Me.BCs06tabDr3s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s3.Name = "BCs06tabDr3s3"
        Me.BCs06tabDr3s3.NemenitDisabledColor = False
        Me.BCs06tabDr3s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s3.NezobrazovatNulu = False
        Me.BCs06tabDr3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr3s2.EnterIndex = 0
        Me.BCs06tabDr3s2.EnterStop = False
        Me.BCs06tabDr3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s2, "BCs06tabDr3s2")
        Me.BCs06tabDr3s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s2.Name = "BCs06tabDr3s2"
        Me.BCs06tabDr3s2.NemenitDisabledColor = False
        Me.BCs06tabDr3s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s2.NezobrazovatNulu = False
        Me.BCs06tabDr3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr3s1.EnterIndex = 0
        Me.BCs06tabDr3s1.EnterStop = False
        Me.BCs06tabDr3s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s1, "BCs06tabDr3s1")
        Me.BCs06tabDr3s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s1.Name = "BCs06tabDr3s1"
        Me.BCs06tabDr3s1.NemenitDisabledColor = False
        Me.BCs06tabDr3s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s1.NezobrazovatNulu = False
        Me.BCs06tabDr3s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr2s3.EnterIndex = 0
        Me.BCs06tabDr2s3.EnterStop = False
        Me.BCs06tabDr2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s3, "BCs06tabDr2s3")
        Me.BCs06tabDr2s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s3.Name = "BCs06tabDr2s3"
        Me.BCs06tabDr2s3.NemenitDisabledColor = False
        Me.BCs06tabDr2s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s3.NezobrazovatNulu = False
        Me.BCs06tabDr2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr2s2.EnterIndex = 0
        Me.BCs06tabDr2s2.EnterStop = False
        Me.BCs06tabDr2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s2, "BCs06tabDr2s2")
        Me.BCs06tabDr2s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s2.Name = "BCs06tabDr2s2"
        Me.BCs06tabDr2s2.NemenitDisabledColor = False
        Me.BCs06tabDr2s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s2.NezobrazovatNulu = False
        Me.BCs06tabDr2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr2s1.EnterIndex = 0
        Me.BCs06tabDr2s1.EnterStop = False
        Me.BCs06tabDr2s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s1, "BCs06tabDr2s1")
        Me.BCs06tabDr2s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s1.Name = "BCs06tabDr2s1"
        Me.BCs06tabDr2s1.NemenitDisabledColor = False
        Me.BCs06tabDr2s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s1.NezobrazovatNulu = False
        Me.BCs06tabDr2s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs06tabDr2datumDo, "BDs06tabDr2datumDo")
        Me.BDs06tabDr2datumDo.EnterIndex = 0
        Me.BDs06tabDr2datumDo.EnterStop = False
        Me.BDs06tabDr2datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumDo.Name = "BDs06tabDr2datumDo"
        Me.BDs06tabDr2datumDo.NoUpAndDown = True
        Me.BDs06tabDr2datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs06tabDr2datumOd, "BDs06tabDr2datumOd")
        Me.BDs06tabDr2datumOd.EnterIndex = 0
        Me.BDs06tabDr2datumOd.EnterStop = False
        Me.BDs06tabDr2datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumOd.Name = "BDs06tabDr2datumOd"
        Me.BDs06tabDr2datumOd.NoUpAndDown = True
        Me.BDs06tabDr2datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs06tabDr1s3.EnterIndex = 0
        Me.BCs06tabDr1s3.EnterStop = False
        Me.BCs06tabDr1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s3, "BCs06tabDr1s3")
        Me.BCs06tabDr1s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s3.Name = "BCs06tabDr1s3"
        Me.BCs06tabDr1s3.NemenitDisabledColor = False
        Me.BCs06tabDr1s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s3.NezobrazovatNulu = False
        Me.BCs06tabDr1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr1s2.EnterIndex = 0
        Me.BCs06tabDr1s2.EnterStop = False
        Me.BCs06tabDr1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s2, "BCs06tabDr1s2")
        Me.BCs06tabDr1s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s2.Name = "BCs06tabDr1s2"
        Me.BCs06tabDr1s2.NemenitDisabledColor = False
        Me.BCs06tabDr1s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s2.NezobrazovatNulu = False
        Me.BCs06tabDr1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs06tabDr1s1.EnterIndex = 0
        Me.BCs06tabDr1s1.EnterStop = False
        Me.BCs06tabDr1s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s1, "BCs06tabDr1s1")
        Me.BCs06tabDr1s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s1.Name = "BCs06tabDr1s1"
        Me.BCs06tabDr1s1.NemenitDisabledColor = False
        Me.BCs06tabDr1s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s1.NezobrazovatNulu = False
        Me.BCs06tabDr1s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s1.ZobrazovatNulyZaDesCiarkou = False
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
        Me.PictureBox6.Image = My.Resources.Resources.dppo22_06
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr06)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr5)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr4)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr3)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr2)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabBr1)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr17)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr16)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr15)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr14)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr13)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr12)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr11)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr10)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr09)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr08)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr07)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr06)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr05)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr04)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr03)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr02)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05tabAr01)
        Me.XtraScrollableControl5.Controls.Add(Me.BTs05dic)
        Me.XtraScrollableControl5.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.XtraScrollableControl5, "XtraScrollableControl5")
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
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
        Me.BCs05tabAr03.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr03.Name = "BCs05tabAr03"
        Me.BCs05tabAr03.NemenitDisabledColor = False
        Me.BCs05tabAr03.NezobrazovatKalkulacku = True
        Me.BCs05tabAr03.NezobrazovatNulu = False
        Me.BCs05tabAr03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr02.EnterIndex = 0
        Me.BCs05tabAr02.EnterStop = False
        Me.BCs05tabAr02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr02, "BCs05tabAr02")
        Me.BCs05tabAr02.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr02.Name = "BCs05tabAr02"
        Me.BCs05tabAr02.NemenitDisabledColor = False
        Me.BCs05tabAr02.NezobrazovatKalkulacku = True
        Me.BCs05tabAr02.NezobrazovatNulu = False
        Me.BCs05tabAr02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05tabAr01.EnterIndex = 0
        Me.BCs05tabAr01.EnterStop = False
        Me.BCs05tabAr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05tabAr01, "BCs05tabAr01")
        Me.BCs05tabAr01.MenuManager = Me.BarManagerEdit
        Me.BCs05tabAr01.Name = "BCs05tabAr01"
        Me.BCs05tabAr01.NemenitDisabledColor = False
        Me.BCs05tabAr01.NezobrazovatKalkulacku = True
        Me.BCs05tabAr01.NezobrazovatNulu = False
        Me.BCs05tabAr01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05tabAr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05tabAr01.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = False
        Me.BTs05dic.HodnotaAutomatickyPamatat = False
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = True
        Me.BTs05dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox5.Image = My.Resources.Resources.dppo22_05
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.XtraScrollableControl4.Controls.Add(Me.BDs04ddpDatum)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1190)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1180)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1170)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1160)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1150)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1140)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04r1130)
    End Sub

End Class
End Namespace
