Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2021))
        Me.BCs03r920.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r920.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r920.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r910.EnterIndex = 0
        Me.BCs03r910.EnterStop = False
        Me.BCs03r910.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r910, "BCs03r910")
        Me.BCs03r910.MenuManager = Me.BarManagerEdit
        Me.BCs03r910.Name = "BCs03r910"
        Me.BCs03r910.NemenitDisabledColor = False
        Me.BCs03r910.NezobrazovatKalkulacku = True
        Me.BCs03r910.NezobrazovatNulu = False
        Me.BCs03r910.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r910.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r910.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r900.EnterIndex = 0
        Me.BCs03r900.EnterStop = False
        Me.BCs03r900.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r900, "BCs03r900")
        Me.BCs03r900.MenuManager = Me.BarManagerEdit
        Me.BCs03r900.Name = "BCs03r900"
        Me.BCs03r900.NemenitDisabledColor = False
        Me.BCs03r900.NezobrazovatKalkulacku = True
        Me.BCs03r900.NezobrazovatNulu = False
        Me.BCs03r900.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r900.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r900.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r800.EnterIndex = 0
        Me.BCs03r800.EnterStop = False
        Me.BCs03r800.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r800, "BCs03r800")
        Me.BCs03r800.MenuManager = Me.BarManagerEdit
        Me.BCs03r800.Name = "BCs03r800"
        Me.BCs03r800.NemenitDisabledColor = False
        Me.BCs03r800.NezobrazovatKalkulacku = True
        Me.BCs03r800.NezobrazovatNulu = False
        Me.BCs03r800.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r800.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r800.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r710.EnterIndex = 0
        Me.BCs03r710.EnterStop = False
        Me.BCs03r710.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r710, "BCs03r710")
        Me.BCs03r710.MenuManager = Me.BarManagerEdit
        Me.BCs03r710.Name = "BCs03r710"
        Me.BCs03r710.NemenitDisabledColor = False
        Me.BCs03r710.NezobrazovatKalkulacku = True
        Me.BCs03r710.NezobrazovatNulu = False
        Me.BCs03r710.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r710.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r710.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r700.EnterIndex = 0
        Me.BCs03r700.EnterStop = False
        Me.BCs03r700.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r700, "BCs03r700")
        Me.BCs03r700.MenuManager = Me.BarManagerEdit
        Me.BCs03r700.Name = "BCs03r700"
        Me.BCs03r700.NemenitDisabledColor = False
        Me.BCs03r700.NezobrazovatKalkulacku = True
        Me.BCs03r700.NezobrazovatNulu = False
        Me.BCs03r700.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r700.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r700.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r610.EnterIndex = 0
        Me.BCs03r610.EnterStop = False
        Me.BCs03r610.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r610, "BCs03r610")
        Me.BCs03r610.MenuManager = Me.BarManagerEdit
        Me.BCs03r610.Name = "BCs03r610"
        Me.BCs03r610.NemenitDisabledColor = False
        Me.BCs03r610.NezobrazovatKalkulacku = True
        Me.BCs03r610.NezobrazovatNulu = False
        Me.BCs03r610.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r610.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r610.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r600.EnterIndex = 0
        Me.BCs03r600.EnterStop = False
        Me.BCs03r600.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r600, "BCs03r600")
        Me.BCs03r600.MenuManager = Me.BarManagerEdit
        Me.BCs03r600.Name = "BCs03r600"
        Me.BCs03r600.NemenitDisabledColor = False
        Me.BCs03r600.NezobrazovatKalkulacku = True
        Me.BCs03r600.NezobrazovatNulu = False
        Me.BCs03r600.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r600.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r600.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r560.EnterIndex = 0
        Me.BCs03r560.EnterStop = False
        Me.BCs03r560.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r560, "BCs03r560")
        Me.BCs03r560.MenuManager = Me.BarManagerEdit
        Me.BCs03r560.Name = "BCs03r560"
        Me.BCs03r560.NemenitDisabledColor = False
        Me.BCs03r560.NezobrazovatKalkulacku = True
        Me.BCs03r560.NezobrazovatNulu = False
        Me.BCs03r560.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r560.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r560.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r550.EnterIndex = 0
        Me.BCs03r550.EnterStop = False
        Me.BCs03r550.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r550, "BCs03r550")
        Me.BCs03r550.MenuManager = Me.BarManagerEdit
        Me.BCs03r550.Name = "BCs03r550"
        Me.BCs03r550.NemenitDisabledColor = False
        Me.BCs03r550.NezobrazovatKalkulacku = True
        Me.BCs03r550.NezobrazovatNulu = False
        Me.BCs03r550.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r550.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r550.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r510.EnterIndex = 0
        Me.BCs03r510.EnterStop = False
        Me.BCs03r510.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r510, "BCs03r510")
        Me.BCs03r510.MenuManager = Me.BarManagerEdit
        Me.BCs03r510.Name = "BCs03r510"
        Me.BCs03r510.NemenitDisabledColor = False
        Me.BCs03r510.NezobrazovatKalkulacku = True
        Me.BCs03r510.NezobrazovatNulu = False
        Me.BCs03r510.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r510.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r510.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r501.EnterIndex = 0
        Me.BCs03r501.EnterStop = False
        Me.BCs03r501.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r501, "BCs03r501")
        Me.BCs03r501.MenuManager = Me.BarManagerEdit
        Me.BCs03r501.Name = "BCs03r501"
        Me.BCs03r501.NemenitDisabledColor = False
        Me.BCs03r501.NezobrazovatKalkulacku = True
        Me.BCs03r501.NezobrazovatNulu = False
        Me.BCs03r501.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r501.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r501.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r500.EnterIndex = 0
        Me.BCs03r500.EnterStop = False
        Me.BCs03r500.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r500, "BCs03r500")
        Me.BCs03r500.MenuManager = Me.BarManagerEdit
        Me.BCs03r500.Name = "BCs03r500"
        Me.BCs03r500.NemenitDisabledColor = False
        Me.BCs03r500.NezobrazovatKalkulacku = True
        Me.BCs03r500.NezobrazovatNulu = False
        Me.BCs03r500.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r500.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r500.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r410.EnterIndex = 0
        Me.BCs03r410.EnterStop = False
        Me.BCs03r410.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r410, "BCs03r410")
        Me.BCs03r410.MenuManager = Me.BarManagerEdit
        Me.BCs03r410.Name = "BCs03r410"
        Me.BCs03r410.NemenitDisabledColor = False
        Me.BCs03r410.NezobrazovatKalkulacku = True
        Me.BCs03r410.NezobrazovatNulu = False
        Me.BCs03r410.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r410.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r410.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r400.EnterIndex = 0
        Me.BCs03r400.EnterStop = False
        Me.BCs03r400.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r400, "BCs03r400")
        Me.BCs03r400.MenuManager = Me.BarManagerEdit
        Me.BCs03r400.Name = "BCs03r400"
        Me.BCs03r400.NemenitDisabledColor = False
        Me.BCs03r400.NezobrazovatKalkulacku = True
        Me.BCs03r400.NezobrazovatNulu = False
        Me.BCs03r400.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r400.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r400.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r330.EnterIndex = 0
        Me.BCs03r330.EnterStop = False
        Me.BCs03r330.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r330, "BCs03r330")
        Me.BCs03r330.MenuManager = Me.BarManagerEdit
        Me.BCs03r330.Name = "BCs03r330"
        Me.BCs03r330.NemenitDisabledColor = False
        Me.BCs03r330.NezobrazovatKalkulacku = True
        Me.BCs03r330.NezobrazovatNulu = False
        Me.BCs03r330.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r330.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r330.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r320.EnterIndex = 0
        Me.BCs03r320.EnterStop = False
        Me.BCs03r320.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r320, "BCs03r320")
        Me.BCs03r320.MenuManager = Me.BarManagerEdit
        Me.BCs03r320.Name = "BCs03r320"
        Me.BCs03r320.NemenitDisabledColor = False
        Me.BCs03r320.NezobrazovatKalkulacku = True
        Me.BCs03r320.NezobrazovatNulu = False
        Me.BCs03r320.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r320.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r320.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r310.EnterIndex = 0
        Me.BCs03r310.EnterStop = False
        Me.BCs03r310.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r310, "BCs03r310")
        Me.BCs03r310.MenuManager = Me.BarManagerEdit
        Me.BCs03r310.Name = "BCs03r310"
        Me.BCs03r310.NemenitDisabledColor = False
        Me.BCs03r310.NezobrazovatKalkulacku = True
        Me.BCs03r310.NezobrazovatNulu = False
        Me.BCs03r310.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r310.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r310.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r308.EnterIndex = 0
        Me.BCs03r308.EnterStop = False
        Me.BCs03r308.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r308, "BCs03r308")
        Me.BCs03r308.MenuManager = Me.BarManagerEdit
        Me.BCs03r308.Name = "BCs03r308"
        Me.BCs03r308.NemenitDisabledColor = False
        Me.BCs03r308.NezobrazovatKalkulacku = True
        Me.BCs03r308.NezobrazovatNulu = False
        Me.BCs03r308.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r308.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r308.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r307.EnterIndex = 0
        Me.BCs03r307.EnterStop = False
        Me.BCs03r307.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r307, "BCs03r307")
        Me.BCs03r307.MenuManager = Me.BarManagerEdit
        Me.BCs03r307.Name = "BCs03r307"
        Me.BCs03r307.NemenitDisabledColor = False
        Me.BCs03r307.NezobrazovatKalkulacku = True
        Me.BCs03r307.NezobrazovatNulu = False
        Me.BCs03r307.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r307.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r307.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs03r306.EnterIndex = 0
        Me.BCs03r306.EnterStop = False
        Me.BCs03r306.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r306, "BCs03r306")
        Me.BCs03r306.MenuManager = Me.BarManagerEdit
        Me.BCs03r306.Name = "BCs03r306"
        Me.BCs03r306.NemenitDisabledColor = False
        Me.BCs03r306.NezobrazovatKalkulacku = True
        Me.BCs03r306.NezobrazovatNulu = False
        Me.BCs03r306.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r306.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r306.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs03dic, "BTs03dic")
        Me.BTs03dic.EnterIndex = 0
        Me.BTs03dic.EnterStop = False
        Me.BTs03dic.HodnotaAutomatickyPamatat = False
        Me.BTs03dic.MenuManager = Me.BarManagerEdit
        Me.BTs03dic.Name = "BTs03dic"
        Me.BTs03dic.NoUpAndDown = True
        Me.BTs03dic.ReadOnlyKeepNormalColors = True
        Me.BCs03r305.EnterIndex = 0
        Me.BCs03r305.EnterStop = False
        Me.BCs03r305.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r305, "BCs03r305")
        Me.BCs03r305.MenuManager = Me.BarManagerEdit
        Me.BCs03r305.Name = "BCs03r305"
        Me.BCs03r305.NemenitDisabledColor = False
        Me.BCs03r305.NezobrazovatKalkulacku = True
        Me.BCs03r305.NezobrazovatNulu = False
        Me.BCs03r305.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r305.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r305.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox3.Image = My.Resources.Resources.dppo21_03
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r304)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r303)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r302)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r301)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r300)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r290)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r280)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r270)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r260)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r250)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r240)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r230)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r220)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r210)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r200)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r180)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r170)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r150)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r140)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r130)
        Me.XtraScrollableControl2.Controls.Add(Me.BCs02r110)
        Me.XtraScrollableControl2.Controls.Add(Me.BTs02dic)
        Me.XtraScrollableControl2.Controls.Add(Me.BCS02r100)
        Me.XtraScrollableControl2.Controls.Add(Me.PictureBox2)
        resources.ApplyResources(Me.XtraScrollableControl2, "XtraScrollableControl2")
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.BCs02r304.EnterIndex = 0
        Me.BCs02r304.EnterStop = False
        Me.BCs02r304.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r304, "BCs02r304")
        Me.BCs02r304.MenuManager = Me.BarManagerEdit
        Me.BCs02r304.Name = "BCs02r304"
        Me.BCs02r304.NemenitDisabledColor = False
        Me.BCs02r304.NezobrazovatKalkulacku = True
        Me.BCs02r304.NezobrazovatNulu = False
        Me.BCs02r304.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r304.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r304.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r303.EnterIndex = 0
        Me.BCs02r303.EnterStop = False
        Me.BCs02r303.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r303, "BCs02r303")
        Me.BCs02r303.MenuManager = Me.BarManagerEdit
        Me.BCs02r303.Name = "BCs02r303"
        Me.BCs02r303.NemenitDisabledColor = False
        Me.BCs02r303.NezobrazovatKalkulacku = True
        Me.BCs02r303.NezobrazovatNulu = False
        Me.BCs02r303.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r303.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r303.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r302.EnterIndex = 0
        Me.BCs02r302.EnterStop = False
        Me.BCs02r302.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r302, "BCs02r302")
        Me.BCs02r302.MenuManager = Me.BarManagerEdit
        Me.BCs02r302.Name = "BCs02r302"
        Me.BCs02r302.NemenitDisabledColor = False
        Me.BCs02r302.NezobrazovatKalkulacku = True
        Me.BCs02r302.NezobrazovatNulu = False
        Me.BCs02r302.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r302.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r302.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r301.EnterIndex = 0
        Me.BCs02r301.EnterStop = False
        Me.BCs02r301.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r301, "BCs02r301")
        Me.BCs02r301.MenuManager = Me.BarManagerEdit
        Me.BCs02r301.Name = "BCs02r301"
        Me.BCs02r301.NemenitDisabledColor = False
        Me.BCs02r301.NezobrazovatKalkulacku = True
        Me.BCs02r301.NezobrazovatNulu = False
        Me.BCs02r301.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r301.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r301.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs02r300, "BCs02r300")
        Me.BCs02r300.EnterIndex = 0
        Me.BCs02r300.EnterStop = False
        Me.BCs02r300.HodnotaAutomatickyPamatat = False
        Me.BCs02r300.MenuManager = Me.BarManagerEdit
        Me.BCs02r300.Name = "BCs02r300"
        Me.BCs02r300.NemenitDisabledColor = False
        Me.BCs02r300.NezobrazovatKalkulacku = True
        Me.BCs02r300.NezobrazovatNulu = False
        Me.BCs02r300.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r300.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r300.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r290.EnterIndex = 0
        Me.BCs02r290.EnterStop = False
        Me.BCs02r290.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r290, "BCs02r290")
        Me.BCs02r290.MenuManager = Me.BarManagerEdit
        Me.BCs02r290.Name = "BCs02r290"
        Me.BCs02r290.NemenitDisabledColor = False
        Me.BCs02r290.NezobrazovatKalkulacku = True
        Me.BCs02r290.NezobrazovatNulu = False
        Me.BCs02r290.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r290.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r290.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r280.EnterIndex = 0
        Me.BCs02r280.EnterStop = False
        Me.BCs02r280.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r280, "BCs02r280")
        Me.BCs02r280.MenuManager = Me.BarManagerEdit
        Me.BCs02r280.Name = "BCs02r280"
        Me.BCs02r280.NemenitDisabledColor = False
        Me.BCs02r280.NezobrazovatKalkulacku = True
        Me.BCs02r280.NezobrazovatNulu = False
        Me.BCs02r280.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r280.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r280.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r270.EnterIndex = 0
        Me.BCs02r270.EnterStop = False
        Me.BCs02r270.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r270, "BCs02r270")
        Me.BCs02r270.MenuManager = Me.BarManagerEdit
        Me.BCs02r270.Name = "BCs02r270"
        Me.BCs02r270.NemenitDisabledColor = False
        Me.BCs02r270.NezobrazovatKalkulacku = True
        Me.BCs02r270.NezobrazovatNulu = False
        Me.BCs02r270.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r270.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r270.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r260.EnterIndex = 0
        Me.BCs02r260.EnterStop = False
        Me.BCs02r260.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r260, "BCs02r260")
        Me.BCs02r260.MenuManager = Me.BarManagerEdit
        Me.BCs02r260.Name = "BCs02r260"
        Me.BCs02r260.NemenitDisabledColor = False
        Me.BCs02r260.NezobrazovatKalkulacku = True
        Me.BCs02r260.NezobrazovatNulu = False
        Me.BCs02r260.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r260.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r260.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs02r250, "BCs02r250")
        Me.BCs02r250.EnterIndex = 0
        Me.BCs02r250.EnterStop = False
        Me.BCs02r250.HodnotaAutomatickyPamatat = False
        Me.BCs02r250.MenuManager = Me.BarManagerEdit
        Me.BCs02r250.Name = "BCs02r250"
        Me.BCs02r250.NemenitDisabledColor = False
        Me.BCs02r250.NezobrazovatKalkulacku = True
        Me.BCs02r250.NezobrazovatNulu = False
        Me.BCs02r250.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r250.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r250.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs02r240, "BCs02r240")
        Me.BCs02r240.EnterIndex = 0
        Me.BCs02r240.EnterStop = False
        Me.BCs02r240.HodnotaAutomatickyPamatat = False
        Me.BCs02r240.MenuManager = Me.BarManagerEdit
        Me.BCs02r240.Name = "BCs02r240"
        Me.BCs02r240.NemenitDisabledColor = False
        Me.BCs02r240.NezobrazovatKalkulacku = True
        Me.BCs02r240.NezobrazovatNulu = False
        Me.BCs02r240.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r240.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r240.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r230.EnterIndex = 0
        Me.BCs02r230.EnterStop = False
        Me.BCs02r230.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r230, "BCs02r230")
        Me.BCs02r230.MenuManager = Me.BarManagerEdit
        Me.BCs02r230.Name = "BCs02r230"
        Me.BCs02r230.NemenitDisabledColor = False
        Me.BCs02r230.NezobrazovatKalkulacku = True
        Me.BCs02r230.NezobrazovatNulu = False
        Me.BCs02r230.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r230.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r230.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r220.EnterIndex = 0
        Me.BCs02r220.EnterStop = False
        Me.BCs02r220.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r220, "BCs02r220")
        Me.BCs02r220.MenuManager = Me.BarManagerEdit
        Me.BCs02r220.Name = "BCs02r220"
        Me.BCs02r220.NemenitDisabledColor = False
        Me.BCs02r220.NezobrazovatKalkulacku = True
        Me.BCs02r220.NezobrazovatNulu = False
        Me.BCs02r220.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r220.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r220.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r210.EnterIndex = 0
        Me.BCs02r210.EnterStop = False
        Me.BCs02r210.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r210, "BCs02r210")
        Me.BCs02r210.MenuManager = Me.BarManagerEdit
        Me.BCs02r210.Name = "BCs02r210"
        Me.BCs02r210.NemenitDisabledColor = False
        Me.BCs02r210.NezobrazovatKalkulacku = True
        Me.BCs02r210.NezobrazovatNulu = False
        Me.BCs02r210.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r210.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r210.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r200.EnterIndex = 0
        Me.BCs02r200.EnterStop = False
        Me.BCs02r200.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r200, "BCs02r200")
        Me.BCs02r200.MenuManager = Me.BarManagerEdit
        Me.BCs02r200.Name = "BCs02r200"
        Me.BCs02r200.NemenitDisabledColor = False
        Me.BCs02r200.NezobrazovatKalkulacku = True
        Me.BCs02r200.NezobrazovatNulu = False
        Me.BCs02r200.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r200.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r200.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r180.EnterIndex = 0
        Me.BCs02r180.EnterStop = False
        Me.BCs02r180.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r180, "BCs02r180")
        Me.BCs02r180.MenuManager = Me.BarManagerEdit
        Me.BCs02r180.Name = "BCs02r180"
        Me.BCs02r180.NemenitDisabledColor = False
        Me.BCs02r180.NezobrazovatKalkulacku = True
        Me.BCs02r180.NezobrazovatNulu = False
        Me.BCs02r180.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r180.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r180.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r170.EnterIndex = 0
        Me.BCs02r170.EnterStop = False
        Me.BCs02r170.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r170, "BCs02r170")
        Me.BCs02r170.MenuManager = Me.BarManagerEdit
        Me.BCs02r170.Name = "BCs02r170"
        Me.BCs02r170.NemenitDisabledColor = False
        Me.BCs02r170.NezobrazovatKalkulacku = True
        Me.BCs02r170.NezobrazovatNulu = False
        Me.BCs02r170.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r170.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r170.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs02r150, "BCs02r150")
        Me.BCs02r150.EnterIndex = 0
        Me.BCs02r150.EnterStop = False
        Me.BCs02r150.HodnotaAutomatickyPamatat = False
        Me.BCs02r150.MenuManager = Me.BarManagerEdit
        Me.BCs02r150.Name = "BCs02r150"
        Me.BCs02r150.NemenitDisabledColor = False
        Me.BCs02r150.NezobrazovatKalkulacku = True
        Me.BCs02r150.NezobrazovatNulu = False
        Me.BCs02r150.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r150.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r150.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r140.EnterIndex = 0
        Me.BCs02r140.EnterStop = False
        Me.BCs02r140.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r140, "BCs02r140")
        Me.BCs02r140.MenuManager = Me.BarManagerEdit
        Me.BCs02r140.Name = "BCs02r140"
        Me.BCs02r140.NemenitDisabledColor = False
        Me.BCs02r140.NezobrazovatKalkulacku = True
        Me.BCs02r140.NezobrazovatNulu = False
        Me.BCs02r140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r140.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r140.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs02r130, "BCs02r130")
        Me.BCs02r130.EnterIndex = 0
        Me.BCs02r130.EnterStop = False
        Me.BCs02r130.HodnotaAutomatickyPamatat = False
        Me.BCs02r130.MenuManager = Me.BarManagerEdit
        Me.BCs02r130.Name = "BCs02r130"
        Me.BCs02r130.NemenitDisabledColor = False
        Me.BCs02r130.NezobrazovatKalkulacku = True
        Me.BCs02r130.NezobrazovatNulu = False
        Me.BCs02r130.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r130.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r130.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs02r110.EnterIndex = 0
        Me.BCs02r110.EnterStop = False
        Me.BCs02r110.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs02r110, "BCs02r110")
        Me.BCs02r110.MenuManager = Me.BarManagerEdit
        Me.BCs02r110.Name = "BCs02r110"
        Me.BCs02r110.NemenitDisabledColor = False
        Me.BCs02r110.NezobrazovatKalkulacku = True
        Me.BCs02r110.NezobrazovatNulu = False
        Me.BCs02r110.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs02r110.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs02r110.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs02dic.EnterIndex = 0
        Me.BTs02dic.EnterStop = False
        Me.BTs02dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02dic, "BTs02dic")
        Me.BTs02dic.MenuManager = Me.BarManagerEdit
        Me.BTs02dic.Name = "BTs02dic"
        Me.BTs02dic.NoUpAndDown = True
        Me.BTs02dic.ReadOnlyKeepNormalColors = True
        Me.BCS02r100.EnterIndex = 0
        Me.BCS02r100.EnterStop = False
        Me.BCS02r100.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCS02r100, "BCS02r100")
        Me.BCS02r100.MenuManager = Me.BarManagerEdit
        Me.BCS02r100.Name = "BCS02r100"
        Me.BCS02r100.NemenitDisabledColor = False
        Me.BCS02r100.NezobrazovatKalkulacku = True
        Me.BCS02r100.NezobrazovatNulu = False
        Me.BCS02r100.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCS02r100.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCS02r100.ZobrazovatNulyZaDesCiarkou = False
        Me.PictureBox2.Image = My.Resources.Resources.dppo21_02
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_uplatOslobodenia)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_polLicencie)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_obrat500tis)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_somPlatitel)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_prepojenie)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_zapocitanieLicencie)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_obmedzenie)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_ukoncujemPar17)
        Me.XtraScrollableControl1.Controls.Add(Me.BChs01_uplatnujemPar17)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r15psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R14supis)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R16obec)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r13ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r04cinnost)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r12email)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r11telefon)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R08psc)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01R07supis)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r10stat)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r09obec)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r06ulica)
        Me.XtraScrollableControl1.Controls.Add(Me.BTs01r05obchodneMeno)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEdit04sknace)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEdit02ico)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEdit03forma2)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEdit03forma1)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPdod)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDPopr)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumDpDo)
        Me.XtraScrollableControl1.Controls.Add(Me.BCs01R17pocet)
        Me.XtraScrollableControl1.Controls.Add(Me.BTextEditB01DIC)
        Me.XtraScrollableControl1.Controls.Add(Me.BDateEditDatumDpOd)
        Me.XtraScrollableControl1.Controls.Add(Me.BCheckEditDruhDP1)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.XtraScrollableControl1, "XtraScrollableControl1")
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.BChs01_uplatOslobodenia.EnterIndex = 0
        Me.BChs01_uplatOslobodenia.EnterStop = False
        Me.BChs01_uplatOslobodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_uplatOslobodenia, "BChs01_uplatOslobodenia")
        Me.BChs01_uplatOslobodenia.MenuManager = Me.BarManagerEdit
        Me.BChs01_uplatOslobodenia.Name = "BChs01_uplatOslobodenia"
        Me.BChs01_uplatOslobodenia.Properties.Caption = resources.GetString("BChs01_uplatOslobodenia.Properties.Caption")
        Me.BChs01_polLicencie.EnterIndex = 0
        Me.BChs01_polLicencie.EnterStop = False
        Me.BChs01_polLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_polLicencie, "BChs01_polLicencie")
        Me.BChs01_polLicencie.MenuManager = Me.BarManagerEdit
        Me.BChs01_polLicencie.Name = "BChs01_polLicencie"
        Me.BChs01_polLicencie.Properties.Caption = resources.GetString("BChs01_polLicencie.Properties.Caption")
        Me.BChs01_obrat500tis.EnterIndex = 0
        Me.BChs01_obrat500tis.EnterStop = False
        Me.BChs01_obrat500tis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_obrat500tis, "BChs01_obrat500tis")
        Me.BChs01_obrat500tis.MenuManager = Me.BarManagerEdit
        Me.BChs01_obrat500tis.Name = "BChs01_obrat500tis"
        Me.BChs01_obrat500tis.Properties.Caption = resources.GetString("BChs01_obrat500tis.Properties.Caption")
        Me.BChs01_somPlatitel.EnterIndex = 0
        Me.BChs01_somPlatitel.EnterStop = False
        Me.BChs01_somPlatitel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_somPlatitel, "BChs01_somPlatitel")
    End Sub
End Class
End Namespace
