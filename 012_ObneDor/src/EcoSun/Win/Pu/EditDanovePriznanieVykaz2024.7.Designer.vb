Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: procedúra nižšie je vyžadovaná Windows Form Designerom
    'Môžete ju upravovať, používajúc Windows Form Designer.  
    'Neupravujte ju v rámci editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        resources.ApplyResources(Me.BCs07tabEr01, "BCs07tabEr01")
        Me.BCs07tabEr01.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr01.Name = "BCs07tabEr01"
        Me.BCs07tabEr01.NemenitDisabledColor = False
        Me.BCs07tabEr01.NezobrazovatKalkulacku = True
        Me.BCs07tabEr01.NezobrazovatNulu = False
        Me.BCs07tabEr01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG3r4
        '
        resources.ApplyResources(Me.BCs08tabG3r4, "BCs08tabG3r4")
        Me.BCs08tabG3r4.EnterIndex = 0
        Me.BCs08tabG3r4.EnterStop = False
        Me.BCs08tabG3r4.HodnotaAutomatickyPamatat = False
        Me.BCs08tabG3r4.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r4.Name = "BCs08tabG3r4"
        Me.BCs08tabG3r4.NemenitDisabledColor = False
        Me.BCs08tabG3r4.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r4.NezobrazovatNulu = False
        Me.BCs08tabG3r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG3r3
        '
        Me.BCs08tabG3r3.EnterIndex = 0
        Me.BCs08tabG3r3.EnterStop = False
        Me.BCs08tabG3r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r3, "BCs08tabG3r3")
        Me.BCs08tabG3r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r3.Name = "BCs08tabG3r3"
        Me.BCs08tabG3r3.NemenitDisabledColor = False
        Me.BCs08tabG3r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r3.NezobrazovatNulu = False
        Me.BCs08tabG3r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG3r2
        '
        Me.BCs08tabG3r2.EnterIndex = 0
        Me.BCs08tabG3r2.EnterStop = False
        Me.BCs08tabG3r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r2, "BCs08tabG3r2")
        Me.BCs08tabG3r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r2.Name = "BCs08tabG3r2"
        Me.BCs08tabG3r2.NemenitDisabledColor = False
        Me.BCs08tabG3r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r2.NezobrazovatNulu = False
        Me.BCs08tabG3r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG3r1
        '
        Me.BCs08tabG3r1.EnterIndex = 0
        Me.BCs08tabG3r1.EnterStop = False
        Me.BCs08tabG3r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r1, "BCs08tabG3r1")
        Me.BCs08tabG3r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r1.Name = "BCs08tabG3r1"
        Me.BCs08tabG3r1.NemenitDisabledColor = False
        Me.BCs08tabG3r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r1.NezobrazovatNulu = False
        Me.BCs08tabG3r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG2r3
        '
        Me.BCs08tabG2r3.EnterIndex = 0
        Me.BCs08tabG2r3.EnterStop = False
        Me.BCs08tabG2r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r3, "BCs08tabG2r3")
        Me.BCs08tabG2r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r3.Name = "BCs08tabG2r3"
        Me.BCs08tabG2r3.NemenitDisabledColor = False
        Me.BCs08tabG2r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r3.NezobrazovatNulu = False
        Me.BCs08tabG2r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG2r2
        '
        Me.BCs08tabG2r2.EnterIndex = 0
        Me.BCs08tabG2r2.EnterStop = False
        Me.BCs08tabG2r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r2, "BCs08tabG2r2")
        Me.BCs08tabG2r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r2.Name = "BCs08tabG2r2"
        Me.BCs08tabG2r2.NemenitDisabledColor = False
        Me.BCs08tabG2r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r2.NezobrazovatNulu = False
        Me.BCs08tabG2r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG2r1
        '
        Me.BCs08tabG2r1.EnterIndex = 0
        Me.BCs08tabG2r1.EnterStop = False
        Me.BCs08tabG2r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r1, "BCs08tabG2r1")
        Me.BCs08tabG2r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r1.Name = "BCs08tabG2r1"
        Me.BCs08tabG2r1.NemenitDisabledColor = False
        Me.BCs08tabG2r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r1.NezobrazovatNulu = False
        Me.BCs08tabG2r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG1r3
        '
        Me.BCs08tabG1r3.EnterIndex = 0
        Me.BCs08tabG1r3.EnterStop = False
        Me.BCs08tabG1r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r3, "BCs08tabG1r3")
        Me.BCs08tabG1r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r3.Name = "BCs08tabG1r3"
        Me.BCs08tabG1r3.NemenitDisabledColor = False
        Me.BCs08tabG1r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r3.NezobrazovatNulu = False
        Me.BCs08tabG1r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG1r2
        '
        Me.BCs08tabG1r2.EnterIndex = 0
        Me.BCs08tabG1r2.EnterStop = False
        Me.BCs08tabG1r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r2, "BCs08tabG1r2")
        Me.BCs08tabG1r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r2.Name = "BCs08tabG1r2"
        Me.BCs08tabG1r2.NemenitDisabledColor = False
        Me.BCs08tabG1r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r2.NezobrazovatNulu = False
        Me.BCs08tabG1r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabG1r1
        '
        Me.BCs08tabG1r1.EnterIndex = 0
        Me.BCs08tabG1r1.EnterStop = False
        Me.BCs08tabG1r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r1, "BCs08tabG1r1")
        Me.BCs08tabG1r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r1.Name = "BCs08tabG1r1"
        Me.BCs08tabG1r1.NemenitDisabledColor = False
        Me.BCs08tabG1r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r1.NezobrazovatNulu = False
        Me.BCs08tabG1r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabFr3
        '
        resources.ApplyResources(Me.BCs08tabFr3, "BCs08tabFr3")
        Me.BCs08tabFr3.EnterIndex = 0
        Me.BCs08tabFr3.EnterStop = False
        Me.BCs08tabFr3.HodnotaAutomatickyPamatat = False
        Me.BCs08tabFr3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr3.Name = "BCs08tabFr3"
        Me.BCs08tabFr3.NemenitDisabledColor = False
        Me.BCs08tabFr3.NezobrazovatKalkulacku = True
        Me.BCs08tabFr3.NezobrazovatNulu = False
        Me.BCs08tabFr3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabFr2
        '
        Me.BCs08tabFr2.EnterIndex = 0
        Me.BCs08tabFr2.EnterStop = False
        Me.BCs08tabFr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr2, "BCs08tabFr2")
        Me.BCs08tabFr2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr2.Name = "BCs08tabFr2"
        Me.BCs08tabFr2.NemenitDisabledColor = False
        Me.BCs08tabFr2.NezobrazovatKalkulacku = True
        Me.BCs08tabFr2.NezobrazovatNulu = False
        Me.BCs08tabFr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabFr1
        '
        Me.BCs08tabFr1.EnterIndex = 0
        Me.BCs08tabFr1.EnterStop = False
        Me.BCs08tabFr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr1, "BCs08tabFr1")
        Me.BCs08tabFr1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr1.Name = "BCs08tabFr1"
        Me.BCs08tabFr1.NemenitDisabledColor = False
        Me.BCs08tabFr1.NezobrazovatKalkulacku = True
        Me.BCs08tabFr1.NezobrazovatNulu = False
        Me.BCs08tabFr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs08dic
        '
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        Me.BTs08dic.MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.P8
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr2s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr2datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr2datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr3datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs06tabDr3datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr3s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs06tabDr1s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr9s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr8s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr8datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr8datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr7s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr7datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr7datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr6s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr6datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr6datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr5s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr5datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr5datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s3)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s2)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabDr4s1)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr4datumDo)
        Me.XtraScrollableControl7.Controls.Add(Me.BDs07tabDr4datumOd)
        Me.XtraScrollableControl7.Controls.Add(Me.BTs07dic)
        Me.XtraScrollableControl7.Controls.Add(Me.PictureBox7)
        resources.ApplyResources(Me.XtraScrollableControl7, "XtraScrollableControl7")
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        '
        'BCs06tabDr2s3
        '
        Me.BCs06tabDr2s3.EnterIndex = 0
        Me.BCs06tabDr2s3.EnterStop = False
        Me.BCs06tabDr2s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s3, "BCs06tabDr2s3")
        Me.BCs06tabDr2s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s3.Name = "BCs06tabDr2s3"
        Me.BCs06tabDr2s3.NemenitDisabledColor = False
        Me.BCs06tabDr2s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s3.NezobrazovatNulu = False
        Me.BCs06tabDr2s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr2s2
        '
        Me.BCs06tabDr2s2.EnterIndex = 0
        Me.BCs06tabDr2s2.EnterStop = False
        Me.BCs06tabDr2s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s2, "BCs06tabDr2s2")
        Me.BCs06tabDr2s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s2.Name = "BCs06tabDr2s2"
        Me.BCs06tabDr2s2.NemenitDisabledColor = False
        Me.BCs06tabDr2s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s2.NezobrazovatNulu = False
        Me.BCs06tabDr2s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr2s1
        '
        Me.BCs06tabDr2s1.EnterIndex = 0
        Me.BCs06tabDr2s1.EnterStop = False
        Me.BCs06tabDr2s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr2s1, "BCs06tabDr2s1")
        Me.BCs06tabDr2s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr2s1.Name = "BCs06tabDr2s1"
        Me.BCs06tabDr2s1.NemenitDisabledColor = False
        Me.BCs06tabDr2s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr2s1.NezobrazovatNulu = False
        Me.BCs06tabDr2s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr2s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr2s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs06tabDr2datumDo
        '
        resources.ApplyResources(Me.BDs06tabDr2datumDo, "BDs06tabDr2datumDo")
        Me.BDs06tabDr2datumDo.EnterIndex = 0
        Me.BDs06tabDr2datumDo.EnterStop = False
        Me.BDs06tabDr2datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumDo.Name = "BDs06tabDr2datumDo"
        Me.BDs06tabDr2datumDo.NoUpAndDown = True
        Me.BDs06tabDr2datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs06tabDr2datumOd
        '
        resources.ApplyResources(Me.BDs06tabDr2datumOd, "BDs06tabDr2datumOd")
        Me.BDs06tabDr2datumOd.EnterIndex = 0
        Me.BDs06tabDr2datumOd.EnterStop = False
        Me.BDs06tabDr2datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr2datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr2datumOd.Name = "BDs06tabDr2datumOd"
        Me.BDs06tabDr2datumOd.NoUpAndDown = True
        Me.BDs06tabDr2datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr2datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr2datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr2datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs06tabDr3datumDo
        '
        resources.ApplyResources(Me.BDs06tabDr3datumDo, "BDs06tabDr3datumDo")
        Me.BDs06tabDr3datumDo.EnterIndex = 0
        Me.BDs06tabDr3datumDo.EnterStop = False
        Me.BDs06tabDr3datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr3datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr3datumDo.Name = "BDs06tabDr3datumDo"
        Me.BDs06tabDr3datumDo.NoUpAndDown = True
        Me.BDs06tabDr3datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr3datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs06tabDr3datumOd
        '
        resources.ApplyResources(Me.BDs06tabDr3datumOd, "BDs06tabDr3datumOd")
        Me.BDs06tabDr3datumOd.EnterIndex = 0
        Me.BDs06tabDr3datumOd.EnterStop = False
        Me.BDs06tabDr3datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs06tabDr3datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs06tabDr3datumOd.Name = "BDs06tabDr3datumOd"
        Me.BDs06tabDr3datumOd.NoUpAndDown = True
        Me.BDs06tabDr3datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs06tabDr3datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs06tabDr3datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs06tabDr3datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs06tabDr3s3
        '
        Me.BCs06tabDr3s3.EnterIndex = 0
        Me.BCs06tabDr3s3.EnterStop = False
        Me.BCs06tabDr3s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s3, "BCs06tabDr3s3")
        Me.BCs06tabDr3s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s3.Name = "BCs06tabDr3s3"
        Me.BCs06tabDr3s3.NemenitDisabledColor = False
        Me.BCs06tabDr3s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s3.NezobrazovatNulu = False
        Me.BCs06tabDr3s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr3s2
        '
        Me.BCs06tabDr3s2.EnterIndex = 0
        Me.BCs06tabDr3s2.EnterStop = False
        Me.BCs06tabDr3s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s2, "BCs06tabDr3s2")
        Me.BCs06tabDr3s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s2.Name = "BCs06tabDr3s2"
        Me.BCs06tabDr3s2.NemenitDisabledColor = False
        Me.BCs06tabDr3s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s2.NezobrazovatNulu = False
        Me.BCs06tabDr3s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr3s1
        '
        Me.BCs06tabDr3s1.EnterIndex = 0
        Me.BCs06tabDr3s1.EnterStop = False
        Me.BCs06tabDr3s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr3s1, "BCs06tabDr3s1")
        Me.BCs06tabDr3s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr3s1.Name = "BCs06tabDr3s1"
        Me.BCs06tabDr3s1.NemenitDisabledColor = False
        Me.BCs06tabDr3s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr3s1.NezobrazovatNulu = False
        Me.BCs06tabDr3s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr3s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr3s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s3
        '
        Me.BCs06tabDr1s3.EnterIndex = 0
        Me.BCs06tabDr1s3.EnterStop = False
        Me.BCs06tabDr1s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s3, "BCs06tabDr1s3")
        Me.BCs06tabDr1s3.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s3.Name = "BCs06tabDr1s3"
        Me.BCs06tabDr1s3.NemenitDisabledColor = False
        Me.BCs06tabDr1s3.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s3.NezobrazovatNulu = False
        Me.BCs06tabDr1s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s2
        '
        Me.BCs06tabDr1s2.EnterIndex = 0
        Me.BCs06tabDr1s2.EnterStop = False
        Me.BCs06tabDr1s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s2, "BCs06tabDr1s2")
        Me.BCs06tabDr1s2.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s2.Name = "BCs06tabDr1s2"
        Me.BCs06tabDr1s2.NemenitDisabledColor = False
        Me.BCs06tabDr1s2.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s2.NezobrazovatNulu = False
        Me.BCs06tabDr1s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tabDr1s1
        '
        Me.BCs06tabDr1s1.EnterIndex = 0
        Me.BCs06tabDr1s1.EnterStop = False
        Me.BCs06tabDr1s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tabDr1s1, "BCs06tabDr1s1")
        Me.BCs06tabDr1s1.MenuManager = Me.BarManagerEdit
        Me.BCs06tabDr1s1.Name = "BCs06tabDr1s1"
        Me.BCs06tabDr1s1.NemenitDisabledColor = False
        Me.BCs06tabDr1s1.NezobrazovatKalkulacku = True
        Me.BCs06tabDr1s1.NezobrazovatNulu = False
        Me.BCs06tabDr1s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tabDr1s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tabDr1s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s3
        '
        Me.BCs07tabDr9s3.EnterIndex = 0
        Me.BCs07tabDr9s3.EnterStop = False
        Me.BCs07tabDr9s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s3, "BCs07tabDr9s3")
        Me.BCs07tabDr9s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s3.Name = "BCs07tabDr9s3"
        Me.BCs07tabDr9s3.NemenitDisabledColor = False
        Me.BCs07tabDr9s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s3.NezobrazovatNulu = False
        Me.BCs07tabDr9s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s2
        '
        Me.BCs07tabDr9s2.EnterIndex = 0
        Me.BCs07tabDr9s2.EnterStop = False
        Me.BCs07tabDr9s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s2, "BCs07tabDr9s2")
        Me.BCs07tabDr9s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s2.Name = "BCs07tabDr9s2"
        Me.BCs07tabDr9s2.NemenitDisabledColor = False
        Me.BCs07tabDr9s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s2.NezobrazovatNulu = False
        Me.BCs07tabDr9s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr9s1
        '
        Me.BCs07tabDr9s1.EnterIndex = 0
        Me.BCs07tabDr9s1.EnterStop = False
        Me.BCs07tabDr9s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s1, "BCs07tabDr9s1")
        Me.BCs07tabDr9s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s1.Name = "BCs07tabDr9s1"
        Me.BCs07tabDr9s1.NemenitDisabledColor = False
        Me.BCs07tabDr9s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s1.NezobrazovatNulu = False
        Me.BCs07tabDr9s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s3
        '
        Me.BCs07tabDr8s3.EnterIndex = 0
        Me.BCs07tabDr8s3.EnterStop = False
        Me.BCs07tabDr8s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s3, "BCs07tabDr8s3")
        Me.BCs07tabDr8s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s3.Name = "BCs07tabDr8s3"
        Me.BCs07tabDr8s3.NemenitDisabledColor = False
        Me.BCs07tabDr8s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s3.NezobrazovatNulu = False
        Me.BCs07tabDr8s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s2
        '
        Me.BCs07tabDr8s2.EnterIndex = 0
        Me.BCs07tabDr8s2.EnterStop = False
        Me.BCs07tabDr8s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s2, "BCs07tabDr8s2")
        Me.BCs07tabDr8s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s2.Name = "BCs07tabDr8s2"
        Me.BCs07tabDr8s2.NemenitDisabledColor = False
        Me.BCs07tabDr8s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s2.NezobrazovatNulu = False
        Me.BCs07tabDr8s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr8s1
        '
        Me.BCs07tabDr8s1.EnterIndex = 0
        Me.BCs07tabDr8s1.EnterStop = False
        Me.BCs07tabDr8s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s1, "BCs07tabDr8s1")
        Me.BCs07tabDr8s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s1.Name = "BCs07tabDr8s1"
        Me.BCs07tabDr8s1.NemenitDisabledColor = False
        Me.BCs07tabDr8s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s1.NezobrazovatNulu = False
        Me.BCs07tabDr8s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr8datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr8datumDo, "BDs07tabDr8datumDo")
        Me.BDs07tabDr8datumDo.EnterIndex = 0
        Me.BDs07tabDr8datumDo.EnterStop = False
        Me.BDs07tabDr8datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumDo.Name = "BDs07tabDr8datumDo"
        Me.BDs07tabDr8datumDo.NoUpAndDown = True
        Me.BDs07tabDr8datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr8datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr8datumOd, "BDs07tabDr8datumOd")
        Me.BDs07tabDr8datumOd.EnterIndex = 0
        Me.BDs07tabDr8datumOd.EnterStop = False
        Me.BDs07tabDr8datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumOd.Name = "BDs07tabDr8datumOd"
        Me.BDs07tabDr8datumOd.NoUpAndDown = True
        Me.BDs07tabDr8datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr7s3
        '
        Me.BCs07tabDr7s3.EnterIndex = 0
        Me.BCs07tabDr7s3.EnterStop = False
        Me.BCs07tabDr7s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s3, "BCs07tabDr7s3")
        Me.BCs07tabDr7s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s3.Name = "BCs07tabDr7s3"
        Me.BCs07tabDr7s3.NemenitDisabledColor = False
        Me.BCs07tabDr7s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s3.NezobrazovatNulu = False
        Me.BCs07tabDr7s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr7s2
        '
        Me.BCs07tabDr7s2.EnterIndex = 0
        Me.BCs07tabDr7s2.EnterStop = False
        Me.BCs07tabDr7s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s2, "BCs07tabDr7s2")
        Me.BCs07tabDr7s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s2.Name = "BCs07tabDr7s2"
        Me.BCs07tabDr7s2.NemenitDisabledColor = False
        Me.BCs07tabDr7s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s2.NezobrazovatNulu = False
        Me.BCs07tabDr7s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr7s1
        '
        Me.BCs07tabDr7s1.EnterIndex = 0
        Me.BCs07tabDr7s1.EnterStop = False
        Me.BCs07tabDr7s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s1, "BCs07tabDr7s1")
        Me.BCs07tabDr7s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s1.Name = "BCs07tabDr7s1"
        Me.BCs07tabDr7s1.NemenitDisabledColor = False
        Me.BCs07tabDr7s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s1.NezobrazovatNulu = False
        Me.BCs07tabDr7s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs07tabDr7datumDo
        '
        resources.ApplyResources(Me.BDs07tabDr7datumDo, "BDs07tabDr7datumDo")
        Me.BDs07tabDr7datumDo.EnterIndex = 0
        Me.BDs07tabDr7datumDo.EnterStop = False
        Me.BDs07tabDr7datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumDo.Name = "BDs07tabDr7datumDo"
        Me.BDs07tabDr7datumDo.NoUpAndDown = True
        Me.BDs07tabDr7datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs07tabDr7datumOd
        '
        resources.ApplyResources(Me.BDs07tabDr7datumOd, "BDs07tabDr7datumOd")
        Me.BDs07tabDr7datumOd.EnterIndex = 0
        Me.BDs07tabDr7datumOd.EnterStop = False
        Me.BDs07tabDr7datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumOd.Name = "BDs07tabDr7datumOd"
        Me.BDs07tabDr7datumOd.NoUpAndDown = True
        Me.BDs07tabDr7datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs07tabDr6s3
        '
        Me.BCs07tabDr6s3.EnterIndex = 0
        Me.BCs07tabDr6s3.EnterStop = False
        Me.BCs07tabDr6s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s3, "BCs07tabDr6s3")
        Me.BCs07tabDr6s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s3.Name = "BCs07tabDr6s3"
        Me.BCs07tabDr6s3.NemenitDisabledColor = False
        Me.BCs07tabDr6s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s3.NezobrazovatNulu = False
        Me.BCs07tabDr6s3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs07tabDr6s2
        '
        Me.BCs07tabDr6s2.EnterIndex = 0
        Me.BCs07tabDr6s2.EnterStop = False
        Me.BCs07tabDr6s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s2, "BCs07tabDr6s2")
        Me.BCs07tabDr6s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s2.Name = "BCs07tabDr6s2"
        Me.BCs07tabDr6s2.NemenitDisabledColor = False
        Me.BCs07tabDr6s2.NezobrazovatKalkulacku = True

    End Sub

End Class
End Namespace
