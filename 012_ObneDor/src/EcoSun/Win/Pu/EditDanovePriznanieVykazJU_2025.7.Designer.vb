Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs16r02s02.NezobrazovatKalkulacku = True
        Me.BCs16r02s02.NezobrazovatNulu = False
        Me.BCs16r02s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r02s02.ZobrazovatNulyZaDesCiarkou = False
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
        resources.ApplyResources(Me.BDs16datumR01s01do, "BDs16datumR01s01do")
        Me.BDs16datumR01s01do.EnterIndex = 0
        Me.BDs16datumR01s01do.EnterStop = False
        Me.BDs16datumR01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs16datumR01s01do.Name = "BDs16datumR01s01do"
        Me.BDs16datumR01s01do.NoUpAndDown = True
        Me.BDs16datumR01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16datumR01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16datumR01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16datumR01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs16datumR01s01od, "BDs16datumR01s01od")
        Me.BDs16datumR01s01od.EnterIndex = 0
        Me.BDs16datumR01s01od.EnterStop = False
        Me.BDs16datumR01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs16datumR01s01od.MenuManager = Me.BarManagerEdit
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
        Me.PictureBox15.Image = My.Resources.Resources.dpfob25_151
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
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
        Me.BTs14Ciele.EnterIndex = 0
        Me.BTs14Ciele.EnterStop = False
        Me.BTs14Ciele.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14Ciele, "BTs14Ciele")
        Me.BTs14Ciele.MenuManager = Me.BarManagerEdit
        Me.BTs14Ciele.Name = "BTs14Ciele"
        Me.BTs14Ciele.NoUpAndDown = True
        Me.BTs14Ciele.ReadOnlyKeepNormalColors = True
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
        Me.BCs14pocetProjektov.Properties.MaskSettings.Set("mask", "d")
        Me.BCs14pocetProjektov.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCs14pocetProjektov.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCs14pocetProjektov.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs14ProjektCislo.Properties.MaskSettings.Set("mask", "d")
        Me.BCs14ProjektCislo.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCs14ProjektCislo.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCs14ProjektCislo.ZobrazovatNulyZaDesCiarkou = False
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
        resources.ApplyResources(Me.BTs14dic, "BTs14dic")
        Me.BTs14dic.EnterIndex = 0
        Me.BTs14dic.EnterStop = False
        Me.BTs14dic.HodnotaAutomatickyPamatat = False
        Me.BTs14dic.MenuManager = Me.BarManagerEdit
        Me.BTs14dic.Name = "BTs14dic"
        Me.BTs14dic.NoUpAndDown = True
        Me.BTs14dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox14.Image = My.Resources.Resources.dpfob25_141
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z6pismeno)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z6odstavec)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z6paragraf)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z6zToho)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z6vydavky)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z6prijmy)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z6stat)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z5pismeno)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z5odstavec)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z5paragraf)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z5zToho)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z5vydavky)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z5prijmy)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z5stat)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z4pismeno)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z4odstavec)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z4paragraf)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z4zToho)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z4vydavky)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs12z4prijmy)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs12z4stat)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamBonusPar33a)
    End Sub

End Class
End Namespace
