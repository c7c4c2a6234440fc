Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl18)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl17)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl16)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl15)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl14)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl13)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl12)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl11)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl10)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl9)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl8)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl7)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl6)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl5)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl4)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl3)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl2)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamknuty)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.XtraScrollableControl101)
        Me.BLayoutControl1.Controls.Add(Me.BCs10lr5)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(925, 250, 426, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r8)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r7)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r6)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r5s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r4s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r3s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r2s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r1s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r5s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r4s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r3s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r2s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs18r1s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r5Do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r5Od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r4Do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r4Od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r3Do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r3Od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r2Do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r2Od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r1Do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs18r1Od)
        Me.XtraScrollableControl19.Controls.Add(Me.PictureBox19)
        resources.ApplyResources(Me.XtraScrollableControl19, "XtraScrollableControl19")
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        '
        'BCs18r8
        '
        Me.BCs18r8.EnterIndex = 0
        Me.BCs18r8.EnterStop = False
        Me.BCs18r8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r8, "BCs18r8")
        Me.BCs18r8.MenuManager = Me.BarManagerEdit
        Me.BCs18r8.Name = "BCs18r8"
        Me.BCs18r8.NemenitDisabledColor = False
        Me.BCs18r8.NezobrazovatKalkulacku = True
        Me.BCs18r8.NezobrazovatNulu = False
        Me.BCs18r8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r7
        '
        Me.BCs18r7.EnterIndex = 0
        Me.BCs18r7.EnterStop = False
        Me.BCs18r7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r7, "BCs18r7")
        Me.BCs18r7.MenuManager = Me.BarManagerEdit
        Me.BCs18r7.Name = "BCs18r7"
        Me.BCs18r7.NemenitDisabledColor = False
        Me.BCs18r7.NezobrazovatKalkulacku = True
        Me.BCs18r7.NezobrazovatNulu = False
        Me.BCs18r7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r6
        '
        Me.BCs18r6.EnterIndex = 0
        Me.BCs18r6.EnterStop = False
        Me.BCs18r6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r6, "BCs18r6")
        Me.BCs18r6.MenuManager = Me.BarManagerEdit
        Me.BCs18r6.Name = "BCs18r6"
        Me.BCs18r6.NemenitDisabledColor = False
        Me.BCs18r6.NezobrazovatKalkulacku = True
        Me.BCs18r6.NezobrazovatNulu = False
        Me.BCs18r6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r6.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r5s3
        '
        Me.BCs18r5s3.EnterIndex = 0
        Me.BCs18r5s3.EnterStop = False
        Me.BCs18r5s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r5s3, "BCs18r5s3")
        Me.BCs18r5s3.MenuManager = Me.BarManagerEdit
        Me.BCs18r5s3.Name = "BCs18r5s3"
        Me.BCs18r5s3.NemenitDisabledColor = False
        Me.BCs18r5s3.NezobrazovatKalkulacku = True
        Me.BCs18r5s3.NezobrazovatNulu = False
        Me.BCs18r5s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r5s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r5s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r4s3
        '
        Me.BCs18r4s3.EnterIndex = 0
        Me.BCs18r4s3.EnterStop = False
        Me.BCs18r4s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r4s3, "BCs18r4s3")
        Me.BCs18r4s3.MenuManager = Me.BarManagerEdit
        Me.BCs18r4s3.Name = "BCs18r4s3"
        Me.BCs18r4s3.NemenitDisabledColor = False
        Me.BCs18r4s3.NezobrazovatKalkulacku = True
        Me.BCs18r4s3.NezobrazovatNulu = False
        Me.BCs18r4s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r4s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r4s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r3s3
        '
        Me.BCs18r3s3.EnterIndex = 0
        Me.BCs18r3s3.EnterStop = False
        Me.BCs18r3s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r3s3, "BCs18r3s3")
        Me.BCs18r3s3.MenuManager = Me.BarManagerEdit
        Me.BCs18r3s3.Name = "BCs18r3s3"
        Me.BCs18r3s3.NemenitDisabledColor = False
        Me.BCs18r3s3.NezobrazovatKalkulacku = True
        Me.BCs18r3s3.NezobrazovatNulu = False
        Me.BCs18r3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r3s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r2s3
        '
        Me.BCs18r2s3.EnterIndex = 0
        Me.BCs18r2s3.EnterStop = False
        Me.BCs18r2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r2s3, "BCs18r2s3")
        Me.BCs18r2s3.MenuManager = Me.BarManagerEdit
        Me.BCs18r2s3.Name = "BCs18r2s3"
        Me.BCs18r2s3.NemenitDisabledColor = False
        Me.BCs18r2s3.NezobrazovatKalkulacku = True
        Me.BCs18r2s3.NezobrazovatNulu = False
        Me.BCs18r2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r2s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r1s3
        '
        Me.BCs18r1s3.EnterIndex = 0
        Me.BCs18r1s3.EnterStop = False
        Me.BCs18r1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r1s3, "BCs18r1s3")
        Me.BCs18r1s3.MenuManager = Me.BarManagerEdit
        Me.BCs18r1s3.Name = "BCs18r1s3"
        Me.BCs18r1s3.NemenitDisabledColor = False
        Me.BCs18r1s3.NezobrazovatKalkulacku = True
        Me.BCs18r1s3.NezobrazovatNulu = False
        Me.BCs18r1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r1s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r5s2
        '
        Me.BCs18r5s2.EnterIndex = 0
        Me.BCs18r5s2.EnterStop = False
        Me.BCs18r5s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r5s2, "BCs18r5s2")
        Me.BCs18r5s2.MenuManager = Me.BarManagerEdit
        Me.BCs18r5s2.Name = "BCs18r5s2"
        Me.BCs18r5s2.NemenitDisabledColor = False
        Me.BCs18r5s2.NezobrazovatKalkulacku = True
        Me.BCs18r5s2.NezobrazovatNulu = False
        Me.BCs18r5s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r5s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r5s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r4s2
        '
        Me.BCs18r4s2.EnterIndex = 0
        Me.BCs18r4s2.EnterStop = False
        Me.BCs18r4s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r4s2, "BCs18r4s2")
        Me.BCs18r4s2.MenuManager = Me.BarManagerEdit
        Me.BCs18r4s2.Name = "BCs18r4s2"
        Me.BCs18r4s2.NemenitDisabledColor = False
        Me.BCs18r4s2.NezobrazovatKalkulacku = True
        Me.BCs18r4s2.NezobrazovatNulu = False
        Me.BCs18r4s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r4s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r4s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r3s2
        '
        Me.BCs18r3s2.EnterIndex = 0
        Me.BCs18r3s2.EnterStop = False
        Me.BCs18r3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r3s2, "BCs18r3s2")
        Me.BCs18r3s2.MenuManager = Me.BarManagerEdit
        Me.BCs18r3s2.Name = "BCs18r3s2"
        Me.BCs18r3s2.NemenitDisabledColor = False
        Me.BCs18r3s2.NezobrazovatKalkulacku = True
        Me.BCs18r3s2.NezobrazovatNulu = False
        Me.BCs18r3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r3s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r2s2
        '
        Me.BCs18r2s2.EnterIndex = 0
        Me.BCs18r2s2.EnterStop = False
        Me.BCs18r2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r2s2, "BCs18r2s2")
        Me.BCs18r2s2.MenuManager = Me.BarManagerEdit
        Me.BCs18r2s2.Name = "BCs18r2s2"
        Me.BCs18r2s2.NemenitDisabledColor = False
        Me.BCs18r2s2.NezobrazovatKalkulacku = True
        Me.BCs18r2s2.NezobrazovatNulu = False
        Me.BCs18r2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r2s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs18r1s2
        '
        Me.BCs18r1s2.EnterIndex = 0
        Me.BCs18r1s2.EnterStop = False
        Me.BCs18r1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs18r1s2, "BCs18r1s2")
        Me.BCs18r1s2.MenuManager = Me.BarManagerEdit
        Me.BCs18r1s2.Name = "BCs18r1s2"
        Me.BCs18r1s2.NemenitDisabledColor = False
        Me.BCs18r1s2.NezobrazovatKalkulacku = True
        Me.BCs18r1s2.NezobrazovatNulu = False
        Me.BCs18r1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs18r1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs18r1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs18r5Do
        '
        resources.ApplyResources(Me.BDs18r5Do, "BDs18r5Do")
        Me.BDs18r5Do.EnterIndex = 0
        Me.BDs18r5Do.EnterStop = False
        Me.BDs18r5Do.HodnotaAutomatickyPamatat = False
        Me.BDs18r5Do.MenuManager = Me.BarManagerEdit
        Me.BDs18r5Do.Name = "BDs18r5Do"
        Me.BDs18r5Do.NoUpAndDown = True
        Me.BDs18r5Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r5Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r5Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r5Do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r5Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r5Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r5Od
        '
        resources.ApplyResources(Me.BDs18r5Od, "BDs18r5Od")
        Me.BDs18r5Od.EnterIndex = 0
        Me.BDs18r5Od.EnterStop = False
        Me.BDs18r5Od.HodnotaAutomatickyPamatat = False
        Me.BDs18r5Od.MenuManager = Me.BarManagerEdit
        Me.BDs18r5Od.Name = "BDs18r5Od"
        Me.BDs18r5Od.NoUpAndDown = True
        Me.BDs18r5Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r5Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r5Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r5Od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r5Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r5Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r4Do
        '
        resources.ApplyResources(Me.BDs18r4Do, "BDs18r4Do")
        Me.BDs18r4Do.EnterIndex = 0
        Me.BDs18r4Do.EnterStop = False
        Me.BDs18r4Do.HodnotaAutomatickyPamatat = False
        Me.BDs18r4Do.MenuManager = Me.BarManagerEdit
        Me.BDs18r4Do.Name = "BDs18r4Do"
        Me.BDs18r4Do.NoUpAndDown = True
        Me.BDs18r4Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r4Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r4Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r4Do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r4Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r4Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r4Od
        '
        resources.ApplyResources(Me.BDs18r4Od, "BDs18r4Od")
        Me.BDs18r4Od.EnterIndex = 0
        Me.BDs18r4Od.EnterStop = False
        Me.BDs18r4Od.HodnotaAutomatickyPamatat = False
        Me.BDs18r4Od.MenuManager = Me.BarManagerEdit
        Me.BDs18r4Od.Name = "BDs18r4Od"
        Me.BDs18r4Od.NoUpAndDown = True
        Me.BDs18r4Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r4Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r4Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r4Od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r4Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r4Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r3Do
        '
        resources.ApplyResources(Me.BDs18r3Do, "BDs18r3Do")
        Me.BDs18r3Do.EnterIndex = 0
        Me.BDs18r3Do.EnterStop = False
        Me.BDs18r3Do.HodnotaAutomatickyPamatat = False
        Me.BDs18r3Do.MenuManager = Me.BarManagerEdit
        Me.BDs18r3Do.Name = "BDs18r3Do"
        Me.BDs18r3Do.NoUpAndDown = True
        Me.BDs18r3Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r3Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r3Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r3Do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r3Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r3Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r3Od
        '
        resources.ApplyResources(Me.BDs18r3Od, "BDs18r3Od")
        Me.BDs18r3Od.EnterIndex = 0
        Me.BDs18r3Od.EnterStop = False
        Me.BDs18r3Od.HodnotaAutomatickyPamatat = False
        Me.BDs18r3Od.MenuManager = Me.BarManagerEdit
        Me.BDs18r3Od.Name = "BDs18r3Od"
        Me.BDs18r3Od.NoUpAndDown = True
        Me.BDs18r3Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r3Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r3Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r3Od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r3Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r3Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r2Do
        '
        resources.ApplyResources(Me.BDs18r2Do, "BDs18r2Do")
        Me.BDs18r2Do.EnterIndex = 0
        Me.BDs18r2Do.EnterStop = False
        Me.BDs18r2Do.HodnotaAutomatickyPamatat = False
        Me.BDs18r2Do.MenuManager = Me.BarManagerEdit
        Me.BDs18r2Do.Name = "BDs18r2Do"
        Me.BDs18r2Do.NoUpAndDown = True
        Me.BDs18r2Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r2Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r2Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r2Do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r2Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r2Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r2Od
        '
        resources.ApplyResources(Me.BDs18r2Od, "BDs18r2Od")
        Me.BDs18r2Od.EnterIndex = 0
        Me.BDs18r2Od.EnterStop = False
        Me.BDs18r2Od.HodnotaAutomatickyPamatat = False
        Me.BDs18r2Od.MenuManager = Me.BarManagerEdit
        Me.BDs18r2Od.Name = "BDs18r2Od"
        Me.BDs18r2Od.NoUpAndDown = True
        Me.BDs18r2Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r2Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r2Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r2Od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r2Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r2Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r1Do
        '
        resources.ApplyResources(Me.BDs18r1Do, "BDs18r1Do")
        Me.BDs18r1Do.EnterIndex = 0
        Me.BDs18r1Do.EnterStop = False
        Me.BDs18r1Do.HodnotaAutomatickyPamatat = False
        Me.BDs18r1Do.MenuManager = Me.BarManagerEdit
        Me.BDs18r1Do.Name = "BDs18r1Do"
        Me.BDs18r1Do.NoUpAndDown = True
        Me.BDs18r1Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r1Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r1Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r1Do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r1Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r1Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs18r1Od
        '
        resources.ApplyResources(Me.BDs18r1Od, "BDs18r1Od")
        Me.BDs18r1Od.EnterIndex = 0
        Me.BDs18r1Od.EnterStop = False
        Me.BDs18r1Od.HodnotaAutomatickyPamatat = False
        Me.BDs18r1Od.MenuManager = Me.BarManagerEdit
        Me.BDs18r1Od.Name = "BDs18r1Od"
        Me.BDs18r1Od.NoUpAndDown = True
        Me.BDs18r1Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r1Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r1Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs18r1Od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs18r1Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs18r1Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = My.Resources.Resources.PO2025_18
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'XtraScrollableControl18
        '
        Me.XtraScrollableControl18.Controls.Add(Me.BCr9s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr14s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr13s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr12s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr14s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr13s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr12s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr11s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr11s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr10s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr10s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr9s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr8s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr8s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr7s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr7s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr6s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr6s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr5s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr5s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr3s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr3s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr2s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr2s1)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr1s2)
        Me.XtraScrollableControl18.Controls.Add(Me.BCr1s1)
        Me.XtraScrollableControl18.Controls.Add(Me.PictureBox18)
        resources.ApplyResources(Me.XtraScrollableControl18, "XtraScrollableControl18")
        Me.XtraScrollableControl18.Name = "XtraScrollableControl18"
        '
        'BCr9s1
        '
        Me.BCr9s1.EnterIndex = 0
        Me.BCr9s1.EnterStop = False
        Me.BCr9s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr9s1, "BCr9s1")
        Me.BCr9s1.MenuManager = Me.BarManagerEdit
        Me.BCr9s1.Name = "BCr9s1"
        Me.BCr9s1.NemenitDisabledColor = False
        Me.BCr9s1.NezobrazovatKalkulacku = True
        Me.BCr9s1.NezobrazovatNulu = False
        Me.BCr9s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr9s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr9s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr14s2
        '
        Me.BCr14s2.EnterIndex = 0
        Me.BCr14s2.EnterStop = False
        Me.BCr14s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr14s2, "BCr14s2")
        Me.BCr14s2.MenuManager = Me.BarManagerEdit
        Me.BCr14s2.Name = "BCr14s2"
        Me.BCr14s2.NemenitDisabledColor = False
        Me.BCr14s2.NezobrazovatKalkulacku = True
        Me.BCr14s2.NezobrazovatNulu = False
        Me.BCr14s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr14s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr14s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr13s2
        '
        Me.BCr13s2.EnterIndex = 0
        Me.BCr13s2.EnterStop = False
        Me.BCr13s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr13s2, "BCr13s2")
        Me.BCr13s2.MenuManager = Me.BarManagerEdit
        Me.BCr13s2.Name = "BCr13s2"
        Me.BCr13s2.NemenitDisabledColor = False
        Me.BCr13s2.NezobrazovatKalkulacku = True
        Me.BCr13s2.NezobrazovatNulu = False
        Me.BCr13s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr13s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr13s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr12s2
        '
        Me.BCr12s2.EnterIndex = 0
        Me.BCr12s2.EnterStop = False
        Me.BCr12s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr12s2, "BCr12s2")
        Me.BCr12s2.MenuManager = Me.BarManagerEdit
        Me.BCr12s2.Name = "BCr12s2"
        Me.BCr12s2.NemenitDisabledColor = False
        Me.BCr12s2.NezobrazovatKalkulacku = True
        Me.BCr12s2.NezobrazovatNulu = False
        Me.BCr12s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr12s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr12s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr14s1
        '
        Me.BCr14s1.EnterIndex = 0
        Me.BCr14s1.EnterStop = False
        Me.BCr14s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr14s1, "BCr14s1")
        Me.BCr14s1.MenuManager = Me.BarManagerEdit
        Me.BCr14s1.Name = "BCr14s1"
        Me.BCr14s1.NemenitDisabledColor = False
        Me.BCr14s1.NezobrazovatKalkulacku = True
        Me.BCr14s1.NezobrazovatNulu = False
        Me.BCr14s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr14s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr14s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr13s1
        '
        Me.BCr13s1.EnterIndex = 0
        Me.BCr13s1.EnterStop = False
        Me.BCr13s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr13s1, "BCr13s1")
        Me.BCr13s1.MenuManager = Me.BarManagerEdit
        Me.BCr13s1.Name = "BCr13s1"
        Me.BCr13s1.NemenitDisabledColor = False
        Me.BCr13s1.NezobrazovatKalkulacku = True
        Me.BCr13s1.NezobrazovatNulu = False
        Me.BCr13s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr13s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr13s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr12s1
        '
        Me.BCr12s1.EnterIndex = 0
        Me.BCr12s1.EnterStop = False
        Me.BCr12s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr12s1, "BCr12s1")
        Me.BCr12s1.MenuManager = Me.BarManagerEdit
        Me.BCr12s1.Name = "BCr12s1"
        Me.BCr12s1.NemenitDisabledColor = False
        Me.BCr12s1.NezobrazovatKalkulacku = True
        Me.BCr12s1.NezobrazovatNulu = False
        Me.BCr12s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr12s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr12s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr11s2
        '
        Me.BCr11s2.EnterIndex = 0
        Me.BCr11s2.EnterStop = False
        Me.BCr11s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr11s2, "BCr11s2")
        Me.BCr11s2.MenuManager = Me.BarManagerEdit
        Me.BCr11s2.Name = "BCr11s2"
        Me.BCr11s2.NemenitDisabledColor = False
        Me.BCr11s2.NezobrazovatKalkulacku = True
        Me.BCr11s2.NezobrazovatNulu = False
        Me.BCr11s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr11s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr11s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr11s1
        '
        Me.BCr11s1.EnterIndex = 0
        Me.BCr11s1.EnterStop = False
        Me.BCr11s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr11s1, "BCr11s1")
        Me.BCr11s1.MenuManager = Me.BarManagerEdit
        Me.BCr11s1.Name = "BCr11s1"
        Me.BCr11s1.NemenitDisabledColor = False
        Me.BCr11s1.NezobrazovatKalkulacku = True
        Me.BCr11s1.NezobrazovatNulu = False
        Me.BCr11s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr11s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr11s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr10s2
        '
        Me.BCr10s2.EnterIndex = 0
        Me.BCr10s2.EnterStop = False
        Me.BCr10s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr10s2, "BCr10s2")
        Me.BCr10s2.MenuManager = Me.BarManagerEdit
        Me.BCr10s2.Name = "BCr10s2"
        Me.BCr10s2.NemenitDisabledColor = False
        Me.BCr10s2.NezobrazovatKalkulacku = True
        Me.BCr10s2.NezobrazovatNulu = False
        Me.BCr10s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr10s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr10s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr10s1
        '
        Me.BCr10s1.EnterIndex = 0
        Me.BCr10s1.EnterStop = False
        Me.BCr10s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr10s1, "BCr10s1")
        Me.BCr10s1.MenuManager = Me.BarManagerEdit
        Me.BCr10s1.Name = "BCr10s1"
        Me.BCr10s1.NemenitDisabledColor = False
        Me.BCr10s1.NezobrazovatKalkulacku = True
        Me.BCr10s1.NezobrazovatNulu = False
        Me.BCr10s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr10s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr10s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr9s2
        '
        Me.BCr9s2.EnterIndex = 0
        Me.BCr9s2.EnterStop = False
        Me.BCr9s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr9s2, "BCr9s2")
        Me.BCr9s2.MenuManager = Me.BarManagerEdit
        Me.BCr9s2.Name = "BCr9s2"
        Me.BCr9s2.NemenitDisabledColor = False
        Me.BCr9s2.NezobrazovatKalkulacku = True
        Me.BCr9s2.NezobrazovatNulu = False
        Me.BCr9s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr9s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr9s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr8s2
        '
        Me.BCr8s2.EnterIndex = 0
        Me.BCr8s2.EnterStop = False
        Me.BCr8s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr8s2, "BCr8s2")
        Me.BCr8s2.MenuManager = Me.BarManagerEdit
        Me.BCr8s2.Name = "BCr8s2"
        Me.BCr8s2.NemenitDisabledColor = False
        Me.BCr8s2.NezobrazovatKalkulacku = True
        Me.BCr8s2.NezobrazovatNulu = False
        Me.BCr8s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr8s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr8s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr8s1
        '
        Me.BCr8s1.EnterIndex = 0
        Me.BCr8s1.EnterStop = False
        Me.BCr8s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr8s1, "BCr8s1")
        Me.BCr8s1.MenuManager = Me.BarManagerEdit
        Me.BCr8s1.Name = "BCr8s1"
        Me.BCr8s1.NemenitDisabledColor = False
        Me.BCr8s1.NezobrazovatKalkulacku = True
        Me.BCr8s1.NezobrazovatNulu = False
        Me.BCr8s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr8s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr8s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr7s2
        '
        Me.BCr7s2.EnterIndex = 0
        Me.BCr7s2.EnterStop = False
        Me.BCr7s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr7s2, "BCr7s2")
        Me.BCr7s2.MenuManager = Me.BarManagerEdit
        Me.BCr7s2.Name = "BCr7s2"
        Me.BCr7s2.NemenitDisabledColor = False
        Me.BCr7s2.NezobrazovatKalkulacku = True
        Me.BCr7s2.NezobrazovatNulu = False
        Me.BCr7s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr7s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr7s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr7s1
        '
        Me.BCr7s1.EnterIndex = 0
        Me.BCr7s1.EnterStop = False
        Me.BCr7s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr7s1, "BCr7s1")
        Me.BCr7s1.MenuManager = Me.BarManagerEdit
        Me.BCr7s1.Name = "BCr7s1"
        Me.BCr7s1.NemenitDisabledColor = False
        Me.BCr7s1.NezobrazovatKalkulacku = True
        Me.BCr7s1.NezobrazovatNulu = False
        Me.BCr7s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCr7s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCr7s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCr6s2
        '
        Me.BCr6s2.EnterIndex = 0
        Me.BCr6s2.EnterStop = False
        Me.BCr6s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCr6s2, "BCr6s2")
        Me.BCr6s2.MenuManager = Me.BarManagerEdit
    End Sub

End Class
End Namespace
