Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BCs10kr3s5.NemenitDisabledColor = False
        Me.BCs10kr3s5.NezobrazovatKalkulacku = True
        Me.BCs10kr3s5.NezobrazovatNulu = False
        Me.BCs10kr3s5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr3s5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr3s5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr2s5.EnterIndex = 0
        Me.BCs10kr2s5.EnterStop = False
        Me.BCs10kr2s5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr2s5, "BCs10kr2s5")
        Me.BCs10kr2s5.MenuManager = Me.BarManagerEdit
        Me.BCs10kr2s5.Name = "BCs10kr2s5"
        Me.BCs10kr2s5.NemenitDisabledColor = False
        Me.BCs10kr2s5.NezobrazovatKalkulacku = True
        Me.BCs10kr2s5.NezobrazovatNulu = False
        Me.BCs10kr2s5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr2s5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr2s5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr4s4.EnterIndex = 0
        Me.BCs10kr4s4.EnterStop = False
        Me.BCs10kr4s4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr4s4, "BCs10kr4s4")
        Me.BCs10kr4s4.MenuManager = Me.BarManagerEdit
        Me.BCs10kr4s4.Name = "BCs10kr4s4"
        Me.BCs10kr4s4.NemenitDisabledColor = False
        Me.BCs10kr4s4.NezobrazovatKalkulacku = True
        Me.BCs10kr4s4.NezobrazovatNulu = False
        Me.BCs10kr4s4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr4s4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr4s4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr3s4.EnterIndex = 0
        Me.BCs10kr3s4.EnterStop = False
        Me.BCs10kr3s4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr3s4, "BCs10kr3s4")
        Me.BCs10kr3s4.MenuManager = Me.BarManagerEdit
        Me.BCs10kr3s4.Name = "BCs10kr3s4"
        Me.BCs10kr3s4.NemenitDisabledColor = False
        Me.BCs10kr3s4.NezobrazovatKalkulacku = True
        Me.BCs10kr3s4.NezobrazovatNulu = False
        Me.BCs10kr3s4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr3s4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr3s4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr2s4.EnterIndex = 0
        Me.BCs10kr2s4.EnterStop = False
        Me.BCs10kr2s4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr2s4, "BCs10kr2s4")
        Me.BCs10kr2s4.MenuManager = Me.BarManagerEdit
        Me.BCs10kr2s4.Name = "BCs10kr2s4"
        Me.BCs10kr2s4.NemenitDisabledColor = False
        Me.BCs10kr2s4.NezobrazovatKalkulacku = True
        Me.BCs10kr2s4.NezobrazovatNulu = False
        Me.BCs10kr2s4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr2s4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr2s4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr4s3.EnterIndex = 0
        Me.BCs10kr4s3.EnterStop = False
        Me.BCs10kr4s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr4s3, "BCs10kr4s3")
        Me.BCs10kr4s3.MenuManager = Me.BarManagerEdit
        Me.BCs10kr4s3.Name = "BCs10kr4s3"
        Me.BCs10kr4s3.NemenitDisabledColor = False
        Me.BCs10kr4s3.NezobrazovatKalkulacku = True
        Me.BCs10kr4s3.NezobrazovatNulu = False
        Me.BCs10kr4s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr4s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr4s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr3s3.EnterIndex = 0
        Me.BCs10kr3s3.EnterStop = False
        Me.BCs10kr3s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr3s3, "BCs10kr3s3")
        Me.BCs10kr3s3.MenuManager = Me.BarManagerEdit
        Me.BCs10kr3s3.Name = "BCs10kr3s3"
        Me.BCs10kr3s3.NemenitDisabledColor = False
        Me.BCs10kr3s3.NezobrazovatKalkulacku = True
        Me.BCs10kr3s3.NezobrazovatNulu = False
        Me.BCs10kr3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr3s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr2s3.EnterIndex = 0
        Me.BCs10kr2s3.EnterStop = False
        Me.BCs10kr2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr2s3, "BCs10kr2s3")
        Me.BCs10kr2s3.MenuManager = Me.BarManagerEdit
        Me.BCs10kr2s3.Name = "BCs10kr2s3"
        Me.BCs10kr2s3.NemenitDisabledColor = False
        Me.BCs10kr2s3.NezobrazovatKalkulacku = True
        Me.BCs10kr2s3.NezobrazovatNulu = False
        Me.BCs10kr2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr2s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr4s2.EnterIndex = 0
        Me.BCs10kr4s2.EnterStop = False
        Me.BCs10kr4s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr4s2, "BCs10kr4s2")
        Me.BCs10kr4s2.MenuManager = Me.BarManagerEdit
        Me.BCs10kr4s2.Name = "BCs10kr4s2"
        Me.BCs10kr4s2.NemenitDisabledColor = False
        Me.BCs10kr4s2.NezobrazovatKalkulacku = True
        Me.BCs10kr4s2.NezobrazovatNulu = False
        Me.BCs10kr4s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr4s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr4s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr3s2.EnterIndex = 0
        Me.BCs10kr3s2.EnterStop = False
        Me.BCs10kr3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr3s2, "BCs10kr3s2")
        Me.BCs10kr3s2.MenuManager = Me.BarManagerEdit
        Me.BCs10kr3s2.Name = "BCs10kr3s2"
        Me.BCs10kr3s2.NemenitDisabledColor = False
        Me.BCs10kr3s2.NezobrazovatKalkulacku = True
        Me.BCs10kr3s2.NezobrazovatNulu = False
        Me.BCs10kr3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr3s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr2s2.EnterIndex = 0
        Me.BCs10kr2s2.EnterStop = False
        Me.BCs10kr2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr2s2, "BCs10kr2s2")
        Me.BCs10kr2s2.MenuManager = Me.BarManagerEdit
        Me.BCs10kr2s2.Name = "BCs10kr2s2"
        Me.BCs10kr2s2.NemenitDisabledColor = False
        Me.BCs10kr2s2.NezobrazovatKalkulacku = True
        Me.BCs10kr2s2.NezobrazovatNulu = False
        Me.BCs10kr2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr2s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10kr1s2.EnterIndex = 0
        Me.BCs10kr1s2.EnterStop = False
        Me.BCs10kr1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10kr1s2, "BCs10kr1s2")
        Me.BCs10kr1s2.MenuManager = Me.BarManagerEdit
        Me.BCs10kr1s2.Name = "BCs10kr1s2"
        Me.BCs10kr1s2.NemenitDisabledColor = False
        Me.BCs10kr1s2.NezobrazovatKalkulacku = True
        Me.BCs10kr1s2.NezobrazovatNulu = False
        Me.BCs10kr1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10kr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10kr1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs10kr4s1do
        '
        resources.ApplyResources(Me.BDs10kr4s1do, "BDs10kr4s1do")
        Me.BDs10kr4s1do.EnterIndex = 0
        Me.BDs10kr4s1do.EnterStop = False
        Me.BDs10kr4s1do.HodnotaAutomatickyPamatat = False
        Me.BDs10kr4s1do.MenuManager = Me.BarManagerEdit
        Me.BDs10kr4s1do.Name = "BDs10kr4s1do"
        Me.BDs10kr4s1do.NoUpAndDown = True
        Me.BDs10kr4s1do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr4s1do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr4s1do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr4s1do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr4s1do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr4s1do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr4s1od
        '
        resources.ApplyResources(Me.BDs10kr4s1od, "BDs10kr4s1od")
        Me.BDs10kr4s1od.EnterIndex = 0
        Me.BDs10kr4s1od.EnterStop = False
        Me.BDs10kr4s1od.HodnotaAutomatickyPamatat = False
        Me.BDs10kr4s1od.MenuManager = Me.BarManagerEdit
        Me.BDs10kr4s1od.Name = "BDs10kr4s1od"
        Me.BDs10kr4s1od.NoUpAndDown = True
        Me.BDs10kr4s1od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr4s1od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr4s1od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr4s1od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr4s1od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr4s1od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr3s1do
        '
        resources.ApplyResources(Me.BDs10kr3s1do, "BDs10kr3s1do")
        Me.BDs10kr3s1do.EnterIndex = 0
        Me.BDs10kr3s1do.EnterStop = False
        Me.BDs10kr3s1do.HodnotaAutomatickyPamatat = False
        Me.BDs10kr3s1do.MenuManager = Me.BarManagerEdit
        Me.BDs10kr3s1do.Name = "BDs10kr3s1do"
        Me.BDs10kr3s1do.NoUpAndDown = True
        Me.BDs10kr3s1do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr3s1do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr3s1do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr3s1do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr3s1do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr3s1do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr3s1od
        '
        resources.ApplyResources(Me.BDs10kr3s1od, "BDs10kr3s1od")
        Me.BDs10kr3s1od.EnterIndex = 0
        Me.BDs10kr3s1od.EnterStop = False
        Me.BDs10kr3s1od.HodnotaAutomatickyPamatat = False
        Me.BDs10kr3s1od.MenuManager = Me.BarManagerEdit
        Me.BDs10kr3s1od.Name = "BDs10kr3s1od"
        Me.BDs10kr3s1od.NoUpAndDown = True
        Me.BDs10kr3s1od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr3s1od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr3s1od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr3s1od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr3s1od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr3s1od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr2s1do
        '
        resources.ApplyResources(Me.BDs10kr2s1do, "BDs10kr2s1do")
        Me.BDs10kr2s1do.EnterIndex = 0
        Me.BDs10kr2s1do.EnterStop = False
        Me.BDs10kr2s1do.HodnotaAutomatickyPamatat = False
        Me.BDs10kr2s1do.MenuManager = Me.BarManagerEdit
        Me.BDs10kr2s1do.Name = "BDs10kr2s1do"
        Me.BDs10kr2s1do.NoUpAndDown = True
        Me.BDs10kr2s1do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr2s1do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr2s1do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr2s1do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr2s1do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr2s1do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr2s1od
        '
        resources.ApplyResources(Me.BDs10kr2s1od, "BDs10kr2s1od")
        Me.BDs10kr2s1od.EnterIndex = 0
        Me.BDs10kr2s1od.EnterStop = False
        Me.BDs10kr2s1od.HodnotaAutomatickyPamatat = False
        Me.BDs10kr2s1od.MenuManager = Me.BarManagerEdit
        Me.BDs10kr2s1od.Name = "BDs10kr2s1od"
        Me.BDs10kr2s1od.NoUpAndDown = True
        Me.BDs10kr2s1od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr2s1od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr2s1od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr2s1od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr2s1od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr2s1od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr1s1do
        '
        resources.ApplyResources(Me.BDs10kr1s1do, "BDs10kr1s1do")
        Me.BDs10kr1s1do.EnterIndex = 0
        Me.BDs10kr1s1do.EnterStop = False
        Me.BDs10kr1s1do.HodnotaAutomatickyPamatat = False
        Me.BDs10kr1s1do.MenuManager = Me.BarManagerEdit
        Me.BDs10kr1s1do.Name = "BDs10kr1s1do"
        Me.BDs10kr1s1do.NoUpAndDown = True
        Me.BDs10kr1s1do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr1s1do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr1s1do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr1s1do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr1s1do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr1s1do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs10kr1s1od
        '
        resources.ApplyResources(Me.BDs10kr1s1od, "BDs10kr1s1od")
        Me.BDs10kr1s1od.EnterIndex = 0
        Me.BDs10kr1s1od.EnterStop = False
        Me.BDs10kr1s1od.HodnotaAutomatickyPamatat = False
        Me.BDs10kr1s1od.MenuManager = Me.BarManagerEdit
        Me.BDs10kr1s1od.Name = "BDs10kr1s1od"
        Me.BDs10kr1s1od.NoUpAndDown = True
        Me.BDs10kr1s1od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr1s1od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr1s1od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs10kr1s1od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs10kr1s1od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs10kr1s1od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs10par17Fr23
        '
        Me.BCs10par17Fr23.EnterIndex = 0
        Me.BCs10par17Fr23.EnterStop = False
        Me.BCs10par17Fr23.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr23, "BCs10par17Fr23")
        Me.BCs10par17Fr23.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr23.Name = "BCs10par17Fr23"
        Me.BCs10par17Fr23.NemenitDisabledColor = False
        Me.BCs10par17Fr23.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr23.NezobrazovatNulu = False
        Me.BCs10par17Fr23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr23.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr23.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr22
        '
        Me.BCs10par17Fr22.EnterIndex = 0
        Me.BCs10par17Fr22.EnterStop = False
        Me.BCs10par17Fr22.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr22, "BCs10par17Fr22")
        Me.BCs10par17Fr22.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr22.Name = "BCs10par17Fr22"
        Me.BCs10par17Fr22.NemenitDisabledColor = False
        Me.BCs10par17Fr22.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr22.NezobrazovatNulu = False
        Me.BCs10par17Fr22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr22.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr22.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr21
        '
        Me.BCs10par17Fr21.EnterIndex = 0
        Me.BCs10par17Fr21.EnterStop = False
        Me.BCs10par17Fr21.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr21, "BCs10par17Fr21")
        Me.BCs10par17Fr21.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr21.Name = "BCs10par17Fr21"
        Me.BCs10par17Fr21.NemenitDisabledColor = False
        Me.BCs10par17Fr21.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr21.NezobrazovatNulu = False
        Me.BCs10par17Fr21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr21.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr21.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr20
        '
        Me.BCs10par17Fr20.EnterIndex = 0
        Me.BCs10par17Fr20.EnterStop = False
        Me.BCs10par17Fr20.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr20, "BCs10par17Fr20")
        Me.BCs10par17Fr20.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr20.Name = "BCs10par17Fr20"
        Me.BCs10par17Fr20.NemenitDisabledColor = False
        Me.BCs10par17Fr20.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr20.NezobrazovatNulu = False
        Me.BCs10par17Fr20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr20.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr20.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr19s2
        '
        Me.BCs10par17Fr19s2.EnterIndex = 0
        Me.BCs10par17Fr19s2.EnterStop = False
        Me.BCs10par17Fr19s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr19s2, "BCs10par17Fr19s2")
        Me.BCs10par17Fr19s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr19s2.Name = "BCs10par17Fr19s2"
        Me.BCs10par17Fr19s2.NemenitDisabledColor = False
        Me.BCs10par17Fr19s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s2.NezobrazovatNulu = False
        Me.BCs10par17Fr19s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr19s1
        '
        resources.ApplyResources(Me.BCs10par17Fr19s1, "BCs10par17Fr19s1")
        Me.BCs10par17Fr19s1.EnterIndex = 0
        Me.BCs10par17Fr19s1.EnterStop = False
        Me.BCs10par17Fr19s1.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr19s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr19s1.Name = "BCs10par17Fr19s1"
        Me.BCs10par17Fr19s1.NemenitDisabledColor = False
        Me.BCs10par17Fr19s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr19s1.NezobrazovatNulu = False
        Me.BCs10par17Fr19s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr19s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr19s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr18s2
        '
        Me.BCs10par17Fr18s2.EnterIndex = 0
        Me.BCs10par17Fr18s2.EnterStop = False
        Me.BCs10par17Fr18s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s2, "BCs10par17Fr18s2")
        Me.BCs10par17Fr18s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr18s2.Name = "BCs10par17Fr18s2"
        Me.BCs10par17Fr18s2.NemenitDisabledColor = False
        Me.BCs10par17Fr18s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s2.NezobrazovatNulu = False
        Me.BCs10par17Fr18s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr18s1
        '
        Me.BCs10par17Fr18s1.EnterIndex = 0
        Me.BCs10par17Fr18s1.EnterStop = False
        Me.BCs10par17Fr18s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr18s1, "BCs10par17Fr18s1")
        Me.BCs10par17Fr18s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr18s1.Name = "BCs10par17Fr18s1"
        Me.BCs10par17Fr18s1.NemenitDisabledColor = False
        Me.BCs10par17Fr18s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr18s1.NezobrazovatNulu = False
        Me.BCs10par17Fr18s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr18s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr18s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr17s2
        '
        Me.BCs10par17Fr17s2.EnterIndex = 0
        Me.BCs10par17Fr17s2.EnterStop = False
        Me.BCs10par17Fr17s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s2, "BCs10par17Fr17s2")
        Me.BCs10par17Fr17s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr17s2.Name = "BCs10par17Fr17s2"
        Me.BCs10par17Fr17s2.NemenitDisabledColor = False
        Me.BCs10par17Fr17s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s2.NezobrazovatNulu = False
        Me.BCs10par17Fr17s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr17s1
        '
        Me.BCs10par17Fr17s1.EnterIndex = 0
        Me.BCs10par17Fr17s1.EnterStop = False
        Me.BCs10par17Fr17s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr17s1, "BCs10par17Fr17s1")
        Me.BCs10par17Fr17s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr17s1.Name = "BCs10par17Fr17s1"
        Me.BCs10par17Fr17s1.NemenitDisabledColor = False
        Me.BCs10par17Fr17s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr17s1.NezobrazovatNulu = False
        Me.BCs10par17Fr17s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr17s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr17s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr16s2
        '
        Me.BCs10par17Fr16s2.EnterIndex = 0
        Me.BCs10par17Fr16s2.EnterStop = False
        Me.BCs10par17Fr16s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s2, "BCs10par17Fr16s2")
        Me.BCs10par17Fr16s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr16s2.Name = "BCs10par17Fr16s2"
        Me.BCs10par17Fr16s2.NemenitDisabledColor = False
        Me.BCs10par17Fr16s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s2.NezobrazovatNulu = False
        Me.BCs10par17Fr16s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr16s1
        '
        Me.BCs10par17Fr16s1.EnterIndex = 0
        Me.BCs10par17Fr16s1.EnterStop = False
        Me.BCs10par17Fr16s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr16s1, "BCs10par17Fr16s1")
        Me.BCs10par17Fr16s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr16s1.Name = "BCs10par17Fr16s1"
        Me.BCs10par17Fr16s1.NemenitDisabledColor = False
        Me.BCs10par17Fr16s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr16s1.NezobrazovatNulu = False
        Me.BCs10par17Fr16s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr16s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr16s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr15s2
        '
        Me.BCs10par17Fr15s2.EnterIndex = 0
        Me.BCs10par17Fr15s2.EnterStop = False
        Me.BCs10par17Fr15s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s2, "BCs10par17Fr15s2")
        Me.BCs10par17Fr15s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr15s2.Name = "BCs10par17Fr15s2"
        Me.BCs10par17Fr15s2.NemenitDisabledColor = False
        Me.BCs10par17Fr15s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s2.NezobrazovatNulu = False
        Me.BCs10par17Fr15s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr15s1
        '
        Me.BCs10par17Fr15s1.EnterIndex = 0
        Me.BCs10par17Fr15s1.EnterStop = False
        Me.BCs10par17Fr15s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr15s1, "BCs10par17Fr15s1")
        Me.BCs10par17Fr15s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr15s1.Name = "BCs10par17Fr15s1"
        Me.BCs10par17Fr15s1.NemenitDisabledColor = False
        Me.BCs10par17Fr15s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr15s1.NezobrazovatNulu = False
        Me.BCs10par17Fr15s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr15s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr15s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr14s2
        '
        Me.BCs10par17Fr14s2.EnterIndex = 0
        Me.BCs10par17Fr14s2.EnterStop = False
        Me.BCs10par17Fr14s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s2, "BCs10par17Fr14s2")
        Me.BCs10par17Fr14s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr14s2.Name = "BCs10par17Fr14s2"
        Me.BCs10par17Fr14s2.NemenitDisabledColor = False
        Me.BCs10par17Fr14s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s2.NezobrazovatNulu = False
        Me.BCs10par17Fr14s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr14s1
        '
        Me.BCs10par17Fr14s1.EnterIndex = 0
        Me.BCs10par17Fr14s1.EnterStop = False
        Me.BCs10par17Fr14s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr14s1, "BCs10par17Fr14s1")
        Me.BCs10par17Fr14s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr14s1.Name = "BCs10par17Fr14s1"
        Me.BCs10par17Fr14s1.NemenitDisabledColor = False
        Me.BCs10par17Fr14s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr14s1.NezobrazovatNulu = False
        Me.BCs10par17Fr14s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr14s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr14s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr13
        '
        resources.ApplyResources(Me.BCs10par17Fr13, "BCs10par17Fr13")
        Me.BCs10par17Fr13.EnterIndex = 0
        Me.BCs10par17Fr13.EnterStop = False
        Me.BCs10par17Fr13.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr13.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr13.Name = "BCs10par17Fr13"
        Me.BCs10par17Fr13.NemenitDisabledColor = False
        Me.BCs10par17Fr13.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr13.NezobrazovatNulu = False
        Me.BCs10par17Fr13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr13.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr13.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr12
        '
        resources.ApplyResources(Me.BCs10par17Fr12, "BCs10par17Fr12")
        Me.BCs10par17Fr12.EnterIndex = 0
        Me.BCs10par17Fr12.EnterStop = False
        Me.BCs10par17Fr12.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr12.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr12.Name = "BCs10par17Fr12"
        Me.BCs10par17Fr12.NemenitDisabledColor = False
        Me.BCs10par17Fr12.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr12.NezobrazovatNulu = False
        Me.BCs10par17Fr12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr12.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr11
        '
        Me.BCs10par17Fr11.EnterIndex = 0
        Me.BCs10par17Fr11.EnterStop = False
        Me.BCs10par17Fr11.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr11, "BCs10par17Fr11")
        Me.BCs10par17Fr11.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr11.Name = "BCs10par17Fr11"
        Me.BCs10par17Fr11.NemenitDisabledColor = False
        Me.BCs10par17Fr11.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr11.NezobrazovatNulu = False
        Me.BCs10par17Fr11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr10
        '
        Me.BCs10par17Fr10.EnterIndex = 0
        Me.BCs10par17Fr10.EnterStop = False
        Me.BCs10par17Fr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr10, "BCs10par17Fr10")
        Me.BCs10par17Fr10.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr10.Name = "BCs10par17Fr10"
        Me.BCs10par17Fr10.NemenitDisabledColor = False
        Me.BCs10par17Fr10.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr10.NezobrazovatNulu = False
        Me.BCs10par17Fr10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr09
        '
        Me.BCs10par17Fr09.EnterIndex = 0
        Me.BCs10par17Fr09.EnterStop = False
        Me.BCs10par17Fr09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr09, "BCs10par17Fr09")
        Me.BCs10par17Fr09.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr09.Name = "BCs10par17Fr09"
        Me.BCs10par17Fr09.NemenitDisabledColor = False
        Me.BCs10par17Fr09.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr09.NezobrazovatNulu = False
        Me.BCs10par17Fr09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr08
        '
        Me.BCs10par17Fr08.EnterIndex = 0
        Me.BCs10par17Fr08.EnterStop = False
        Me.BCs10par17Fr08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr08, "BCs10par17Fr08")
        Me.BCs10par17Fr08.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr08.Name = "BCs10par17Fr08"
        Me.BCs10par17Fr08.NemenitDisabledColor = False
        Me.BCs10par17Fr08.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr08.NezobrazovatNulu = False
        Me.BCs10par17Fr08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr07
        '
        Me.BCs10par17Fr07.EnterIndex = 0
        Me.BCs10par17Fr07.EnterStop = False
        Me.BCs10par17Fr07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr07, "BCs10par17Fr07")
        Me.BCs10par17Fr07.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr07.Name = "BCs10par17Fr07"
        Me.BCs10par17Fr07.NemenitDisabledColor = False
        Me.BCs10par17Fr07.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr07.NezobrazovatNulu = False
        Me.BCs10par17Fr07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr06s2
        '
        resources.ApplyResources(Me.BCs10par17Fr06s2, "BCs10par17Fr06s2")
        Me.BCs10par17Fr06s2.EnterIndex = 0
        Me.BCs10par17Fr06s2.EnterStop = False
        Me.BCs10par17Fr06s2.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr06s2.Name = "BCs10par17Fr06s2"
        Me.BCs10par17Fr06s2.NemenitDisabledColor = False
        Me.BCs10par17Fr06s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s2.NezobrazovatNulu = False
        Me.BCs10par17Fr06s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr06s1
        '
        resources.ApplyResources(Me.BCs10par17Fr06s1, "BCs10par17Fr06s1")
        Me.BCs10par17Fr06s1.EnterIndex = 0
        Me.BCs10par17Fr06s1.EnterStop = False
        Me.BCs10par17Fr06s1.HodnotaAutomatickyPamatat = False
        Me.BCs10par17Fr06s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr06s1.Name = "BCs10par17Fr06s1"
        Me.BCs10par17Fr06s1.NemenitDisabledColor = False
        Me.BCs10par17Fr06s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr06s1.NezobrazovatNulu = False
        Me.BCs10par17Fr06s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr06s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr06s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr05s2
        '
        Me.BCs10par17Fr05s2.EnterIndex = 0
        Me.BCs10par17Fr05s2.EnterStop = False
        Me.BCs10par17Fr05s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s2, "BCs10par17Fr05s2")
        Me.BCs10par17Fr05s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr05s2.Name = "BCs10par17Fr05s2"
        Me.BCs10par17Fr05s2.NemenitDisabledColor = False
        Me.BCs10par17Fr05s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s2.NezobrazovatNulu = False
        Me.BCs10par17Fr05s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr05s1
        '
        Me.BCs10par17Fr05s1.EnterIndex = 0
        Me.BCs10par17Fr05s1.EnterStop = False
        Me.BCs10par17Fr05s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr05s1, "BCs10par17Fr05s1")
        Me.BCs10par17Fr05s1.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr05s1.Name = "BCs10par17Fr05s1"
        Me.BCs10par17Fr05s1.NemenitDisabledColor = False
        Me.BCs10par17Fr05s1.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr05s1.NezobrazovatNulu = False
        Me.BCs10par17Fr05s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10par17Fr05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10par17Fr05s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs10par17Fr04s2
        '
        Me.BCs10par17Fr04s2.EnterIndex = 0
        Me.BCs10par17Fr04s2.EnterStop = False
        Me.BCs10par17Fr04s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10par17Fr04s2, "BCs10par17Fr04s2")
        Me.BCs10par17Fr04s2.MenuManager = Me.BarManagerEdit
        Me.BCs10par17Fr04s2.Name = "BCs10par17Fr04s2"
        Me.BCs10par17Fr04s2.NemenitDisabledColor = False
        Me.BCs10par17Fr04s2.NezobrazovatKalkulacku = True
        Me.BCs10par17Fr04s2.NezobrazovatNulu = False

    End Sub

End Class
End Namespace
