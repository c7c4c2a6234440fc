Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        '
        'BDs16datumR01s01do
        '
        Me.BDs16datumR01s01do.Name = "BDs16datumR01s01do"
        Me.BDs16datumR01s01do.NoUpAndDown = true
        Me.BDs16datumR01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs16datumR01s01od
        '
        resources.ApplyResources(Me.BDs16datumR01s01od, "BDs16datumR01s01od")
        Me.BDs16datumR01s01od.EnterIndex = 0
        Me.BDs16datumR01s01od.EnterStop = false
        Me.BDs16datumR01s01od.HodnotaAutomatickyPamatat = false
        Me.BDs16datumR01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR01s01od.Name = "BDs16datumR01s01od"
        Me.BDs16datumR01s01od.NoUpAndDown = true
        Me.BDs16datumR01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BTs15dic
        '
        resources.ApplyResources(Me.BTs15dic, "BTs15dic")
        Me.BTs15dic.EnterIndex = 0
        Me.BTs15dic.EnterStop = false
        Me.BTs15dic.HodnotaAutomatickyPamatat = false
        Me.BTs15dic.MenuManager = Me.BarManagerEdit
        Me.BTs15dic.Name = "BTs15dic"
        Me.BTs15dic.NoUpAndDown = true
        Me.BTs15dic.ReadOnlyKeepNormalColors = true
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = Global.ObneDor.My.Resources.Resources._15
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = false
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
        Me.BDs14datumr04s01od.EnterStop = false
        Me.BDs14datumr04s01od.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr04s01od.Name = "BDs14datumr04s01od"
        Me.BDs14datumr04s01od.NoUpAndDown = true
        Me.BDs14datumr04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs14datumr04s01do
        '
        resources.ApplyResources(Me.BDs14datumr04s01do, "BDs14datumr04s01do")
        Me.BDs14datumr04s01do.EnterIndex = 0
        Me.BDs14datumr04s01do.EnterStop = false
        Me.BDs14datumr04s01do.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr04s01do.Name = "BDs14datumr04s01do"
        Me.BDs14datumr04s01do.NoUpAndDown = true
        Me.BDs14datumr04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14r04s02narok
        '
        Me.BCs14r04s02narok.EnterIndex = 0
        Me.BCs14r04s02narok.EnterStop = false
        Me.BCs14r04s02narok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r04s02narok, "BCs14r04s02narok")
        Me.BCs14r04s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r04s02narok.Name = "BCs14r04s02narok"
        Me.BCs14r04s02narok.NemenitDisabledColor = false
        Me.BCs14r04s02narok.NezobrazovatKalkulacku = true
        Me.BCs14r04s02narok.NezobrazovatNulu = false
        Me.BCs14r04s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r04s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r04s02narok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r04s03odpocet
        '
        Me.BCs14r04s03odpocet.EnterIndex = 0
        Me.BCs14r04s03odpocet.EnterStop = false
        Me.BCs14r04s03odpocet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r04s03odpocet, "BCs14r04s03odpocet")
        Me.BCs14r04s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r04s03odpocet.Name = "BCs14r04s03odpocet"
        Me.BCs14r04s03odpocet.NemenitDisabledColor = false
        Me.BCs14r04s03odpocet.NezobrazovatKalkulacku = true
        Me.BCs14r04s03odpocet.NezobrazovatNulu = false
        Me.BCs14r04s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r04s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r04s03odpocet.ZobrazovatNulyZaDesCiarkou = false
        '
        'BDs14datumr03s01od
        '
        resources.ApplyResources(Me.BDs14datumr03s01od, "BDs14datumr03s01od")
        Me.BDs14datumr03s01od.EnterIndex = 0
        Me.BDs14datumr03s01od.EnterStop = false
        Me.BDs14datumr03s01od.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr03s01od.Name = "BDs14datumr03s01od"
        Me.BDs14datumr03s01od.NoUpAndDown = true
        Me.BDs14datumr03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs14datumr03s01do
        '
        resources.ApplyResources(Me.BDs14datumr03s01do, "BDs14datumr03s01do")
        Me.BDs14datumr03s01do.EnterIndex = 0
        Me.BDs14datumr03s01do.EnterStop = false
        Me.BDs14datumr03s01do.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr03s01do.Name = "BDs14datumr03s01do"
        Me.BDs14datumr03s01do.NoUpAndDown = true
        Me.BDs14datumr03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14r03s02narok
        '
        Me.BCs14r03s02narok.EnterIndex = 0
        Me.BCs14r03s02narok.EnterStop = false
        Me.BCs14r03s02narok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r03s02narok, "BCs14r03s02narok")
        Me.BCs14r03s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r03s02narok.Name = "BCs14r03s02narok"
        Me.BCs14r03s02narok.NemenitDisabledColor = false
        Me.BCs14r03s02narok.NezobrazovatKalkulacku = true
        Me.BCs14r03s02narok.NezobrazovatNulu = false
        Me.BCs14r03s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r03s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r03s02narok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r03s03odpocet
        '
        Me.BCs14r03s03odpocet.EnterIndex = 0
        Me.BCs14r03s03odpocet.EnterStop = false
        Me.BCs14r03s03odpocet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r03s03odpocet, "BCs14r03s03odpocet")
        Me.BCs14r03s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r03s03odpocet.Name = "BCs14r03s03odpocet"
        Me.BCs14r03s03odpocet.NemenitDisabledColor = false
        Me.BCs14r03s03odpocet.NezobrazovatKalkulacku = true
        Me.BCs14r03s03odpocet.NezobrazovatNulu = false
        Me.BCs14r03s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r03s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r03s03odpocet.ZobrazovatNulyZaDesCiarkou = false
        '
        'BDs14datumr02s01od
        '
        resources.ApplyResources(Me.BDs14datumr02s01od, "BDs14datumr02s01od")
        Me.BDs14datumr02s01od.EnterIndex = 0
        Me.BDs14datumr02s01od.EnterStop = false
        Me.BDs14datumr02s01od.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr02s01od.Name = "BDs14datumr02s01od"
        Me.BDs14datumr02s01od.NoUpAndDown = true
        Me.BDs14datumr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs14datumr02s01do
        '
        resources.ApplyResources(Me.BDs14datumr02s01do, "BDs14datumr02s01do")
        Me.BDs14datumr02s01do.EnterIndex = 0
        Me.BDs14datumr02s01do.EnterStop = false
        Me.BDs14datumr02s01do.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr02s01do.Name = "BDs14datumr02s01do"
        Me.BDs14datumr02s01do.NoUpAndDown = true
        Me.BDs14datumr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14r02s02narok
        '
        Me.BCs14r02s02narok.EnterIndex = 0
        Me.BCs14r02s02narok.EnterStop = false
        Me.BCs14r02s02narok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r02s02narok, "BCs14r02s02narok")
        Me.BCs14r02s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r02s02narok.Name = "BCs14r02s02narok"
        Me.BCs14r02s02narok.NemenitDisabledColor = false
        Me.BCs14r02s02narok.NezobrazovatKalkulacku = true
        Me.BCs14r02s02narok.NezobrazovatNulu = false
        Me.BCs14r02s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r02s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r02s02narok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r02s03odpocet
        '
        Me.BCs14r02s03odpocet.EnterIndex = 0
        Me.BCs14r02s03odpocet.EnterStop = false
        Me.BCs14r02s03odpocet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r02s03odpocet, "BCs14r02s03odpocet")
        Me.BCs14r02s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r02s03odpocet.Name = "BCs14r02s03odpocet"
        Me.BCs14r02s03odpocet.NemenitDisabledColor = false
        Me.BCs14r02s03odpocet.NezobrazovatKalkulacku = true
        Me.BCs14r02s03odpocet.NezobrazovatNulu = false
        Me.BCs14r02s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r02s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r02s03odpocet.ZobrazovatNulyZaDesCiarkou = false
        '
        'BDs14datumr01s01od
        '
        resources.ApplyResources(Me.BDs14datumr01s01od, "BDs14datumr01s01od")
        Me.BDs14datumr01s01od.EnterIndex = 0
        Me.BDs14datumr01s01od.EnterStop = false
        Me.BDs14datumr01s01od.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr01s01od.Name = "BDs14datumr01s01od"
        Me.BDs14datumr01s01od.NoUpAndDown = true
        Me.BDs14datumr01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs14datumr01s01do
        '
        resources.ApplyResources(Me.BDs14datumr01s01do, "BDs14datumr01s01do")
        Me.BDs14datumr01s01do.EnterIndex = 0
        Me.BDs14datumr01s01do.EnterStop = false
        Me.BDs14datumr01s01do.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr01s01do.Name = "BDs14datumr01s01do"
        Me.BDs14datumr01s01do.NoUpAndDown = true
        Me.BDs14datumr01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14r01s02narok
        '
        Me.BCs14r01s02narok.EnterIndex = 0
        Me.BCs14r01s02narok.EnterStop = false
        Me.BCs14r01s02narok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r01s02narok, "BCs14r01s02narok")
        Me.BCs14r01s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r01s02narok.Name = "BCs14r01s02narok"
        Me.BCs14r01s02narok.NemenitDisabledColor = false
        Me.BCs14r01s02narok.NezobrazovatKalkulacku = true
        Me.BCs14r01s02narok.NezobrazovatNulu = false
        Me.BCs14r01s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r01s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r01s02narok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r01s03odpocet
        '
        Me.BCs14r01s03odpocet.EnterIndex = 0
        Me.BCs14r01s03odpocet.EnterStop = false
        Me.BCs14r01s03odpocet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r01s03odpocet, "BCs14r01s03odpocet")
        Me.BCs14r01s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r01s03odpocet.Name = "BCs14r01s03odpocet"
        Me.BCs14r01s03odpocet.NemenitDisabledColor = false
        Me.BCs14r01s03odpocet.NezobrazovatKalkulacku = true
        Me.BCs14r01s03odpocet.NezobrazovatNulu = false
        Me.BCs14r01s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r01s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r01s03odpocet.ZobrazovatNulyZaDesCiarkou = false
        '
        'BDs14datumr05s01od
        '
        resources.ApplyResources(Me.BDs14datumr05s01od, "BDs14datumr05s01od")
        Me.BDs14datumr05s01od.EnterIndex = 0
        Me.BDs14datumr05s01od.EnterStop = false
        Me.BDs14datumr05s01od.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr05s01od.Name = "BDs14datumr05s01od"
        Me.BDs14datumr05s01od.NoUpAndDown = true
        Me.BDs14datumr05s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs14datumr05s01do
        '
        resources.ApplyResources(Me.BDs14datumr05s01do, "BDs14datumr05s01do")
        Me.BDs14datumr05s01do.EnterIndex = 0
        Me.BDs14datumr05s01do.EnterStop = false
        Me.BDs14datumr05s01do.HodnotaAutomatickyPamatat = false
        Me.BDs14datumr05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs14datumr05s01do.Name = "BDs14datumr05s01do"
        Me.BDs14datumr05s01do.NoUpAndDown = true
        Me.BDs14datumr05s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumr05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumr05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumr05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14r05s02narok
        '
        Me.BCs14r05s02narok.EnterIndex = 0
        Me.BCs14r05s02narok.EnterStop = false
        Me.BCs14r05s02narok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r05s02narok, "BCs14r05s02narok")
        Me.BCs14r05s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs14r05s02narok.Name = "BCs14r05s02narok"
        Me.BCs14r05s02narok.NemenitDisabledColor = false
        Me.BCs14r05s02narok.NezobrazovatKalkulacku = true
        Me.BCs14r05s02narok.NezobrazovatNulu = false
        Me.BCs14r05s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r05s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r05s02narok.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r05s03odpocet
        '
        Me.BCs14r05s03odpocet.EnterIndex = 0
        Me.BCs14r05s03odpocet.EnterStop = false
        Me.BCs14r05s03odpocet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r05s03odpocet, "BCs14r05s03odpocet")
        Me.BCs14r05s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs14r05s03odpocet.Name = "BCs14r05s03odpocet"
        Me.BCs14r05s03odpocet.NemenitDisabledColor = false
        Me.BCs14r05s03odpocet.NezobrazovatKalkulacku = true
        Me.BCs14r05s03odpocet.NezobrazovatNulu = false
        Me.BCs14r05s03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r05s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r05s03odpocet.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r06
        '
        Me.BCs14r06.EnterIndex = 0
        Me.BCs14r06.EnterStop = false
        Me.BCs14r06.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r06, "BCs14r06")
        Me.BCs14r06.MenuManager = Me.BarManagerEdit
        Me.BCs14r06.Name = "BCs14r06"
        Me.BCs14r06.NemenitDisabledColor = false
        Me.BCs14r06.NezobrazovatKalkulacku = true
        Me.BCs14r06.NezobrazovatNulu = false
        Me.BCs14r06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r06.ZobrazovatNulyZaDesCiarkou = false
        '
        'BTs14Ciele
        '
        Me.BTs14Ciele.EnterIndex = 0
        Me.BTs14Ciele.EnterStop = false
        Me.BTs14Ciele.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTs14Ciele, "BTs14Ciele")
        Me.BTs14Ciele.MenuManager = Me.BarManagerEdit
        Me.BTs14Ciele.Name = "BTs14Ciele"
        Me.BTs14Ciele.NoUpAndDown = true
        Me.BTs14Ciele.ReadOnlyKeepNormalColors = true
        '
        'BDs14datumRealizacie
        '
        resources.ApplyResources(Me.BDs14datumRealizacie, "BDs14datumRealizacie")
        Me.BDs14datumRealizacie.EnterIndex = 0
        Me.BDs14datumRealizacie.EnterStop = false
        Me.BDs14datumRealizacie.HodnotaAutomatickyPamatat = false
        Me.BDs14datumRealizacie.MenuManager = Me.BarManagerEdit
        Me.BDs14datumRealizacie.Name = "BDs14datumRealizacie"
        Me.BDs14datumRealizacie.NoUpAndDown = true
        Me.BDs14datumRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumRealizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs14datumRealizacie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs14datumRealizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs14datumRealizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs14pocetProjektov
        '
        Me.BCs14pocetProjektov.EnterIndex = 0
        Me.BCs14pocetProjektov.EnterStop = false
        Me.BCs14pocetProjektov.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14pocetProjektov, "BCs14pocetProjektov")
        Me.BCs14pocetProjektov.MenuManager = Me.BarManagerEdit
        Me.BCs14pocetProjektov.Name = "BCs14pocetProjektov"
        Me.BCs14pocetProjektov.NemenitDisabledColor = false
        Me.BCs14pocetProjektov.NezobrazovatKalkulacku = true
        Me.BCs14pocetProjektov.NezobrazovatNulu = false
        Me.BCs14pocetProjektov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14pocetProjektov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14pocetProjektov.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14ProjektCislo
        '
        Me.BCs14ProjektCislo.EnterIndex = 0
        Me.BCs14ProjektCislo.EnterStop = false
        Me.BCs14ProjektCislo.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14ProjektCislo, "BCs14ProjektCislo")
        Me.BCs14ProjektCislo.MenuManager = Me.BarManagerEdit
        Me.BCs14ProjektCislo.Name = "BCs14ProjektCislo"
        Me.BCs14ProjektCislo.NemenitDisabledColor = false
        Me.BCs14ProjektCislo.NezobrazovatKalkulacku = true
        Me.BCs14ProjektCislo.NezobrazovatNulu = false
        Me.BCs14ProjektCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14ProjektCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14ProjektCislo.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r09
        '
        resources.ApplyResources(Me.BCs14r09, "BCs14r09")
        Me.BCs14r09.EnterIndex = 0
        Me.BCs14r09.EnterStop = false
        Me.BCs14r09.HodnotaAutomatickyPamatat = false
        Me.BCs14r09.MenuManager = Me.BarManagerEdit
        Me.BCs14r09.Name = "BCs14r09"
        Me.BCs14r09.NemenitDisabledColor = false
        Me.BCs14r09.NezobrazovatKalkulacku = true
        Me.BCs14r09.NezobrazovatNulu = false
        Me.BCs14r09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r09.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r08
        '
        Me.BCs14r08.EnterIndex = 0
        Me.BCs14r08.EnterStop = false
        Me.BCs14r08.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r08, "BCs14r08")
        Me.BCs14r08.MenuManager = Me.BarManagerEdit
        Me.BCs14r08.Name = "BCs14r08"
        Me.BCs14r08.NemenitDisabledColor = false
        Me.BCs14r08.NezobrazovatKalkulacku = true
        Me.BCs14r08.NezobrazovatNulu = false
        Me.BCs14r08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r08.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs14r07
        '
        Me.BCs14r07.EnterIndex = 0
        Me.BCs14r07.EnterStop = false
        Me.BCs14r07.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs14r07, "BCs14r07")
        Me.BCs14r07.MenuManager = Me.BarManagerEdit
        Me.BCs14r07.Name = "BCs14r07"
        Me.BCs14r07.NemenitDisabledColor = false
        Me.BCs14r07.NezobrazovatKalkulacku = true
        Me.BCs14r07.NezobrazovatNulu = false
        Me.BCs14r07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14r07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14r07.ZobrazovatNulyZaDesCiarkou = false
        '
        'BTs14dic
        '
        resources.ApplyResources(Me.BTs14dic, "BTs14dic")
        Me.BTs14dic.EnterIndex = 0
        Me.BTs14dic.EnterStop = false
        Me.BTs14dic.HodnotaAutomatickyPamatat = false
        Me.BTs14dic.MenuManager = Me.BarManagerEdit
        Me.BTs14dic.Name = "BTs14dic"
        Me.BTs14dic.NoUpAndDown = true
        Me.BTs14dic.ReadOnlyKeepNormalColors = true
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = Global.ObneDor.My.Resources.Resources._14
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = false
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
        Me.BCs13ZiadamBonusPar33a.EnterStop = false
        Me.BCs13ZiadamBonusPar33a.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs13ZiadamBonusPar33a, "BCs13ZiadamBonusPar33a")
        Me.BCs13ZiadamBonusPar33a.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonusPar33a.Name = "BCs13ZiadamBonusPar33a"
        Me.BCs13ZiadamBonusPar33a.Properties.Caption = resources.GetString("BCs13ZiadamBonusPar33a.Properties.Caption")
        '
        'BCs13ZiadamBonus
        '
        Me.BCs13ZiadamBonus.EnterIndex = 0
        Me.BCs13ZiadamBonus.EnterStop = false
        Me.BCs13ZiadamBonus.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs13ZiadamBonus, "BCs13ZiadamBonus")
        Me.BCs13ZiadamBonus.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonus.Name = "BCs13ZiadamBonus"
        Me.BCs13ZiadamBonus.Properties.Caption = resources.GetString("BCs13ZiadamBonus.Properties.Caption")
        '
        'BCs13ZiadamUcetZahranicny
        '
        Me.BCs13ZiadamUcetZahranicny.EnterIndex = 0
        Me.BCs13ZiadamUcetZahranicny.EnterStop = false
        Me.BCs13ZiadamUcetZahranicny.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BCs13ZiadamUcetZahranicny, "BCs13ZiadamUcetZahranicny")
        Me.BCs13ZiadamUcetZahranicny.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamUcetZahranicny.Name = "BCs13ZiadamUcetZahranicny"
        Me.BCs13ZiadamUcetZahranicny.Properties.Caption = resources.GetString("BCs13ZiadamUcetZahranicny.Properties.Caption")
        '
        'BTs13iban
        '
        Me.BTs13iban.EnterIndex = 0
        Me.BTs13iban.EnterStop = false
        Me.BTs13iban.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BTs13iban, "BTs13iban")
        Me.BTs13iban.MenuManager = Me.BarManagerEdit
        Me.BTs13iban.Name = "BTs13iban"
        Me.BTs13iban.NoUpAndDown = true
        Me.BTs13iban.ReadOnlyKeepNormalColors = true
        '
        'BChs13ziadamUcet
        '
        Me.BChs13ziadamUcet.EnterIndex = 0
        Me.BChs13ziadamUcet.EnterStop = false
        Me.BChs13ziadamUcet.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BChs13ziadamUcet, "BChs13ziadamUcet")
        Me.BChs13ziadamUcet.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamUcet.Name = "BChs13ziadamUcet"
        Me.BChs13ziadamUcet.Properties.Caption = resources.GetString("BChs13ziadamUcet.Properties.Caption")
        '
        'BChs13ziadamPoukazkou
        '
        Me.BChs13ziadamPoukazkou.EnterIndex = 0
        Me.BChs13ziadamPoukazkou.EnterStop = false
        Me.BChs13ziadamPoukazkou.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BChs13ziadamPoukazkou, "BChs13ziadamPoukazkou")
        Me.BChs13ziadamPoukazkou.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPoukazkou.Name = "BChs13ziadamPoukazkou"
        Me.BChs13ziadamPoukazkou.Properties.Caption = resources.GetString("BChs13ziadamPoukazkou.Properties.Caption")
        '
        'BChs13ziadamPreplatok
        '
        Me.BChs13ziadamPreplatok.EnterIndex = 0
        Me.BChs13ziadamPreplatok.EnterStop = false
        Me.BChs13ziadamPreplatok.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BChs13ziadamPreplatok, "BChs13ziadamPreplatok")
        Me.BChs13ziadamPreplatok.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPreplatok.Name = "BChs13ziadamPreplatok"
        Me.BChs13ziadamPreplatok.Properties.Caption = resources.GetString("BChs13ziadamPreplatok.Properties.Caption")
        '
        'BChs13rekreacia
        '
        Me.BChs13rekreacia.EnterIndex = 0
        Me.BChs13rekreacia.EnterStop = false
        Me.BChs13rekreacia.HodnotaAutomatickyPamatat = false
        resources.ApplyResources(Me.BChs13rekreacia, "BChs13rekreacia")
        Me.BChs13rekreacia.MenuManager = Me.BarManagerEdit
        Me.BChs13rekreacia.Name = "BChs13rekreacia"
        Me.BChs13rekreacia.Properties.Caption = resources.GetString("BChs13rekreacia.Properties.Caption")
        '
        'BDs13datumDanovnik
        '
        resources.ApplyResources(Me.BDs13datumDanovnik, "BDs13datumDanovnik")
        Me.BDs13datumDanovnik.EnterIndex = 0
        Me.BDs13datumDanovnik.EnterStop = false
        Me.BDs13datumDanovnik.HodnotaAutomatickyPamatat = false
        Me.BDs13datumDanovnik.MenuManager = Me.BarManagerEdit
        Me.BDs13datumDanovnik.Name = "BDs13datumDanovnik"
        Me.BDs13datumDanovnik.NoUpAndDown = true
        Me.BDs13datumDanovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumDanovnik.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BDs13datumPodpis
        '
        resources.ApplyResources(Me.BDs13datumPodpis, "BDs13datumPodpis")
        Me.BDs13datumPodpis.EnterIndex = 0
        Me.BDs13datumPodpis.EnterStop = false
        Me.BDs13datumPodpis.HodnotaAutomatickyPamatat = false
        Me.BDs13datumPodpis.MenuManager = Me.BarManagerEdit
        Me.BDs13datumPodpis.Name = "BDs13datumPodpis"
        Me.BDs13datumPodpis.NoUpAndDown = true
        Me.BDs13datumPodpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumPodpis.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BCs13pocetPriloh
        '
        Me.BCs13pocetPriloh.EnterIndex = 0
        Me.BCs13pocetPriloh.EnterStop = false
    End Sub

End Class
End Namespace
