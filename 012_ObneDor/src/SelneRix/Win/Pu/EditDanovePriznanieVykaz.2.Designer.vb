Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz
    Inherits ObneDor.Fw.Win._frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz))
        '
        'BCs09tabKr02s03
        '
        Me.BCs09tabKr02s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr02s02
        '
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
        '
        'BDs09tabKr02s01do
        '
        resources.ApplyResources(Me.BDs09tabKr02s01do, "BDs09tabKr02s01do")
        Me.BDs09tabKr02s01do.EnterIndex = 0
        Me.BDs09tabKr02s01do.EnterStop = False
        Me.BDs09tabKr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01do.Name = "BDs09tabKr02s01do"
        Me.BDs09tabKr02s01do.NoUpAndDown = True
        Me.BDs09tabKr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr02s01od
        '
        resources.ApplyResources(Me.BDs09tabKr02s01od, "BDs09tabKr02s01od")
        Me.BDs09tabKr02s01od.EnterIndex = 0
        Me.BDs09tabKr02s01od.EnterStop = False
        Me.BDs09tabKr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01od.Name = "BDs09tabKr02s01od"
        Me.BDs09tabKr02s01od.NoUpAndDown = True
        Me.BDs09tabKr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabKr01s05
        '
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
        '
        'BCs09tabKr01s04
        '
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
        '
        'BCs09tabKr01s03
        '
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
        '
        'BCs09tabKr01s02
        '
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
        '
        'BDs09tabKr01s01do
        '
        resources.ApplyResources(Me.BDs09tabKr01s01do, "BDs09tabKr01s01do")
        Me.BDs09tabKr01s01do.EnterIndex = 0
        Me.BDs09tabKr01s01do.EnterStop = False
        Me.BDs09tabKr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01do.Name = "BDs09tabKr01s01do"
        Me.BDs09tabKr01s01do.NoUpAndDown = True
        Me.BDs09tabKr01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr01s01od
        '
        resources.ApplyResources(Me.BDs09tabKr01s01od, "BDs09tabKr01s01od")
        Me.BDs09tabKr01s01od.EnterIndex = 0
        Me.BDs09tabKr01s01od.EnterStop = False
        Me.BDs09tabKr01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01od.Name = "BDs09tabKr01s01od"
        Me.BDs09tabKr01s01od.NoUpAndDown = True
        Me.BDs09tabKr01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabJr2
        '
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
        '
        'BCs09tabJr1
        '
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
        '
        'BCs09tabIr07obstaranie
        '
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
        '
        'BCs09tabIr07vynosy
        '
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
        '
        'BCs09tabIr06obstaranie
        '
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
        '
        'BCs09tabIr06vynosy
        '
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
        '
        'BCs09tabIr05obstaranie
        '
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
        '
        'BCs09tabIr05vynosy
        '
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
        '
        'BCs09tabIr04obstaranie
        '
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
        '
        'BCs09tabIr04vynosy
        '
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
        '
        'BCs09tabIr03naklady
        '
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
        '
        'BCs09tabIr03vynosy
        '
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
        '
        'BCs09tabIr02naklady
        '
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
        '
        'BCs09tabIr02vynosy
        '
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
        '
        'BCs09tabIr01naklady
        '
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
        '
        'BCs09tabIr01vynosy
        '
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
        '
        'BCs09tabHr11
        '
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
        '
        'BCs09tabHr10vydavky
        '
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
        '
        'BCs09tabHr10prijmy
        '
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
        '
        'BCs09tabHr09vydavky
        '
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
        '
        'BCs09tabHr09prijmy
        '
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
        '
        'BCs09tabHr08vydavky
        '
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
        '
        'BCs09tabHr08prijmy
        '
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
        '
        'BTs09dic
        '
        resources.ApplyResources(Me.BTs09dic, "BTs09dic")
        Me.BTs09dic.EnterIndex = 0
        Me.BTs09dic.EnterStop = False
        Me.BTs09dic.HodnotaAutomatickyPamatat = False
        Me.BTs09dic.MenuManager = Me.BarManagerEdit
        Me.BTs09dic.Name = "BTs09dic"
        Me.BTs09dic.NoUpAndDown = True
        Me.BTs09dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.dppo20_09
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr07vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr07prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr06vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr06prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr05vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr05prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr04vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr04prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr03vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr03prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr02vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr02prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr01)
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
        '
        'BCs08tabHr07vydavky
        '
        Me.BCs08tabHr07vydavky.EnterIndex = 0
        Me.BCs08tabHr07vydavky.EnterStop = False
        Me.BCs08tabHr07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07vydavky, "BCs08tabHr07vydavky")
        Me.BCs08tabHr07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07vydavky.Name = "BCs08tabHr07vydavky"
        Me.BCs08tabHr07vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr07vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr07vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr07prijmy
        '
        Me.BCs08tabHr07prijmy.EnterIndex = 0
        Me.BCs08tabHr07prijmy.EnterStop = False
        Me.BCs08tabHr07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07prijmy, "BCs08tabHr07prijmy")
        Me.BCs08tabHr07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07prijmy.Name = "BCs08tabHr07prijmy"
        Me.BCs08tabHr07prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr07prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr07prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr06vydavky
        '
        Me.BCs08tabHr06vydavky.EnterIndex = 0
        Me.BCs08tabHr06vydavky.EnterStop = False
        Me.BCs08tabHr06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06vydavky, "BCs08tabHr06vydavky")
        Me.BCs08tabHr06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06vydavky.Name = "BCs08tabHr06vydavky"
        Me.BCs08tabHr06vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr06vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr06vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr06prijmy
        '
        Me.BCs08tabHr06prijmy.EnterIndex = 0
        Me.BCs08tabHr06prijmy.EnterStop = False
        Me.BCs08tabHr06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06prijmy, "BCs08tabHr06prijmy")
        Me.BCs08tabHr06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06prijmy.Name = "BCs08tabHr06prijmy"
        Me.BCs08tabHr06prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr06prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr06prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr05vydavky
        '
        Me.BCs08tabHr05vydavky.EnterIndex = 0
        Me.BCs08tabHr05vydavky.EnterStop = False
        Me.BCs08tabHr05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05vydavky, "BCs08tabHr05vydavky")
        Me.BCs08tabHr05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05vydavky.Name = "BCs08tabHr05vydavky"
        Me.BCs08tabHr05vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr05vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr05vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr05prijmy
        '
        Me.BCs08tabHr05prijmy.EnterIndex = 0
        Me.BCs08tabHr05prijmy.EnterStop = False
        Me.BCs08tabHr05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05prijmy, "BCs08tabHr05prijmy")
        Me.BCs08tabHr05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05prijmy.Name = "BCs08tabHr05prijmy"
        Me.BCs08tabHr05prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr05prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr05prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr04vydavky
        '
        Me.BCs08tabHr04vydavky.EnterIndex = 0
        Me.BCs08tabHr04vydavky.EnterStop = False
        Me.BCs08tabHr04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04vydavky, "BCs08tabHr04vydavky")
        Me.BCs08tabHr04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04vydavky.Name = "BCs08tabHr04vydavky"
        Me.BCs08tabHr04vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr04vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr04prijmy
        '
        Me.BCs08tabHr04prijmy.EnterIndex = 0
        Me.BCs08tabHr04prijmy.EnterStop = False
        Me.BCs08tabHr04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04prijmy, "BCs08tabHr04prijmy")
        Me.BCs08tabHr04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04prijmy.Name = "BCs08tabHr04prijmy"
        Me.BCs08tabHr04prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr04prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr04prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr03vydavky
        '
        Me.BCs08tabHr03vydavky.EnterIndex = 0
        Me.BCs08tabHr03vydavky.EnterStop = False
        Me.BCs08tabHr03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03vydavky, "BCs08tabHr03vydavky")
        Me.BCs08tabHr03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03vydavky.Name = "BCs08tabHr03vydavky"
        Me.BCs08tabHr03vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr03vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr03vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr03prijmy
        '
        Me.BCs08tabHr03prijmy.EnterIndex = 0
        Me.BCs08tabHr03prijmy.EnterStop = False
        Me.BCs08tabHr03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03prijmy, "BCs08tabHr03prijmy")
        Me.BCs08tabHr03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03prijmy.Name = "BCs08tabHr03prijmy"
        Me.BCs08tabHr03prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr03prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr03prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr02vydavky
        '
        Me.BCs08tabHr02vydavky.EnterIndex = 0
        Me.BCs08tabHr02vydavky.EnterStop = False
        Me.BCs08tabHr02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02vydavky, "BCs08tabHr02vydavky")
        Me.BCs08tabHr02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02vydavky.Name = "BCs08tabHr02vydavky"
        Me.BCs08tabHr02vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr02vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02vydavky.NezobrazovatNulu = False
    End Sub
End Class
End Namespace
