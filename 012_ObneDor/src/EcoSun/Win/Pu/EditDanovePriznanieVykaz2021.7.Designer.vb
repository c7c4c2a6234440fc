Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2021))
        CType(Me.BCs08tabHr02vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr02prijmy.EnterIndex = 0
        Me.BCs08tabHr02prijmy.EnterStop = False
        Me.BCs08tabHr02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02prijmy, "BCs08tabHr02prijmy")
        Me.BCs08tabHr02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02prijmy.Name = "BCs08tabHr02prijmy"
        Me.BCs08tabHr02prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr02prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02prijmy.NezobrazovatNulu = False
        CType(Me.BCs08tabHr02prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr01.EnterIndex = 0
        Me.BCs08tabHr01.EnterStop = False
        Me.BCs08tabHr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr01, "BCs08tabHr01")
        Me.BCs08tabHr01.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr01.Name = "BCs08tabHr01"
        Me.BCs08tabHr01.NemenitDisabledColor = False
        Me.BCs08tabHr01.NezobrazovatKalkulacku = True
        Me.BCs08tabHr01.NezobrazovatNulu = False
        CType(Me.BCs08tabHr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr01.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs08tabG3r4, "BCs08tabG3r4")
        Me.BCs08tabG3r4.EnterIndex = 0
        Me.BCs08tabG3r4.EnterStop = False
        Me.BCs08tabG3r4.HodnotaAutomatickyPamatat = False
        Me.BCs08tabG3r4.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r4.Name = "BCs08tabG3r4"
        Me.BCs08tabG3r4.NemenitDisabledColor = False
        Me.BCs08tabG3r4.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r4.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r4.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r3.EnterIndex = 0
        Me.BCs08tabG3r3.EnterStop = False
        Me.BCs08tabG3r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r3, "BCs08tabG3r3")
        Me.BCs08tabG3r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r3.Name = "BCs08tabG3r3"
        Me.BCs08tabG3r3.NemenitDisabledColor = False
        Me.BCs08tabG3r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r2.EnterIndex = 0
        Me.BCs08tabG3r2.EnterStop = False
        Me.BCs08tabG3r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r2, "BCs08tabG3r2")
        Me.BCs08tabG3r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r2.Name = "BCs08tabG3r2"
        Me.BCs08tabG3r2.NemenitDisabledColor = False
        Me.BCs08tabG3r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG3r1.EnterIndex = 0
        Me.BCs08tabG3r1.EnterStop = False
        Me.BCs08tabG3r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG3r1, "BCs08tabG3r1")
        Me.BCs08tabG3r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG3r1.Name = "BCs08tabG3r1"
        Me.BCs08tabG3r1.NemenitDisabledColor = False
        Me.BCs08tabG3r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG3r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG3r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG3r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r3.EnterIndex = 0
        Me.BCs08tabG2r3.EnterStop = False
        Me.BCs08tabG2r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r3, "BCs08tabG2r3")
        Me.BCs08tabG2r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r3.Name = "BCs08tabG2r3"
        Me.BCs08tabG2r3.NemenitDisabledColor = False
        Me.BCs08tabG2r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r2.EnterIndex = 0
        Me.BCs08tabG2r2.EnterStop = False
        Me.BCs08tabG2r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r2, "BCs08tabG2r2")
        Me.BCs08tabG2r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r2.Name = "BCs08tabG2r2"
        Me.BCs08tabG2r2.NemenitDisabledColor = False
        Me.BCs08tabG2r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG2r1.EnterIndex = 0
        Me.BCs08tabG2r1.EnterStop = False
        Me.BCs08tabG2r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG2r1, "BCs08tabG2r1")
        Me.BCs08tabG2r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG2r1.Name = "BCs08tabG2r1"
        Me.BCs08tabG2r1.NemenitDisabledColor = False
        Me.BCs08tabG2r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG2r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG2r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG2r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r3.EnterIndex = 0
        Me.BCs08tabG1r3.EnterStop = False
        Me.BCs08tabG1r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r3, "BCs08tabG1r3")
        Me.BCs08tabG1r3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r3.Name = "BCs08tabG1r3"
        Me.BCs08tabG1r3.NemenitDisabledColor = False
        Me.BCs08tabG1r3.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r3.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r2.EnterIndex = 0
        Me.BCs08tabG1r2.EnterStop = False
        Me.BCs08tabG1r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r2, "BCs08tabG1r2")
        Me.BCs08tabG1r2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r2.Name = "BCs08tabG1r2"
        Me.BCs08tabG1r2.NemenitDisabledColor = False
        Me.BCs08tabG1r2.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r2.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabG1r1.EnterIndex = 0
        Me.BCs08tabG1r1.EnterStop = False
        Me.BCs08tabG1r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabG1r1, "BCs08tabG1r1")
        Me.BCs08tabG1r1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabG1r1.Name = "BCs08tabG1r1"
        Me.BCs08tabG1r1.NemenitDisabledColor = False
        Me.BCs08tabG1r1.NezobrazovatKalkulacku = True
        Me.BCs08tabG1r1.NezobrazovatNulu = False
        CType(Me.BCs08tabG1r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabG1r1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs08tabFr3, "BCs08tabFr3")
        Me.BCs08tabFr3.EnterIndex = 0
        Me.BCs08tabFr3.EnterStop = False
        Me.BCs08tabFr3.HodnotaAutomatickyPamatat = False
        Me.BCs08tabFr3.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr3.Name = "BCs08tabFr3"
        Me.BCs08tabFr3.NemenitDisabledColor = False
        Me.BCs08tabFr3.NezobrazovatKalkulacku = True
        Me.BCs08tabFr3.NezobrazovatNulu = False
        CType(Me.BCs08tabFr3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabFr2.EnterIndex = 0
        Me.BCs08tabFr2.EnterStop = False
        Me.BCs08tabFr2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr2, "BCs08tabFr2")
        Me.BCs08tabFr2.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr2.Name = "BCs08tabFr2"
        Me.BCs08tabFr2.NemenitDisabledColor = False
        Me.BCs08tabFr2.NezobrazovatKalkulacku = True
        Me.BCs08tabFr2.NezobrazovatNulu = False
        CType(Me.BCs08tabFr2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabFr1.EnterIndex = 0
        Me.BCs08tabFr1.EnterStop = False
        Me.BCs08tabFr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabFr1, "BCs08tabFr1")
        Me.BCs08tabFr1.MenuManager = Me.BarManagerEdit
        Me.BCs08tabFr1.Name = "BCs08tabFr1"
        Me.BCs08tabFr1.NemenitDisabledColor = False
        Me.BCs08tabFr1.NezobrazovatKalkulacku = True
        Me.BCs08tabFr1.NezobrazovatNulu = False
        CType(Me.BCs08tabFr1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        Me.BTs08dic.MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox8.Image = My.Resources.Resources.dppo21_08
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr10)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr09)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr08)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr07)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr06)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr05)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr04)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr03)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr02)
        Me.XtraScrollableControl7.Controls.Add(Me.BCs07tabEr01)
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
        Me.BCs07tabEr10.EnterIndex = 0
        Me.BCs07tabEr10.EnterStop = False
        Me.BCs07tabEr10.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr10, "BCs07tabEr10")
        Me.BCs07tabEr10.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr10.Name = "BCs07tabEr10"
        Me.BCs07tabEr10.NemenitDisabledColor = False
        Me.BCs07tabEr10.NezobrazovatKalkulacku = True
        Me.BCs07tabEr10.NezobrazovatNulu = False
        CType(Me.BCs07tabEr10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr10.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr09.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr07.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr06.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr06.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr05.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr04.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr03.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs07tabEr02.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr02.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabEr01.EnterIndex = 0
        Me.BCs07tabEr01.EnterStop = False
        Me.BCs07tabEr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabEr01, "BCs07tabEr01")
        Me.BCs07tabEr01.MenuManager = Me.BarManagerEdit
        Me.BCs07tabEr01.Name = "BCs07tabEr01"
        Me.BCs07tabEr01.NemenitDisabledColor = False
        Me.BCs07tabEr01.NezobrazovatKalkulacku = True
        Me.BCs07tabEr01.NezobrazovatNulu = False
        CType(Me.BCs07tabEr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabEr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabEr01.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr9s3.EnterIndex = 0
        Me.BCs07tabDr9s3.EnterStop = False
        Me.BCs07tabDr9s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s3, "BCs07tabDr9s3")
        Me.BCs07tabDr9s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s3.Name = "BCs07tabDr9s3"
        Me.BCs07tabDr9s3.NemenitDisabledColor = False
        Me.BCs07tabDr9s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s3.NezobrazovatNulu = False
        CType(Me.BCs07tabDr9s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr9s2.EnterIndex = 0
        Me.BCs07tabDr9s2.EnterStop = False
        Me.BCs07tabDr9s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s2, "BCs07tabDr9s2")
        Me.BCs07tabDr9s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s2.Name = "BCs07tabDr9s2"
        Me.BCs07tabDr9s2.NemenitDisabledColor = False
        Me.BCs07tabDr9s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s2.NezobrazovatNulu = False
        CType(Me.BCs07tabDr9s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr9s1.EnterIndex = 0
        Me.BCs07tabDr9s1.EnterStop = False
        Me.BCs07tabDr9s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr9s1, "BCs07tabDr9s1")
        Me.BCs07tabDr9s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr9s1.Name = "BCs07tabDr9s1"
        Me.BCs07tabDr9s1.NemenitDisabledColor = False
        Me.BCs07tabDr9s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr9s1.NezobrazovatNulu = False
        CType(Me.BCs07tabDr9s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr9s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr9s1.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr8s3.EnterIndex = 0
        Me.BCs07tabDr8s3.EnterStop = False
        Me.BCs07tabDr8s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s3, "BCs07tabDr8s3")
        Me.BCs07tabDr8s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s3.Name = "BCs07tabDr8s3"
        Me.BCs07tabDr8s3.NemenitDisabledColor = False
        Me.BCs07tabDr8s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s3.NezobrazovatNulu = False
        CType(Me.BCs07tabDr8s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr8s2.EnterIndex = 0
        Me.BCs07tabDr8s2.EnterStop = False
        Me.BCs07tabDr8s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s2, "BCs07tabDr8s2")
        Me.BCs07tabDr8s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s2.Name = "BCs07tabDr8s2"
        Me.BCs07tabDr8s2.NemenitDisabledColor = False
        Me.BCs07tabDr8s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s2.NezobrazovatNulu = False
        CType(Me.BCs07tabDr8s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr8s1.EnterIndex = 0
        Me.BCs07tabDr8s1.EnterStop = False
        Me.BCs07tabDr8s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr8s1, "BCs07tabDr8s1")
        Me.BCs07tabDr8s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr8s1.Name = "BCs07tabDr8s1"
        Me.BCs07tabDr8s1.NemenitDisabledColor = False
        Me.BCs07tabDr8s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr8s1.NezobrazovatNulu = False
        CType(Me.BCs07tabDr8s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr8s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr8s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs07tabDr8datumDo, "BDs07tabDr8datumDo")
        Me.BDs07tabDr8datumDo.EnterIndex = 0
        Me.BDs07tabDr8datumDo.EnterStop = False
        Me.BDs07tabDr8datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumDo.Name = "BDs07tabDr8datumDo"
        Me.BDs07tabDr8datumDo.NoUpAndDown = True
        CType(Me.BDs07tabDr8datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs07tabDr8datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs07tabDr8datumOd, "BDs07tabDr8datumOd")
        Me.BDs07tabDr8datumOd.EnterIndex = 0
        Me.BDs07tabDr8datumOd.EnterStop = False
        Me.BDs07tabDr8datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr8datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr8datumOd.Name = "BDs07tabDr8datumOd"
        Me.BDs07tabDr8datumOd.NoUpAndDown = True
        CType(Me.BDs07tabDr8datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs07tabDr8datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr8datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr8datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr8datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs07tabDr7s3.EnterIndex = 0
        Me.BCs07tabDr7s3.EnterStop = False
        Me.BCs07tabDr7s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s3, "BCs07tabDr7s3")
        Me.BCs07tabDr7s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s3.Name = "BCs07tabDr7s3"
        Me.BCs07tabDr7s3.NemenitDisabledColor = False
        Me.BCs07tabDr7s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s3.NezobrazovatNulu = False
        CType(Me.BCs07tabDr7s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr7s2.EnterIndex = 0
        Me.BCs07tabDr7s2.EnterStop = False
        Me.BCs07tabDr7s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s2, "BCs07tabDr7s2")
        Me.BCs07tabDr7s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s2.Name = "BCs07tabDr7s2"
        Me.BCs07tabDr7s2.NemenitDisabledColor = False
        Me.BCs07tabDr7s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s2.NezobrazovatNulu = False
        CType(Me.BCs07tabDr7s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr7s1.EnterIndex = 0
        Me.BCs07tabDr7s1.EnterStop = False
        Me.BCs07tabDr7s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr7s1, "BCs07tabDr7s1")
        Me.BCs07tabDr7s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr7s1.Name = "BCs07tabDr7s1"
        Me.BCs07tabDr7s1.NemenitDisabledColor = False
        Me.BCs07tabDr7s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr7s1.NezobrazovatNulu = False
        CType(Me.BCs07tabDr7s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr7s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr7s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs07tabDr7datumDo, "BDs07tabDr7datumDo")
        Me.BDs07tabDr7datumDo.EnterIndex = 0
        Me.BDs07tabDr7datumDo.EnterStop = False
        Me.BDs07tabDr7datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumDo.Name = "BDs07tabDr7datumDo"
        Me.BDs07tabDr7datumDo.NoUpAndDown = True
        CType(Me.BDs07tabDr7datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs07tabDr7datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs07tabDr7datumOd, "BDs07tabDr7datumOd")
        Me.BDs07tabDr7datumOd.EnterIndex = 0
        Me.BDs07tabDr7datumOd.EnterStop = False
        Me.BDs07tabDr7datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr7datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr7datumOd.Name = "BDs07tabDr7datumOd"
        Me.BDs07tabDr7datumOd.NoUpAndDown = True
        CType(Me.BDs07tabDr7datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs07tabDr7datumOd.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr7datumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr7datumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr7datumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs07tabDr6s3.EnterIndex = 0
        Me.BCs07tabDr6s3.EnterStop = False
        Me.BCs07tabDr6s3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s3, "BCs07tabDr6s3")
        Me.BCs07tabDr6s3.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s3.Name = "BCs07tabDr6s3"
        Me.BCs07tabDr6s3.NemenitDisabledColor = False
        Me.BCs07tabDr6s3.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s3.NezobrazovatNulu = False
        CType(Me.BCs07tabDr6s3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr6s2.EnterIndex = 0
        Me.BCs07tabDr6s2.EnterStop = False
        Me.BCs07tabDr6s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s2, "BCs07tabDr6s2")
        Me.BCs07tabDr6s2.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s2.Name = "BCs07tabDr6s2"
        Me.BCs07tabDr6s2.NemenitDisabledColor = False
        Me.BCs07tabDr6s2.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s2.NezobrazovatNulu = False
        CType(Me.BCs07tabDr6s2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs07tabDr6s1.EnterIndex = 0
        Me.BCs07tabDr6s1.EnterStop = False
        Me.BCs07tabDr6s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs07tabDr6s1, "BCs07tabDr6s1")
        Me.BCs07tabDr6s1.MenuManager = Me.BarManagerEdit
        Me.BCs07tabDr6s1.Name = "BCs07tabDr6s1"
        Me.BCs07tabDr6s1.NemenitDisabledColor = False
        Me.BCs07tabDr6s1.NezobrazovatKalkulacku = True
        Me.BCs07tabDr6s1.NezobrazovatNulu = False
        CType(Me.BCs07tabDr6s1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs07tabDr6s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs07tabDr6s1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs07tabDr6datumDo, "BDs07tabDr6datumDo")
        Me.BDs07tabDr6datumDo.EnterIndex = 0
        Me.BDs07tabDr6datumDo.EnterStop = False
        Me.BDs07tabDr6datumDo.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr6datumDo.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr6datumDo.Name = "BDs07tabDr6datumDo"
        Me.BDs07tabDr6datumDo.NoUpAndDown = True
        CType(Me.BDs07tabDr6datumDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDs07tabDr6datumDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs07tabDr6datumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs07tabDr6datumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs07tabDr6datumOd, "BDs07tabDr6datumOd")
        Me.BDs07tabDr6datumOd.EnterIndex = 0
        Me.BDs07tabDr6datumOd.EnterStop = False
        Me.BDs07tabDr6datumOd.HodnotaAutomatickyPamatat = False
        Me.BDs07tabDr6datumOd.MenuManager = Me.BarManagerEdit
        Me.BDs07tabDr6datumOd.Name = "BDs07tabDr6datumOd"
        Me.BDs07tabDr6datumOd.NoUpAndDown = True
        CType(Me.BDs07tabDr6datumOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs07tabDr6datumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})

    End Sub

End Class
End Namespace
