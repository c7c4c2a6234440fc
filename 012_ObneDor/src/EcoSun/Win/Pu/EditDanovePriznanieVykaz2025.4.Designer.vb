Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15ciele)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R09)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R08)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R07)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R06)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R05s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R05s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR05s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR05s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R04s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15R04s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR04s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR04s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r03s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r03s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR03s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR03s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r02s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r02s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumr02s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumr02s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r01s03odpocet)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15r01s02narok)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR01s01do)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumR01s01od)
        Me.XtraScrollableControl15.Controls.Add(Me.BDs15datumRealizacie)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15pocetProjektov)
        Me.XtraScrollableControl15.Controls.Add(Me.BCs15projektCislo)
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15dic)
        Me.XtraScrollableControl15.Controls.Add(Me.PictureBox15)
        resources.ApplyResources(Me.XtraScrollableControl15, "XtraScrollableControl15")
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        '
        'BTs15cieleProjektu
        '
        Me.BTs15cieleProjektu.EnterIndex = 0
        Me.BTs15cieleProjektu.EnterStop = False
        Me.BTs15cieleProjektu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15cieleProjektu, "BTs15cieleProjektu")
        Me.BTs15cieleProjektu.MenuManager = Me.BarManagerEdit
        Me.BTs15cieleProjektu.Name = "BTs15cieleProjektu"
        Me.BTs15cieleProjektu.NoUpAndDown = True
        Me.BTs15cieleProjektu.ReadOnlyKeepNormalColors = True
        '
        'BTs15ciele
        '
        Me.BTs15ciele.EnterIndex = 0
        Me.BTs15ciele.EnterStop = False
        Me.BTs15ciele.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15ciele, "BTs15ciele")
        Me.BTs15ciele.MenuManager = Me.BarManagerEdit
        Me.BTs15ciele.Name = "BTs15ciele"
        Me.BTs15ciele.NoUpAndDown = True
        Me.BTs15ciele.ReadOnlyKeepNormalColors = True
        '
        'BCs15R09
        '
        Me.BCs15R09.EnterIndex = 0
        Me.BCs15R09.EnterStop = False
        Me.BCs15R09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R09, "BCs15R09")
        Me.BCs15R09.MenuManager = Me.BarManagerEdit
        Me.BCs15R09.Name = "BCs15R09"
        Me.BCs15R09.NemenitDisabledColor = False
        Me.BCs15R09.NezobrazovatKalkulacku = True
        Me.BCs15R09.NezobrazovatNulu = False
        Me.BCs15R09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R08
        '
        Me.BCs15R08.EnterIndex = 0
        Me.BCs15R08.EnterStop = False
        Me.BCs15R08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R08, "BCs15R08")
        Me.BCs15R08.MenuManager = Me.BarManagerEdit
        Me.BCs15R08.Name = "BCs15R08"
        Me.BCs15R08.NemenitDisabledColor = False
        Me.BCs15R08.NezobrazovatKalkulacku = True
        Me.BCs15R08.NezobrazovatNulu = False
        Me.BCs15R08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R07
        '
        Me.BCs15R07.EnterIndex = 0
        Me.BCs15R07.EnterStop = False
        Me.BCs15R07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R07, "BCs15R07")
        Me.BCs15R07.MenuManager = Me.BarManagerEdit
        Me.BCs15R07.Name = "BCs15R07"
        Me.BCs15R07.NemenitDisabledColor = False
        Me.BCs15R07.NezobrazovatKalkulacku = True
        Me.BCs15R07.NezobrazovatNulu = False
        Me.BCs15R07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R06
        '
        Me.BCs15R06.EnterIndex = 0
        Me.BCs15R06.EnterStop = False
        Me.BCs15R06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R06, "BCs15R06")
        Me.BCs15R06.MenuManager = Me.BarManagerEdit
        Me.BCs15R06.Name = "BCs15R06"
        Me.BCs15R06.NemenitDisabledColor = False
        Me.BCs15R06.NezobrazovatKalkulacku = True
        Me.BCs15R06.NezobrazovatNulu = False
        Me.BCs15R06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R05s03odpocet
        '
        Me.BCs15R05s03odpocet.EnterIndex = 0
        Me.BCs15R05s03odpocet.EnterStop = False
        Me.BCs15R05s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s03odpocet, "BCs15R05s03odpocet")
        Me.BCs15R05s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s03odpocet.Name = "BCs15R05s03odpocet"
        Me.BCs15R05s03odpocet.NemenitDisabledColor = False
        Me.BCs15R05s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R05s03odpocet.NezobrazovatNulu = False
        Me.BCs15R05s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R05s02narok
        '
        Me.BCs15R05s02narok.EnterIndex = 0
        Me.BCs15R05s02narok.EnterStop = False
        Me.BCs15R05s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s02narok, "BCs15R05s02narok")
        Me.BCs15R05s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s02narok.Name = "BCs15R05s02narok"
        Me.BCs15R05s02narok.NemenitDisabledColor = False
        Me.BCs15R05s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R05s02narok.NezobrazovatNulu = False
        Me.BCs15R05s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR05s01do
        '
        resources.ApplyResources(Me.BDs15datumR05s01do, "BDs15datumR05s01do")
        Me.BDs15datumR05s01do.EnterIndex = 0
        Me.BDs15datumR05s01do.EnterStop = False
        Me.BDs15datumR05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01do.Name = "BDs15datumR05s01do"
        Me.BDs15datumR05s01do.NoUpAndDown = True
        Me.BDs15datumR05s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR05s01od
        '
        resources.ApplyResources(Me.BDs15datumR05s01od, "BDs15datumR05s01od")
        Me.BDs15datumR05s01od.EnterIndex = 0
        Me.BDs15datumR05s01od.EnterStop = False
        Me.BDs15datumR05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01od.Name = "BDs15datumR05s01od"
        Me.BDs15datumR05s01od.NoUpAndDown = True
        Me.BDs15datumR05s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15R04s03odpocet
        '
        Me.BCs15R04s03odpocet.EnterIndex = 0
        Me.BCs15R04s03odpocet.EnterStop = False
        Me.BCs15R04s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s03odpocet, "BCs15R04s03odpocet")
        Me.BCs15R04s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s03odpocet.Name = "BCs15R04s03odpocet"
        Me.BCs15R04s03odpocet.NemenitDisabledColor = False
        Me.BCs15R04s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R04s03odpocet.NezobrazovatNulu = False
        Me.BCs15R04s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15R04s02narok
        '
        Me.BCs15R04s02narok.EnterIndex = 0
        Me.BCs15R04s02narok.EnterStop = False
        Me.BCs15R04s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s02narok, "BCs15R04s02narok")
        Me.BCs15R04s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s02narok.Name = "BCs15R04s02narok"
        Me.BCs15R04s02narok.NemenitDisabledColor = False
        Me.BCs15R04s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R04s02narok.NezobrazovatNulu = False
        Me.BCs15R04s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR04s01do
        '
        resources.ApplyResources(Me.BDs15datumR04s01do, "BDs15datumR04s01do")
        Me.BDs15datumR04s01do.EnterIndex = 0
        Me.BDs15datumR04s01do.EnterStop = False
        Me.BDs15datumR04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01do.Name = "BDs15datumR04s01do"
        Me.BDs15datumR04s01do.NoUpAndDown = True
        Me.BDs15datumR04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR04s01od
        '
        resources.ApplyResources(Me.BDs15datumR04s01od, "BDs15datumR04s01od")
        Me.BDs15datumR04s01od.EnterIndex = 0
        Me.BDs15datumR04s01od.EnterStop = False
        Me.BDs15datumR04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01od.Name = "BDs15datumR04s01od"
        Me.BDs15datumR04s01od.NoUpAndDown = True
        Me.BDs15datumR04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15r03s03odpocet
        '
        Me.BCs15r03s03odpocet.EnterIndex = 0
        Me.BCs15r03s03odpocet.EnterStop = False
        Me.BCs15r03s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s03odpocet, "BCs15r03s03odpocet")
        Me.BCs15r03s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s03odpocet.Name = "BCs15r03s03odpocet"
        Me.BCs15r03s03odpocet.NemenitDisabledColor = False
        Me.BCs15r03s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r03s03odpocet.NezobrazovatNulu = False
        Me.BCs15r03s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15r03s02narok
        '
        Me.BCs15r03s02narok.EnterIndex = 0
        Me.BCs15r03s02narok.EnterStop = False
        Me.BCs15r03s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s02narok, "BCs15r03s02narok")
        Me.BCs15r03s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s02narok.Name = "BCs15r03s02narok"
        Me.BCs15r03s02narok.NemenitDisabledColor = False
        Me.BCs15r03s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r03s02narok.NezobrazovatNulu = False
        Me.BCs15r03s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR03s01do
        '
        resources.ApplyResources(Me.BDs15datumR03s01do, "BDs15datumR03s01do")
        Me.BDs15datumR03s01do.EnterIndex = 0
        Me.BDs15datumR03s01do.EnterStop = False
        Me.BDs15datumR03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01do.Name = "BDs15datumR03s01do"
        Me.BDs15datumR03s01do.NoUpAndDown = True
        Me.BDs15datumR03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR03s01od
        '
        resources.ApplyResources(Me.BDs15datumR03s01od, "BDs15datumR03s01od")
        Me.BDs15datumR03s01od.EnterIndex = 0
        Me.BDs15datumR03s01od.EnterStop = False
        Me.BDs15datumR03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01od.Name = "BDs15datumR03s01od"
        Me.BDs15datumR03s01od.NoUpAndDown = True
        Me.BDs15datumR03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15r02s03odpocet
        '
        Me.BCs15r02s03odpocet.EnterIndex = 0
        Me.BCs15r02s03odpocet.EnterStop = False
        Me.BCs15r02s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s03odpocet, "BCs15r02s03odpocet")
        Me.BCs15r02s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s03odpocet.Name = "BCs15r02s03odpocet"
        Me.BCs15r02s03odpocet.NemenitDisabledColor = False
        Me.BCs15r02s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r02s03odpocet.NezobrazovatNulu = False
        Me.BCs15r02s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15r02s02narok
        '
        Me.BCs15r02s02narok.EnterIndex = 0
        Me.BCs15r02s02narok.EnterStop = False
        Me.BCs15r02s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s02narok, "BCs15r02s02narok")
        Me.BCs15r02s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s02narok.Name = "BCs15r02s02narok"
        Me.BCs15r02s02narok.NemenitDisabledColor = False
        Me.BCs15r02s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r02s02narok.NezobrazovatNulu = False
        Me.BCs15r02s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumr02s01do
        '
        resources.ApplyResources(Me.BDs15datumr02s01do, "BDs15datumr02s01do")
        Me.BDs15datumr02s01do.EnterIndex = 0
        Me.BDs15datumr02s01do.EnterStop = False
        Me.BDs15datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumr02s01do.Name = "BDs15datumr02s01do"
        Me.BDs15datumr02s01do.NoUpAndDown = True
        Me.BDs15datumr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumr02s01od
        '
        resources.ApplyResources(Me.BDs15datumr02s01od, "BDs15datumr02s01od")
        Me.BDs15datumr02s01od.EnterIndex = 0
        Me.BDs15datumr02s01od.EnterStop = False
        Me.BDs15datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumr02s01od.Name = "BDs15datumr02s01od"
        Me.BDs15datumr02s01od.NoUpAndDown = True
        Me.BDs15datumr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15r01s03odpocet
        '
        Me.BCs15r01s03odpocet.EnterIndex = 0
        Me.BCs15r01s03odpocet.EnterStop = False
        Me.BCs15r01s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r01s03odpocet, "BCs15r01s03odpocet")
        Me.BCs15r01s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r01s03odpocet.Name = "BCs15r01s03odpocet"
        Me.BCs15r01s03odpocet.NemenitDisabledColor = False
        Me.BCs15r01s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r01s03odpocet.NezobrazovatNulu = False
        Me.BCs15r01s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r01s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r01s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15r01s02narok
        '
        Me.BCs15r01s02narok.EnterIndex = 0
        Me.BCs15r01s02narok.EnterStop = False
        Me.BCs15r01s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r01s02narok, "BCs15r01s02narok")
        Me.BCs15r01s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r01s02narok.Name = "BCs15r01s02narok"
        Me.BCs15r01s02narok.NemenitDisabledColor = False
        Me.BCs15r01s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r01s02narok.NezobrazovatNulu = False
        Me.BCs15r01s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r01s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r01s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs15datumR01s01do
        '
        resources.ApplyResources(Me.BDs15datumR01s01do, "BDs15datumR01s01do")
        Me.BDs15datumR01s01do.EnterIndex = 0
        Me.BDs15datumR01s01do.EnterStop = False
        Me.BDs15datumR01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR01s01do.Name = "BDs15datumR01s01do"
        Me.BDs15datumR01s01do.NoUpAndDown = True
        Me.BDs15datumR01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumR01s01od
        '
        resources.ApplyResources(Me.BDs15datumR01s01od, "BDs15datumR01s01od")
        Me.BDs15datumR01s01od.EnterIndex = 0
        Me.BDs15datumR01s01od.EnterStop = False
        Me.BDs15datumR01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR01s01od.Name = "BDs15datumR01s01od"
        Me.BDs15datumR01s01od.NoUpAndDown = True
        Me.BDs15datumR01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs15datumRealizacie
        '
        resources.ApplyResources(Me.BDs15datumRealizacie, "BDs15datumRealizacie")
        Me.BDs15datumRealizacie.EnterIndex = 0
        Me.BDs15datumRealizacie.EnterStop = False
        Me.BDs15datumRealizacie.HodnotaAutomatickyPamatat = False
        Me.BDs15datumRealizacie.MenuManager = Me.BarManagerEdit
        Me.BDs15datumRealizacie.Name = "BDs15datumRealizacie"
        Me.BDs15datumRealizacie.NoUpAndDown = True
        Me.BDs15datumRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumRealizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumRealizacie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumRealizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumRealizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs15pocetProjektov
        '
        Me.BCs15pocetProjektov.EnterIndex = 0
        Me.BCs15pocetProjektov.EnterStop = False
        Me.BCs15pocetProjektov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15pocetProjektov, "BCs15pocetProjektov")
        Me.BCs15pocetProjektov.MenuManager = Me.BarManagerEdit
        Me.BCs15pocetProjektov.Name = "BCs15pocetProjektov"
        Me.BCs15pocetProjektov.NemenitDisabledColor = False
        Me.BCs15pocetProjektov.NezobrazovatKalkulacku = True
        Me.BCs15pocetProjektov.NezobrazovatNulu = False
        Me.BCs15pocetProjektov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15pocetProjektov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15pocetProjektov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs15projektCislo
        '
        Me.BCs15projektCislo.EnterIndex = 0
        Me.BCs15projektCislo.EnterStop = False
        Me.BCs15projektCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15projektCislo, "BCs15projektCislo")
        Me.BCs15projektCislo.MenuManager = Me.BarManagerEdit
        Me.BCs15projektCislo.Name = "BCs15projektCislo"
        Me.BCs15projektCislo.NemenitDisabledColor = False
        Me.BCs15projektCislo.NezobrazovatKalkulacku = True
        Me.BCs15projektCislo.NezobrazovatNulu = False
        Me.BCs15projektCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15projektCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15projektCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs15dic
        '
        resources.ApplyResources(Me.BTs15dic, "BTs15dic")
        Me.BTs15dic.EnterIndex = 0
        Me.BTs15dic.EnterStop = False
        Me.BTs15dic.HodnotaAutomatickyPamatat = False
        Me.BTs15dic.MenuManager = Me.BarManagerEdit
        Me.BTs15dic.Name = "BTs15dic"
        Me.BTs15dic.NoUpAndDown = True
        Me.BTs15dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.PO2025_17
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r03)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14par13cislo)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r02)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14par13softver)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r01)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14dic)
        Me.XtraScrollableControl14.Controls.Add(Me.PictureBox14)
        resources.ApplyResources(Me.XtraScrollableControl14, "XtraScrollableControl14")
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        '
        'BCs14par13r03
        '
        resources.ApplyResources(Me.BCs14par13r03, "BCs14par13r03")
        Me.BCs14par13r03.EnterIndex = 0
        Me.BCs14par13r03.EnterStop = False
        Me.BCs14par13r03.HodnotaAutomatickyPamatat = False
        Me.BCs14par13r03.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r03.Name = "BCs14par13r03"
        Me.BCs14par13r03.NemenitDisabledColor = False
        Me.BCs14par13r03.NezobrazovatKalkulacku = True
        Me.BCs14par13r03.NezobrazovatNulu = False
        Me.BCs14par13r03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs14par13cislo
        '
        Me.BTs14par13cislo.EnterIndex = 0
        Me.BTs14par13cislo.EnterStop = False
        Me.BTs14par13cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14par13cislo, "BTs14par13cislo")
        Me.BTs14par13cislo.MenuManager = Me.BarManagerEdit
        Me.BTs14par13cislo.Name = "BTs14par13cislo"
        Me.BTs14par13cislo.NoUpAndDown = True
        Me.BTs14par13cislo.ReadOnlyKeepNormalColors = True
        '
        'BCs14par13r02
        '
        Me.BCs14par13r02.EnterIndex = 0
        Me.BCs14par13r02.EnterStop = False
        Me.BCs14par13r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14par13r02, "BCs14par13r02")
        Me.BCs14par13r02.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r02.Name = "BCs14par13r02"
        Me.BCs14par13r02.NemenitDisabledColor = False
        Me.BCs14par13r02.NezobrazovatKalkulacku = True
        Me.BCs14par13r02.NezobrazovatNulu = False
        Me.BCs14par13r02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs14par13softver
        '
        Me.BTs14par13softver.EnterIndex = 0
        Me.BTs14par13softver.EnterStop = False
        Me.BTs14par13softver.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14par13softver, "BTs14par13softver")
        Me.BTs14par13softver.MenuManager = Me.BarManagerEdit
        Me.BTs14par13softver.Name = "BTs14par13softver"
        Me.BTs14par13softver.NoUpAndDown = True
        Me.BTs14par13softver.ReadOnlyKeepNormalColors = True
        '
        'BCs14par13r01
        '
        Me.BCs14par13r01.EnterIndex = 0
        Me.BCs14par13r01.EnterStop = False
        Me.BCs14par13r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14par13r01, "BCs14par13r01")
        Me.BCs14par13r01.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r01.Name = "BCs14par13r01"
        Me.BCs14par13r01.NemenitDisabledColor = False
        Me.BCs14par13r01.NezobrazovatKalkulacku = True
        Me.BCs14par13r01.NezobrazovatNulu = False
        Me.BCs14par13r01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs14dic
        '
        resources.ApplyResources(Me.BTs14dic, "BTs14dic")
        Me.BTs14dic.EnterIndex = 0
        Me.BTs14dic.EnterStop = False
        Me.BTs14dic.HodnotaAutomatickyPamatat = False
        Me.BTs14dic.MenuManager = Me.BarManagerEdit
        Me.BTs14dic.Name = "BTs14dic"
        Me.BTs14dic.NoUpAndDown = True
        Me.BTs14dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.PO2025_16
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13iban)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamUcet)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPoukazkou)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPreplatok)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadam17g)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumstatutar)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumPodpis)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka5suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka5datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka4suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka4datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka3suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka3datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka2suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka2datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka1suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka1datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumVyhlasenia)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13pocetPriloh)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13email)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13telefon)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13stat)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13obec)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13psc)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13cislo)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13ulica)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13postavenie)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13titulZa)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13titul)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13meno)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13priezvisko)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13dic)
        Me.XtraScrollableControl13.Controls.Add(Me.PictureBox13)
        resources.ApplyResources(Me.XtraScrollableControl13, "XtraScrollableControl13")
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        '
        'BTs13iban
        '
        Me.BTs13iban.EnterIndex = 0
        Me.BTs13iban.EnterStop = False
        Me.BTs13iban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13iban, "BTs13iban")
        Me.BTs13iban.MenuManager = Me.BarManagerEdit
        Me.BTs13iban.Name = "BTs13iban"
        Me.BTs13iban.NoUpAndDown = True
        Me.BTs13iban.ReadOnlyKeepNormalColors = True
        '
        'BChs13ziadamUcet
        '
        Me.BChs13ziadamUcet.EnterIndex = 0
        Me.BChs13ziadamUcet.EnterStop = False
        Me.BChs13ziadamUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamUcet, "BChs13ziadamUcet")
        Me.BChs13ziadamUcet.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamUcet.Name = "BChs13ziadamUcet"
        Me.BChs13ziadamUcet.Properties.Caption = resources.GetString("BChs13ziadamUcet.Properties.Caption")
        '
        'BChs13ziadamPoukazkou
        '
        Me.BChs13ziadamPoukazkou.EnterIndex = 0
        Me.BChs13ziadamPoukazkou.EnterStop = False
        Me.BChs13ziadamPoukazkou.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPoukazkou, "BChs13ziadamPoukazkou")
        Me.BChs13ziadamPoukazkou.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPoukazkou.Name = "BChs13ziadamPoukazkou"
        Me.BChs13ziadamPoukazkou.Properties.Caption = resources.GetString("BChs13ziadamPoukazkou.Properties.Caption")
        '
        'BChs13ziadamPreplatok
        '
        Me.BChs13ziadamPreplatok.EnterIndex = 0
        Me.BChs13ziadamPreplatok.EnterStop = False
        Me.BChs13ziadamPreplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPreplatok, "BChs13ziadamPreplatok")
        Me.BChs13ziadamPreplatok.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPreplatok.Name = "BChs13ziadamPreplatok"
        Me.BChs13ziadamPreplatok.Properties.Caption = resources.GetString("BChs13ziadamPreplatok.Properties.Caption")
        '
        'BChs13ziadam17g
        '
        Me.BChs13ziadam17g.EnterIndex = 0
        Me.BChs13ziadam17g.EnterStop = False
        Me.BChs13ziadam17g.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadam17g, "BChs13ziadam17g")
    End Sub
End Class
End Namespace
