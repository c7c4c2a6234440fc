Imports ObneDor.Fw.Win, ObneDor.Fw.Win.XtraControls
Imports ObneDor.EcoSun.Win.XtraControls
Namespace EcoSun.Win.Pu
    Partial Public Class EditDanovePriznanieVykaz2024
        Inherits _frmEditDetail

        'Poznámka: následující procedura je vyžadována Návrhářem formulářů systému Windows
        'Můžete ji upravit pomocí Návrháře formulářů systému Windows.  
        'Neupravujte ji v editoru zdrojového kódu.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponentPart10()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
            Me.BCs09tabKr02s04.EnterStop = False
            Me.BCs09tabKr02s04.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr02s04, "BCs09tabKr02s04")
            Me.BCs09tabKr02s04.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr02s04.Name = "BCs09tabKr02s04"
            Me.BCs09tabKr02s04.NemenitDisabledColor = False
            Me.BCs09tabKr02s04.NezobrazovatKalkulacku = True
            Me.BCs09tabKr02s04.NezobrazovatNulu = False
            Me.BCs09tabKr02s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr02s04.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabKr02s03.EnterIndex = 0
            Me.BCs09tabKr02s03.EnterStop = False
            Me.BCs09tabKr02s03.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr02s03, "BCs09tabKr02s03")
            Me.BCs09tabKr02s03.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr02s03.Name = "BCs09tabKr02s03"
            Me.BCs09tabKr02s03.NemenitDisabledColor = False
            Me.BCs09tabKr02s03.NezobrazovatKalkulacku = True
            Me.BCs09tabKr02s03.NezobrazovatNulu = False
            Me.BCs09tabKr02s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr02s03.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabKr02s02.EnterIndex = 0
            Me.BCs09tabKr02s02.EnterStop = False
            Me.BCs09tabKr02s02.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr02s02, "BCs09tabKr02s02")
            Me.BCs09tabKr02s02.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr02s02.Name = "BCs09tabKr02s02"
            Me.BCs09tabKr02s02.NemenitDisabledColor = False
            Me.BCs09tabKr02s02.NezobrazovatKalkulacku = True
            Me.BCs09tabKr02s02.NezobrazovatNulu = False
            Me.BCs09tabKr02s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr02s02.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BDs09tabKr02s01do, "BDs09tabKr02s01do")
            Me.BDs09tabKr02s01do.EnterIndex = 0
            Me.BDs09tabKr02s01do.EnterStop = False
            Me.BDs09tabKr02s01do.HodnotaAutomatickyPamatat = False
            Me.BDs09tabKr02s01do.MenuManager = Me.BarManagerEdit
            Me.BDs09tabKr02s01do.Name = "BDs09tabKr02s01do"
            Me.BDs09tabKr02s01do.NoUpAndDown = True
            Me.BDs09tabKr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
            Me.BDs09tabKr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs09tabKr02s01od, "BDs09tabKr02s01od")
            Me.BDs09tabKr02s01od.EnterIndex = 0
            Me.BDs09tabKr02s01od.EnterStop = False
            Me.BDs09tabKr02s01od.HodnotaAutomatickyPamatat = False
            Me.BDs09tabKr02s01od.MenuManager = Me.BarManagerEdit
            Me.BDs09tabKr02s01od.Name = "BDs09tabKr02s01od"
            Me.BDs09tabKr02s01od.NoUpAndDown = True
            Me.BDs09tabKr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
            Me.BDs09tabKr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs09tabKr01s05.EnterIndex = 0
            Me.BCs09tabKr01s05.EnterStop = False
            Me.BCs09tabKr01s05.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr01s05, "BCs09tabKr01s05")
            Me.BCs09tabKr01s05.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr01s05.Name = "BCs09tabKr01s05"
            Me.BCs09tabKr01s05.NemenitDisabledColor = False
            Me.BCs09tabKr01s05.NezobrazovatKalkulacku = True
            Me.BCs09tabKr01s05.NezobrazovatNulu = False
            Me.BCs09tabKr01s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr01s05.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabKr01s04.EnterIndex = 0
            Me.BCs09tabKr01s04.EnterStop = False
            Me.BCs09tabKr01s04.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr01s04, "BCs09tabKr01s04")
            Me.BCs09tabKr01s04.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr01s04.Name = "BCs09tabKr01s04"
            Me.BCs09tabKr01s04.NemenitDisabledColor = False
            Me.BCs09tabKr01s04.NezobrazovatKalkulacku = True
            Me.BCs09tabKr01s04.NezobrazovatNulu = False
            Me.BCs09tabKr01s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr01s04.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabKr01s03.EnterIndex = 0
            Me.BCs09tabKr01s03.EnterStop = False
            Me.BCs09tabKr01s03.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr01s03, "BCs09tabKr01s03")
            Me.BCs09tabKr01s03.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr01s03.Name = "BCs09tabKr01s03"
            Me.BCs09tabKr01s03.NemenitDisabledColor = False
            Me.BCs09tabKr01s03.NezobrazovatKalkulacku = True
            Me.BCs09tabKr01s03.NezobrazovatNulu = False
            Me.BCs09tabKr01s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr01s03.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabKr01s02.EnterIndex = 0
            Me.BCs09tabKr01s02.EnterStop = False
            Me.BCs09tabKr01s02.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabKr01s02, "BCs09tabKr01s02")
            Me.BCs09tabKr01s02.MenuManager = Me.BarManagerEdit
            Me.BCs09tabKr01s02.Name = "BCs09tabKr01s02"
            Me.BCs09tabKr01s02.NemenitDisabledColor = False
            Me.BCs09tabKr01s02.NezobrazovatKalkulacku = True
            Me.BCs09tabKr01s02.NezobrazovatNulu = False
            Me.BCs09tabKr01s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabKr01s02.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BDs09tabKr01s01do, "BDs09tabKr01s01do")
            Me.BDs09tabKr01s01do.EnterIndex = 0
            Me.BDs09tabKr01s01do.EnterStop = False
            Me.BDs09tabKr01s01do.HodnotaAutomatickyPamatat = False
            Me.BDs09tabKr01s01do.MenuManager = Me.BarManagerEdit
            Me.BDs09tabKr01s01do.Name = "BDs09tabKr01s01do"
            Me.BDs09tabKr01s01do.NoUpAndDown = True
            Me.BDs09tabKr01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
            Me.BDs09tabKr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            resources.ApplyResources(Me.BDs09tabKr01s01od, "BDs09tabKr01s01od")
            Me.BDs09tabKr01s01od.EnterIndex = 0
            Me.BDs09tabKr01s01od.EnterStop = False
            Me.BDs09tabKr01s01od.HodnotaAutomatickyPamatat = False
            Me.BDs09tabKr01s01od.MenuManager = Me.BarManagerEdit
            Me.BDs09tabKr01s01od.Name = "BDs09tabKr01s01od"
            Me.BDs09tabKr01s01od.NoUpAndDown = True
            Me.BDs09tabKr01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDs09tabKr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
            Me.BDs09tabKr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BCs09tabJr2.EnterIndex = 0
            Me.BCs09tabJr2.EnterStop = False
            Me.BCs09tabJr2.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabJr2, "BCs09tabJr2")
            Me.BCs09tabJr2.MenuManager = Me.BarManagerEdit
            Me.BCs09tabJr2.Name = "BCs09tabJr2"
            Me.BCs09tabJr2.NemenitDisabledColor = False
            Me.BCs09tabJr2.NezobrazovatKalkulacku = True
            Me.BCs09tabJr2.NezobrazovatNulu = False
            Me.BCs09tabJr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabJr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabJr2.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabJr1.EnterIndex = 0
            Me.BCs09tabJr1.EnterStop = False
            Me.BCs09tabJr1.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabJr1, "BCs09tabJr1")
            Me.BCs09tabJr1.MenuManager = Me.BarManagerEdit
            Me.BCs09tabJr1.Name = "BCs09tabJr1"
            Me.BCs09tabJr1.NemenitDisabledColor = False
            Me.BCs09tabJr1.NezobrazovatKalkulacku = True
            Me.BCs09tabJr1.NezobrazovatNulu = False
            Me.BCs09tabJr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabJr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabJr1.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr07obstaranie.EnterIndex = 0
            Me.BCs09tabIr07obstaranie.EnterStop = False
            Me.BCs09tabIr07obstaranie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr07obstaranie, "BCs09tabIr07obstaranie")
            Me.BCs09tabIr07obstaranie.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr07obstaranie.Name = "BCs09tabIr07obstaranie"
            Me.BCs09tabIr07obstaranie.NemenitDisabledColor = False
            Me.BCs09tabIr07obstaranie.NezobrazovatKalkulacku = True
            Me.BCs09tabIr07obstaranie.NezobrazovatNulu = False
            Me.BCs09tabIr07obstaranie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr07obstaranie.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr07vynosy.EnterIndex = 0
            Me.BCs09tabIr07vynosy.EnterStop = False
            Me.BCs09tabIr07vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr07vynosy, "BCs09tabIr07vynosy")
            Me.BCs09tabIr07vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr07vynosy.Name = "BCs09tabIr07vynosy"
            Me.BCs09tabIr07vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr07vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr07vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr07vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr07vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr07vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr06obstaranie.EnterIndex = 0
            Me.BCs09tabIr06obstaranie.EnterStop = False
            Me.BCs09tabIr06obstaranie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr06obstaranie, "BCs09tabIr06obstaranie")
            Me.BCs09tabIr06obstaranie.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr06obstaranie.Name = "BCs09tabIr06obstaranie"
            Me.BCs09tabIr06obstaranie.NemenitDisabledColor = False
            Me.BCs09tabIr06obstaranie.NezobrazovatKalkulacku = True
            Me.BCs09tabIr06obstaranie.NezobrazovatNulu = False
            Me.BCs09tabIr06obstaranie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr06obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr06obstaranie.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr06vynosy.EnterIndex = 0
            Me.BCs09tabIr06vynosy.EnterStop = False
            Me.BCs09tabIr06vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr06vynosy, "BCs09tabIr06vynosy")
            Me.BCs09tabIr06vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr06vynosy.Name = "BCs09tabIr06vynosy"
            Me.BCs09tabIr06vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr06vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr06vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr06vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr06vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr06vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr05obstaranie.EnterIndex = 0
            Me.BCs09tabIr05obstaranie.EnterStop = False
            Me.BCs09tabIr05obstaranie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr05obstaranie, "BCs09tabIr05obstaranie")
            Me.BCs09tabIr05obstaranie.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr05obstaranie.Name = "BCs09tabIr05obstaranie"
            Me.BCs09tabIr05obstaranie.NemenitDisabledColor = False
            Me.BCs09tabIr05obstaranie.NezobrazovatKalkulacku = True
            Me.BCs09tabIr05obstaranie.NezobrazovatNulu = False
            Me.BCs09tabIr05obstaranie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr05obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr05obstaranie.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr05vynosy.EnterIndex = 0
            Me.BCs09tabIr05vynosy.EnterStop = False
            Me.BCs09tabIr05vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr05vynosy, "BCs09tabIr05vynosy")
            Me.BCs09tabIr05vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr05vynosy.Name = "BCs09tabIr05vynosy"
            Me.BCs09tabIr05vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr05vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr05vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr05vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr05vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr05vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr04obstaranie.EnterIndex = 0
            Me.BCs09tabIr04obstaranie.EnterStop = False
            Me.BCs09tabIr04obstaranie.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr04obstaranie, "BCs09tabIr04obstaranie")
            Me.BCs09tabIr04obstaranie.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr04obstaranie.Name = "BCs09tabIr04obstaranie"
            Me.BCs09tabIr04obstaranie.NemenitDisabledColor = False
            Me.BCs09tabIr04obstaranie.NezobrazovatKalkulacku = True
            Me.BCs09tabIr04obstaranie.NezobrazovatNulu = False
            Me.BCs09tabIr04obstaranie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr04obstaranie.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr04vynosy.EnterIndex = 0
            Me.BCs09tabIr04vynosy.EnterStop = False
            Me.BCs09tabIr04vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr04vynosy, "BCs09tabIr04vynosy")
            Me.BCs09tabIr04vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr04vynosy.Name = "BCs09tabIr04vynosy"
            Me.BCs09tabIr04vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr04vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr04vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr04vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr04vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr03naklady.EnterIndex = 0
            Me.BCs09tabIr03naklady.EnterStop = False
            Me.BCs09tabIr03naklady.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr03naklady, "BCs09tabIr03naklady")
            Me.BCs09tabIr03naklady.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr03naklady.Name = "BCs09tabIr03naklady"
            Me.BCs09tabIr03naklady.NemenitDisabledColor = False
            Me.BCs09tabIr03naklady.NezobrazovatKalkulacku = True
            Me.BCs09tabIr03naklady.NezobrazovatNulu = False
            Me.BCs09tabIr03naklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr03naklady.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr03vynosy.EnterIndex = 0
            Me.BCs09tabIr03vynosy.EnterStop = False
            Me.BCs09tabIr03vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr03vynosy, "BCs09tabIr03vynosy")
            Me.BCs09tabIr03vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr03vynosy.Name = "BCs09tabIr03vynosy"
            Me.BCs09tabIr03vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr03vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr03vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr03vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr03vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr02naklady.EnterIndex = 0
            Me.BCs09tabIr02naklady.EnterStop = False
            Me.BCs09tabIr02naklady.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr02naklady, "BCs09tabIr02naklady")
            Me.BCs09tabIr02naklady.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr02naklady.Name = "BCs09tabIr02naklady"
            Me.BCs09tabIr02naklady.NemenitDisabledColor = False
            Me.BCs09tabIr02naklady.NezobrazovatKalkulacku = True
            Me.BCs09tabIr02naklady.NezobrazovatNulu = False
            Me.BCs09tabIr02naklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr02naklady.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr02vynosy.EnterIndex = 0
            Me.BCs09tabIr02vynosy.EnterStop = False
            Me.BCs09tabIr02vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr02vynosy, "BCs09tabIr02vynosy")
            Me.BCs09tabIr02vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr02vynosy.Name = "BCs09tabIr02vynosy"
            Me.BCs09tabIr02vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr02vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr02vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr02vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr02vynosy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr01naklady.EnterIndex = 0
            Me.BCs09tabIr01naklady.EnterStop = False
            Me.BCs09tabIr01naklady.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr01naklady, "BCs09tabIr01naklady")
            Me.BCs09tabIr01naklady.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr01naklady.Name = "BCs09tabIr01naklady"
            Me.BCs09tabIr01naklady.NemenitDisabledColor = False
            Me.BCs09tabIr01naklady.NezobrazovatKalkulacku = True
            Me.BCs09tabIr01naklady.NezobrazovatNulu = False
            Me.BCs09tabIr01naklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr01naklady.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabIr01vynosy.EnterIndex = 0
            Me.BCs09tabIr01vynosy.EnterStop = False
            Me.BCs09tabIr01vynosy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabIr01vynosy, "BCs09tabIr01vynosy")
            Me.BCs09tabIr01vynosy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabIr01vynosy.Name = "BCs09tabIr01vynosy"
            Me.BCs09tabIr01vynosy.NemenitDisabledColor = False
            Me.BCs09tabIr01vynosy.NezobrazovatKalkulacku = True
            Me.BCs09tabIr01vynosy.NezobrazovatNulu = False
            Me.BCs09tabIr01vynosy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabIr01vynosy.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BCs09tabHr11, "BCs09tabHr11")
            Me.BCs09tabHr11.EnterIndex = 0
            Me.BCs09tabHr11.EnterStop = False
            Me.BCs09tabHr11.HodnotaAutomatickyPamatat = False
            Me.BCs09tabHr11.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr11.Name = "BCs09tabHr11"
            Me.BCs09tabHr11.NemenitDisabledColor = False
            Me.BCs09tabHr11.NezobrazovatKalkulacku = True
            Me.BCs09tabHr11.NezobrazovatNulu = False
            Me.BCs09tabHr11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr11.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr10vydavky.EnterIndex = 0
            Me.BCs09tabHr10vydavky.EnterStop = False
            Me.BCs09tabHr10vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr10vydavky, "BCs09tabHr10vydavky")
            Me.BCs09tabHr10vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr10vydavky.Name = "BCs09tabHr10vydavky"
            Me.BCs09tabHr10vydavky.NemenitDisabledColor = False
            Me.BCs09tabHr10vydavky.NezobrazovatKalkulacku = True
            Me.BCs09tabHr10vydavky.NezobrazovatNulu = False
            Me.BCs09tabHr10vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr10vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr10prijmy.EnterIndex = 0
            Me.BCs09tabHr10prijmy.EnterStop = False
            Me.BCs09tabHr10prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr10prijmy, "BCs09tabHr10prijmy")
            Me.BCs09tabHr10prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr10prijmy.Name = "BCs09tabHr10prijmy"
            Me.BCs09tabHr10prijmy.NemenitDisabledColor = False
            Me.BCs09tabHr10prijmy.NezobrazovatKalkulacku = True
            Me.BCs09tabHr10prijmy.NezobrazovatNulu = False
            Me.BCs09tabHr10prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr10prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr09vydavky.EnterIndex = 0
            Me.BCs09tabHr09vydavky.EnterStop = False
            Me.BCs09tabHr09vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr09vydavky, "BCs09tabHr09vydavky")
            Me.BCs09tabHr09vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr09vydavky.Name = "BCs09tabHr09vydavky"
            Me.BCs09tabHr09vydavky.NemenitDisabledColor = False
            Me.BCs09tabHr09vydavky.NezobrazovatKalkulacku = True
            Me.BCs09tabHr09vydavky.NezobrazovatNulu = False
            Me.BCs09tabHr09vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr09vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr09prijmy.EnterIndex = 0
            Me.BCs09tabHr09prijmy.EnterStop = False
            Me.BCs09tabHr09prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr09prijmy, "BCs09tabHr09prijmy")
            Me.BCs09tabHr09prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr09prijmy.Name = "BCs09tabHr09prijmy"
            Me.BCs09tabHr09prijmy.NemenitDisabledColor = False
            Me.BCs09tabHr09prijmy.NezobrazovatKalkulacku = True
            Me.BCs09tabHr09prijmy.NezobrazovatNulu = False
            Me.BCs09tabHr09prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr09prijmy.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr08vydavky.EnterIndex = 0
            Me.BCs09tabHr08vydavky.EnterStop = False
            Me.BCs09tabHr08vydavky.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr08vydavky, "BCs09tabHr08vydavky")
            Me.BCs09tabHr08vydavky.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr08vydavky.Name = "BCs09tabHr08vydavky"
            Me.BCs09tabHr08vydavky.NemenitDisabledColor = False
            Me.BCs09tabHr08vydavky.NezobrazovatKalkulacku = True
            Me.BCs09tabHr08vydavky.NezobrazovatNulu = False
            Me.BCs09tabHr08vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr08vydavky.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs09tabHr08prijmy.EnterIndex = 0
            Me.BCs09tabHr08prijmy.EnterStop = False
            Me.BCs09tabHr08prijmy.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs09tabHr08prijmy, "BCs09tabHr08prijmy")
            Me.BCs09tabHr08prijmy.MenuManager = Me.BarManagerEdit
            Me.BCs09tabHr08prijmy.Name = "BCs09tabHr08prijmy"
            Me.BCs09tabHr08prijmy.NemenitDisabledColor = False
            Me.BCs09tabHr08prijmy.NezobrazovatKalkulacku = True
            Me.BCs09tabHr08prijmy.NezobrazovatNulu = False
            Me.BCs09tabHr08prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs09tabHr08prijmy.ZobrazovatNulyZaDesCiarkou = False
            resources.ApplyResources(Me.BTs09dic, "BTs09dic")
            Me.BTs09dic.EnterIndex = 0
            Me.BTs09dic.EnterStop = False
            Me.BTs09dic.HodnotaAutomatickyPamatat = False
            Me.BTs09dic.MenuManager = Me.BarManagerEdit
            Me.BTs09dic.Name = "BTs09dic"
            Me.BTs09dic.NoUpAndDown = True
            Me.BTs09dic.ReadOnlyKeepNormalColors = True
            Me.PictureBox9.Image = Global.ObneDor.My.Resources.Resources.P9
            resources.ApplyResources(Me.PictureBox9, "PictureBox9")
            Me.PictureBox9.Name = "PictureBox9"
            Me.PictureBox9.TabStop = False
            Me.XtraScrollableControl8.Controls.Add(Me.BChs01_polLicencieE)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr10)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr09)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr08)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr07)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr06)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr05)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr04)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr03)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr02)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs07tabEr01)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r4)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r3)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r2)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r1)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r3)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r2)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r1)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r3)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r2)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r1)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr3)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr2)
            Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr1)
            Me.XtraScrollableControl8.Controls.Add(Me.BTs08dic)
            Me.XtraScrollableControl8.Controls.Add(Me.PictureBox8)
            resources.ApplyResources(Me.XtraScrollableControl8, "XtraScrollableControl8")
            Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
            Me.BChs01_polLicencieE.EnterIndex = 0
            Me.BChs01_polLicencieE.EnterStop = False
            Me.BChs01_polLicencieE.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BChs01_polLicencieE, "BChs01_polLicencieE")
            Me.BChs01_polLicencieE.MenuManager = Me.BarManagerEdit
            Me.BChs01_polLicencieE.Name = "BChs01_polLicencieE"
            Me.BChs01_polLicencieE.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            Me.BChs01_polLicencieE.Properties.Appearance.Options.UseForeColor = True
            Me.BChs01_polLicencieE.Properties.Caption = resources.GetString("BChs01_polLicencieE.Properties.Caption")
            Me.BCs07tabEr10.EnterIndex = 0
            Me.BCs07tabEr10.EnterStop = False
            Me.BCs07tabEr10.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr10, "BCs07tabEr10")
            Me.BCs07tabEr10.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr10.Name = "BCs07tabEr10"
            Me.BCs07tabEr10.NemenitDisabledColor = False
            Me.BCs07tabEr10.NezobrazovatKalkulacku = True
            Me.BCs07tabEr10.NezobrazovatNulu = False
            Me.BCs07tabEr10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr10.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr09.EnterIndex = 0
            Me.BCs07tabEr09.EnterStop = False
            Me.BCs07tabEr09.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr09, "BCs07tabEr09")
            Me.BCs07tabEr09.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr09.Name = "BCs07tabEr09"
            Me.BCs07tabEr09.NemenitDisabledColor = False
            Me.BCs07tabEr09.NezobrazovatKalkulacku = True
            Me.BCs07tabEr09.NezobrazovatNulu = False
            Me.BCs07tabEr09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr09.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr08.EnterIndex = 0
            Me.BCs07tabEr08.EnterStop = False
            Me.BCs07tabEr08.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr08, "BCs07tabEr08")
            Me.BCs07tabEr08.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr08.Name = "BCs07tabEr08"
            Me.BCs07tabEr08.NemenitDisabledColor = False
            Me.BCs07tabEr08.NezobrazovatKalkulacku = True
            Me.BCs07tabEr08.NezobrazovatNulu = False
            Me.BCs07tabEr08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr08.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr07.EnterIndex = 0
            Me.BCs07tabEr07.EnterStop = False
            Me.BCs07tabEr07.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr07, "BCs07tabEr07")
            Me.BCs07tabEr07.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr07.Name = "BCs07tabEr07"
            Me.BCs07tabEr07.NemenitDisabledColor = False
            Me.BCs07tabEr07.NezobrazovatKalkulacku = True
            Me.BCs07tabEr07.NezobrazovatNulu = False
            Me.BCs07tabEr07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr07.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr06.EnterIndex = 0
            Me.BCs07tabEr06.EnterStop = False
            Me.BCs07tabEr06.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr06, "BCs07tabEr06")
            Me.BCs07tabEr06.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr06.Name = "BCs07tabEr06"
            Me.BCs07tabEr06.NemenitDisabledColor = False
            Me.BCs07tabEr06.NezobrazovatKalkulacku = True
            Me.BCs07tabEr06.NezobrazovatNulu = False
            Me.BCs07tabEr06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr06.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr05.EnterIndex = 0
            Me.BCs07tabEr05.EnterStop = False
            Me.BCs07tabEr05.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr05, "BCs07tabEr05")
            Me.BCs07tabEr05.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr05.Name = "BCs07tabEr05"
            Me.BCs07tabEr05.NemenitDisabledColor = False
            Me.BCs07tabEr05.NezobrazovatKalkulacku = True
            Me.BCs07tabEr05.NezobrazovatNulu = False
            Me.BCs07tabEr05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr05.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr04.EnterIndex = 0
            Me.BCs07tabEr04.EnterStop = False
            Me.BCs07tabEr04.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr04, "BCs07tabEr04")
            Me.BCs07tabEr04.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr04.Name = "BCs07tabEr04"
            Me.BCs07tabEr04.NemenitDisabledColor = False
            Me.BCs07tabEr04.NezobrazovatKalkulacku = True
            Me.BCs07tabEr04.NezobrazovatNulu = False
            Me.BCs07tabEr04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr04.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr03.EnterIndex = 0
            Me.BCs07tabEr03.EnterStop = False
            Me.BCs07tabEr03.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr03, "BCs07tabEr03")
            Me.BCs07tabEr03.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr03.Name = "BCs07tabEr03"
            Me.BCs07tabEr03.NemenitDisabledColor = False
            Me.BCs07tabEr03.NezobrazovatKalkulacku = True
            Me.BCs07tabEr03.NezobrazovatNulu = False
            Me.BCs07tabEr03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr03.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr02.EnterIndex = 0
            Me.BCs07tabEr02.EnterStop = False
            Me.BCs07tabEr02.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCs07tabEr02, "BCs07tabEr02")
            Me.BCs07tabEr02.MenuManager = Me.BarManagerEdit
            Me.BCs07tabEr02.Name = "BCs07tabEr02"
            Me.BCs07tabEr02.NemenitDisabledColor = False
            Me.BCs07tabEr02.NezobrazovatKalkulacku = True
            Me.BCs07tabEr02.NezobrazovatNulu = False
            Me.BCs07tabEr02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BCs07tabEr02.ZobrazovatNulyZaDesCiarkou = False
            Me.BCs07tabEr01.EnterIndex = 0
            Me.BCs07tabEr01.EnterStop = False
            Me.BCs07tabEr01.HodnotaAutomatickyPamatat = False

        End Sub
    End Class
End Namespace
