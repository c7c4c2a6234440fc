Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits Fw.Win._frmEditDetail

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart8()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
		'BChs12c4suhlas
		Me.BChs12c4suhlas.MenuManager = Me.BarManagerEdit
		Me.BChs12c4suhlas.Name = "BChs12c4suhlas"
		Me.BChs12c4suhlas.Properties.Caption = resources.GetString("BChs12c4suhlas.Properties.Caption")
		'BCs12splnam3perc
		Me.BCs12splnam3perc.EnterIndex = 0
		Me.BCs12splnam3perc.EnterStop = false
		Me.BCs12splnam3perc.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs12splnam3perc, "BCs12splnam3perc")
		Me.BCs12splnam3perc.MenuManager = Me.BarManagerEdit
		Me.BCs12splnam3perc.Name = "BCs12splnam3perc"
		Me.BCs12splnam3perc.Properties.Caption = resources.GetString("BCs12splnam3perc.Properties.Caption")
		'BTs12dic
		resources.ApplyResources(Me.BTs12dic, "BTs12dic")
		Me.BTs12dic.EnterIndex = 0
		Me.BTs12dic.EnterStop = false
		Me.BTs12dic.HodnotaAutomatickyPamatat = false
		Me.BTs12dic.MenuManager = Me.BarManagerEdit
		Me.BTs12dic.Name = "BTs12dic"
		Me.BTs12dic.NoUpAndDown = true
		Me.BTs12dic.ReadOnlyKeepNormalColors = true
		'PictureBox12
		Me.PictureBox12.Image = My.Resources.Resources.dpfob23_12
		resources.ApplyResources(Me.PictureBox12, "PictureBox12")
		Me.PictureBox12.Name = "PictureBox12"
		Me.PictureBox12.TabStop = false
		'XtraScrollableControl11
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
		'BCs11r144
		Me.BCs11r144.EnterIndex = 0
		Me.BCs11r144.EnterStop = false
		Me.BCs11r144.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r144, "BCs11r144")
		Me.BCs11r144.MenuManager = Me.BarManagerEdit
		Me.BCs11r144.Name = "BCs11r144"
		Me.BCs11r144.NemenitDisabledColor = false
		Me.BCs11r144.NezobrazovatKalkulacku = true
		Me.BCs11r144.NezobrazovatNulu = false
		Me.BCs11r144.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r144.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r144.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r143
		Me.BCs11r143.EnterIndex = 0
		Me.BCs11r143.EnterStop = false
		Me.BCs11r143.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r143, "BCs11r143")
		Me.BCs11r143.MenuManager = Me.BarManagerEdit
		Me.BCs11r143.Name = "BCs11r143"
		Me.BCs11r143.NemenitDisabledColor = false
		Me.BCs11r143.NezobrazovatKalkulacku = true
		Me.BCs11r143.NezobrazovatNulu = false
		Me.BCs11r143.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r143.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r143.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r142
		Me.BCs11r142.EnterIndex = 0
		Me.BCs11r142.EnterStop = false
		Me.BCs11r142.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r142, "BCs11r142")
		Me.BCs11r142.MenuManager = Me.BarManagerEdit
		Me.BCs11r142.Name = "BCs11r142"
		Me.BCs11r142.NemenitDisabledColor = false
		Me.BCs11r142.NezobrazovatKalkulacku = true
		Me.BCs11r142.NezobrazovatNulu = false
		Me.BCs11r142.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r142.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r142.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r141
		Me.BCs11r141.EnterIndex = 0
		Me.BCs11r141.EnterStop = false
		Me.BCs11r141.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r141, "BCs11r141")
		Me.BCs11r141.MenuManager = Me.BarManagerEdit
		Me.BCs11r141.Name = "BCs11r141"
		Me.BCs11r141.NemenitDisabledColor = false
		Me.BCs11r141.NezobrazovatKalkulacku = true
		Me.BCs11r141.NezobrazovatNulu = false
		Me.BCs11r141.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r141.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r141.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r138
		Me.BCs11r138.EnterIndex = 0
		Me.BCs11r138.EnterStop = false
		Me.BCs11r138.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r138, "BCs11r138")
		Me.BCs11r138.MenuManager = Me.BarManagerEdit
		Me.BCs11r138.Name = "BCs11r138"
		Me.BCs11r138.NemenitDisabledColor = false
		Me.BCs11r138.NezobrazovatKalkulacku = true
		Me.BCs11r138.NezobrazovatNulu = false
		Me.BCs11r138.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r138.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r138.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r140
		Me.BCs11r140.EnterIndex = 0
		Me.BCs11r140.EnterStop = false
		Me.BCs11r140.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r140, "BCs11r140")
		Me.BCs11r140.MenuManager = Me.BarManagerEdit
		Me.BCs11r140.Name = "BCs11r140"
		Me.BCs11r140.NemenitDisabledColor = false
		Me.BCs11r140.NezobrazovatKalkulacku = true
		Me.BCs11r140.NezobrazovatNulu = false
		Me.BCs11r140.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r140.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r140.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r137
		Me.BCs11r137.EnterIndex = 0
		Me.BCs11r137.EnterStop = false
		Me.BCs11r137.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r137, "BCs11r137")
		Me.BCs11r137.MenuManager = Me.BarManagerEdit
		Me.BCs11r137.Name = "BCs11r137"
		Me.BCs11r137.NemenitDisabledColor = false
		Me.BCs11r137.NezobrazovatKalkulacku = true
		Me.BCs11r137.NezobrazovatNulu = false
		Me.BCs11r137.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r137.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r137.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r139
		Me.BCs11r139.EnterIndex = 0
		Me.BCs11r139.EnterStop = false
		Me.BCs11r139.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r139, "BCs11r139")
		Me.BCs11r139.MenuManager = Me.BarManagerEdit
		Me.BCs11r139.Name = "BCs11r139"
		Me.BCs11r139.NemenitDisabledColor = false
		Me.BCs11r139.NezobrazovatKalkulacku = true
		Me.BCs11r139.NezobrazovatNulu = false
		Me.BCs11r139.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r139.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r139.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r136
		Me.BCs11r136.EnterIndex = 0
		Me.BCs11r136.EnterStop = false
		Me.BCs11r136.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r136, "BCs11r136")
		Me.BCs11r136.MenuManager = Me.BarManagerEdit
		Me.BCs11r136.Name = "BCs11r136"
		Me.BCs11r136.NemenitDisabledColor = false
		Me.BCs11r136.NezobrazovatKalkulacku = true
		Me.BCs11r136.NezobrazovatNulu = false
		Me.BCs11r136.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r136.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r136.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r135
		Me.BCs11r135.EnterIndex = 0
		Me.BCs11r135.EnterStop = false
		Me.BCs11r135.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r135, "BCs11r135")
		Me.BCs11r135.MenuManager = Me.BarManagerEdit
		Me.BCs11r135.Name = "BCs11r135"
		Me.BCs11r135.NemenitDisabledColor = false
		Me.BCs11r135.NezobrazovatKalkulacku = true
		Me.BCs11r135.NezobrazovatNulu = false
		Me.BCs11r135.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r135.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r135.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r134
		Me.BCs11r134.EnterIndex = 0
		Me.BCs11r134.EnterStop = false
		Me.BCs11r134.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r134, "BCs11r134")
		Me.BCs11r134.MenuManager = Me.BarManagerEdit
		Me.BCs11r134.Name = "BCs11r134"
		Me.BCs11r134.NemenitDisabledColor = false
		Me.BCs11r134.NezobrazovatKalkulacku = true
		Me.BCs11r134.NezobrazovatNulu = false
		Me.BCs11r134.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r134.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r134.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r133
		Me.BCs11r133.EnterIndex = 0
		Me.BCs11r133.EnterStop = false
		Me.BCs11r133.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r133, "BCs11r133")
		Me.BCs11r133.MenuManager = Me.BarManagerEdit
		Me.BCs11r133.Name = "BCs11r133"
		Me.BCs11r133.NemenitDisabledColor = false
		Me.BCs11r133.NezobrazovatKalkulacku = true
		Me.BCs11r133.NezobrazovatNulu = false
		Me.BCs11r133.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r133.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r133.ZobrazovatNulyZaDesCiarkou = false
		'BCs11r132
		Me.BCs11r132.EnterIndex = 0
		Me.BCs11r132.EnterStop = false
		Me.BCs11r132.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs11r132, "BCs11r132")
		Me.BCs11r132.MenuManager = Me.BarManagerEdit
		Me.BCs11r132.Name = "BCs11r132"
		Me.BCs11r132.NemenitDisabledColor = false
		Me.BCs11r132.NezobrazovatKalkulacku = true
		Me.BCs11r132.NezobrazovatNulu = false
		Me.BCs11r132.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11r132.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs11r132.ZobrazovatNulyZaDesCiarkou = false
		'BTs11dic
		resources.ApplyResources(Me.BTs11dic, "BTs11dic")
		Me.BTs11dic.EnterIndex = 0
		Me.BTs11dic.EnterStop = false
		Me.BTs11dic.HodnotaAutomatickyPamatat = false
		Me.BTs11dic.MenuManager = Me.BarManagerEdit
		Me.BTs11dic.Name = "BTs11dic"
		Me.BTs11dic.NoUpAndDown = true
		Me.BTs11dic.ReadOnlyKeepNormalColors = true
		'PictureBox11
		Me.PictureBox11.Image = My.Resources.Resources.dpfob23_11
		resources.ApplyResources(Me.PictureBox11, "PictureBox11")
		Me.PictureBox11.Name = "PictureBox11"
		Me.PictureBox11.TabStop = false
		'XtraScrollableControl10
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
		'BCs10r131
		Me.BCs10r131.EnterIndex = 0
		Me.BCs10r131.EnterStop = false
		Me.BCs10r131.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r131, "BCs10r131")
		Me.BCs10r131.MenuManager = Me.BarManagerEdit
		Me.BCs10r131.Name = "BCs10r131"
		Me.BCs10r131.NemenitDisabledColor = false
		Me.BCs10r131.NezobrazovatKalkulacku = true
		Me.BCs10r131.NezobrazovatNulu = false
		Me.BCs10r131.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r131.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r131.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r130
		Me.BCs10r130.EnterIndex = 0
		Me.BCs10r130.EnterStop = false
		Me.BCs10r130.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r130, "BCs10r130")
		Me.BCs10r130.MenuManager = Me.BarManagerEdit
		Me.BCs10r130.Name = "BCs10r130"
		Me.BCs10r130.NemenitDisabledColor = false
		Me.BCs10r130.NezobrazovatKalkulacku = true
		Me.BCs10r130.NezobrazovatNulu = false
		Me.BCs10r130.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r130.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r130.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r129
		Me.BCs10r129.EnterIndex = 0
		Me.BCs10r129.EnterStop = false
		Me.BCs10r129.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r129, "BCs10r129")
		Me.BCs10r129.MenuManager = Me.BarManagerEdit
		Me.BCs10r129.Name = "BCs10r129"
		Me.BCs10r129.NemenitDisabledColor = false
		Me.BCs10r129.NezobrazovatKalkulacku = true
		Me.BCs10r129.NezobrazovatNulu = false
		Me.BCs10r129.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r129.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r129.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r128
		Me.BCs10r128.EnterIndex = 0
		Me.BCs10r128.EnterStop = false
		Me.BCs10r128.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r128, "BCs10r128")
		Me.BCs10r128.MenuManager = Me.BarManagerEdit
		Me.BCs10r128.Name = "BCs10r128"
		Me.BCs10r128.NemenitDisabledColor = false
		Me.BCs10r128.NezobrazovatKalkulacku = true
		Me.BCs10r128.NezobrazovatNulu = false
		Me.BCs10r128.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r128.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r128.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r127
		Me.BCs10r127.EnterIndex = 0
		Me.BCs10r127.EnterStop = false
		Me.BCs10r127.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r127, "BCs10r127")
		Me.BCs10r127.MenuManager = Me.BarManagerEdit
		Me.BCs10r127.Name = "BCs10r127"
		Me.BCs10r127.NemenitDisabledColor = false
		Me.BCs10r127.NezobrazovatKalkulacku = true
		Me.BCs10r127.NezobrazovatNulu = false
		Me.BCs10r127.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r127.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r127.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r126
		resources.ApplyResources(Me.BCs10r126, "BCs10r126")
		Me.BCs10r126.EnterIndex = 0
		Me.BCs10r126.EnterStop = false
		Me.BCs10r126.HodnotaAutomatickyPamatat = false
		Me.BCs10r126.MenuManager = Me.BarManagerEdit
		Me.BCs10r126.Name = "BCs10r126"
		Me.BCs10r126.NemenitDisabledColor = false
		Me.BCs10r126.NezobrazovatKalkulacku = true
		Me.BCs10r126.NezobrazovatNulu = false
		Me.BCs10r126.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r126.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r126.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r125
		Me.BCs10r125.EnterIndex = 0
		Me.BCs10r125.EnterStop = false
		Me.BCs10r125.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r125, "BCs10r125")
		Me.BCs10r125.MenuManager = Me.BarManagerEdit
		Me.BCs10r125.Name = "BCs10r125"
		Me.BCs10r125.NemenitDisabledColor = false
		Me.BCs10r125.NezobrazovatKalkulacku = true
		Me.BCs10r125.NezobrazovatNulu = false
		Me.BCs10r125.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r125.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r125.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r124
		Me.BCs10r124.EnterIndex = 0
		Me.BCs10r124.EnterStop = false
		Me.BCs10r124.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r124, "BCs10r124")
		Me.BCs10r124.MenuManager = Me.BarManagerEdit
		Me.BCs10r124.Name = "BCs10r124"
		Me.BCs10r124.NemenitDisabledColor = false
		Me.BCs10r124.NezobrazovatKalkulacku = true
		Me.BCs10r124.NezobrazovatNulu = false
		Me.BCs10r124.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r124.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r124.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r123
		Me.BCs10r123.EnterIndex = 0
		Me.BCs10r123.EnterStop = false
		Me.BCs10r123.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r123, "BCs10r123")
		Me.BCs10r123.MenuManager = Me.BarManagerEdit
		Me.BCs10r123.Name = "BCs10r123"
		Me.BCs10r123.NemenitDisabledColor = false
		Me.BCs10r123.NezobrazovatKalkulacku = true
		Me.BCs10r123.NezobrazovatNulu = false
		Me.BCs10r123.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r123.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r123.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r122
		Me.BCs10r122.EnterIndex = 0
		Me.BCs10r122.EnterStop = false
		Me.BCs10r122.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r122, "BCs10r122")
		Me.BCs10r122.MenuManager = Me.BarManagerEdit
		Me.BCs10r122.Name = "BCs10r122"
		Me.BCs10r122.NemenitDisabledColor = false
		Me.BCs10r122.NezobrazovatKalkulacku = true
		Me.BCs10r122.NezobrazovatNulu = false
		Me.BCs10r122.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r122.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r122.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r121
		Me.BCs10r121.EnterIndex = 0
		Me.BCs10r121.EnterStop = false
		Me.BCs10r121.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r121, "BCs10r121")
		Me.BCs10r121.MenuManager = Me.BarManagerEdit
		Me.BCs10r121.Name = "BCs10r121"
		Me.BCs10r121.NemenitDisabledColor = false
		Me.BCs10r121.NezobrazovatKalkulacku = true
		Me.BCs10r121.NezobrazovatNulu = false
		Me.BCs10r121.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r121.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r121.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r120
		Me.BCs10r120.EnterIndex = 0
		Me.BCs10r120.EnterStop = false
		Me.BCs10r120.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r120, "BCs10r120")
		Me.BCs10r120.MenuManager = Me.BarManagerEdit
		Me.BCs10r120.Name = "BCs10r120"
		Me.BCs10r120.NemenitDisabledColor = false
		Me.BCs10r120.NezobrazovatKalkulacku = true
		Me.BCs10r120.NezobrazovatNulu = false
		Me.BCs10r120.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r120.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r120.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r119
		resources.ApplyResources(Me.BCs10r119, "BCs10r119")
		Me.BCs10r119.EnterIndex = 0
		Me.BCs10r119.EnterStop = false
		Me.BCs10r119.HodnotaAutomatickyPamatat = false
		Me.BCs10r119.MenuManager = Me.BarManagerEdit
		Me.BCs10r119.Name = "BCs10r119"
		Me.BCs10r119.NemenitDisabledColor = false
		Me.BCs10r119.NezobrazovatKalkulacku = true
		Me.BCs10r119.NezobrazovatNulu = false
		Me.BCs10r119.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r119.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r119.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r118
		resources.ApplyResources(Me.BCs10r118, "BCs10r118")
		Me.BCs10r118.EnterIndex = 0
		Me.BCs10r118.EnterStop = false
		Me.BCs10r118.HodnotaAutomatickyPamatat = false
		Me.BCs10r118.MenuManager = Me.BarManagerEdit
		Me.BCs10r118.Name = "BCs10r118"
		Me.BCs10r118.NemenitDisabledColor = false
		Me.BCs10r118.NezobrazovatKalkulacku = true
		Me.BCs10r118.NezobrazovatNulu = false
		Me.BCs10r118.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r118.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r118.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r117
		Me.BCs10r117.EnterIndex = 0
		Me.BCs10r117.EnterStop = false
		Me.BCs10r117.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r117, "BCs10r117")
		Me.BCs10r117.MenuManager = Me.BarManagerEdit
		Me.BCs10r117.Name = "BCs10r117"
		Me.BCs10r117.NemenitDisabledColor = false
		Me.BCs10r117.NezobrazovatKalkulacku = true
		Me.BCs10r117.NezobrazovatNulu = false
		Me.BCs10r117.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r117.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r117.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r116a
		Me.BCs10r116a.EnterIndex = 0
		Me.BCs10r116a.EnterStop = false
		Me.BCs10r116a.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r116a, "BCs10r116a")
		Me.BCs10r116a.MenuManager = Me.BarManagerEdit
		Me.BCs10r116a.Name = "BCs10r116a"
		Me.BCs10r116a.NemenitDisabledColor = false
		Me.BCs10r116a.NezobrazovatKalkulacku = true
		Me.BCs10r116a.NezobrazovatNulu = false
		Me.BCs10r116a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116a.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r116a.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r116
		Me.BCs10r116.EnterIndex = 0
		Me.BCs10r116.EnterStop = false
		Me.BCs10r116.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r116, "BCs10r116")
		Me.BCs10r116.MenuManager = Me.BarManagerEdit
		Me.BCs10r116.Name = "BCs10r116"
		Me.BCs10r116.NemenitDisabledColor = false
		Me.BCs10r116.NezobrazovatKalkulacku = true
		Me.BCs10r116.NezobrazovatNulu = false
		Me.BCs10r116.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r116.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r116.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r115
		Me.BCs10r115.EnterIndex = 0
		Me.BCs10r115.EnterStop = false
		Me.BCs10r115.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r115, "BCs10r115")
		Me.BCs10r115.MenuManager = Me.BarManagerEdit
		Me.BCs10r115.Name = "BCs10r115"
		Me.BCs10r115.NemenitDisabledColor = false
		Me.BCs10r115.NezobrazovatKalkulacku = true
		Me.BCs10r115.NezobrazovatNulu = false
		Me.BCs10r115.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r115.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r115.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r114
		resources.ApplyResources(Me.BCs10r114, "BCs10r114")
		Me.BCs10r114.EnterIndex = 0
		Me.BCs10r114.EnterStop = false
		Me.BCs10r114.HodnotaAutomatickyPamatat = false
		Me.BCs10r114.MenuManager = Me.BarManagerEdit
		Me.BCs10r114.Name = "BCs10r114"
		Me.BCs10r114.NemenitDisabledColor = false
		Me.BCs10r114.NezobrazovatKalkulacku = true
		Me.BCs10r114.NezobrazovatNulu = false
		Me.BCs10r114.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r114.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r114.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r113
		Me.BCs10r113.EnterIndex = 0
		Me.BCs10r113.EnterStop = false
		Me.BCs10r113.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r113, "BCs10r113")
		Me.BCs10r113.MenuManager = Me.BarManagerEdit
		Me.BCs10r113.Name = "BCs10r113"
		Me.BCs10r113.NemenitDisabledColor = false
		Me.BCs10r113.NezobrazovatKalkulacku = true
		Me.BCs10r113.NezobrazovatNulu = false
		Me.BCs10r113.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r113.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r113.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r112
		Me.BCs10r112.EnterIndex = 0
		Me.BCs10r112.EnterStop = false
		Me.BCs10r112.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r112, "BCs10r112")
		Me.BCs10r112.MenuManager = Me.BarManagerEdit
		Me.BCs10r112.Name = "BCs10r112"
		Me.BCs10r112.NemenitDisabledColor = false
		Me.BCs10r112.NezobrazovatKalkulacku = true
		Me.BCs10r112.NezobrazovatNulu = false
		Me.BCs10r112.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r112.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r112.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r111
		Me.BCs10r111.EnterIndex = 0
		Me.BCs10r111.EnterStop = false
		Me.BCs10r111.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r111, "BCs10r111")
		Me.BCs10r111.MenuManager = Me.BarManagerEdit
		Me.BCs10r111.Name = "BCs10r111"
		Me.BCs10r111.NemenitDisabledColor = false
		Me.BCs10r111.NezobrazovatKalkulacku = true
		Me.BCs10r111.NezobrazovatNulu = false
		Me.BCs10r111.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r111.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r111.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r110
		Me.BCs10r110.EnterIndex = 0
		Me.BCs10r110.EnterStop = false
		Me.BCs10r110.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r110, "BCs10r110")
		Me.BCs10r110.MenuManager = Me.BarManagerEdit
		Me.BCs10r110.Name = "BCs10r110"
		Me.BCs10r110.NemenitDisabledColor = false
		Me.BCs10r110.NezobrazovatKalkulacku = true
		Me.BCs10r110.NezobrazovatNulu = false
		Me.BCs10r110.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r110.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r110.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r109
		Me.BCs10r109.EnterIndex = 0
		Me.BCs10r109.EnterStop = false
		Me.BCs10r109.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r109, "BCs10r109")
		Me.BCs10r109.MenuManager = Me.BarManagerEdit
		Me.BCs10r109.Name = "BCs10r109"
		Me.BCs10r109.NemenitDisabledColor = false
		Me.BCs10r109.NezobrazovatKalkulacku = true
		Me.BCs10r109.NezobrazovatNulu = false
		Me.BCs10r109.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r109.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r109.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r108
		Me.BCs10r108.EnterIndex = 0
		Me.BCs10r108.EnterStop = false
		Me.BCs10r108.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r108, "BCs10r108")
		Me.BCs10r108.MenuManager = Me.BarManagerEdit
		Me.BCs10r108.Name = "BCs10r108"
		Me.BCs10r108.NemenitDisabledColor = false
		Me.BCs10r108.NezobrazovatKalkulacku = true
		Me.BCs10r108.NezobrazovatNulu = false
		Me.BCs10r108.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r108.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r108.ZobrazovatNulyZaDesCiarkou = false
		'BCs10r107
		Me.BCs10r107.EnterIndex = 0
		Me.BCs10r107.EnterStop = false
		Me.BCs10r107.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs10r107, "BCs10r107")
		Me.BCs10r107.MenuManager = Me.BarManagerEdit
		Me.BCs10r107.Name = "BCs10r107"
		Me.BCs10r107.NemenitDisabledColor = false
		Me.BCs10r107.NezobrazovatKalkulacku = true
		Me.BCs10r107.NezobrazovatNulu = false
		Me.BCs10r107.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs10r107.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs10r107.ZobrazovatNulyZaDesCiarkou = false
		'BTs10dic
		resources.ApplyResources(Me.BTs10dic, "BTs10dic")
		Me.BTs10dic.EnterIndex = 0
		Me.BTs10dic.EnterStop = false
		Me.BTs10dic.HodnotaAutomatickyPamatat = false
		Me.BTs10dic.MenuManager = Me.BarManagerEdit
		Me.BTs10dic.Name = "BTs10dic"
		Me.BTs10dic.NoUpAndDown = true
		Me.BTs10dic.ReadOnlyKeepNormalColors = true
		'PictureBox10
		Me.PictureBox10.Image = My.Resources.Resources.dpfob23_10
		resources.ApplyResources(Me.PictureBox10, "PictureBox10")
		Me.PictureBox10.Name = "PictureBox10"
		Me.PictureBox10.TabStop = false
		'XtraScrollableControl9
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
		'BCs09r106
		Me.BCs09r106.EnterIndex = 0
		Me.BCs09r106.EnterStop = false
		Me.BCs09r106.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs09r106, "BCs09r106")
		Me.BCs09r106.MenuManager = Me.BarManagerEdit
		Me.BCs09r106.Name = "BCs09r106"
		Me.BCs09r106.NemenitDisabledColor = false
		Me.BCs09r106.NezobrazovatKalkulacku = true
		Me.BCs09r106.NezobrazovatNulu = false
		Me.BCs09r106.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r106.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs09r106.ZobrazovatNulyZaDesCiarkou = false
		'BCs09r105
		Me.BCs09r105.EnterIndex = 0
		Me.BCs09r105.EnterStop = false
		Me.BCs09r105.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs09r105, "BCs09r105")
		Me.BCs09r105.MenuManager = Me.BarManagerEdit
		Me.BCs09r105.Name = "BCs09r105"
		Me.BCs09r105.NemenitDisabledColor = false
		Me.BCs09r105.NezobrazovatKalkulacku = true
		Me.BCs09r105.NezobrazovatNulu = false
		Me.BCs09r105.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r105.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs09r105.ZobrazovatNulyZaDesCiarkou = false
		'BCs09r104
		Me.BCs09r104.EnterIndex = 0
		Me.BCs09r104.EnterStop = false
		Me.BCs09r104.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs09r104, "BCs09r104")
		Me.BCs09r104.MenuManager = Me.BarManagerEdit
		Me.BCs09r104.Name = "BCs09r104"
		Me.BCs09r104.NemenitDisabledColor = false
		Me.BCs09r104.NezobrazovatKalkulacku = true
		Me.BCs09r104.NezobrazovatNulu = false
		Me.BCs09r104.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09r104.Properties.Buttons"),DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCs09r104.ZobrazovatNulyZaDesCiarkou = false
		'BCs09r103
		Me.BCs09r103.EnterIndex = 0
		Me.BCs09r103.EnterStop = false
		Me.BCs09r103.HodnotaAutomatickyPamatat = false
		resources.ApplyResources(Me.BCs09r103, "BCs09r103")
		Me.BCs09r103.MenuManager = Me.BarManagerEdit
		Me.BCs09r103.Name = "BCs09r103"
		Me.BCs09r103.NemenitDisabledColor = false
		Me.BCs09r103.NezobrazovatKalkulacku = true
		Me.BCs09r103.NezobrazovatNulu = false
	End Sub
End Class
End Namespace
