Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        Me.BCs16r08s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r08s03.EnterIndex = 0
        Me.BCs16r08s03.EnterStop = False
        Me.BCs16r08s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s03, "BCs16r08s03")
        Me.BCs16r08s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s03.Name = "BCs16r08s03"
        Me.BCs16r08s03.NemenitDisabledColor = False
        Me.BCs16r08s03.NezobrazovatKalkulacku = True
        Me.BCs16r08s03.NezobrazovatNulu = False
        Me.BCs16r08s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r08s02.EnterIndex = 0
        Me.BCs16r08s02.EnterStop = False
        Me.BCs16r08s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s02, "BCs16r08s02")
        Me.BCs16r08s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s02.Name = "BCs16r08s02"
        Me.BCs16r08s02.NemenitDisabledColor = False
        Me.BCs16r08s02.NezobrazovatKalkulacku = True
        Me.BCs16r08s02.NezobrazovatNulu = False
        Me.BCs16r08s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r07s04.EnterIndex = 0
        Me.BCs16r07s04.EnterStop = False
        Me.BCs16r07s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s04, "BCs16r07s04")
        Me.BCs16r07s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s04.Name = "BCs16r07s04"
        Me.BCs16r07s04.NemenitDisabledColor = False
        Me.BCs16r07s04.NezobrazovatKalkulacku = True
        Me.BCs16r07s04.NezobrazovatNulu = False
        Me.BCs16r07s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r07s03.EnterIndex = 0
        Me.BCs16r07s03.EnterStop = False
        Me.BCs16r07s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s03, "BCs16r07s03")
        Me.BCs16r07s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s03.Name = "BCs16r07s03"
        Me.BCs16r07s03.NemenitDisabledColor = False
        Me.BCs16r07s03.NezobrazovatKalkulacku = True
        Me.BCs16r07s03.NezobrazovatNulu = False
        Me.BCs16r07s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r07s02.EnterIndex = 0
        Me.BCs16r07s02.EnterStop = False
        Me.BCs16r07s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s02, "BCs16r07s02")
        Me.BCs16r07s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s02.Name = "BCs16r07s02"
        Me.BCs16r07s02.NemenitDisabledColor = False
        Me.BCs16r07s02.NezobrazovatKalkulacku = True
        Me.BCs16r07s02.NezobrazovatNulu = False
        Me.BCs16r07s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r06s04.EnterIndex = 0
        Me.BCs16r06s04.EnterStop = False
        Me.BCs16r06s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s04, "BCs16r06s04")
        Me.BCs16r06s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s04.Name = "BCs16r06s04"
        Me.BCs16r06s04.NemenitDisabledColor = False
        Me.BCs16r06s04.NezobrazovatKalkulacku = True
        Me.BCs16r06s04.NezobrazovatNulu = False
        Me.BCs16r06s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r06s03.EnterIndex = 0
        Me.BCs16r06s03.EnterStop = False
        Me.BCs16r06s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s03, "BCs16r06s03")
        Me.BCs16r06s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s03.Name = "BCs16r06s03"
        Me.BCs16r06s03.NemenitDisabledColor = False
        Me.BCs16r06s03.NezobrazovatKalkulacku = True
        Me.BCs16r06s03.NezobrazovatNulu = False
        Me.BCs16r06s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r06s02.EnterIndex = 0
        Me.BCs16r06s02.EnterStop = False
        Me.BCs16r06s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s02, "BCs16r06s02")
        Me.BCs16r06s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s02.Name = "BCs16r06s02"
        Me.BCs16r06s02.NemenitDisabledColor = False
        Me.BCs16r06s02.NezobrazovatKalkulacku = True
        Me.BCs16r06s02.NezobrazovatNulu = False
        Me.BCs16r06s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r05s04.EnterIndex = 0
        Me.BCs16r05s04.EnterStop = False
        Me.BCs16r05s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s04, "BCs16r05s04")
        Me.BCs16r05s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s04.Name = "BCs16r05s04"
        Me.BCs16r05s04.NemenitDisabledColor = False
        Me.BCs16r05s04.NezobrazovatKalkulacku = True
        Me.BCs16r05s04.NezobrazovatNulu = False
        Me.BCs16r05s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r05s03.EnterIndex = 0
        Me.BCs16r05s03.EnterStop = False
        Me.BCs16r05s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s03, "BCs16r05s03")
        Me.BCs16r05s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s03.Name = "BCs16r05s03"
        Me.BCs16r05s03.NemenitDisabledColor = False
        Me.BCs16r05s03.NezobrazovatKalkulacku = True
        Me.BCs16r05s03.NezobrazovatNulu = False
        Me.BCs16r05s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r05s02.EnterIndex = 0
        Me.BCs16r05s02.EnterStop = False
        Me.BCs16r05s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s02, "BCs16r05s02")
        Me.BCs16r05s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s02.Name = "BCs16r05s02"
        Me.BCs16r05s02.NemenitDisabledColor = False
        Me.BCs16r05s02.NezobrazovatKalkulacku = True
        Me.BCs16r05s02.NezobrazovatNulu = False
        Me.BCs16r05s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r04s04.EnterIndex = 0
        Me.BCs16r04s04.EnterStop = False
        Me.BCs16r04s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s04, "BCs16r04s04")
        Me.BCs16r04s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s04.Name = "BCs16r04s04"
        Me.BCs16r04s04.NemenitDisabledColor = False
        Me.BCs16r04s04.NezobrazovatKalkulacku = True
        Me.BCs16r04s04.NezobrazovatNulu = False
        Me.BCs16r04s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r04s03.EnterIndex = 0
        Me.BCs16r04s03.EnterStop = False
        Me.BCs16r04s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s03, "BCs16r04s03")
        Me.BCs16r04s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s03.Name = "BCs16r04s03"
        Me.BCs16r04s03.NemenitDisabledColor = False
        Me.BCs16r04s03.NezobrazovatKalkulacku = True
        Me.BCs16r04s03.NezobrazovatNulu = False
        Me.BCs16r04s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r04s02.EnterIndex = 0
        Me.BCs16r04s02.EnterStop = False
        Me.BCs16r04s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s02, "BCs16r04s02")
        Me.BCs16r04s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s02.Name = "BCs16r04s02"
        Me.BCs16r04s02.NemenitDisabledColor = False
        Me.BCs16r04s02.NezobrazovatKalkulacku = True
        Me.BCs16r04s02.NezobrazovatNulu = False
        Me.BCs16r04s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r03s04.EnterIndex = 0
        Me.BCs16r03s04.EnterStop = False
        Me.BCs16r03s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s04, "BCs16r03s04")
        Me.BCs16r03s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s04.Name = "BCs16r03s04"
        Me.BCs16r03s04.NemenitDisabledColor = False
        Me.BCs16r03s04.NezobrazovatKalkulacku = True
        Me.BCs16r03s04.NezobrazovatNulu = False
        Me.BCs16r03s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r03s03.EnterIndex = 0
        Me.BCs16r03s03.EnterStop = False
        Me.BCs16r03s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s03, "BCs16r03s03")
        Me.BCs16r03s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s03.Name = "BCs16r03s03"
        Me.BCs16r03s03.NemenitDisabledColor = False
        Me.BCs16r03s03.NezobrazovatKalkulacku = True
        Me.BCs16r03s03.NezobrazovatNulu = False
        Me.BCs16r03s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r03s02.EnterIndex = 0
        Me.BCs16r03s02.EnterStop = False
        Me.BCs16r03s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s02, "BCs16r03s02")
        Me.BCs16r03s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s02.Name = "BCs16r03s02"
        Me.BCs16r03s02.NemenitDisabledColor = False
        Me.BCs16r03s02.NezobrazovatKalkulacku = True
        Me.BCs16r03s02.NezobrazovatNulu = False
        Me.BCs16r03s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r02s04.EnterIndex = 0
        Me.BCs16r02s04.EnterStop = False
        Me.BCs16r02s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s04, "BCs16r02s04")
        Me.BCs16r02s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s04.Name = "BCs16r02s04"
        Me.BCs16r02s04.NemenitDisabledColor = False
        Me.BCs16r02s04.NezobrazovatKalkulacku = True
        Me.BCs16r02s04.NezobrazovatNulu = False
        Me.BCs16r02s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r02s03.EnterIndex = 0
        Me.BCs16r02s03.EnterStop = False
        Me.BCs16r02s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s03, "BCs16r02s03")
        Me.BCs16r02s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s03.Name = "BCs16r02s03"
        Me.BCs16r02s03.NemenitDisabledColor = False
        Me.BCs16r02s03.NezobrazovatKalkulacku = True
        Me.BCs16r02s03.NezobrazovatNulu = False
        Me.BCs16r02s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r02s02.EnterIndex = 0
        Me.BCs16r02s02.EnterStop = False
        Me.BCs16r02s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s02, "BCs16r02s02")
        Me.BCs16r02s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s02.Name = "BCs16r02s02"
        Me.BCs16r02s02.NemenitDisabledColor = False
        Me.BCs16r02s02.NezobrazovatKalkulacku = True
        Me.BCs16r02s02.NezobrazovatNulu = False
        Me.BCs16r02s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r01s04.EnterIndex = 0
        Me.BCs16r01s04.EnterStop = False
        Me.BCs16r01s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s04, "BCs16r01s04")
        Me.BCs16r01s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s04.Name = "BCs16r01s04"
        Me.BCs16r01s04.NemenitDisabledColor = False
        Me.BCs16r01s04.NezobrazovatKalkulacku = True
        Me.BCs16r01s04.NezobrazovatNulu = False
        Me.BCs16r01s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r01s03.EnterIndex = 0
        Me.BCs16r01s03.EnterStop = False
        Me.BCs16r01s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s03, "BCs16r01s03")
        Me.BCs16r01s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s03.Name = "BCs16r01s03"
        Me.BCs16r01s03.NemenitDisabledColor = False
        Me.BCs16r01s03.NezobrazovatKalkulacku = True
        Me.BCs16r01s03.NezobrazovatNulu = False
        Me.BCs16r01s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r01s02.EnterIndex = 0
        Me.BCs16r01s02.EnterStop = False
        Me.BCs16r01s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s02, "BCs16r01s02")
        Me.BCs16r01s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s02.Name = "BCs16r01s02"
        Me.BCs16r01s02.NemenitDisabledColor = False
        Me.BCs16r01s02.NezobrazovatKalkulacku = True
        Me.BCs16r01s02.NezobrazovatNulu = False
        Me.BCs16r01s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumr10s01do, "BDs16datumr10s01do")
        Me.BDs16datumr10s01do.EnterIndex = 0
        Me.BDs16datumr10s01do.EnterStop = False
        Me.BDs16datumr10s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr10s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01do.Name = "BDs16datumr10s01do"
        Me.BDs16datumr10s01do.NoUpAndDown = True
        Me.BDs16datumr10s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr10s01od, "BDs16datumr10s01od")
        Me.BDs16datumr10s01od.EnterIndex = 0
        Me.BDs16datumr10s01od.EnterStop = False
        Me.BDs16datumr10s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr10s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr10s01od.Name = "BDs16datumr10s01od"
        Me.BDs16datumr10s01od.NoUpAndDown = True
        Me.BDs16datumr10s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr10s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr10s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr10s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr09s01do, "BDs16datumr09s01do")
        Me.BDs16datumr09s01do.EnterIndex = 0
        Me.BDs16datumr09s01do.EnterStop = False
        Me.BDs16datumr09s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr09s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr09s01do.Name = "BDs16datumr09s01do"
        Me.BDs16datumr09s01do.NoUpAndDown = True
        Me.BDs16datumr09s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr09s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr09s01od, "BDs16datumr09s01od")
        Me.BDs16datumr09s01od.EnterIndex = 0
        Me.BDs16datumr09s01od.EnterStop = False
        Me.BDs16datumr09s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr09s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr09s01od.Name = "BDs16datumr09s01od"
        Me.BDs16datumr09s01od.NoUpAndDown = True
        Me.BDs16datumr09s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr09s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr09s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr08s01do, "BDs16datumr08s01do")
        Me.BDs16datumr08s01do.EnterIndex = 0
        Me.BDs16datumr08s01do.EnterStop = False
        Me.BDs16datumr08s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01do.Name = "BDs16datumr08s01do"
        Me.BDs16datumr08s01do.NoUpAndDown = True
        Me.BDs16datumr08s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr08s01od, "BDs16datumr08s01od")
        Me.BDs16datumr08s01od.EnterIndex = 0
        Me.BDs16datumr08s01od.EnterStop = False
        Me.BDs16datumr08s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01od.Name = "BDs16datumr08s01od"
        Me.BDs16datumr08s01od.NoUpAndDown = True
        Me.BDs16datumr08s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr07s01do, "BDs16datumr07s01do")
        Me.BDs16datumr07s01do.EnterIndex = 0
        Me.BDs16datumr07s01do.EnterStop = False
        Me.BDs16datumr07s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01do.Name = "BDs16datumr07s01do"
        Me.BDs16datumr07s01do.NoUpAndDown = True
        Me.BDs16datumr07s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr07s01od, "BDs16datumr07s01od")
        Me.BDs16datumr07s01od.EnterIndex = 0
        Me.BDs16datumr07s01od.EnterStop = False
        Me.BDs16datumr07s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01od.Name = "BDs16datumr07s01od"
        Me.BDs16datumr07s01od.NoUpAndDown = True
        Me.BDs16datumr07s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr06s01do, "BDs16datumr06s01do")
        Me.BDs16datumr06s01do.EnterIndex = 0
        Me.BDs16datumr06s01do.EnterStop = False
        Me.BDs16datumr06s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01do.Name = "BDs16datumr06s01do"
        Me.BDs16datumr06s01do.NoUpAndDown = True
        Me.BDs16datumr06s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr06s01od, "BDs16datumr06s01od")
        Me.BDs16datumr06s01od.EnterIndex = 0
        Me.BDs16datumr06s01od.EnterStop = False
        Me.BDs16datumr06s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01od.Name = "BDs16datumr06s01od"
        Me.BDs16datumr06s01od.NoUpAndDown = True
        Me.BDs16datumr06s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr05s01do, "BDs16datumr05s01do")
        Me.BDs16datumr05s01do.EnterIndex = 0
        Me.BDs16datumr05s01do.EnterStop = False
        Me.BDs16datumr05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr05s01do.Name = "BDs16datumr05s01do"
        Me.BDs16datumr05s01do.NoUpAndDown = True
        Me.BDs16datumr05s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr05s01od, "BDs16datumr05s01od")
        Me.BDs16datumr05s01od.EnterIndex = 0
        Me.BDs16datumr05s01od.EnterStop = False
        Me.BDs16datumr05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr05s01od.Name = "BDs16datumr05s01od"
        Me.BDs16datumr05s01od.NoUpAndDown = True
        Me.BDs16datumr05s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr04s01do, "BDs16datumr04s01do")
        Me.BDs16datumr04s01do.EnterIndex = 0
        Me.BDs16datumr04s01do.EnterStop = False
        Me.BDs16datumr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr04s01do.Name = "BDs16datumr04s01do"
        Me.BDs16datumr04s01do.NoUpAndDown = True
        Me.BDs16datumr04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr04s01od, "BDs16datumr04s01od")
        Me.BDs16datumr04s01od.EnterIndex = 0
        Me.BDs16datumr04s01od.EnterStop = False
        Me.BDs16datumr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr04s01od.Name = "BDs16datumr04s01od"
        Me.BDs16datumr04s01od.NoUpAndDown = True
        Me.BDs16datumr04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr03s01do, "BDs16datumr03s01do")
        Me.BDs16datumr03s01do.EnterIndex = 0
        Me.BDs16datumr03s01do.EnterStop = False
        Me.BDs16datumr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr03s01do.Name = "BDs16datumr03s01do"
        Me.BDs16datumr03s01do.NoUpAndDown = True
        Me.BDs16datumr03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr03s01od, "BDs16datumr03s01od")
        Me.BDs16datumr03s01od.EnterIndex = 0
        Me.BDs16datumr03s01od.EnterStop = False
        Me.BDs16datumr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr03s01od.Name = "BDs16datumr03s01od"
        Me.BDs16datumr03s01od.NoUpAndDown = True
        Me.BDs16datumr03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr02s01do, "BDs16datumr02s01do")
        Me.BDs16datumr02s01do.EnterIndex = 0
        Me.BDs16datumr02s01do.EnterStop = False
        Me.BDs16datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01do.Name = "BDs16datumr02s01do"
        Me.BDs16datumr02s01do.NoUpAndDown = True
        Me.BDs16datumr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr02s01od, "BDs16datumr02s01od")
        Me.BDs16datumr02s01od.EnterIndex = 0
        Me.BDs16datumr02s01od.EnterStop = False
        Me.BDs16datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01od.Name = "BDs16datumr02s01od"
        Me.BDs16datumr02s01od.NoUpAndDown = True
        Me.BDs16datumr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr01s01do, "BDs16datumr01s01do")
        Me.BDs16datumr01s01do.EnterIndex = 0
        Me.BDs16datumr01s01do.EnterStop = False
        Me.BDs16datumr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr01s01do.Name = "BDs16datumr01s01do"
        Me.BDs16datumr01s01do.NoUpAndDown = True
    End Sub
End Class
End Namespace
