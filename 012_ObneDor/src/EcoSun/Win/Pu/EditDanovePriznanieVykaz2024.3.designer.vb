Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Vyžaduje Windows Form Designer.
    'Nasledujúci postup použite na úpravy cez Windows Form Designer.
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        CType(Me.BDs16datumr07s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr07s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr07s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr07s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr06s01do, "BDs16datumr06s01do")
        Me.BDs16datumr06s01do.EnterIndex = 0
        Me.BDs16datumr06s01do.EnterStop = False
        Me.BDs16datumr06s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01do.Name = "BDs16datumr06s01do"
        Me.BDs16datumr06s01do.NoUpAndDown = True
        CType(Me.BDs16datumr06s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr06s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr06s01od, "BDs16datumr06s01od")
        Me.BDs16datumr06s01od.EnterIndex = 0
        Me.BDs16datumr06s01od.EnterStop = False
        Me.BDs16datumr06s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr06s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr06s01od.Name = "BDs16datumr06s01od"
        Me.BDs16datumr06s01od.NoUpAndDown = True
        CType(Me.BDs16datumr06s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr06s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr06s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr06s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr06s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr05s01do, "BDs16datumr05s01do")
        Me.BDs16datumr05s01do.EnterIndex = 0
        Me.BDs16datumr05s01do.EnterStop = False
        Me.BDs16datumr05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr05s01do.Name = "BDs16datumr05s01do"
        Me.BDs16datumr05s01do.NoUpAndDown = True
        CType(Me.BDs16datumr05s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr05s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr05s01od, "BDs16datumr05s01od")
        Me.BDs16datumr05s01od.EnterIndex = 0
        Me.BDs16datumr05s01od.EnterStop = False
        Me.BDs16datumr05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr05s01od.Name = "BDs16datumr05s01od"
        Me.BDs16datumr05s01od.NoUpAndDown = True
        CType(Me.BDs16datumr05s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr05s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr04s01do, "BDs16datumr04s01do")
        Me.BDs16datumr04s01do.EnterIndex = 0
        Me.BDs16datumr04s01do.EnterStop = False
        Me.BDs16datumr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr04s01do.Name = "BDs16datumr04s01do"
        Me.BDs16datumr04s01do.NoUpAndDown = True
        CType(Me.BDs16datumr04s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr04s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr04s01od, "BDs16datumr04s01od")
        Me.BDs16datumr04s01od.EnterIndex = 0
        Me.BDs16datumr04s01od.EnterStop = False
        Me.BDs16datumr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr04s01od.Name = "BDs16datumr04s01od"
        Me.BDs16datumr04s01od.NoUpAndDown = True
        CType(Me.BDs16datumr04s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr04s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr03s01do, "BDs16datumr03s01do")
        Me.BDs16datumr03s01do.EnterIndex = 0
        Me.BDs16datumr03s01do.EnterStop = False
        Me.BDs16datumr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr03s01do.Name = "BDs16datumr03s01do"
        Me.BDs16datumr03s01do.NoUpAndDown = True
        CType(Me.BDs16datumr03s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr03s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr03s01od, "BDs16datumr03s01od")
        Me.BDs16datumr03s01od.EnterIndex = 0
        Me.BDs16datumr03s01od.EnterStop = False
        Me.BDs16datumr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr03s01od.Name = "BDs16datumr03s01od"
        Me.BDs16datumr03s01od.NoUpAndDown = True
        CType(Me.BDs16datumr03s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr03s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr02s01do, "BDs16datumr02s01do")
        Me.BDs16datumr02s01do.EnterIndex = 0
        Me.BDs16datumr02s01do.EnterStop = False
        Me.BDs16datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01do.Name = "BDs16datumr02s01do"
        Me.BDs16datumr02s01do.NoUpAndDown = True
        CType(Me.BDs16datumr02s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr02s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr02s01od, "BDs16datumr02s01od")
        Me.BDs16datumr02s01od.EnterIndex = 0
        Me.BDs16datumr02s01od.EnterStop = False
        Me.BDs16datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr02s01od.Name = "BDs16datumr02s01od"
        Me.BDs16datumr02s01od.NoUpAndDown = True
        CType(Me.BDs16datumr02s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr02s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr01s01do, "BDs16datumr01s01do")
        Me.BDs16datumr01s01do.EnterIndex = 0
        Me.BDs16datumr01s01do.EnterStop = False
        Me.BDs16datumr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr01s01do.Name = "BDs16datumr01s01do"
        Me.BDs16datumr01s01do.NoUpAndDown = True
        CType(Me.BDs16datumr01s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr01s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumr01s01od, "BDs16datumr01s01od")
        Me.BDs16datumr01s01od.EnterIndex = 0
        Me.BDs16datumr01s01od.EnterStop = False
        Me.BDs16datumr01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs16datumr01s01od.Name = "BDs16datumr01s01od"
        Me.BDs16datumr01s01od.NoUpAndDown = True
        CType(Me.BDs16datumr01s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs16datumr01s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BTs16dic, "BTs16dic")
        Me.BTs16dic.EnterIndex = 0
        Me.BTs16dic.EnterStop = False
        Me.BTs16dic.HodnotaAutomatickyPamatat = False
        Me.BTs16dic.MenuManager = Me.BarManagerEdit
        Me.BTs16dic.Name = "BTs16dic"
        Me.BTs16dic.NoUpAndDown = True
        Me.BTs16dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox16.Image = My.Resources.Resources.P17
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        Me.XtraScrollableControl15.Controls.Add(Me.BTs15cieleProjektu)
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
        Me.BTs15cieleProjektu.EnterIndex = 0
        Me.BTs15cieleProjektu.EnterStop = False
        Me.BTs15cieleProjektu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15cieleProjektu, "BTs15cieleProjektu")
        Me.BTs15cieleProjektu.MenuManager = Me.BarManagerEdit
        Me.BTs15cieleProjektu.Name = "BTs15cieleProjektu"
        Me.BTs15cieleProjektu.NoUpAndDown = True
        Me.BTs15cieleProjektu.ReadOnlyKeepNormalColors = True
        Me.BTs15ciele.EnterIndex = 0
        Me.BTs15ciele.EnterStop = False
        Me.BTs15ciele.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs15ciele, "BTs15ciele")
        Me.BTs15ciele.MenuManager = Me.BarManagerEdit
        Me.BTs15ciele.Name = "BTs15ciele"
        Me.BTs15ciele.NoUpAndDown = True
        Me.BTs15ciele.ReadOnlyKeepNormalColors = True
        Me.BCs15R09.EnterIndex = 0
        Me.BCs15R09.EnterStop = False
        Me.BCs15R09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R09, "BCs15R09")
        Me.BCs15R09.MenuManager = Me.BarManagerEdit
        Me.BCs15R09.Name = "BCs15R09"
        Me.BCs15R09.NemenitDisabledColor = False
        Me.BCs15R09.NezobrazovatKalkulacku = True
        Me.BCs15R09.NezobrazovatNulu = False
        CType(Me.BCs15R09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R09.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R08.EnterIndex = 0
        Me.BCs15R08.EnterStop = False
        Me.BCs15R08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R08, "BCs15R08")
        Me.BCs15R08.MenuManager = Me.BarManagerEdit
        Me.BCs15R08.Name = "BCs15R08"
        Me.BCs15R08.NemenitDisabledColor = False
        Me.BCs15R08.NezobrazovatKalkulacku = True
        Me.BCs15R08.NezobrazovatNulu = False
        CType(Me.BCs15R08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R08.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R07.EnterIndex = 0
        Me.BCs15R07.EnterStop = False
        Me.BCs15R07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R07, "BCs15R07")
        Me.BCs15R07.MenuManager = Me.BarManagerEdit
        Me.BCs15R07.Name = "BCs15R07"
        Me.BCs15R07.NemenitDisabledColor = False
        Me.BCs15R07.NezobrazovatKalkulacku = True
        Me.BCs15R07.NezobrazovatNulu = False
        CType(Me.BCs15R07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R07.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R06.EnterIndex = 0
        Me.BCs15R06.EnterStop = False
        Me.BCs15R06.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R06, "BCs15R06")
        Me.BCs15R06.MenuManager = Me.BarManagerEdit
        Me.BCs15R06.Name = "BCs15R06"
        Me.BCs15R06.NemenitDisabledColor = False
        Me.BCs15R06.NezobrazovatKalkulacku = True
        Me.BCs15R06.NezobrazovatNulu = False
        CType(Me.BCs15R06.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R06.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R05s03odpocet.EnterIndex = 0
        Me.BCs15R05s03odpocet.EnterStop = False
        Me.BCs15R05s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s03odpocet, "BCs15R05s03odpocet")
        Me.BCs15R05s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s03odpocet.Name = "BCs15R05s03odpocet"
        Me.BCs15R05s03odpocet.NemenitDisabledColor = False
        Me.BCs15R05s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R05s03odpocet.NezobrazovatNulu = False
        CType(Me.BCs15R05s03odpocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R05s02narok.EnterIndex = 0
        Me.BCs15R05s02narok.EnterStop = False
        Me.BCs15R05s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R05s02narok, "BCs15R05s02narok")
        Me.BCs15R05s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R05s02narok.Name = "BCs15R05s02narok"
        Me.BCs15R05s02narok.NemenitDisabledColor = False
        Me.BCs15R05s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R05s02narok.NezobrazovatNulu = False
        CType(Me.BCs15R05s02narok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R05s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R05s02narok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs15datumR05s01do, "BDs15datumR05s01do")
        Me.BDs15datumR05s01do.EnterIndex = 0
        Me.BDs15datumR05s01do.EnterStop = False
        Me.BDs15datumR05s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01do.Name = "BDs15datumR05s01do"
        Me.BDs15datumR05s01do.NoUpAndDown = True
        CType(Me.BDs15datumR05s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR05s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumR05s01od, "BDs15datumR05s01od")
        Me.BDs15datumR05s01od.EnterIndex = 0
        Me.BDs15datumR05s01od.EnterStop = False
        Me.BDs15datumR05s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR05s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR05s01od.Name = "BDs15datumR05s01od"
        Me.BDs15datumR05s01od.NoUpAndDown = True
        CType(Me.BDs15datumR05s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR05s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR05s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR05s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR05s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs15R04s03odpocet.EnterIndex = 0
        Me.BCs15R04s03odpocet.EnterStop = False
        Me.BCs15R04s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s03odpocet, "BCs15R04s03odpocet")
        Me.BCs15R04s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s03odpocet.Name = "BCs15R04s03odpocet"
        Me.BCs15R04s03odpocet.NemenitDisabledColor = False
        Me.BCs15R04s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15R04s03odpocet.NezobrazovatNulu = False
        CType(Me.BCs15R04s03odpocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15R04s02narok.EnterIndex = 0
        Me.BCs15R04s02narok.EnterStop = False
        Me.BCs15R04s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15R04s02narok, "BCs15R04s02narok")
        Me.BCs15R04s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15R04s02narok.Name = "BCs15R04s02narok"
        Me.BCs15R04s02narok.NemenitDisabledColor = False
        Me.BCs15R04s02narok.NezobrazovatKalkulacku = True
        Me.BCs15R04s02narok.NezobrazovatNulu = False
        CType(Me.BCs15R04s02narok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15R04s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15R04s02narok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs15datumR04s01do, "BDs15datumR04s01do")
        Me.BDs15datumR04s01do.EnterIndex = 0
        Me.BDs15datumR04s01do.EnterStop = False
        Me.BDs15datumR04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01do.Name = "BDs15datumR04s01do"
        Me.BDs15datumR04s01do.NoUpAndDown = True
        CType(Me.BDs15datumR04s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR04s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumR04s01od, "BDs15datumR04s01od")
        Me.BDs15datumR04s01od.EnterIndex = 0
        Me.BDs15datumR04s01od.EnterStop = False
        Me.BDs15datumR04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR04s01od.Name = "BDs15datumR04s01od"
        Me.BDs15datumR04s01od.NoUpAndDown = True
        CType(Me.BDs15datumR04s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR04s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs15r03s03odpocet.EnterIndex = 0
        Me.BCs15r03s03odpocet.EnterStop = False
        Me.BCs15r03s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s03odpocet, "BCs15r03s03odpocet")
        Me.BCs15r03s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s03odpocet.Name = "BCs15r03s03odpocet"
        Me.BCs15r03s03odpocet.NemenitDisabledColor = False
        Me.BCs15r03s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r03s03odpocet.NezobrazovatNulu = False
        CType(Me.BCs15r03s03odpocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15r03s02narok.EnterIndex = 0
        Me.BCs15r03s02narok.EnterStop = False
        Me.BCs15r03s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r03s02narok, "BCs15r03s02narok")
        Me.BCs15r03s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r03s02narok.Name = "BCs15r03s02narok"
        Me.BCs15r03s02narok.NemenitDisabledColor = False
        Me.BCs15r03s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r03s02narok.NezobrazovatNulu = False
        CType(Me.BCs15r03s02narok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r03s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r03s02narok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs15datumR03s01do, "BDs15datumR03s01do")
        Me.BDs15datumR03s01do.EnterIndex = 0
        Me.BDs15datumR03s01do.EnterStop = False
        Me.BDs15datumR03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01do.Name = "BDs15datumR03s01do"
        Me.BDs15datumR03s01do.NoUpAndDown = True
        CType(Me.BDs15datumR03s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR03s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumR03s01od, "BDs15datumR03s01od")
        Me.BDs15datumR03s01od.EnterIndex = 0
        Me.BDs15datumR03s01od.EnterStop = False
        Me.BDs15datumR03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR03s01od.Name = "BDs15datumR03s01od"
        Me.BDs15datumR03s01od.NoUpAndDown = True
        CType(Me.BDs15datumR03s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumR03s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs15r02s03odpocet.EnterIndex = 0
        Me.BCs15r02s03odpocet.EnterStop = False
        Me.BCs15r02s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s03odpocet, "BCs15r02s03odpocet")
        Me.BCs15r02s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s03odpocet.Name = "BCs15r02s03odpocet"
        Me.BCs15r02s03odpocet.NemenitDisabledColor = False
        Me.BCs15r02s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r02s03odpocet.NezobrazovatNulu = False
        CType(Me.BCs15r02s03odpocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15r02s02narok.EnterIndex = 0
        Me.BCs15r02s02narok.EnterStop = False
        Me.BCs15r02s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r02s02narok, "BCs15r02s02narok")
        Me.BCs15r02s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r02s02narok.Name = "BCs15r02s02narok"
        Me.BCs15r02s02narok.NemenitDisabledColor = False
        Me.BCs15r02s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r02s02narok.NezobrazovatNulu = False
        CType(Me.BCs15r02s02narok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r02s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r02s02narok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs15datumr02s01do, "BDs15datumr02s01do")
        Me.BDs15datumr02s01do.EnterIndex = 0
        Me.BDs15datumr02s01do.EnterStop = False
        Me.BDs15datumr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumr02s01do.Name = "BDs15datumr02s01do"
        Me.BDs15datumr02s01do.NoUpAndDown = True
        CType(Me.BDs15datumr02s01do.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumr02s01do.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumr02s01od, "BDs15datumr02s01od")
        Me.BDs15datumr02s01od.EnterIndex = 0
        Me.BDs15datumr02s01od.EnterStop = False
        Me.BDs15datumr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumr02s01od.Name = "BDs15datumr02s01od"
        Me.BDs15datumr02s01od.NoUpAndDown = True
        CType(Me.BDs15datumr02s01od.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs15datumr02s01od.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs15r01s03odpocet.EnterIndex = 0
        Me.BCs15r01s03odpocet.EnterStop = False
        Me.BCs15r01s03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r01s03odpocet, "BCs15r01s03odpocet")
        Me.BCs15r01s03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs15r01s03odpocet.Name = "BCs15r01s03odpocet"
        Me.BCs15r01s03odpocet.NemenitDisabledColor = False
        Me.BCs15r01s03odpocet.NezobrazovatKalkulacku = True
        Me.BCs15r01s03odpocet.NezobrazovatNulu = False
        CType(Me.BCs15r01s03odpocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r01s03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r01s03odpocet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15r01s02narok.EnterIndex = 0
        Me.BCs15r01s02narok.EnterStop = False
        Me.BCs15r01s02narok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15r01s02narok, "BCs15r01s02narok")
        Me.BCs15r01s02narok.MenuManager = Me.BarManagerEdit
        Me.BCs15r01s02narok.Name = "BCs15r01s02narok"
        Me.BCs15r01s02narok.NemenitDisabledColor = False
        Me.BCs15r01s02narok.NezobrazovatKalkulacku = True
        Me.BCs15r01s02narok.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
