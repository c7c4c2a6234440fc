Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        Me.BCs12z1zToho.EnterIndex = 0
        Me.BCs12z1zToho.EnterStop = False
        Me.BCs12z1zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1zToho, "BCs12z1zToho")
        Me.BCs12z1zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z1zToho.Name = "BCs12z1zToho"
        Me.BCs12z1zToho.NemenitDisabledColor = False
        Me.BCs12z1zToho.NezobrazovatKalkulacku = True
        Me.BCs12z1zToho.NezobrazovatNulu = False
        Me.BCs12z1zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1zToho.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12z1vydavky.EnterIndex = 0
        Me.BCs12z1vydavky.EnterStop = False
        Me.BCs12z1vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1vydavky, "BCs12z1vydavky")
        Me.BCs12z1vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z1vydavky.Name = "BCs12z1vydavky"
        Me.BCs12z1vydavky.NemenitDisabledColor = False
        Me.BCs12z1vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z1vydavky.NezobrazovatNulu = False
        Me.BCs12z1vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12z1Prijmy.EnterIndex = 0
        Me.BCs12z1Prijmy.EnterStop = False
        Me.BCs12z1Prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1Prijmy, "BCs12z1Prijmy")
        Me.BCs12z1Prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z1Prijmy.Name = "BCs12z1Prijmy"
        Me.BCs12z1Prijmy.NemenitDisabledColor = False
        Me.BCs12z1Prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z1Prijmy.NezobrazovatNulu = False
        Me.BCs12z1Prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1Prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1Prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs12z1stat.EnterIndex = 0
        Me.BTs12z1stat.EnterStop = False
        Me.BTs12z1stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z1stat, "BTs12z1stat")
        Me.BTs12z1stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z1stat.Name = "BTs12z1stat"
        Me.BTs12z1stat.NoUpAndDown = True
        Me.BTs12z1stat.ReadOnlyKeepNormalColors = True
        Me.BCs12r150.EnterIndex = 0
        Me.BCs12r150.EnterStop = False
        Me.BCs12r150.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r150, "BCs12r150")
        Me.BCs12r150.MenuManager = Me.BarManagerEdit
        Me.BCs12r150.Name = "BCs12r150"
        Me.BCs12r150.NemenitDisabledColor = False
        Me.BCs12r150.NezobrazovatKalkulacku = True
        Me.BCs12r150.NezobrazovatNulu = False
        Me.BCs12r150.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r150.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r150.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12r148.EnterIndex = 0
        Me.BCs12r148.EnterStop = False
        Me.BCs12r148.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r148, "BCs12r148")
        Me.BCs12r148.MenuManager = Me.BarManagerEdit
        Me.BCs12r148.Name = "BCs12r148"
        Me.BCs12r148.NemenitDisabledColor = False
        Me.BCs12r148.NezobrazovatKalkulacku = True
        Me.BCs12r148.NezobrazovatNulu = False
        Me.BCs12r148.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r148.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r148.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12r147.EnterIndex = 0
        Me.BCs12r147.EnterStop = False
        Me.BCs12r147.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r147, "BCs12r147")
        Me.BCs12r147.MenuManager = Me.BarManagerEdit
        Me.BCs12r147.Name = "BCs12r147"
        Me.BCs12r147.NemenitDisabledColor = False
        Me.BCs12r147.NezobrazovatKalkulacku = True
        Me.BCs12r147.NezobrazovatNulu = False
        Me.BCs12r147.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r147.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r147.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs12r145.EnterIndex = 0
        Me.BTs12r145.EnterStop = False
        Me.BTs12r145.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r145, "BTs12r145")
        Me.BTs12r145.MenuManager = Me.BarManagerEdit
        Me.BTs12r145.Name = "BTs12r145"
        Me.BTs12r145.NoUpAndDown = True
        Me.BTs12r145.ReadOnlyKeepNormalColors = True
        Me.BCs12r146.EnterIndex = 0
        Me.BCs12r146.EnterStop = False
        Me.BCs12r146.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r146, "BCs12r146")
        Me.BCs12r146.MenuManager = Me.BarManagerEdit
        Me.BCs12r146.Name = "BCs12r146"
        Me.BCs12r146.NemenitDisabledColor = False
        Me.BCs12r146.NezobrazovatKalkulacku = True
        Me.BCs12r146.NezobrazovatNulu = False
        Me.BCs12r146.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r146.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r146.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12osobitneZaznamy.EnterIndex = 0
        Me.BCs12osobitneZaznamy.EnterStop = False
        Me.BCs12osobitneZaznamy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12osobitneZaznamy, "BCs12osobitneZaznamy")
        Me.BCs12osobitneZaznamy.MenuManager = Me.BarManagerEdit
        Me.BCs12osobitneZaznamy.Name = "BCs12osobitneZaznamy"
        Me.BCs12osobitneZaznamy.Properties.Caption = resources.GetString("BCs12osobitneZaznamy.Properties.Caption")
        Me.BCs12suhlas.EnterIndex = 0
        Me.BCs12suhlas.EnterStop = False
        Me.BCs12suhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12suhlas, "BCs12suhlas")
        Me.BCs12suhlas.MenuManager = Me.BarManagerEdit
        Me.BCs12suhlas.Name = "BCs12suhlas"
        Me.BCs12suhlas.Properties.Caption = resources.GetString("BCs12suhlas.Properties.Caption")
        Me.BCs12neuplatnujemPar50.EnterIndex = 0
        Me.BCs12neuplatnujemPar50.EnterStop = False
        Me.BCs12neuplatnujemPar50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12neuplatnujemPar50, "BCs12neuplatnujemPar50")
        Me.BCs12neuplatnujemPar50.MenuManager = Me.BarManagerEdit
        Me.BCs12neuplatnujemPar50.Name = "BCs12neuplatnujemPar50"
        Me.BCs12neuplatnujemPar50.Properties.Caption = resources.GetString("BCs12neuplatnujemPar50.Properties.Caption")
        Me.BCs12r149.EnterIndex = 0
        Me.BCs12r149.EnterStop = False
        Me.BCs12r149.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r149, "BCs12r149")
        Me.BCs12r149.MenuManager = Me.BarManagerEdit
        Me.BCs12r149.Name = "BCs12r149"
        Me.BCs12r149.Properties.Caption = resources.GetString("BCs12r149.Properties.Caption")
        Me.BTs12Zaznamy.EnterIndex = 0
        Me.BTs12Zaznamy.EnterStop = False
        Me.BTs12Zaznamy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12Zaznamy, "BTs12Zaznamy")
        Me.BTs12Zaznamy.MenuManager = Me.BarManagerEdit
        Me.BTs12Zaznamy.Name = "BTs12Zaznamy"
        Me.BTs12Zaznamy.NoUpAndDown = True
        Me.BTs12Zaznamy.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelMeno.EnterIndex = 0
        Me.BTs12prijimatelMeno.EnterStop = False
        Me.BTs12prijimatelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelMeno, "BTs12prijimatelMeno")
        Me.BTs12prijimatelMeno.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelMeno.Name = "BTs12prijimatelMeno"
        Me.BTs12prijimatelMeno.NoUpAndDown = True
        Me.BTs12prijimatelMeno.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelICO.EnterIndex = 0
        Me.BTs12prijimatelICO.EnterStop = False
        Me.BTs12prijimatelICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelICO, "BTs12prijimatelICO")
        Me.BTs12prijimatelICO.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelICO.Name = "BTs12prijimatelICO"
        Me.BTs12prijimatelICO.NoUpAndDown = True
        Me.BTs12prijimatelICO.ReadOnlyKeepNormalColors = True
        Me.BCs12r151.EnterIndex = 0
        Me.BCs12r151.EnterStop = False
        Me.BCs12r151.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r151, "BCs12r151")
        Me.BCs12r151.MenuManager = Me.BarManagerEdit
        Me.BCs12r151.Name = "BCs12r151"
        Me.BCs12r151.NemenitDisabledColor = False
        Me.BCs12r151.NezobrazovatKalkulacku = True
        Me.BCs12r151.NezobrazovatNulu = False
        Me.BCs12r151.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r151.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r151.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r5.EnterIndex = 0
        Me.BCs12c4r5.EnterStop = False
        Me.BCs12c4r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r5, "BCs12c4r5")
        Me.BCs12c4r5.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r5.Name = "BCs12c4r5"
        Me.BCs12c4r5.NemenitDisabledColor = False
        Me.BCs12c4r5.NezobrazovatKalkulacku = True
        Me.BCs12c4r5.NezobrazovatNulu = False
        Me.BCs12c4r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r5.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r3.EnterIndex = 0
        Me.BCs12c4r3.EnterStop = False
        Me.BCs12c4r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r3, "BCs12c4r3")
        Me.BCs12c4r3.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r3.Name = "BCs12c4r3"
        Me.BCs12c4r3.NemenitDisabledColor = False
        Me.BCs12c4r3.NezobrazovatKalkulacku = True
        Me.BCs12c4r3.NezobrazovatNulu = False
        Me.BCs12c4r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r3.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r2.EnterIndex = 0
        Me.BCs12c4r2.EnterStop = False
        Me.BCs12c4r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r2, "BCs12c4r2")
        Me.BCs12c4r2.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r2.Name = "BCs12c4r2"
        Me.BCs12c4r2.NemenitDisabledColor = False
        Me.BCs12c4r2.NezobrazovatKalkulacku = True
        Me.BCs12c4r2.NezobrazovatNulu = False
        Me.BCs12c4r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r2.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs12c4r1.EnterIndex = 0
        Me.BCs12c4r1.EnterStop = False
        Me.BCs12c4r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r1, "BCs12c4r1")
        Me.BCs12c4r1.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r1.Name = "BCs12c4r1"
        Me.BCs12c4r1.NemenitDisabledColor = False
        Me.BCs12c4r1.NezobrazovatKalkulacku = True
        Me.BCs12c4r1.NezobrazovatNulu = False
        Me.BCs12c4r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r1.ZobrazovatNulyZaDesCiarkou = False
        Me.BChs12c4suhlas.EnterIndex = 0
        Me.BChs12c4suhlas.EnterStop = False
        Me.BChs12c4suhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12c4suhlas, "BChs12c4suhlas")
        Me.BChs12c4suhlas.MenuManager = Me.BarManagerEdit
        Me.BChs12c4suhlas.Name = "BChs12c4suhlas"
        Me.BChs12c4suhlas.Properties.Caption = resources.GetString("BChs12c4suhlas.Properties.Caption")
        Me.BCs12splnam3perc.EnterIndex = 0
        Me.BCs12splnam3perc.EnterStop = False
        Me.BCs12splnam3perc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12splnam3perc, "BCs12splnam3perc")
        Me.BCs12splnam3perc.MenuManager = Me.BarManagerEdit
        Me.BCs12splnam3perc.Name = "BCs12splnam3perc"
        Me.BCs12splnam3perc.Properties.Caption = resources.GetString("BCs12splnam3perc.Properties.Caption")
        resources.ApplyResources(Me.BTs12dic, "BTs12dic")
        Me.BTs12dic.EnterIndex = 0
        Me.BTs12dic.EnterStop = False
        Me.BTs12dic.HodnotaAutomatickyPamatat = False
        Me.BTs12dic.MenuManager = Me.BarManagerEdit
        Me.BTs12dic.Name = "BTs12dic"
        Me.BTs12dic.NoUpAndDown = True
        Me.BTs12dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox12.Image = My.Resources.Resources.dpfob25_121
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r131)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r130)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r129)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r128)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r127)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r126)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r125)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r124)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r123)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r122)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r121)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r120)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r119)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r118)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r117)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r116a)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r116)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r115)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r114)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r113)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r112)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r111)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r110)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r109)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r108)
        Me.XtraScrollableControl10.Controls.Add(Me.BCs10r107)
        Me.XtraScrollableControl10.Controls.Add(Me.BTs10dic)
        Me.XtraScrollableControl10.Controls.Add(Me.PictureBox10)
        resources.ApplyResources(Me.XtraScrollableControl10, "XtraScrollableControl10")
        Me.XtraScrollableControl10.Name = "XtraScrollableControl10"
        Me.BCs10r131.EnterIndex = 0
        Me.BCs10r131.EnterStop = False
        Me.BCs10r131.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r131, "BCs10r131")
        Me.BCs10r131.MenuManager = Me.BarManagerEdit
        Me.BCs10r131.Name = "BCs10r131"
        Me.BCs10r131.NemenitDisabledColor = False
        Me.BCs10r131.NezobrazovatKalkulacku = True
        Me.BCs10r131.NezobrazovatNulu = False
        Me.BCs10r131.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r131.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r131.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r130.EnterIndex = 0
        Me.BCs10r130.EnterStop = False
        Me.BCs10r130.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r130, "BCs10r130")
        Me.BCs10r130.MenuManager = Me.BarManagerEdit
        Me.BCs10r130.Name = "BCs10r130"
        Me.BCs10r130.NemenitDisabledColor = False
        Me.BCs10r130.NezobrazovatKalkulacku = True
        Me.BCs10r130.NezobrazovatNulu = False
        Me.BCs10r130.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r130.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r130.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r129.EnterIndex = 0
        Me.BCs10r129.EnterStop = False
        Me.BCs10r129.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r129, "BCs10r129")
        Me.BCs10r129.MenuManager = Me.BarManagerEdit
        Me.BCs10r129.Name = "BCs10r129"
        Me.BCs10r129.NemenitDisabledColor = False
        Me.BCs10r129.NezobrazovatKalkulacku = True
        Me.BCs10r129.NezobrazovatNulu = False
        Me.BCs10r129.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r129.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r129.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r128.EnterIndex = 0
        Me.BCs10r128.EnterStop = False
        Me.BCs10r128.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r128, "BCs10r128")
        Me.BCs10r128.MenuManager = Me.BarManagerEdit
        Me.BCs10r128.Name = "BCs10r128"
        Me.BCs10r128.NemenitDisabledColor = False
        Me.BCs10r128.NezobrazovatKalkulacku = True
        Me.BCs10r128.NezobrazovatNulu = False
        Me.BCs10r128.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r128.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r128.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r127.EnterIndex = 0
        Me.BCs10r127.EnterStop = False
        Me.BCs10r127.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r127, "BCs10r127")
        Me.BCs10r127.MenuManager = Me.BarManagerEdit
        Me.BCs10r127.Name = "BCs10r127"
        Me.BCs10r127.NemenitDisabledColor = False
        Me.BCs10r127.NezobrazovatKalkulacku = True
        Me.BCs10r127.NezobrazovatNulu = False
        Me.BCs10r127.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r127.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r127.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10r126, "BCs10r126")
        Me.BCs10r126.EnterIndex = 0
        Me.BCs10r126.EnterStop = False
        Me.BCs10r126.HodnotaAutomatickyPamatat = False
        Me.BCs10r126.MenuManager = Me.BarManagerEdit
        Me.BCs10r126.Name = "BCs10r126"
        Me.BCs10r126.NemenitDisabledColor = False
        Me.BCs10r126.NezobrazovatKalkulacku = True
        Me.BCs10r126.NezobrazovatNulu = False
        Me.BCs10r126.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r126.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r126.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r125.EnterIndex = 0
        Me.BCs10r125.EnterStop = False
        Me.BCs10r125.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r125, "BCs10r125")
        Me.BCs10r125.MenuManager = Me.BarManagerEdit
        Me.BCs10r125.Name = "BCs10r125"
        Me.BCs10r125.NemenitDisabledColor = False
        Me.BCs10r125.NezobrazovatKalkulacku = True
        Me.BCs10r125.NezobrazovatNulu = False
        Me.BCs10r125.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r125.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r125.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r124.EnterIndex = 0
        Me.BCs10r124.EnterStop = False
        Me.BCs10r124.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r124, "BCs10r124")
        Me.BCs10r124.MenuManager = Me.BarManagerEdit
        Me.BCs10r124.Name = "BCs10r124"
        Me.BCs10r124.NemenitDisabledColor = False
        Me.BCs10r124.NezobrazovatKalkulacku = True
        Me.BCs10r124.NezobrazovatNulu = False
        Me.BCs10r124.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r124.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r124.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r123.EnterIndex = 0
        Me.BCs10r123.EnterStop = False
        Me.BCs10r123.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r123, "BCs10r123")
        Me.BCs10r123.MenuManager = Me.BarManagerEdit
        Me.BCs10r123.Name = "BCs10r123"
        Me.BCs10r123.NemenitDisabledColor = False
        Me.BCs10r123.NezobrazovatKalkulacku = True
        Me.BCs10r123.NezobrazovatNulu = False
        Me.BCs10r123.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r123.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r123.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r122.EnterIndex = 0
        Me.BCs10r122.EnterStop = False
        Me.BCs10r122.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r122, "BCs10r122")
        Me.BCs10r122.MenuManager = Me.BarManagerEdit
        Me.BCs10r122.Name = "BCs10r122"
        Me.BCs10r122.NemenitDisabledColor = False
        Me.BCs10r122.NezobrazovatKalkulacku = True
        Me.BCs10r122.NezobrazovatNulu = False
        Me.BCs10r122.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r122.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r122.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r121.EnterIndex = 0
        Me.BCs10r121.EnterStop = False
        Me.BCs10r121.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r121, "BCs10r121")
        Me.BCs10r121.MenuManager = Me.BarManagerEdit
        Me.BCs10r121.Name = "BCs10r121"
        Me.BCs10r121.NemenitDisabledColor = False
        Me.BCs10r121.NezobrazovatKalkulacku = True
        Me.BCs10r121.NezobrazovatNulu = False
        Me.BCs10r121.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r121.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r121.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r120.EnterIndex = 0
        Me.BCs10r120.EnterStop = False
        Me.BCs10r120.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r120, "BCs10r120")
        Me.BCs10r120.MenuManager = Me.BarManagerEdit
        Me.BCs10r120.Name = "BCs10r120"
        Me.BCs10r120.NemenitDisabledColor = False
        Me.BCs10r120.NezobrazovatKalkulacku = True
        Me.BCs10r120.NezobrazovatNulu = False
        Me.BCs10r120.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r120.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r120.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r119.EnterIndex = 0
        Me.BCs10r119.EnterStop = False
        Me.BCs10r119.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r119, "BCs10r119")
        Me.BCs10r119.MenuManager = Me.BarManagerEdit
        Me.BCs10r119.Name = "BCs10r119"
        Me.BCs10r119.NemenitDisabledColor = False
        Me.BCs10r119.NezobrazovatKalkulacku = True
        Me.BCs10r119.NezobrazovatNulu = False
        Me.BCs10r119.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r119.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r119.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10r118, "BCs10r118")
        Me.BCs10r118.EnterIndex = 0
        Me.BCs10r118.EnterStop = False
        Me.BCs10r118.HodnotaAutomatickyPamatat = False
        Me.BCs10r118.MenuManager = Me.BarManagerEdit
        Me.BCs10r118.Name = "BCs10r118"
        Me.BCs10r118.NemenitDisabledColor = False
        Me.BCs10r118.NezobrazovatKalkulacku = True
        Me.BCs10r118.NezobrazovatNulu = False
        Me.BCs10r118.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r118.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r118.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r117.EnterIndex = 0
        Me.BCs10r117.EnterStop = False
        Me.BCs10r117.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r117, "BCs10r117")
        Me.BCs10r117.MenuManager = Me.BarManagerEdit
        Me.BCs10r117.Name = "BCs10r117"
        Me.BCs10r117.NemenitDisabledColor = False
        Me.BCs10r117.NezobrazovatKalkulacku = True
        Me.BCs10r117.NezobrazovatNulu = False
        Me.BCs10r117.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r117.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r117.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r116a.EnterIndex = 0
        Me.BCs10r116a.EnterStop = False
        Me.BCs10r116a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r116a, "BCs10r116a")
        Me.BCs10r116a.MenuManager = Me.BarManagerEdit
        Me.BCs10r116a.Name = "BCs10r116a"
        Me.BCs10r116a.NemenitDisabledColor = False
        Me.BCs10r116a.NezobrazovatKalkulacku = True
        Me.BCs10r116a.NezobrazovatNulu = False
        Me.BCs10r116a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r116a.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r116.EnterIndex = 0
        Me.BCs10r116.EnterStop = False
        Me.BCs10r116.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r116, "BCs10r116")
        Me.BCs10r116.MenuManager = Me.BarManagerEdit
        Me.BCs10r116.Name = "BCs10r116"
        Me.BCs10r116.NemenitDisabledColor = False
        Me.BCs10r116.NezobrazovatKalkulacku = True
        Me.BCs10r116.NezobrazovatNulu = False
        Me.BCs10r116.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r116.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r115.EnterIndex = 0
        Me.BCs10r115.EnterStop = False
        Me.BCs10r115.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r115, "BCs10r115")
        Me.BCs10r115.MenuManager = Me.BarManagerEdit
        Me.BCs10r115.Name = "BCs10r115"
        Me.BCs10r115.NemenitDisabledColor = False
        Me.BCs10r115.NezobrazovatKalkulacku = True
        Me.BCs10r115.NezobrazovatNulu = False
        Me.BCs10r115.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r115.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r115.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs10r114, "BCs10r114")
        Me.BCs10r114.EnterIndex = 0
        Me.BCs10r114.EnterStop = False
        Me.BCs10r114.HodnotaAutomatickyPamatat = False
        Me.BCs10r114.MenuManager = Me.BarManagerEdit
        Me.BCs10r114.Name = "BCs10r114"
        Me.BCs10r114.NemenitDisabledColor = False
        Me.BCs10r114.NezobrazovatKalkulacku = True
        Me.BCs10r114.NezobrazovatNulu = False
        Me.BCs10r114.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r114.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r114.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r113.EnterIndex = 0
        Me.BCs10r113.EnterStop = False
        Me.BCs10r113.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r113, "BCs10r113")
        Me.BCs10r113.MenuManager = Me.BarManagerEdit
        Me.BCs10r113.Name = "BCs10r113"
        Me.BCs10r113.NemenitDisabledColor = False
        Me.BCs10r113.NezobrazovatKalkulacku = True
        Me.BCs10r113.NezobrazovatNulu = False
        Me.BCs10r113.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r113.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r113.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r112.EnterIndex = 0
        Me.BCs10r112.EnterStop = False
        Me.BCs10r112.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r112, "BCs10r112")
        Me.BCs10r112.MenuManager = Me.BarManagerEdit
        Me.BCs10r112.Name = "BCs10r112"
        Me.BCs10r112.NemenitDisabledColor = False
        Me.BCs10r112.NezobrazovatKalkulacku = True
        Me.BCs10r112.NezobrazovatNulu = False
        Me.BCs10r112.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r112.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r112.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r111.EnterIndex = 0
        Me.BCs10r111.EnterStop = False
        Me.BCs10r111.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r111, "BCs10r111")
        Me.BCs10r111.MenuManager = Me.BarManagerEdit
        Me.BCs10r111.Name = "BCs10r111"
        Me.BCs10r111.NemenitDisabledColor = False
        Me.BCs10r111.NezobrazovatKalkulacku = True
        Me.BCs10r111.NezobrazovatNulu = False
        Me.BCs10r111.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r111.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r111.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r110.EnterIndex = 0
        Me.BCs10r110.EnterStop = False
        Me.BCs10r110.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r110, "BCs10r110")
        Me.BCs10r110.MenuManager = Me.BarManagerEdit
        Me.BCs10r110.Name = "BCs10r110"
        Me.BCs10r110.NemenitDisabledColor = False
        Me.BCs10r110.NezobrazovatKalkulacku = True
        Me.BCs10r110.NezobrazovatNulu = False
        Me.BCs10r110.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r110.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r110.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r109.EnterIndex = 0
        Me.BCs10r109.EnterStop = False
        Me.BCs10r109.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r109, "BCs10r109")
        Me.BCs10r109.MenuManager = Me.BarManagerEdit
        Me.BCs10r109.Name = "BCs10r109"
        Me.BCs10r109.NemenitDisabledColor = False
        Me.BCs10r109.NezobrazovatKalkulacku = True
        Me.BCs10r109.NezobrazovatNulu = False
        Me.BCs10r109.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r109.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r109.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r108.EnterIndex = 0
        Me.BCs10r108.EnterStop = False
        Me.BCs10r108.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r108, "BCs10r108")
        Me.BCs10r108.MenuManager = Me.BarManagerEdit
        Me.BCs10r108.Name = "BCs10r108"
        Me.BCs10r108.NemenitDisabledColor = False
        Me.BCs10r108.NezobrazovatKalkulacku = True
        Me.BCs10r108.NezobrazovatNulu = False
        Me.BCs10r108.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r108.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r108.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs10r107.EnterIndex = 0
        Me.BCs10r107.EnterStop = False
        Me.BCs10r107.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs10r107, "BCs10r107")
        Me.BCs10r107.MenuManager = Me.BarManagerEdit
        Me.BCs10r107.Name = "BCs10r107"
        Me.BCs10r107.NemenitDisabledColor = False
        Me.BCs10r107.NezobrazovatKalkulacku = True
        Me.BCs10r107.NezobrazovatNulu = False
        Me.BCs10r107.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r107.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r107.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic, "BTs10dic")
        Me.BTs10dic.EnterIndex = 0
        Me.BTs10dic.EnterStop = False
        Me.BTs10dic.HodnotaAutomatickyPamatat = False
        Me.BTs10dic.MenuManager = Me.BarManagerEdit
        Me.BTs10dic.Name = "BTs10dic"
        Me.BTs10dic.NoUpAndDown = True
        Me.BTs10dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox10.Image = My.Resources.Resources.dpfob25_101
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r106)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r105)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r104)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r103)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r102)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r101)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r097)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r100)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r096)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r099)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r095)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r098)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r094)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r093)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r090)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r092)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r089)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r091)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r088)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r087)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r086)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09s083)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r085)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r082)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r084)
        Me.XtraScrollableControl9.Controls.Add(Me.BCs09r081)
        Me.XtraScrollableControl9.Controls.Add(Me.BTs09dic)
        Me.XtraScrollableControl9.Controls.Add(Me.PictureBox9)
        resources.ApplyResources(Me.XtraScrollableControl9, "XtraScrollableControl9")
        Me.XtraScrollableControl9.Name = "XtraScrollableControl9"
        Me.BCs09r106.EnterIndex = 0
        Me.BCs09r106.EnterStop = False
        Me.BCs09r106.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r106, "BCs09r106")
        Me.BCs09r106.MenuManager = Me.BarManagerEdit
        Me.BCs09r106.Name = "BCs09r106"
        Me.BCs09r106.NemenitDisabledColor = False
        Me.BCs09r106.NezobrazovatKalkulacku = True
        Me.BCs09r106.NezobrazovatNulu = False
        Me.BCs09r106.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r106.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r106.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r105.EnterIndex = 0
        Me.BCs09r105.EnterStop = False
        Me.BCs09r105.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r105, "BCs09r105")
        Me.BCs09r105.MenuManager = Me.BarManagerEdit
        Me.BCs09r105.Name = "BCs09r105"
        Me.BCs09r105.NemenitDisabledColor = False
        Me.BCs09r105.NezobrazovatKalkulacku = True
        Me.BCs09r105.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
