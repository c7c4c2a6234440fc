Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        '
        'BCs19r7
        '
        Me.BCs19r7.Name = "BCs19r7"
        Me.BCs19r7.NemenitDisabledColor = False
        Me.BCs19r7.NezobrazovatKalkulacku = True
        Me.BCs19r7.NezobrazovatNulu = False
        Me.BCs19r7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r6
        '
        Me.BCs19r6.EnterIndex = 0
        Me.BCs19r6.EnterStop = False
        Me.BCs19r6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r6, "BCs19r6")
        Me.BCs19r6.MenuManager = Me.BarManagerEdit
        Me.BCs19r6.Name = "BCs19r6"
        Me.BCs19r6.NemenitDisabledColor = False
        Me.BCs19r6.NezobrazovatKalkulacku = True
        Me.BCs19r6.NezobrazovatNulu = False
        Me.BCs19r6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r6.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r5
        '
        Me.BCs19r5.EnterIndex = 0
        Me.BCs19r5.EnterStop = False
        Me.BCs19r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r5, "BCs19r5")
        Me.BCs19r5.MenuManager = Me.BarManagerEdit
        Me.BCs19r5.Name = "BCs19r5"
        Me.BCs19r5.NemenitDisabledColor = False
        Me.BCs19r5.NezobrazovatKalkulacku = True
        Me.BCs19r5.NezobrazovatNulu = False
        Me.BCs19r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r4
        '
        Me.BCs19r4.EnterIndex = 0
        Me.BCs19r4.EnterStop = False
        Me.BCs19r4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r4, "BCs19r4")
        Me.BCs19r4.MenuManager = Me.BarManagerEdit
        Me.BCs19r4.Name = "BCs19r4"
        Me.BCs19r4.NemenitDisabledColor = False
        Me.BCs19r4.NezobrazovatKalkulacku = True
        Me.BCs19r4.NezobrazovatNulu = False
        Me.BCs19r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r3
        '
        Me.BCs19r3.EnterIndex = 0
        Me.BCs19r3.EnterStop = False
        Me.BCs19r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r3, "BCs19r3")
        Me.BCs19r3.MenuManager = Me.BarManagerEdit
        Me.BCs19r3.Name = "BCs19r3"
        Me.BCs19r3.NemenitDisabledColor = False
        Me.BCs19r3.NezobrazovatKalkulacku = True
        Me.BCs19r3.NezobrazovatNulu = False
        Me.BCs19r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r2
        '
        Me.BCs19r2.EnterIndex = 0
        Me.BCs19r2.EnterStop = False
        Me.BCs19r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r2, "BCs19r2")
        Me.BCs19r2.MenuManager = Me.BarManagerEdit
        Me.BCs19r2.Name = "BCs19r2"
        Me.BCs19r2.NemenitDisabledColor = False
        Me.BCs19r2.NezobrazovatKalkulacku = True
        Me.BCs19r2.NezobrazovatNulu = False
        Me.BCs19r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs19r1
        '
        Me.BCs19r1.EnterIndex = 0
        Me.BCs19r1.EnterStop = False
        Me.BCs19r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs19r1, "BCs19r1")
        Me.BCs19r1.MenuManager = Me.BarManagerEdit
        Me.BCs19r1.Name = "BCs19r1"
        Me.BCs19r1.NemenitDisabledColor = False
        Me.BCs19r1.NezobrazovatKalkulacku = True
        Me.BCs19r1.NezobrazovatNulu = False
        Me.BCs19r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs19r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs19r1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs19dic
        '
        Me.BTs19dic.EnterIndex = 0
        Me.BTs19dic.EnterStop = False
        Me.BTs19dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs19dic, "BTs19dic")
        Me.BTs19dic.MenuManager = Me.BarManagerEdit
        Me.BTs19dic.Name = "BTs19dic"
        Me.BTs19dic.NoUpAndDown = True
        Me.BTs19dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = My.Resources.Resources.dpfob25_191
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        '
        'XtraScrollableControl19
        '
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r8)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r7)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r6)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r5s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r4s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r3s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r2s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r1s3)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r5s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r4s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r3s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r2s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BCs16r1s2)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r5do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r5od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r4do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r4od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r3do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r3od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r2do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r2od)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r1do)
        Me.XtraScrollableControl19.Controls.Add(Me.BDs16r1od)
        Me.XtraScrollableControl19.Controls.Add(Me.BTs16p1Cdic)
        Me.XtraScrollableControl19.Controls.Add(Me.PictureBox19)
        resources.ApplyResources(Me.XtraScrollableControl19, "XtraScrollableControl19")
        Me.XtraScrollableControl19.Name = "XtraScrollableControl19"
        '
        'BCs16r8
        '
        Me.BCs16r8.EnterIndex = 0
        Me.BCs16r8.EnterStop = False
        Me.BCs16r8.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r8, "BCs16r8")
        Me.BCs16r8.MenuManager = Me.BarManagerEdit
        Me.BCs16r8.Name = "BCs16r8"
        Me.BCs16r8.NemenitDisabledColor = False
        Me.BCs16r8.NezobrazovatKalkulacku = True
        Me.BCs16r8.NezobrazovatNulu = False
        Me.BCs16r8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r8.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r7
        '
        Me.BCs16r7.EnterIndex = 0
        Me.BCs16r7.EnterStop = False
        Me.BCs16r7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r7, "BCs16r7")
        Me.BCs16r7.MenuManager = Me.BarManagerEdit
        Me.BCs16r7.Name = "BCs16r7"
        Me.BCs16r7.NemenitDisabledColor = False
        Me.BCs16r7.NezobrazovatKalkulacku = True
        Me.BCs16r7.NezobrazovatNulu = False
        Me.BCs16r7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r7.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r6
        '
        Me.BCs16r6.EnterIndex = 0
        Me.BCs16r6.EnterStop = False
        Me.BCs16r6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r6, "BCs16r6")
        Me.BCs16r6.MenuManager = Me.BarManagerEdit
        Me.BCs16r6.Name = "BCs16r6"
        Me.BCs16r6.NemenitDisabledColor = False
        Me.BCs16r6.NezobrazovatKalkulacku = True
        Me.BCs16r6.NezobrazovatNulu = False
        Me.BCs16r6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r6.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r5s3
        '
        Me.BCs16r5s3.EnterIndex = 0
        Me.BCs16r5s3.EnterStop = False
        Me.BCs16r5s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r5s3, "BCs16r5s3")
        Me.BCs16r5s3.MenuManager = Me.BarManagerEdit
        Me.BCs16r5s3.Name = "BCs16r5s3"
        Me.BCs16r5s3.NemenitDisabledColor = False
        Me.BCs16r5s3.NezobrazovatKalkulacku = True
        Me.BCs16r5s3.NezobrazovatNulu = False
        Me.BCs16r5s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r5s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r5s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r4s3
        '
        Me.BCs16r4s3.EnterIndex = 0
        Me.BCs16r4s3.EnterStop = False
        Me.BCs16r4s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r4s3, "BCs16r4s3")
        Me.BCs16r4s3.MenuManager = Me.BarManagerEdit
        Me.BCs16r4s3.Name = "BCs16r4s3"
        Me.BCs16r4s3.NemenitDisabledColor = False
        Me.BCs16r4s3.NezobrazovatKalkulacku = True
        Me.BCs16r4s3.NezobrazovatNulu = False
        Me.BCs16r4s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r4s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r4s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r3s3
        '
        Me.BCs16r3s3.EnterIndex = 0
        Me.BCs16r3s3.EnterStop = False
        Me.BCs16r3s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r3s3, "BCs16r3s3")
        Me.BCs16r3s3.MenuManager = Me.BarManagerEdit
        Me.BCs16r3s3.Name = "BCs16r3s3"
        Me.BCs16r3s3.NemenitDisabledColor = False
        Me.BCs16r3s3.NezobrazovatKalkulacku = True
        Me.BCs16r3s3.NezobrazovatNulu = False
        Me.BCs16r3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r3s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r2s3
        '
        Me.BCs16r2s3.EnterIndex = 0
        Me.BCs16r2s3.EnterStop = False
        Me.BCs16r2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r2s3, "BCs16r2s3")
        Me.BCs16r2s3.MenuManager = Me.BarManagerEdit
        Me.BCs16r2s3.Name = "BCs16r2s3"
        Me.BCs16r2s3.NemenitDisabledColor = False
        Me.BCs16r2s3.NezobrazovatKalkulacku = True
        Me.BCs16r2s3.NezobrazovatNulu = False
        Me.BCs16r2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r2s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r1s3
        '
        Me.BCs16r1s3.EnterIndex = 0
        Me.BCs16r1s3.EnterStop = False
        Me.BCs16r1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r1s3, "BCs16r1s3")
        Me.BCs16r1s3.MenuManager = Me.BarManagerEdit
        Me.BCs16r1s3.Name = "BCs16r1s3"
        Me.BCs16r1s3.NemenitDisabledColor = False
        Me.BCs16r1s3.NezobrazovatKalkulacku = True
        Me.BCs16r1s3.NezobrazovatNulu = False
        Me.BCs16r1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r1s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r5s2
        '
        Me.BCs16r5s2.EnterIndex = 0
        Me.BCs16r5s2.EnterStop = False
        Me.BCs16r5s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r5s2, "BCs16r5s2")
        Me.BCs16r5s2.MenuManager = Me.BarManagerEdit
        Me.BCs16r5s2.Name = "BCs16r5s2"
        Me.BCs16r5s2.NemenitDisabledColor = False
        Me.BCs16r5s2.NezobrazovatKalkulacku = True
        Me.BCs16r5s2.NezobrazovatNulu = False
        Me.BCs16r5s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r5s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r5s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r4s2
        '
        Me.BCs16r4s2.EnterIndex = 0
        Me.BCs16r4s2.EnterStop = False
        Me.BCs16r4s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r4s2, "BCs16r4s2")
        Me.BCs16r4s2.MenuManager = Me.BarManagerEdit
        Me.BCs16r4s2.Name = "BCs16r4s2"
        Me.BCs16r4s2.NemenitDisabledColor = False
        Me.BCs16r4s2.NezobrazovatKalkulacku = True
        Me.BCs16r4s2.NezobrazovatNulu = False
        Me.BCs16r4s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r4s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r4s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r3s2
        '
        Me.BCs16r3s2.EnterIndex = 0
        Me.BCs16r3s2.EnterStop = False
        Me.BCs16r3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r3s2, "BCs16r3s2")
        Me.BCs16r3s2.MenuManager = Me.BarManagerEdit
        Me.BCs16r3s2.Name = "BCs16r3s2"
        Me.BCs16r3s2.NemenitDisabledColor = False
        Me.BCs16r3s2.NezobrazovatKalkulacku = True
        Me.BCs16r3s2.NezobrazovatNulu = False
        Me.BCs16r3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r3s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r2s2
        '
        Me.BCs16r2s2.EnterIndex = 0
        Me.BCs16r2s2.EnterStop = False
        Me.BCs16r2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r2s2, "BCs16r2s2")
        Me.BCs16r2s2.MenuManager = Me.BarManagerEdit
        Me.BCs16r2s2.Name = "BCs16r2s2"
        Me.BCs16r2s2.NemenitDisabledColor = False
        Me.BCs16r2s2.NezobrazovatKalkulacku = True
        Me.BCs16r2s2.NezobrazovatNulu = False
        Me.BCs16r2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r2s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs16r1s2
        '
        Me.BCs16r1s2.EnterIndex = 0
        Me.BCs16r1s2.EnterStop = False
        Me.BCs16r1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs16r1s2, "BCs16r1s2")
        Me.BCs16r1s2.MenuManager = Me.BarManagerEdit
        Me.BCs16r1s2.Name = "BCs16r1s2"
        Me.BCs16r1s2.NemenitDisabledColor = False
        Me.BCs16r1s2.NezobrazovatKalkulacku = True
        Me.BCs16r1s2.NezobrazovatNulu = False
        Me.BCs16r1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs16r1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs16r1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs16r5do
        '
        resources.ApplyResources(Me.BDs16r5do, "BDs16r5do")
        Me.BDs16r5do.EnterIndex = 0
        Me.BDs16r5do.EnterStop = False
        Me.BDs16r5do.HodnotaAutomatickyPamatat = False
        Me.BDs16r5do.MenuManager = Me.BarManagerEdit
        Me.BDs16r5do.Name = "BDs16r5do"
        Me.BDs16r5do.NoUpAndDown = True
        Me.BDs16r5do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r5do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r5do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r5do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r5do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r5do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r5od
        '
        resources.ApplyResources(Me.BDs16r5od, "BDs16r5od")
        Me.BDs16r5od.EnterIndex = 0
        Me.BDs16r5od.EnterStop = False
        Me.BDs16r5od.HodnotaAutomatickyPamatat = False
        Me.BDs16r5od.MenuManager = Me.BarManagerEdit
        Me.BDs16r5od.Name = "BDs16r5od"
        Me.BDs16r5od.NoUpAndDown = True
        Me.BDs16r5od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r5od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r5od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r5od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r5od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r5od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r4do
        '
        resources.ApplyResources(Me.BDs16r4do, "BDs16r4do")
        Me.BDs16r4do.EnterIndex = 0
        Me.BDs16r4do.EnterStop = False
        Me.BDs16r4do.HodnotaAutomatickyPamatat = False
        Me.BDs16r4do.MenuManager = Me.BarManagerEdit
        Me.BDs16r4do.Name = "BDs16r4do"
        Me.BDs16r4do.NoUpAndDown = True
        Me.BDs16r4do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r4do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r4do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r4do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r4do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r4do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r4od
        '
        resources.ApplyResources(Me.BDs16r4od, "BDs16r4od")
        Me.BDs16r4od.EnterIndex = 0
        Me.BDs16r4od.EnterStop = False
        Me.BDs16r4od.HodnotaAutomatickyPamatat = False
        Me.BDs16r4od.MenuManager = Me.BarManagerEdit
        Me.BDs16r4od.Name = "BDs16r4od"
        Me.BDs16r4od.NoUpAndDown = True
        Me.BDs16r4od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r4od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r4od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r4od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r4od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r4od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r3do
        '
        resources.ApplyResources(Me.BDs16r3do, "BDs16r3do")
        Me.BDs16r3do.EnterIndex = 0
        Me.BDs16r3do.EnterStop = False
        Me.BDs16r3do.HodnotaAutomatickyPamatat = False
        Me.BDs16r3do.MenuManager = Me.BarManagerEdit
        Me.BDs16r3do.Name = "BDs16r3do"
        Me.BDs16r3do.NoUpAndDown = True
        Me.BDs16r3do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r3do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r3do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r3do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r3do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r3do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r3od
        '
        resources.ApplyResources(Me.BDs16r3od, "BDs16r3od")
        Me.BDs16r3od.EnterIndex = 0
        Me.BDs16r3od.EnterStop = False
        Me.BDs16r3od.HodnotaAutomatickyPamatat = False
        Me.BDs16r3od.MenuManager = Me.BarManagerEdit
        Me.BDs16r3od.Name = "BDs16r3od"
        Me.BDs16r3od.NoUpAndDown = True
        Me.BDs16r3od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r3od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r3od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r3od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r3od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r3od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r2do
        '
        resources.ApplyResources(Me.BDs16r2do, "BDs16r2do")
        Me.BDs16r2do.EnterIndex = 0
        Me.BDs16r2do.EnterStop = False
        Me.BDs16r2do.HodnotaAutomatickyPamatat = False
        Me.BDs16r2do.MenuManager = Me.BarManagerEdit
        Me.BDs16r2do.Name = "BDs16r2do"
        Me.BDs16r2do.NoUpAndDown = True
        Me.BDs16r2do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r2do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r2do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r2do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r2do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r2do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r2od
        '
        resources.ApplyResources(Me.BDs16r2od, "BDs16r2od")
        Me.BDs16r2od.EnterIndex = 0
        Me.BDs16r2od.EnterStop = False
        Me.BDs16r2od.HodnotaAutomatickyPamatat = False
        Me.BDs16r2od.MenuManager = Me.BarManagerEdit
        Me.BDs16r2od.Name = "BDs16r2od"
        Me.BDs16r2od.NoUpAndDown = True
        Me.BDs16r2od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r2od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r2od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r2od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r2od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r2od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r1do
        '
        resources.ApplyResources(Me.BDs16r1do, "BDs16r1do")
        Me.BDs16r1do.EnterIndex = 0
        Me.BDs16r1do.EnterStop = False
        Me.BDs16r1do.HodnotaAutomatickyPamatat = False
        Me.BDs16r1do.MenuManager = Me.BarManagerEdit
        Me.BDs16r1do.Name = "BDs16r1do"
        Me.BDs16r1do.NoUpAndDown = True
        Me.BDs16r1do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r1do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r1do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r1do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r1do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r1do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs16r1od
        '
        resources.ApplyResources(Me.BDs16r1od, "BDs16r1od")
        Me.BDs16r1od.EnterIndex = 0
        Me.BDs16r1od.EnterStop = False
        Me.BDs16r1od.HodnotaAutomatickyPamatat = False
        Me.BDs16r1od.MenuManager = Me.BarManagerEdit
        Me.BDs16r1od.Name = "BDs16r1od"
        Me.BDs16r1od.NoUpAndDown = True
        Me.BDs16r1od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r1od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r1od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs16r1od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs16r1od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs16r1od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BTs16p1Cdic
        '
        Me.BTs16p1Cdic.EnterIndex = 0
        Me.BTs16p1Cdic.EnterStop = False
        Me.BTs16p1Cdic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs16p1Cdic, "BTs16p1Cdic")
        Me.BTs16p1Cdic.MenuManager = Me.BarManagerEdit
        Me.BTs16p1Cdic.Name = "BTs16p1Cdic"
        Me.BTs16p1Cdic.NoUpAndDown = True
        Me.BTs16p1Cdic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = My.Resources.Resources.dpfob25_161
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r144)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r143)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r142)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r141)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r138)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r140)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r137)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r139)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r136)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r135)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r134)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r133)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11r132)
        Me.XtraScrollableControl11.Controls.Add(Me.BTs11dic)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox11)
        resources.ApplyResources(Me.XtraScrollableControl11, "XtraScrollableControl11")
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        '
        'BCs11r144
        '
        Me.BCs11r144.EnterIndex = 0
        Me.BCs11r144.EnterStop = False
        Me.BCs11r144.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r144, "BCs11r144")
        Me.BCs11r144.MenuManager = Me.BarManagerEdit
        Me.BCs11r144.Name = "BCs11r144"
        Me.BCs11r144.NemenitDisabledColor = False
        Me.BCs11r144.NezobrazovatKalkulacku = True
        Me.BCs11r144.NezobrazovatNulu = False
        Me.BCs11r144.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r144.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r144.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r143
        '
        Me.BCs11r143.EnterIndex = 0
        Me.BCs11r143.EnterStop = False
        Me.BCs11r143.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r143, "BCs11r143")
        Me.BCs11r143.MenuManager = Me.BarManagerEdit
        Me.BCs11r143.Name = "BCs11r143"
        Me.BCs11r143.NemenitDisabledColor = False
        Me.BCs11r143.NezobrazovatKalkulacku = True
        Me.BCs11r143.NezobrazovatNulu = False
        Me.BCs11r143.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r143.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r143.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r142
        '
        Me.BCs11r142.EnterIndex = 0
        Me.BCs11r142.EnterStop = False
        Me.BCs11r142.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r142, "BCs11r142")
        Me.BCs11r142.MenuManager = Me.BarManagerEdit
        Me.BCs11r142.Name = "BCs11r142"
        Me.BCs11r142.NemenitDisabledColor = False
        Me.BCs11r142.NezobrazovatKalkulacku = True
        Me.BCs11r142.NezobrazovatNulu = False
        Me.BCs11r142.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r142.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r142.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r141
        '
        Me.BCs11r141.EnterIndex = 0
        Me.BCs11r141.EnterStop = False
        Me.BCs11r141.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r141, "BCs11r141")
        Me.BCs11r141.MenuManager = Me.BarManagerEdit
        Me.BCs11r141.Name = "BCs11r141"
        Me.BCs11r141.NemenitDisabledColor = False
        Me.BCs11r141.NezobrazovatKalkulacku = True
        Me.BCs11r141.NezobrazovatNulu = False
        Me.BCs11r141.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r141.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r141.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r138
        '
        Me.BCs11r138.EnterIndex = 0
        Me.BCs11r138.EnterStop = False
        Me.BCs11r138.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r138, "BCs11r138")
        Me.BCs11r138.MenuManager = Me.BarManagerEdit
        Me.BCs11r138.Name = "BCs11r138"
        Me.BCs11r138.NemenitDisabledColor = False
        Me.BCs11r138.NezobrazovatKalkulacku = True
        Me.BCs11r138.NezobrazovatNulu = False
        Me.BCs11r138.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r138.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r138.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r140
        '
        Me.BCs11r140.EnterIndex = 0
        Me.BCs11r140.EnterStop = False
        Me.BCs11r140.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r140, "BCs11r140")
        Me.BCs11r140.MenuManager = Me.BarManagerEdit
        Me.BCs11r140.Name = "BCs11r140"
        Me.BCs11r140.NemenitDisabledColor = False
        Me.BCs11r140.NezobrazovatKalkulacku = True
        Me.BCs11r140.NezobrazovatNulu = False
        Me.BCs11r140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r140.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r140.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r137
        '
        Me.BCs11r137.EnterIndex = 0
        Me.BCs11r137.EnterStop = False
        Me.BCs11r137.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r137, "BCs11r137")
        Me.BCs11r137.MenuManager = Me.BarManagerEdit
        Me.BCs11r137.Name = "BCs11r137"
        Me.BCs11r137.NemenitDisabledColor = False
        Me.BCs11r137.NezobrazovatKalkulacku = True
        Me.BCs11r137.NezobrazovatNulu = False
        Me.BCs11r137.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r137.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r137.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r139
        '
        Me.BCs11r139.EnterIndex = 0
        Me.BCs11r139.EnterStop = False
        Me.BCs11r139.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r139, "BCs11r139")
        Me.BCs11r139.MenuManager = Me.BarManagerEdit
        Me.BCs11r139.Name = "BCs11r139"
        Me.BCs11r139.NemenitDisabledColor = False
        Me.BCs11r139.NezobrazovatKalkulacku = True
        Me.BCs11r139.NezobrazovatNulu = False
        Me.BCs11r139.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r139.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r139.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r136
        '
        Me.BCs11r136.EnterIndex = 0
        Me.BCs11r136.EnterStop = False
        Me.BCs11r136.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r136, "BCs11r136")
        Me.BCs11r136.MenuManager = Me.BarManagerEdit
        Me.BCs11r136.Name = "BCs11r136"
        Me.BCs11r136.NemenitDisabledColor = False
        Me.BCs11r136.NezobrazovatKalkulacku = True
        Me.BCs11r136.NezobrazovatNulu = False
        Me.BCs11r136.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r136.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r136.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r135
        '
        Me.BCs11r135.EnterIndex = 0
        Me.BCs11r135.EnterStop = False
        Me.BCs11r135.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r135, "BCs11r135")
        Me.BCs11r135.MenuManager = Me.BarManagerEdit
        Me.BCs11r135.Name = "BCs11r135"
        Me.BCs11r135.NemenitDisabledColor = False
        Me.BCs11r135.NezobrazovatKalkulacku = True
        Me.BCs11r135.NezobrazovatNulu = False
        Me.BCs11r135.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r135.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r135.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r134
        '
        Me.BCs11r134.EnterIndex = 0
        Me.BCs11r134.EnterStop = False
        Me.BCs11r134.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r134, "BCs11r134")
        Me.BCs11r134.MenuManager = Me.BarManagerEdit
        Me.BCs11r134.Name = "BCs11r134"
        Me.BCs11r134.NemenitDisabledColor = False
        Me.BCs11r134.NezobrazovatKalkulacku = True
        Me.BCs11r134.NezobrazovatNulu = False
        Me.BCs11r134.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r134.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r134.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r133
        '
        Me.BCs11r133.EnterIndex = 0
        Me.BCs11r133.EnterStop = False
        Me.BCs11r133.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r133, "BCs11r133")
        Me.BCs11r133.MenuManager = Me.BarManagerEdit
        Me.BCs11r133.Name = "BCs11r133"
        Me.BCs11r133.NemenitDisabledColor = False
        Me.BCs11r133.NezobrazovatKalkulacku = True
        Me.BCs11r133.NezobrazovatNulu = False
        Me.BCs11r133.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r133.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r133.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11r132
        '
        Me.BCs11r132.EnterIndex = 0
        Me.BCs11r132.EnterStop = False
        Me.BCs11r132.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11r132, "BCs11r132")
        Me.BCs11r132.MenuManager = Me.BarManagerEdit
        Me.BCs11r132.Name = "BCs11r132"
        Me.BCs11r132.NemenitDisabledColor = False
        Me.BCs11r132.NezobrazovatKalkulacku = True
        Me.BCs11r132.NezobrazovatNulu = False
        Me.BCs11r132.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r132.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11r132.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs11dic
        '
        resources.ApplyResources(Me.BTs11dic, "BTs11dic")
        Me.BTs11dic.EnterIndex = 0
        Me.BTs11dic.EnterStop = False
        Me.BTs11dic.HodnotaAutomatickyPamatat = False
        Me.BTs11dic.MenuManager = Me.BarManagerEdit
    End Sub

End Class
End Namespace
