Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        DirectCast(BDs16datumr09s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr09s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BDs16datumr09s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDs16datumr09s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r09s04.EnterIndex = 0
        Me.BCs16r09s04.EnterStop = False
        Me.BCs16r09s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r09s04, "BCs16r09s04")
        Me.BCs16r09s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r09s04.Name = "BCs16r09s04"
        Me.BCs16r09s04.NemenitDisabledColor = False
        Me.BCs16r09s04.NezobrazovatKalkulacku = True
        Me.BCs16r09s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r09s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r09s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r09s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r08s03.EnterIndex = 0
        Me.BCs16r08s03.EnterStop = False
        Me.BCs16r08s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s03, "BCs16r08s03")
        Me.BCs16r08s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s03.Name = "BCs16r08s03"
        Me.BCs16r08s03.NemenitDisabledColor = False
        Me.BCs16r08s03.NezobrazovatKalkulacku = True
        Me.BCs16r08s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r08s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs16r08s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumr08s01do, "BDs16datumr08s01do")
        Me.BDs16datumr08s01do.EnterIndex = 0
        Me.BDs16datumr08s01do.EnterStop = False
        Me.BDs16datumr08s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01do.Name = "BDs16datumr08s01do"
        Me.BDs16datumr08s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumr08s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr08s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr08s01od, "BDs16datumr08s01od")
        Me.BDs16datumr08s01od.EnterIndex = 0
        Me.BDs16datumr08s01od.EnterStop = False
        Me.BDs16datumr08s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr08s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr08s01od.Name = "BDs16datumr08s01od"
        Me.BDs16datumr08s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumr08s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr08s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr08s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr08s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr08s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r08s04.EnterIndex = 0
        Me.BCs16r08s04.EnterStop = False
        Me.BCs16r08s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r08s04, "BCs16r08s04")
        Me.BCs16r08s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r08s04.Name = "BCs16r08s04"
        Me.BCs16r08s04.NemenitDisabledColor = False
        Me.BCs16r08s04.NezobrazovatKalkulacku = True
        Me.BCs16r08s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r08s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r08s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r08s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r07s03.EnterIndex = 0
        Me.BCs16r07s03.EnterStop = False
        Me.BCs16r07s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s03, "BCs16r07s03")
        Me.BCs16r07s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s03.Name = "BCs16r07s03"
        Me.BCs16r07s03.NemenitDisabledColor = False
        Me.BCs16r07s03.NezobrazovatKalkulacku = True
        Me.BCs16r07s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r07s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs16r07s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumr07s01do, "BDs16datumr07s01do")
        Me.BDs16datumr07s01do.EnterIndex = 0
        Me.BDs16datumr07s01do.EnterStop = False
        Me.BDs16datumr07s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01do.Name = "BDs16datumr07s01do"
        Me.BDs16datumr07s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumr07s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr07s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr07s01od, "BDs16datumr07s01od")
        Me.BDs16datumr07s01od.EnterIndex = 0
        Me.BDs16datumr07s01od.EnterStop = False
        Me.BDs16datumr07s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr07s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr07s01od.Name = "BDs16datumr07s01od"
        Me.BDs16datumr07s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumr07s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr07s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r07s04.EnterIndex = 0
        Me.BCs16r07s04.EnterStop = False
        Me.BCs16r07s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r07s04, "BCs16r07s04")
        Me.BCs16r07s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r07s04.Name = "BCs16r07s04"
        Me.BCs16r07s04.NemenitDisabledColor = False
        Me.BCs16r07s04.NezobrazovatKalkulacku = True
        Me.BCs16r07s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r07s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r07s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r07s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r06s03.EnterIndex = 0
        Me.BCs16r06s03.EnterStop = False
        Me.BCs16r06s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r06s03, "BCs16r06s03")
        Me.BCs16r06s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r06s03.Name = "BCs16r06s03"
        Me.BCs16r06s03.NemenitDisabledColor = False
        Me.BCs16r06s03.NezobrazovatKalkulacku = True
        Me.BCs16r06s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r06s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs16r06s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r06s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r06s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumr06s01do, "BDs16datumr06s01do")
        Me.BDs16datumr06s01do.EnterIndex = 0
        Me.BDs16datumr06s01do.EnterStop = False
        Me.BDs16datumr06s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01do.Name = "BDs16datumr06s01do"
        Me.BDs16datumr06s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumr06s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr06s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr06s01od, "BDs16datumr06s01od")
        Me.BDs16datumr06s01od.EnterIndex = 0
        Me.BDs16datumr06s01od.EnterStop = False
        Me.BDs16datumr06s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01od.Name = "BDs16datumr06s01od"
        Me.BDs16datumr06s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumr06s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr06s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r05s03.EnterIndex = 0
        Me.BCs16r05s03.EnterStop = False
        Me.BCs16r05s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r05s03, "BCs16r05s03")
        Me.BCs16r05s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r05s03.Name = "BCs16r05s03"
        Me.BCs16r05s03.NemenitDisabledColor = False
        Me.BCs16r05s03.NezobrazovatKalkulacku = True
        Me.BCs16r05s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r05s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r05s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r05s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r04s03.EnterIndex = 0
        Me.BCs16r04s03.EnterStop = False
        Me.BCs16r04s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r04s03, "BCs16r04s03")
        Me.BCs16r04s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r04s03.Name = "BCs16r04s03"
        Me.BCs16r04s03.NemenitDisabledColor = False
        Me.BCs16r04s03.NezobrazovatKalkulacku = True
        Me.BCs16r04s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r04s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r04s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r03s03.EnterIndex = 0
        Me.BCs16r03s03.EnterStop = False
        Me.BCs16r03s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s03, "BCs16r03s03")
        Me.BCs16r03s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s03.Name = "BCs16r03s03"
        Me.BCs16r03s03.NemenitDisabledColor = False
        Me.BCs16r03s03.NezobrazovatKalkulacku = True
        Me.BCs16r03s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r03s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r02s03.EnterIndex = 0
        Me.BCs16r02s03.EnterStop = False
        Me.BCs16r02s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s03, "BCs16r02s03")
        Me.BCs16r02s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s03.Name = "BCs16r02s03"
        Me.BCs16r02s03.NemenitDisabledColor = False
        Me.BCs16r02s03.NezobrazovatKalkulacku = True
        Me.BCs16r02s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r02s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r01s03.EnterIndex = 0
        Me.BCs16r01s03.EnterStop = False
        Me.BCs16r01s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s03, "BCs16r01s03")
        Me.BCs16r01s03.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s03.Name = "BCs16r01s03"
        Me.BCs16r01s03.NemenitDisabledColor = False
        Me.BCs16r01s03.NezobrazovatKalkulacku = True
        Me.BCs16r01s03.NezobrazovatNulu = False
        DirectCast(Me.BCs16r01s03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s03.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R12.EnterIndex = 0
        Me.BCs16R12.EnterStop = False
        Me.BCs16R12.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R12, "BCs16R12")
        Me.BCs16R12.MenuManager = Me.BarManagerEdit
        Me.BCs16R12.Name = "BCs16R12"
        Me.BCs16R12.NemenitDisabledColor = False
        Me.BCs16R12.NezobrazovatKalkulacku = True
        Me.BCs16R12.NezobrazovatNulu = False
        DirectCast(Me.BCs16R12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R12.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R11.EnterIndex = 0
        Me.BCs16R11.EnterStop = False
        Me.BCs16R11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R11, "BCs16R11")
        Me.BCs16R11.MenuManager = Me.BarManagerEdit
        Me.BCs16R11.Name = "BCs16R11"
        Me.BCs16R11.NemenitDisabledColor = False
        Me.BCs16R11.NezobrazovatKalkulacku = True
        Me.BCs16R11.NezobrazovatNulu = False
        DirectCast(Me.BCs16R11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R10s04.EnterIndex = 0
        Me.BCs16R10s04.EnterStop = False
        Me.BCs16R10s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R10s04, "BCs16R10s04")
        Me.BCs16R10s04.MenuManager = Me.BarManagerEdit
        Me.BCs16R10s04.Name = "BCs16R10s04"
        Me.BCs16R10s04.NemenitDisabledColor = False
        Me.BCs16R10s04.NezobrazovatKalkulacku = True
        Me.BCs16R10s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16R10s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R10s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R10s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R06s04.EnterIndex = 0
        Me.BCs16R06s04.EnterStop = False
        Me.BCs16R06s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R06s04, "BCs16R06s04")
        Me.BCs16R06s04.MenuManager = Me.BarManagerEdit
        Me.BCs16R06s04.Name = "BCs16R06s04"
        Me.BCs16R06s04.NemenitDisabledColor = False
        Me.BCs16R06s04.NezobrazovatKalkulacku = True
        Me.BCs16R06s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16R06s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R06s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R06s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R05s04.EnterIndex = 0
        Me.BCs16R05s04.EnterStop = False
        Me.BCs16R05s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R05s04, "BCs16R05s04")
        Me.BCs16R05s04.MenuManager = Me.BarManagerEdit
        Me.BCs16R05s04.Name = "BCs16R05s04"
        Me.BCs16R05s04.NemenitDisabledColor = False
        Me.BCs16R05s04.NezobrazovatKalkulacku = True
        Me.BCs16R05s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16R05s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R05s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R05s02.EnterIndex = 0
        Me.BCs16R05s02.EnterStop = False
        Me.BCs16R05s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R05s02, "BCs16R05s02")
        Me.BCs16R05s02.MenuManager = Me.BarManagerEdit
        Me.BCs16R05s02.Name = "BCs16R05s02"
        Me.BCs16R05s02.NemenitDisabledColor = False
        Me.BCs16R05s02.NezobrazovatKalkulacku = True
        Me.BCs16R05s02.NezobrazovatNulu = False
        DirectCast(Me.BCs16R05s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R05s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R05s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumR05s01do, "BDs16datumR05s01do")
        Me.BDs16datumR05s01do.EnterIndex = 0
        Me.BDs16datumR05s01do.EnterStop = False
        Me.BDs16datumR05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR05s01do.Name = "BDs16datumR05s01do"
        Me.BDs16datumR05s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumR05s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR05s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumR05s01od, "BDs16datumR05s01od")
        Me.BDs16datumR05s01od.EnterIndex = 0
        Me.BDs16datumR05s01od.EnterStop = False
        Me.BDs16datumR05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR05s01od.Name = "BDs16datumR05s01od"
        Me.BDs16datumR05s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumR05s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR05s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16R04s04.EnterIndex = 0
        Me.BCs16R04s04.EnterStop = False
        Me.BCs16R04s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R04s04, "BCs16R04s04")
        Me.BCs16R04s04.MenuManager = Me.BarManagerEdit
        Me.BCs16R04s04.Name = "BCs16R04s04"
        Me.BCs16R04s04.NemenitDisabledColor = False
        Me.BCs16R04s04.NezobrazovatKalkulacku = True
        Me.BCs16R04s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16R04s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R04s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16R04s02.EnterIndex = 0
        Me.BCs16R04s02.EnterStop = False
        Me.BCs16R04s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16R04s02, "BCs16R04s02")
        Me.BCs16R04s02.MenuManager = Me.BarManagerEdit
        Me.BCs16R04s02.Name = "BCs16R04s02"
        Me.BCs16R04s02.NemenitDisabledColor = False
        Me.BCs16R04s02.NezobrazovatKalkulacku = True
        Me.BCs16R04s02.NezobrazovatNulu = False
        DirectCast(Me.BCs16R04s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16R04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16R04s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumR04s01do, "BDs16datumR04s01do")
        Me.BDs16datumR04s01do.EnterIndex = 0
        Me.BDs16datumR04s01do.EnterStop = False
        Me.BDs16datumR04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR04s01do.Name = "BDs16datumR04s01do"
        Me.BDs16datumR04s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumR04s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR04s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumR04s01od, "BDs16datumR04s01od")
        Me.BDs16datumR04s01od.EnterIndex = 0
        Me.BDs16datumR04s01od.EnterStop = False
        Me.BDs16datumR04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR04s01od.Name = "BDs16datumR04s01od"
        Me.BDs16datumR04s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumR04s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR04s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r03s04.EnterIndex = 0
        Me.BCs16r03s04.EnterStop = False
        Me.BCs16r03s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s04, "BCs16r03s04")
        Me.BCs16r03s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s04.Name = "BCs16r03s04"
        Me.BCs16r03s04.NemenitDisabledColor = False
        Me.BCs16r03s04.NezobrazovatKalkulacku = True
        Me.BCs16r03s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r03s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r03s02.EnterIndex = 0
        Me.BCs16r03s02.EnterStop = False
        Me.BCs16r03s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r03s02, "BCs16r03s02")
        Me.BCs16r03s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r03s02.Name = "BCs16r03s02"
        Me.BCs16r03s02.NemenitDisabledColor = False
        Me.BCs16r03s02.NezobrazovatKalkulacku = True
        Me.BCs16r03s02.NezobrazovatNulu = False
        DirectCast(Me.BCs16r03s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r03s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumR03s01do, "BDs16datumR03s01do")
        Me.BDs16datumR03s01do.EnterIndex = 0
        Me.BDs16datumR03s01do.EnterStop = False
        Me.BDs16datumR03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR03s01do.Name = "BDs16datumR03s01do"
        Me.BDs16datumR03s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumR03s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR03s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumR03s01od, "BDs16datumR03s01od")
        Me.BDs16datumR03s01od.EnterIndex = 0
        Me.BDs16datumR03s01od.EnterStop = False
        Me.BDs16datumR03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR03s01od.Name = "BDs16datumR03s01od"
        Me.BDs16datumR03s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumR03s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR03s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r02s04.EnterIndex = 0
        Me.BCs16r02s04.EnterStop = False
        Me.BCs16r02s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s04, "BCs16r02s04")
        Me.BCs16r02s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s04.Name = "BCs16r02s04"
        Me.BCs16r02s04.NemenitDisabledColor = False
        Me.BCs16r02s04.NezobrazovatKalkulacku = True
        Me.BCs16r02s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r02s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r02s02.EnterIndex = 0
        Me.BCs16r02s02.EnterStop = False
        Me.BCs16r02s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r02s02, "BCs16r02s02")
        Me.BCs16r02s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r02s02.Name = "BCs16r02s02"
        Me.BCs16r02s02.NemenitDisabledColor = False
        Me.BCs16r02s02.NezobrazovatKalkulacku = True
        Me.BCs16r02s02.NezobrazovatNulu = False
        DirectCast(Me.BCs16r02s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumr02s01do, "BDs16datumr02s01do")
        Me.BDs16datumr02s01do.EnterIndex = 0
        Me.BDs16datumr02s01do.EnterStop = False
        Me.BDs16datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01do.Name = "BDs16datumr02s01do"
        Me.BDs16datumr02s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumr02s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr02s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr02s01od, "BDs16datumr02s01od")
        Me.BDs16datumr02s01od.EnterIndex = 0
        Me.BDs16datumr02s01od.EnterStop = False
        Me.BDs16datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01od.Name = "BDs16datumr02s01od"
        Me.BDs16datumr02s01od.NoUpAndDown = True
        DirectCast(Me.BDs16datumr02s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumr02s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs16r01s04.EnterIndex = 0
        Me.BCs16r01s04.EnterStop = False
        Me.BCs16r01s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s04, "BCs16r01s04")
        Me.BCs16r01s04.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s04.Name = "BCs16r01s04"
        Me.BCs16r01s04.NemenitDisabledColor = False
        Me.BCs16r01s04.NezobrazovatKalkulacku = True
        Me.BCs16r01s04.NezobrazovatNulu = False
        DirectCast(Me.BCs16r01s04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s04.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs16r01s02.EnterIndex = 0
        Me.BCs16r01s02.EnterStop = False
        Me.BCs16r01s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r01s02, "BCs16r01s02")
        Me.BCs16r01s02.MenuManager = Me.BarManagerEdit
        Me.BCs16r01s02.Name = "BCs16r01s02"
        Me.BCs16r01s02.NemenitDisabledColor = False
        Me.BCs16r01s02.NezobrazovatKalkulacku = True
        Me.BCs16r01s02.NezobrazovatNulu = False
        DirectCast(Me.BCs16r01s02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r01s02.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs16datumR01s01do, "BDs16datumR01s01do")
        Me.BDs16datumR01s01do.EnterIndex = 0
        Me.BDs16datumR01s01do.EnterStop = False
        Me.BDs16datumR01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR01s01do.Name = "BDs16datumR01s01do"
        Me.BDs16datumR01s01do.NoUpAndDown = True
        DirectCast(Me.BDs16datumR01s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDs16datumR01s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumR01s01od, "BDs16datumR01s01od")
        Me.BDs16datumR01s01od.EnterIndex = 0
        Me.BDs16datumR01s01od.EnterStop = False
        Me.BDs16datumR01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR01s01od.MenuManager = Me.BarManagerEdit
    End Sub
End Class
End Namespace
