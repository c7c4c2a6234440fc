Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        CType(Me.BCs12c4r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs12c4r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.PictureBox12.Image = My.Resources.Resources._12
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
        CType(Me.BCs10r131.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r131.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r130.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r130.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r129.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r129.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r128.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r128.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r127.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r127.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r126.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r126.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r125.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r125.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r124.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r124.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r123.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r123.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r122.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r122.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r121.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r121.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r120.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r120.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r119.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r119.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r118.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r118.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r117.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r117.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r116a.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r116.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r115.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r115.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r114.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r114.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r113.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r113.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r112.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r112.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r111.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r111.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r110.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r110.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r109.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r109.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r108.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r108.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs10r107.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r107.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs10r107.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs10dic, "BTs10dic")
        Me.BTs10dic.EnterIndex = 0
        Me.BTs10dic.EnterStop = False
        Me.BTs10dic.HodnotaAutomatickyPamatat = False
        Me.BTs10dic.MenuManager = Me.BarManagerEdit
        Me.BTs10dic.Name = "BTs10dic"
        Me.BTs10dic.NoUpAndDown = True
        Me.BTs10dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox10.Image = My.Resources.Resources._10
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
        CType(Me.BCs09r106.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r106.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        CType(Me.BCs09r105.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r105.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r105.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r104.EnterIndex = 0
        Me.BCs09r104.EnterStop = False
        Me.BCs09r104.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r104, "BCs09r104")
        Me.BCs09r104.MenuManager = Me.BarManagerEdit
        Me.BCs09r104.Name = "BCs09r104"
        Me.BCs09r104.NemenitDisabledColor = False
        Me.BCs09r104.NezobrazovatKalkulacku = True
        Me.BCs09r104.NezobrazovatNulu = False
        CType(Me.BCs09r104.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r104.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r104.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r103.EnterIndex = 0
        Me.BCs09r103.EnterStop = False
        Me.BCs09r103.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r103, "BCs09r103")
        Me.BCs09r103.MenuManager = Me.BarManagerEdit
        Me.BCs09r103.Name = "BCs09r103"
        Me.BCs09r103.NemenitDisabledColor = False
        Me.BCs09r103.NezobrazovatKalkulacku = True
        Me.BCs09r103.NezobrazovatNulu = False
        CType(Me.BCs09r103.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r103.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r103.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r102.EnterIndex = 0
        Me.BCs09r102.EnterStop = False
        Me.BCs09r102.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r102, "BCs09r102")
        Me.BCs09r102.MenuManager = Me.BarManagerEdit
        Me.BCs09r102.Name = "BCs09r102"
        Me.BCs09r102.NemenitDisabledColor = False
        Me.BCs09r102.NezobrazovatKalkulacku = True
        Me.BCs09r102.NezobrazovatNulu = False
        CType(Me.BCs09r102.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r102.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r102.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r101.EnterIndex = 0
        Me.BCs09r101.EnterStop = False
        Me.BCs09r101.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r101, "BCs09r101")
        Me.BCs09r101.MenuManager = Me.BarManagerEdit
        Me.BCs09r101.Name = "BCs09r101"
        Me.BCs09r101.NemenitDisabledColor = False
        Me.BCs09r101.NezobrazovatKalkulacku = True
        Me.BCs09r101.NezobrazovatNulu = False
        CType(Me.BCs09r101.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r101.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r101.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r097.EnterIndex = 0
        Me.BCs09r097.EnterStop = False
        Me.BCs09r097.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r097, "BCs09r097")
        Me.BCs09r097.MenuManager = Me.BarManagerEdit
        Me.BCs09r097.Name = "BCs09r097"
        Me.BCs09r097.NemenitDisabledColor = False
        Me.BCs09r097.NezobrazovatKalkulacku = True
        Me.BCs09r097.NezobrazovatNulu = False
        CType(Me.BCs09r097.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r097.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r097.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r100.EnterIndex = 0
        Me.BCs09r100.EnterStop = False
        Me.BCs09r100.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r100, "BCs09r100")
        Me.BCs09r100.MenuManager = Me.BarManagerEdit
        Me.BCs09r100.Name = "BCs09r100"
        Me.BCs09r100.NemenitDisabledColor = False
        Me.BCs09r100.NezobrazovatKalkulacku = True
        Me.BCs09r100.NezobrazovatNulu = False
        CType(Me.BCs09r100.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r100.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r100.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r096.EnterIndex = 0
        Me.BCs09r096.EnterStop = False
        Me.BCs09r096.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r096, "BCs09r096")
        Me.BCs09r096.MenuManager = Me.BarManagerEdit
        Me.BCs09r096.Name = "BCs09r096"
        Me.BCs09r096.NemenitDisabledColor = False
        Me.BCs09r096.NezobrazovatKalkulacku = True
        Me.BCs09r096.NezobrazovatNulu = False
        CType(Me.BCs09r096.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r096.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r096.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r099.EnterIndex = 0
        Me.BCs09r099.EnterStop = False
        Me.BCs09r099.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r099, "BCs09r099")
        Me.BCs09r099.MenuManager = Me.BarManagerEdit
        Me.BCs09r099.Name = "BCs09r099"
        Me.BCs09r099.NemenitDisabledColor = False
        Me.BCs09r099.NezobrazovatKalkulacku = True
        Me.BCs09r099.NezobrazovatNulu = False
        CType(Me.BCs09r099.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r099.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r099.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r095.EnterIndex = 0
        Me.BCs09r095.EnterStop = False
        Me.BCs09r095.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r095, "BCs09r095")
        Me.BCs09r095.MenuManager = Me.BarManagerEdit
        Me.BCs09r095.Name = "BCs09r095"
        Me.BCs09r095.NemenitDisabledColor = False
        Me.BCs09r095.NezobrazovatKalkulacku = True
        Me.BCs09r095.NezobrazovatNulu = False
        CType(Me.BCs09r095.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r095.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r095.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r098.EnterIndex = 0
        Me.BCs09r098.EnterStop = False
        Me.BCs09r098.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r098, "BCs09r098")
        Me.BCs09r098.MenuManager = Me.BarManagerEdit
        Me.BCs09r098.Name = "BCs09r098"
        Me.BCs09r098.NemenitDisabledColor = False
        Me.BCs09r098.NezobrazovatKalkulacku = True
        Me.BCs09r098.NezobrazovatNulu = False
        CType(Me.BCs09r098.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r098.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r098.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r094.EnterIndex = 0
        Me.BCs09r094.EnterStop = False
        Me.BCs09r094.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r094, "BCs09r094")
        Me.BCs09r094.MenuManager = Me.BarManagerEdit
        Me.BCs09r094.Name = "BCs09r094"
        Me.BCs09r094.NemenitDisabledColor = False
        Me.BCs09r094.NezobrazovatKalkulacku = True
        Me.BCs09r094.NezobrazovatNulu = False
        CType(Me.BCs09r094.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r094.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r094.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r093.EnterIndex = 0
        Me.BCs09r093.EnterStop = False
        Me.BCs09r093.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r093, "BCs09r093")
        Me.BCs09r093.MenuManager = Me.BarManagerEdit
        Me.BCs09r093.Name = "BCs09r093"
        Me.BCs09r093.NemenitDisabledColor = False
        Me.BCs09r093.NezobrazovatKalkulacku = True
        Me.BCs09r093.NezobrazovatNulu = False
        CType(Me.BCs09r093.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r093.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r093.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r090.EnterIndex = 0
        Me.BCs09r090.EnterStop = False
        Me.BCs09r090.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r090, "BCs09r090")
        Me.BCs09r090.MenuManager = Me.BarManagerEdit
        Me.BCs09r090.Name = "BCs09r090"
        Me.BCs09r090.NemenitDisabledColor = False
        Me.BCs09r090.NezobrazovatKalkulacku = True
        Me.BCs09r090.NezobrazovatNulu = False
        CType(Me.BCs09r090.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r090.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r090.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r092.EnterIndex = 0
        Me.BCs09r092.EnterStop = False
        Me.BCs09r092.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r092, "BCs09r092")
        Me.BCs09r092.MenuManager = Me.BarManagerEdit
        Me.BCs09r092.Name = "BCs09r092"
        Me.BCs09r092.NemenitDisabledColor = False
        Me.BCs09r092.NezobrazovatKalkulacku = True
        Me.BCs09r092.NezobrazovatNulu = False
        CType(Me.BCs09r092.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r092.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r092.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r089.EnterIndex = 0
        Me.BCs09r089.EnterStop = False
        Me.BCs09r089.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r089, "BCs09r089")
        Me.BCs09r089.MenuManager = Me.BarManagerEdit
        Me.BCs09r089.Name = "BCs09r089"
        Me.BCs09r089.NemenitDisabledColor = False
        Me.BCs09r089.NezobrazovatKalkulacku = True
        Me.BCs09r089.NezobrazovatNulu = False
        CType(Me.BCs09r089.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r089.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09r089.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09r091.EnterIndex = 0
        Me.BCs09r091.EnterStop = False
        Me.BCs09r091.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09r091, "BCs09r091")
        Me.BCs09r091.MenuManager = Me.BarManagerEdit
        Me.BCs09r091.Name = "BCs09r091"
        Me.BCs09r091.NemenitDisabledColor = False
        Me.BCs09r091.NezobrazovatKalkulacku = True
        Me.BCs09r091.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
