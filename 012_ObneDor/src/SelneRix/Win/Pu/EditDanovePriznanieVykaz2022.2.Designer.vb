Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        Me.BCs03r305.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs03r305, "BCs03r305")
        Me.BCs03r305.MenuManager = Me.BarManagerEdit
        Me.BCs03r305.Name = "BCs03r305"
        Me.BCs03r305.NemenitDisabledColor = False
        Me.BCs03r305.NezobrazovatKalkulacku = True
        Me.BCs03r305.NezobrazovatNulu = False
        Me.BCs03r305.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs03r305.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs03r305.ZobrazovatNulyZaDesCiarkou = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.dppo22_03
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'XtraScrollableControl2
        '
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
        '
        'BCs02r304
        '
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
        '
        'BCs02r303
        '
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
        '
        'BCs02r302
        '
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
        '
        'BCs02r301
        '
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
        '
        'BCs02r300
        '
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
        '
        'BCs02r290
        '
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
        '
        'BCs02r280
        '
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
        '
        'BCs02r270
        '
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
        '
        'BCs02r260
        '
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
        '
        'BCs02r250
        '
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
        '
        'BCs02r240
        '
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
        '
        'BCs02r230
        '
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
        '
        'BCs02r220
        '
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
        '
        'BCs02r210
        '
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
        '
        'BCs02r200
        '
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
        '
        'BCs02r180
        '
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
        '
        'BCs02r170
        '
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
        '
        'BCs02r150
        '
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
        '
        'BCs02r140
        '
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
        '
        'BCs02r130
        '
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
        '
        'BCs02r110
        '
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
        '
        'BTs02dic
        '
        Me.BTs02dic.EnterIndex = 0
        Me.BTs02dic.EnterStop = False
        Me.BTs02dic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs02dic, "BTs02dic")
        Me.BTs02dic.MenuManager = Me.BarManagerEdit
        Me.BTs02dic.Name = "BTs02dic"
        Me.BTs02dic.NoUpAndDown = True
        Me.BTs02dic.ReadOnlyKeepNormalColors = True
        '
        'BCS02r100
        '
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
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.dppo22_02
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'XtraScrollableControl1
        '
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
        '
        'BChs01_uplatOslobodenia
        '
        Me.BChs01_uplatOslobodenia.EnterIndex = 0
        Me.BChs01_uplatOslobodenia.EnterStop = False
        Me.BChs01_uplatOslobodenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_uplatOslobodenia, "BChs01_uplatOslobodenia")
        Me.BChs01_uplatOslobodenia.MenuManager = Me.BarManagerEdit
        Me.BChs01_uplatOslobodenia.Name = "BChs01_uplatOslobodenia"
        Me.BChs01_uplatOslobodenia.Properties.Caption = resources.GetString("BChs01_uplatOslobodenia.Properties.Caption")
        '
        'BChs01_polLicencie
        '
        Me.BChs01_polLicencie.EnterIndex = 0
        Me.BChs01_polLicencie.EnterStop = False
        Me.BChs01_polLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_polLicencie, "BChs01_polLicencie")
        Me.BChs01_polLicencie.MenuManager = Me.BarManagerEdit
        Me.BChs01_polLicencie.Name = "BChs01_polLicencie"
        Me.BChs01_polLicencie.Properties.Caption = resources.GetString("BChs01_polLicencie.Properties.Caption")
        '
        'BChs01_obrat500tis
        '
        Me.BChs01_obrat500tis.EnterIndex = 0
        Me.BChs01_obrat500tis.EnterStop = False
        Me.BChs01_obrat500tis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_obrat500tis, "BChs01_obrat500tis")
        Me.BChs01_obrat500tis.MenuManager = Me.BarManagerEdit
        Me.BChs01_obrat500tis.Name = "BChs01_obrat500tis"
        Me.BChs01_obrat500tis.Properties.Caption = resources.GetString("BChs01_obrat500tis.Properties.Caption")
        '
        'BChs01_somPlatitel
        '
        Me.BChs01_somPlatitel.EnterIndex = 0
        Me.BChs01_somPlatitel.EnterStop = False
        Me.BChs01_somPlatitel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_somPlatitel, "BChs01_somPlatitel")
        Me.BChs01_somPlatitel.MenuManager = Me.BarManagerEdit
        Me.BChs01_somPlatitel.Name = "BChs01_somPlatitel"
        Me.BChs01_somPlatitel.Properties.Caption = resources.GetString("BChs01_somPlatitel.Properties.Caption")
        '
        'BChs01_prepojenie
        '
        Me.BChs01_prepojenie.EnterIndex = 0
        Me.BChs01_prepojenie.EnterStop = False
        Me.BChs01_prepojenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_prepojenie, "BChs01_prepojenie")
        Me.BChs01_prepojenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_prepojenie.Name = "BChs01_prepojenie"
        Me.BChs01_prepojenie.Properties.Caption = resources.GetString("BChs01_prepojenie.Properties.Caption")
        '
        'BChs01_zapocitanieLicencie
        '
        Me.BChs01_zapocitanieLicencie.EnterIndex = 0
        Me.BChs01_zapocitanieLicencie.EnterStop = False
        Me.BChs01_zapocitanieLicencie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_zapocitanieLicencie, "BChs01_zapocitanieLicencie")
        Me.BChs01_zapocitanieLicencie.MenuManager = Me.BarManagerEdit
        Me.BChs01_zapocitanieLicencie.Name = "BChs01_zapocitanieLicencie"
        Me.BChs01_zapocitanieLicencie.Properties.Caption = resources.GetString("BChs01_zapocitanieLicencie.Properties.Caption")
        '
        'BChs01_obmedzenie
        '
        Me.BChs01_obmedzenie.EnterIndex = 0
        Me.BChs01_obmedzenie.EnterStop = False
        Me.BChs01_obmedzenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_obmedzenie, "BChs01_obmedzenie")
        Me.BChs01_obmedzenie.MenuManager = Me.BarManagerEdit
        Me.BChs01_obmedzenie.Name = "BChs01_obmedzenie"
        Me.BChs01_obmedzenie.Properties.Caption = resources.GetString("BChs01_obmedzenie.Properties.Caption")
        '
        'BChs01_ukoncujemPar17
        '
        Me.BChs01_ukoncujemPar17.EnterIndex = 0
        Me.BChs01_ukoncujemPar17.EnterStop = False
        Me.BChs01_ukoncujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_ukoncujemPar17, "BChs01_ukoncujemPar17")
        Me.BChs01_ukoncujemPar17.MenuManager = Me.BarManagerEdit
        Me.BChs01_ukoncujemPar17.Name = "BChs01_ukoncujemPar17"
        Me.BChs01_ukoncujemPar17.Properties.Caption = resources.GetString("BChs01_ukoncujemPar17.Properties.Caption")
        '
        'BChs01_uplatnujemPar17
        '
        Me.BChs01_uplatnujemPar17.EnterIndex = 0
        Me.BChs01_uplatnujemPar17.EnterStop = False
        Me.BChs01_uplatnujemPar17.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs01_uplatnujemPar17, "BChs01_uplatnujemPar17")
        Me.BChs01_uplatnujemPar17.MenuManager = Me.BarManagerEdit
        Me.BChs01_uplatnujemPar17.Name = "BChs01_uplatnujemPar17"
        Me.BChs01_uplatnujemPar17.Properties.Caption = resources.GetString("BChs01_uplatnujemPar17.Properties.Caption")
        '
        'BTs01r15psc
        '
        Me.BTs01r15psc.EnterIndex = 0
        Me.BTs01r15psc.EnterStop = False
        Me.BTs01r15psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r15psc, "BTs01r15psc")
        Me.BTs01r15psc.MenuManager = Me.BarManagerEdit
        Me.BTs01r15psc.Name = "BTs01r15psc"
        Me.BTs01r15psc.NoUpAndDown = True
        Me.BTs01r15psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R14supis
        '
        Me.BTs01R14supis.EnterIndex = 0
        Me.BTs01R14supis.EnterStop = False
        Me.BTs01R14supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R14supis, "BTs01R14supis")
        Me.BTs01R14supis.MenuManager = Me.BarManagerEdit
        Me.BTs01R14supis.Name = "BTs01R14supis"
        Me.BTs01R14supis.NoUpAndDown = True
        Me.BTs01R14supis.ReadOnlyKeepNormalColors = True
        '
        'BTs01R16obec
        '
        Me.BTs01R16obec.EnterIndex = 0
        Me.BTs01R16obec.EnterStop = False
        Me.BTs01R16obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R16obec, "BTs01R16obec")
        Me.BTs01R16obec.MenuManager = Me.BarManagerEdit
        Me.BTs01R16obec.Name = "BTs01R16obec"
        Me.BTs01R16obec.NoUpAndDown = True
        Me.BTs01R16obec.ReadOnlyKeepNormalColors = True
        '
        'BTs01r13ulica
        '
        Me.BTs01r13ulica.EnterIndex = 0
        Me.BTs01r13ulica.EnterStop = False
        Me.BTs01r13ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r13ulica, "BTs01r13ulica")
        Me.BTs01r13ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r13ulica.Name = "BTs01r13ulica"
        Me.BTs01r13ulica.NoUpAndDown = True
        Me.BTs01r13ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01r04cinnost
        '
        Me.BTs01r04cinnost.EnterIndex = 0
        Me.BTs01r04cinnost.EnterStop = False
        Me.BTs01r04cinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r04cinnost, "BTs01r04cinnost")
        Me.BTs01r04cinnost.MenuManager = Me.BarManagerEdit
        Me.BTs01r04cinnost.Name = "BTs01r04cinnost"
        Me.BTs01r04cinnost.NoUpAndDown = True
        Me.BTs01r04cinnost.ReadOnlyKeepNormalColors = True
        '
        'BTs01r12email
        '
        Me.BTs01r12email.EnterIndex = 0
        Me.BTs01r12email.EnterStop = False
        Me.BTs01r12email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r12email, "BTs01r12email")
        Me.BTs01r12email.MenuManager = Me.BarManagerEdit
        Me.BTs01r12email.Name = "BTs01r12email"
        Me.BTs01r12email.NoUpAndDown = True
        Me.BTs01r12email.ReadOnlyKeepNormalColors = True
        '
        'BTs01r11telefon
        '
        Me.BTs01r11telefon.EnterIndex = 0
        Me.BTs01r11telefon.EnterStop = False
        Me.BTs01r11telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r11telefon, "BTs01r11telefon")
        Me.BTs01r11telefon.MenuManager = Me.BarManagerEdit
        Me.BTs01r11telefon.Name = "BTs01r11telefon"
        Me.BTs01r11telefon.NoUpAndDown = True
        Me.BTs01r11telefon.ReadOnlyKeepNormalColors = True
        '
        'BTs01R08psc
        '
        Me.BTs01R08psc.EnterIndex = 0
        Me.BTs01R08psc.EnterStop = False
        Me.BTs01R08psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R08psc, "BTs01R08psc")
        Me.BTs01R08psc.MenuManager = Me.BarManagerEdit
        Me.BTs01R08psc.Name = "BTs01R08psc"
        Me.BTs01R08psc.NoUpAndDown = True
        Me.BTs01R08psc.ReadOnlyKeepNormalColors = True
        '
        'BTs01R07supis
        '
        Me.BTs01R07supis.EnterIndex = 0
        Me.BTs01R07supis.EnterStop = False
        Me.BTs01R07supis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01R07supis, "BTs01R07supis")
        Me.BTs01R07supis.MenuManager = Me.BarManagerEdit
        Me.BTs01R07supis.Name = "BTs01R07supis"
        Me.BTs01R07supis.NoUpAndDown = True
        Me.BTs01R07supis.ReadOnlyKeepNormalColors = True
        '
        'BTs01r10stat
        '
        Me.BTs01r10stat.EnterIndex = 0
        Me.BTs01r10stat.EnterStop = False
        Me.BTs01r10stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r10stat, "BTs01r10stat")
        Me.BTs01r10stat.MenuManager = Me.BarManagerEdit
        Me.BTs01r10stat.Name = "BTs01r10stat"
        Me.BTs01r10stat.NoUpAndDown = True
        Me.BTs01r10stat.ReadOnlyKeepNormalColors = True
        '
        'BTs01r09obec
        '
        Me.BTs01r09obec.EnterIndex = 0
        Me.BTs01r09obec.EnterStop = False
        Me.BTs01r09obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r09obec, "BTs01r09obec")
        Me.BTs01r09obec.MenuManager = Me.BarManagerEdit
        Me.BTs01r09obec.Name = "BTs01r09obec"
        Me.BTs01r09obec.NoUpAndDown = True
        Me.BTs01r09obec.ReadOnlyKeepNormalColors = True
        '
        'BTs01r06ulica
        '
        Me.BTs01r06ulica.EnterIndex = 0
        Me.BTs01r06ulica.EnterStop = False
        Me.BTs01r06ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r06ulica, "BTs01r06ulica")
        Me.BTs01r06ulica.MenuManager = Me.BarManagerEdit
        Me.BTs01r06ulica.Name = "BTs01r06ulica"
        Me.BTs01r06ulica.NoUpAndDown = True
        Me.BTs01r06ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs01r05obchodneMeno
        '
        Me.BTs01r05obchodneMeno.EnterIndex = 0
        Me.BTs01r05obchodneMeno.EnterStop = False
        Me.BTs01r05obchodneMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs01r05obchodneMeno, "BTs01r05obchodneMeno")
        Me.BTs01r05obchodneMeno.MenuManager = Me.BarManagerEdit
        Me.BTs01r05obchodneMeno.Name = "BTs01r05obchodneMeno"
        Me.BTs01r05obchodneMeno.NoUpAndDown = True
        Me.BTs01r05obchodneMeno.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit04sknace
        '
        Me.BTextEdit04sknace.EnterIndex = 0
        Me.BTextEdit04sknace.EnterStop = False
        Me.BTextEdit04sknace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit04sknace, "BTextEdit04sknace")
        Me.BTextEdit04sknace.MenuManager = Me.BarManagerEdit
        Me.BTextEdit04sknace.Name = "BTextEdit04sknace"
        Me.BTextEdit04sknace.NoUpAndDown = True
        Me.BTextEdit04sknace.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit02ico
        '
        Me.BTextEdit02ico.EnterIndex = 0
        Me.BTextEdit02ico.EnterStop = False
        Me.BTextEdit02ico.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit02ico, "BTextEdit02ico")
        Me.BTextEdit02ico.MenuManager = Me.BarManagerEdit
        Me.BTextEdit02ico.Name = "BTextEdit02ico"
        Me.BTextEdit02ico.NoUpAndDown = True
        Me.BTextEdit02ico.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit03forma2
        '
        Me.BTextEdit03forma2.EnterIndex = 0
        Me.BTextEdit03forma2.EnterStop = False
        Me.BTextEdit03forma2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit03forma2, "BTextEdit03forma2")
        Me.BTextEdit03forma2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit03forma2.Name = "BTextEdit03forma2"
        Me.BTextEdit03forma2.NoUpAndDown = True
        Me.BTextEdit03forma2.ReadOnlyKeepNormalColors = True
        '
        'BTextEdit03forma1
        '
        Me.BTextEdit03forma1.EnterIndex = 0
        Me.BTextEdit03forma1.EnterStop = False
        Me.BTextEdit03forma1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit03forma1, "BTextEdit03forma1")
        Me.BTextEdit03forma1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit03forma1.Name = "BTextEdit03forma1"
        Me.BTextEdit03forma1.NoUpAndDown = True
        Me.BTextEdit03forma1.ReadOnlyKeepNormalColors = True
        '
        'BCheckEditDruhDPdod
        '
        Me.BCheckEditDruhDPdod.EnterIndex = 0
        Me.BCheckEditDruhDPdod.EnterStop = False
        Me.BCheckEditDruhDPdod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPdod, "BCheckEditDruhDPdod")
        Me.BCheckEditDruhDPdod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPdod.Name = "BCheckEditDruhDPdod"
        Me.BCheckEditDruhDPdod.Properties.Caption = resources.GetString("BCheckEditDruhDPdod.Properties.Caption")
        '
        'BCheckEditDruhDPopr
        '
        Me.BCheckEditDruhDPopr.EnterIndex = 0
        Me.BCheckEditDruhDPopr.EnterStop = False
        Me.BCheckEditDruhDPopr.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDPopr, "BCheckEditDruhDPopr")
        Me.BCheckEditDruhDPopr.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDPopr.Name = "BCheckEditDruhDPopr"
        Me.BCheckEditDruhDPopr.Properties.Caption = resources.GetString("BCheckEditDruhDPopr.Properties.Caption")
        '
        'BDateEditDatumDpDo
        '
        resources.ApplyResources(Me.BDateEditDatumDpDo, "BDateEditDatumDpDo")
        Me.BDateEditDatumDpDo.EnterIndex = 0
        Me.BDateEditDatumDpDo.EnterStop = False
        Me.BDateEditDatumDpDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpDo.Name = "BDateEditDatumDpDo"
        Me.BDateEditDatumDpDo.NoUpAndDown = True
        Me.BDateEditDatumDpDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs01R17pocet
        '
        Me.BCs01R17pocet.EnterIndex = 0
        Me.BCs01R17pocet.EnterStop = False
        Me.BCs01R17pocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs01R17pocet, "BCs01R17pocet")
        Me.BCs01R17pocet.MenuManager = Me.BarManagerEdit
        Me.BCs01R17pocet.Name = "BCs01R17pocet"
        Me.BCs01R17pocet.NemenitDisabledColor = False
        Me.BCs01R17pocet.NezobrazovatKalkulacku = True
        Me.BCs01R17pocet.NezobrazovatNulu = False
        Me.BCs01R17pocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs01R17pocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs01R17pocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditB01DIC
        '
        Me.BTextEditB01DIC.EnterIndex = 0
        Me.BTextEditB01DIC.EnterStop = False
        Me.BTextEditB01DIC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditB01DIC, "BTextEditB01DIC")
        Me.BTextEditB01DIC.MenuManager = Me.BarManagerEdit
        Me.BTextEditB01DIC.Name = "BTextEditB01DIC"
        Me.BTextEditB01DIC.NoUpAndDown = True
        Me.BTextEditB01DIC.ReadOnlyKeepNormalColors = True
        '
        'BDateEditDatumDpOd
        '
        resources.ApplyResources(Me.BDateEditDatumDpOd, "BDateEditDatumDpOd")
        Me.BDateEditDatumDpOd.EnterIndex = 0
        Me.BDateEditDatumDpOd.EnterStop = False
        Me.BDateEditDatumDpOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDpOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDpOd.Name = "BDateEditDatumDpOd"
        Me.BDateEditDatumDpOd.NoUpAndDown = True
        Me.BDateEditDatumDpOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDpOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDpOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDpOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCheckEditDruhDP1
        '
        Me.BCheckEditDruhDP1.EnterIndex = 0
        Me.BCheckEditDruhDP1.EnterStop = False
        Me.BCheckEditDruhDP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDruhDP1, "BCheckEditDruhDP1")
        Me.BCheckEditDruhDP1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDruhDP1.Name = "BCheckEditDruhDP1"
        Me.BCheckEditDruhDP1.Properties.Caption = resources.GetString("BCheckEditDruhDP1.Properties.Caption")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.dppo22_01
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'BCheckEditZamknuty
        '
        Me.BCheckEditZamknuty.EnterIndex = 0
        Me.BCheckEditZamknuty.EnterStop = False
        Me.BCheckEditZamknuty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamknuty, "BCheckEditZamknuty")
        Me.BCheckEditZamknuty.Name = "BCheckEditZamknuty"
        Me.BCheckEditZamknuty.Properties.Caption = resources.GetString("BCheckEditZamknuty.Properties.Caption")
        Me.BCheckEditZamknuty.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
    End Sub
End Class
End Namespace
