Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        Me.BDs16datumR01s01od.Name = "BDs16datumR01s01od"
        Me.BDs16datumR01s01od.NoUpAndDown = True
        Me.BDs16datumR01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.PictureBox15.Image = My.Resources.Resources.dpfob23_15
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'XtraScrollableControl14
        '
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr04s01od)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr04s01do)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r04s02narok)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r04s03odpocet)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr03s01od)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr03s01do)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r03s02narok)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r03s03odpocet)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr02s01od)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr02s01do)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r02s02narok)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r02s03odpocet)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr01s01od)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr01s01do)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r01s02narok)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r01s03odpocet)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr05s01od)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumr05s01do)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r05s02narok)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r05s03odpocet)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r06)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14Ciele)
        Me.XtraScrollableControl14.Controls.Add(Me.BDs14datumRealizacie)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14pocetProjektov)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14ProjektCislo)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r09)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r08)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14r07)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14dic)
        Me.XtraScrollableControl14.Controls.Add(Me.PictureBox14)
        resources.ApplyResources(Me.XtraScrollableControl14, "XtraScrollableControl14")
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        '
        'BDs14datumr04s01od
        '
        resources.ApplyResources(Me.BDs14datumr04s01od, "BDs14datumr04s01od")
        Me.BDs14datumr04s01od.EnterIndex = 0
        Me.BDs14datumr04s01od.EnterStop = False
        Me.BDs14datumr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr04s01od.Name = "BDs14datumr04s01od"
        Me.BDs14datumr04s01od.NoUpAndDown = True
        Me.BDs14datumr04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs14datumr04s01do
        '
        resources.ApplyResources(Me.BDs14datumr04s01do, "BDs14datumr04s01do")
        Me.BDs14datumr04s01do.EnterIndex = 0
        Me.BDs14datumr04s01do.EnterStop = False
        Me.BDs14datumr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr04s01do.Name = "BDs14datumr04s01do"
        Me.BDs14datumr04s01do.NoUpAndDown = True
        Me.BDs14datumr04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14r04s02narok
        '
        Me.BCs14r04s02narok.EnterIndex = 0
        Me.BCs14r04s02narok.EnterStop = False
        Me.BCs14r04s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r04s02narok, "BCs14r04s02narok")
        Me.BCs14r04s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r04s02narok.Name = "BCs14r04s02narok"
        Me.BCs14r04s02narok.NemenitDisabledColor = False
        Me.BCs14r04s02narok.NezobrazovatKalkulacku = True
        Me.BCs14r04s02narok.NezobrazovatNulu = False
        Me.BCs14r04s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r04s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r04s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r04s03odpocet
        '
        Me.BCs14r04s03odpocet.EnterIndex = 0
        Me.BCs14r04s03odpocet.EnterStop = False
        Me.BCs14r04s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r04s03odpocet, "BCs14r04s03odpocet")
        Me.BCs14r04s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r04s03odpocet.Name = "BCs14r04s03odpocet"
        Me.BCs14r04s03odpocet.NemenitDisabledColor = False
        Me.BCs14r04s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs14r04s03odpocet.NezobrazovatNulu = False
        Me.BCs14r04s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r04s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r04s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs14datumr03s01od
        '
        resources.ApplyResources(Me.BDs14datumr03s01od, "BDs14datumr03s01od")
        Me.BDs14datumr03s01od.EnterIndex = 0
        Me.BDs14datumr03s01od.EnterStop = False
        Me.BDs14datumr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr03s01od.Name = "BDs14datumr03s01od"
        Me.BDs14datumr03s01od.NoUpAndDown = True
        Me.BDs14datumr03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs14datumr03s01do
        '
        resources.ApplyResources(Me.BDs14datumr03s01do, "BDs14datumr03s01do")
        Me.BDs14datumr03s01do.EnterIndex = 0
        Me.BDs14datumr03s01do.EnterStop = False
        Me.BDs14datumr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr03s01do.Name = "BDs14datumr03s01do"
        Me.BDs14datumr03s01do.NoUpAndDown = True
        Me.BDs14datumr03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14r03s02narok
        '
        Me.BCs14r03s02narok.EnterIndex = 0
        Me.BCs14r03s02narok.EnterStop = False
        Me.BCs14r03s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r03s02narok, "BCs14r03s02narok")
        Me.BCs14r03s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r03s02narok.Name = "BCs14r03s02narok"
        Me.BCs14r03s02narok.NemenitDisabledColor = False
        Me.BCs14r03s02narok.NezobrazovatKalkulacku = True
        Me.BCs14r03s02narok.NezobrazovatNulu = False
        Me.BCs14r03s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r03s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r03s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r03s03odpocet
        '
        Me.BCs14r03s03odpocet.EnterIndex = 0
        Me.BCs14r03s03odpocet.EnterStop = False
        Me.BCs14r03s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r03s03odpocet, "BCs14r03s03odpocet")
        Me.BCs14r03s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r03s03odpocet.Name = "BCs14r03s03odpocet"
        Me.BCs14r03s03odpocet.NemenitDisabledColor = False
        Me.BCs14r03s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs14r03s03odpocet.NezobrazovatNulu = False
        Me.BCs14r03s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r03s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r03s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs14datumr02s01od
        '
        resources.ApplyResources(Me.BDs14datumr02s01od, "BDs14datumr02s01od")
        Me.BDs14datumr02s01od.EnterIndex = 0
        Me.BDs14datumr02s01od.EnterStop = False
        Me.BDs14datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr02s01od.Name = "BDs14datumr02s01od"
        Me.BDs14datumr02s01od.NoUpAndDown = True
        Me.BDs14datumr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs14datumr02s01do
        '
        resources.ApplyResources(Me.BDs14datumr02s01do, "BDs14datumr02s01do")
        Me.BDs14datumr02s01do.EnterIndex = 0
        Me.BDs14datumr02s01do.EnterStop = False
        Me.BDs14datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr02s01do.Name = "BDs14datumr02s01do"
        Me.BDs14datumr02s01do.NoUpAndDown = True
        Me.BDs14datumr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14r02s02narok
        '
        Me.BCs14r02s02narok.EnterIndex = 0
        Me.BCs14r02s02narok.EnterStop = False
        Me.BCs14r02s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r02s02narok, "BCs14r02s02narok")
        Me.BCs14r02s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r02s02narok.Name = "BCs14r02s02narok"
        Me.BCs14r02s02narok.NemenitDisabledColor = False
        Me.BCs14r02s02narok.NezobrazovatKalkulacku = True
        Me.BCs14r02s02narok.NezobrazovatNulu = False
        Me.BCs14r02s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r02s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r02s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r02s03odpocet
        '
        Me.BCs14r02s03odpocet.EnterIndex = 0
        Me.BCs14r02s03odpocet.EnterStop = False
        Me.BCs14r02s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r02s03odpocet, "BCs14r02s03odpocet")
        Me.BCs14r02s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r02s03odpocet.Name = "BCs14r02s03odpocet"
        Me.BCs14r02s03odpocet.NemenitDisabledColor = False
        Me.BCs14r02s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs14r02s03odpocet.NezobrazovatNulu = False
        Me.BCs14r02s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r02s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r02s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs14datumr01s01od
        '
        resources.ApplyResources(Me.BDs14datumr01s01od, "BDs14datumr01s01od")
        Me.BDs14datumr01s01od.EnterIndex = 0
        Me.BDs14datumr01s01od.EnterStop = False
        Me.BDs14datumr01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr01s01od.Name = "BDs14datumr01s01od"
        Me.BDs14datumr01s01od.NoUpAndDown = True
        Me.BDs14datumr01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs14datumr01s01do
        '
        resources.ApplyResources(Me.BDs14datumr01s01do, "BDs14datumr01s01do")
        Me.BDs14datumr01s01do.EnterIndex = 0
        Me.BDs14datumr01s01do.EnterStop = False
        Me.BDs14datumr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr01s01do.Name = "BDs14datumr01s01do"
        Me.BDs14datumr01s01do.NoUpAndDown = True
        Me.BDs14datumr01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14r01s02narok
        '
        Me.BCs14r01s02narok.EnterIndex = 0
        Me.BCs14r01s02narok.EnterStop = False
        Me.BCs14r01s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r01s02narok, "BCs14r01s02narok")
        Me.BCs14r01s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r01s02narok.Name = "BCs14r01s02narok"
        Me.BCs14r01s02narok.NemenitDisabledColor = False
        Me.BCs14r01s02narok.NezobrazovatKalkulacku = True
        Me.BCs14r01s02narok.NezobrazovatNulu = False
        Me.BCs14r01s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r01s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r01s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r01s03odpocet
        '
        Me.BCs14r01s03odpocet.EnterIndex = 0
        Me.BCs14r01s03odpocet.EnterStop = False
        Me.BCs14r01s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r01s03odpocet, "BCs14r01s03odpocet")
        Me.BCs14r01s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r01s03odpocet.Name = "BCs14r01s03odpocet"
        Me.BCs14r01s03odpocet.NemenitDisabledColor = False
        Me.BCs14r01s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs14r01s03odpocet.NezobrazovatNulu = False
        Me.BCs14r01s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r01s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r01s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs14datumr05s01od
        '
        resources.ApplyResources(Me.BDs14datumr05s01od, "BDs14datumr05s01od")
        Me.BDs14datumr05s01od.EnterIndex = 0
        Me.BDs14datumr05s01od.EnterStop = False
        Me.BDs14datumr05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr05s01od.Name = "BDs14datumr05s01od"
        Me.BDs14datumr05s01od.NoUpAndDown = True
        Me.BDs14datumr05s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs14datumr05s01do
        '
        resources.ApplyResources(Me.BDs14datumr05s01do, "BDs14datumr05s01do")
        Me.BDs14datumr05s01do.EnterIndex = 0
        Me.BDs14datumr05s01do.EnterStop = False
        Me.BDs14datumr05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs14datumr05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr05s01do.Name = "BDs14datumr05s01do"
        Me.BDs14datumr05s01do.NoUpAndDown = True
        Me.BDs14datumr05s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14r05s02narok
        '
        Me.BCs14r05s02narok.EnterIndex = 0
        Me.BCs14r05s02narok.EnterStop = False
        Me.BCs14r05s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r05s02narok, "BCs14r05s02narok")
        Me.BCs14r05s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r05s02narok.Name = "BCs14r05s02narok"
        Me.BCs14r05s02narok.NemenitDisabledColor = False
        Me.BCs14r05s02narok.NezobrazovatKalkulacku = True
        Me.BCs14r05s02narok.NezobrazovatNulu = False
        Me.BCs14r05s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r05s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r05s02narok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r05s03odpocet
        '
        Me.BCs14r05s03odpocet.EnterIndex = 0
        Me.BCs14r05s03odpocet.EnterStop = False
        Me.BCs14r05s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r05s03odpocet, "BCs14r05s03odpocet")
        Me.BCs14r05s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r05s03odpocet.Name = "BCs14r05s03odpocet"
        Me.BCs14r05s03odpocet.NemenitDisabledColor = False
        Me.BCs14r05s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs14r05s03odpocet.NezobrazovatNulu = False
        Me.BCs14r05s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r05s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r05s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r06
        '
        Me.BCs14r06.EnterIndex = 0
        Me.BCs14r06.EnterStop = False
        Me.BCs14r06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r06, "BCs14r06")
        Me.BCs14r06.MenuManager = Me.BarManagerEdit
        Me.BCs14r06.Name = "BCs14r06"
        Me.BCs14r06.NemenitDisabledColor = False
        Me.BCs14r06.NezobrazovatKalkulacku = True
        Me.BCs14r06.NezobrazovatNulu = False
        Me.BCs14r06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs14Ciele
        '
        Me.BTs14Ciele.EnterIndex = 0
        Me.BTs14Ciele.EnterStop = False
        Me.BTs14Ciele.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14Ciele, "BTs14Ciele")
        Me.BTs14Ciele.MenuManager = Me.BarManagerEdit
        Me.BTs14Ciele.Name = "BTs14Ciele"
        Me.BTs14Ciele.NoUpAndDown = True
        Me.BTs14Ciele.ReadOnlyKeepNormalColors = True
        '
        'BDs14datumRealizacie
        '
        resources.ApplyResources(Me.BDs14datumRealizacie, "BDs14datumRealizacie")
        Me.BDs14datumRealizacie.EnterIndex = 0
        Me.BDs14datumRealizacie.EnterStop = False
        Me.BDs14datumRealizacie.HodnotaAutomatickyPamatat = False
        Me.BDs14datumRealizacie.MenuManager = Me.BarManagerEdit
        Me.BDs14datumRealizacie.Name = "BDs14datumRealizacie"
        Me.BDs14datumRealizacie.NoUpAndDown = True
        Me.BDs14datumRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumRealizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumRealizacie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumRealizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumRealizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs14pocetProjektov
        '
        Me.BCs14pocetProjektov.EnterIndex = 0
        Me.BCs14pocetProjektov.EnterStop = False
        Me.BCs14pocetProjektov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14pocetProjektov, "BCs14pocetProjektov")
        Me.BCs14pocetProjektov.MenuManager = Me.BarManagerEdit
        Me.BCs14pocetProjektov.Name = "BCs14pocetProjektov"
        Me.BCs14pocetProjektov.NemenitDisabledColor = False
        Me.BCs14pocetProjektov.NezobrazovatKalkulacku = True
        Me.BCs14pocetProjektov.NezobrazovatNulu = False
        Me.BCs14pocetProjektov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14pocetProjektov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14pocetProjektov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14ProjektCislo
        '
        Me.BCs14ProjektCislo.EnterIndex = 0
        Me.BCs14ProjektCislo.EnterStop = False
        Me.BCs14ProjektCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14ProjektCislo, "BCs14ProjektCislo")
        Me.BCs14ProjektCislo.MenuManager = Me.BarManagerEdit
        Me.BCs14ProjektCislo.Name = "BCs14ProjektCislo"
        Me.BCs14ProjektCislo.NemenitDisabledColor = False
        Me.BCs14ProjektCislo.NezobrazovatKalkulacku = True
        Me.BCs14ProjektCislo.NezobrazovatNulu = False
        Me.BCs14ProjektCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14ProjektCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14ProjektCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r09
        '
        resources.ApplyResources(Me.BCs14r09, "BCs14r09")
        Me.BCs14r09.EnterIndex = 0
        Me.BCs14r09.EnterStop = False
        Me.BCs14r09.HodnotaAutomatickyPamatat = False
        Me.BCs14r09.MenuManager = Me.BarManagerEdit
        Me.BCs14r09.Name = "BCs14r09"
        Me.BCs14r09.NemenitDisabledColor = False
        Me.BCs14r09.NezobrazovatKalkulacku = True
        Me.BCs14r09.NezobrazovatNulu = False
        Me.BCs14r09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r08
        '
        Me.BCs14r08.EnterIndex = 0
        Me.BCs14r08.EnterStop = False
        Me.BCs14r08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r08, "BCs14r08")
        Me.BCs14r08.MenuManager = Me.BarManagerEdit
        Me.BCs14r08.Name = "BCs14r08"
        Me.BCs14r08.NemenitDisabledColor = False
        Me.BCs14r08.NezobrazovatKalkulacku = True
        Me.BCs14r08.NezobrazovatNulu = False
        Me.BCs14r08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs14r07
        '
        Me.BCs14r07.EnterIndex = 0
        Me.BCs14r07.EnterStop = False
        Me.BCs14r07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14r07, "BCs14r07")
        Me.BCs14r07.MenuManager = Me.BarManagerEdit
        Me.BCs14r07.Name = "BCs14r07"
        Me.BCs14r07.NemenitDisabledColor = False
        Me.BCs14r07.NezobrazovatKalkulacku = True
        Me.BCs14r07.NezobrazovatNulu = False
        Me.BCs14r07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r07.ZobrazovatNulyZaDesCiarkou = False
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
        Me.PictureBox14.Image = My.Resources.Resources.dpfob23_14
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamBonusPar33a)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamBonus)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamUcetZahranicny)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13iban)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamUcet)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPoukazkou)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPreplatok)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13rekreacia)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumDanovnik)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumPodpis)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13pocetPriloh)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13rekreaciaSuma)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13dic)
        Me.XtraScrollableControl13.Controls.Add(Me.PictureBox13)
        resources.ApplyResources(Me.XtraScrollableControl13, "XtraScrollableControl13")
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        '
        'BCs13ZiadamBonusPar33a
        '
        Me.BCs13ZiadamBonusPar33a.EnterIndex = 0
        Me.BCs13ZiadamBonusPar33a.EnterStop = False
        Me.BCs13ZiadamBonusPar33a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamBonusPar33a, "BCs13ZiadamBonusPar33a")
        Me.BCs13ZiadamBonusPar33a.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonusPar33a.Name = "BCs13ZiadamBonusPar33a"
        Me.BCs13ZiadamBonusPar33a.Properties.Caption = resources.GetString("BCs13ZiadamBonusPar33a.Properties.Caption")
        '
        'BCs13ZiadamBonus
        '
        Me.BCs13ZiadamBonus.EnterIndex = 0
        Me.BCs13ZiadamBonus.EnterStop = False
        Me.BCs13ZiadamBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamBonus, "BCs13ZiadamBonus")
        Me.BCs13ZiadamBonus.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonus.Name = "BCs13ZiadamBonus"
        Me.BCs13ZiadamBonus.Properties.Caption = resources.GetString("BCs13ZiadamBonus.Properties.Caption")
        '
        'BCs13ZiadamUcetZahranicny
        '
        Me.BCs13ZiadamUcetZahranicny.EnterIndex = 0
        Me.BCs13ZiadamUcetZahranicny.EnterStop = False
        Me.BCs13ZiadamUcetZahranicny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamUcetZahranicny, "BCs13ZiadamUcetZahranicny")
        Me.BCs13ZiadamUcetZahranicny.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamUcetZahranicny.Name = "BCs13ZiadamUcetZahranicny"
        Me.BCs13ZiadamUcetZahranicny.Properties.Caption = resources.GetString("BCs13ZiadamUcetZahranicny.Properties.Caption")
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
        'BChs13rekreacia
        '
        Me.BChs13rekreacia.EnterIndex = 0
        Me.BChs13rekreacia.EnterStop = False
        Me.BChs13rekreacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13rekreacia, "BChs13rekreacia")
        Me.BChs13rekreacia.MenuManager = Me.BarManagerEdit
        Me.BChs13rekreacia.Name = "BChs13rekreacia"
        Me.BChs13rekreacia.Properties.Caption = resources.GetString("BChs13rekreacia.Properties.Caption")
        '
        'BDs13datumDanovnik
        '
        resources.ApplyResources(Me.BDs13datumDanovnik, "BDs13datumDanovnik")
        Me.BDs13datumDanovnik.EnterIndex = 0
        Me.BDs13datumDanovnik.EnterStop = False
        Me.BDs13datumDanovnik.HodnotaAutomatickyPamatat = False
        Me.BDs13datumDanovnik.MenuManager = Me.BarManagerEdit
        Me.BDs13datumDanovnik.Name = "BDs13datumDanovnik"
        Me.BDs13datumDanovnik.NoUpAndDown = True
        Me.BDs13datumDanovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumDanovnik.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs13datumPodpis
        '
        resources.ApplyResources(Me.BDs13datumPodpis, "BDs13datumPodpis")
        Me.BDs13datumPodpis.EnterIndex = 0
        Me.BDs13datumPodpis.EnterStop = False
        Me.BDs13datumPodpis.HodnotaAutomatickyPamatat = False
        Me.BDs13datumPodpis.MenuManager = Me.BarManagerEdit
        Me.BDs13datumPodpis.Name = "BDs13datumPodpis"
        Me.BDs13datumPodpis.NoUpAndDown = True
        Me.BDs13datumPodpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumPodpis.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs13pocetPriloh
        '
        Me.BCs13pocetPriloh.EnterIndex = 0
        Me.BCs13pocetPriloh.EnterStop = False
        Me.BCs13pocetPriloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13pocetPriloh, "BCs13pocetPriloh")
        Me.BCs13pocetPriloh.MenuManager = Me.BarManagerEdit
        Me.BCs13pocetPriloh.Name = "BCs13pocetPriloh"
        Me.BCs13pocetPriloh.NemenitDisabledColor = False
        Me.BCs13pocetPriloh.NezobrazovatKalkulacku = True
        Me.BCs13pocetPriloh.NezobrazovatNulu = False
        Me.BCs13pocetPriloh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13pocetPriloh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13pocetPriloh.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs13rekreaciaSuma
        '
        Me.BCs13rekreaciaSuma.EnterIndex = 0
        Me.BCs13rekreaciaSuma.EnterStop = False
        Me.BCs13rekreaciaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13rekreaciaSuma, "BCs13rekreaciaSuma")
        Me.BCs13rekreaciaSuma.MenuManager = Me.BarManagerEdit
        Me.BCs13rekreaciaSuma.Name = "BCs13rekreaciaSuma"
        Me.BCs13rekreaciaSuma.NemenitDisabledColor = False
        Me.BCs13rekreaciaSuma.NezobrazovatKalkulacku = True
        Me.BCs13rekreaciaSuma.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
