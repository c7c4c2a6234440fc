Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.Native

Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win.Controls
Imports ObneDor.EcoSun.Win.Init
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Customization
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Pu

Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits _frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        '
        'BCs06tab2r11vydavky
        '
        Me.BCs06tab2r11vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r11vydavky.Name = "BCs06tab2r11vydavky"
        Me.BCs06tab2r11vydavky.NemenitDisabledColor = false
        Me.BCs06tab2r11vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r11vydavky.NezobrazovatNulu = false
        Me.BCs06tab2r11vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r11vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r11vydavky.ZobrazovatNulyZaDesCiarkou = false
        '
        'BCs06tab2r10vydavky
        '
        Me.BCs06tab2r10vydavky.EnterIndex = 0
        Me.BCs06tab2r10vydavky.EnterStop = False
        Me.BCs06tab2r10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r10vydavky, "BCs06tab2r10vydavky")
        Me.BCs06tab2r10vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r10vydavky.Name = "BCs06tab2r10vydavky"
        Me.BCs06tab2r10vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r10vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r10vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r10vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r10vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r09vydavky
        '
        Me.BCs06tab2r09vydavky.EnterIndex = 0
        Me.BCs06tab2r09vydavky.EnterStop = False
        Me.BCs06tab2r09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r09vydavky, "BCs06tab2r09vydavky")
        Me.BCs06tab2r09vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r09vydavky.Name = "BCs06tab2r09vydavky"
        Me.BCs06tab2r09vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r09vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r09vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r09vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r09vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r11prijmy
        '
        Me.BCs06tab2r11prijmy.EnterIndex = 0
        Me.BCs06tab2r11prijmy.EnterStop = False
        Me.BCs06tab2r11prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r11prijmy, "BCs06tab2r11prijmy")
        Me.BCs06tab2r11prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r11prijmy.Name = "BCs06tab2r11prijmy"
        Me.BCs06tab2r11prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r11prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r11prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r11prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r11prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r11prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r10prijmy
        '
        Me.BCs06tab2r10prijmy.EnterIndex = 0
        Me.BCs06tab2r10prijmy.EnterStop = False
        Me.BCs06tab2r10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r10prijmy, "BCs06tab2r10prijmy")
        Me.BCs06tab2r10prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r10prijmy.Name = "BCs06tab2r10prijmy"
        Me.BCs06tab2r10prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r10prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r10prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r10prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r10prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r09prijmy
        '
        Me.BCs06tab2r09prijmy.EnterIndex = 0
        Me.BCs06tab2r09prijmy.EnterStop = False
        Me.BCs06tab2r09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r09prijmy, "BCs06tab2r09prijmy")
        Me.BCs06tab2r09prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r09prijmy.Name = "BCs06tab2r09prijmy"
        Me.BCs06tab2r09prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r09prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r09prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r09prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r09prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r08vydavky
        '
        Me.BCs06tab2r08vydavky.EnterIndex = 0
        Me.BCs06tab2r08vydavky.EnterStop = False
        Me.BCs06tab2r08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r08vydavky, "BCs06tab2r08vydavky")
        Me.BCs06tab2r08vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r08vydavky.Name = "BCs06tab2r08vydavky"
        Me.BCs06tab2r08vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r08vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r08vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r08vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r08vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r07vydavky
        '
        Me.BCs06tab2r07vydavky.EnterIndex = 0
        Me.BCs06tab2r07vydavky.EnterStop = False
        Me.BCs06tab2r07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r07vydavky, "BCs06tab2r07vydavky")
        Me.BCs06tab2r07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r07vydavky.Name = "BCs06tab2r07vydavky"
        Me.BCs06tab2r07vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r07vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r07vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r07vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r07vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r06vydavky
        '
        Me.BCs06tab2r06vydavky.EnterIndex = 0
        Me.BCs06tab2r06vydavky.EnterStop = False
        Me.BCs06tab2r06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r06vydavky, "BCs06tab2r06vydavky")
        Me.BCs06tab2r06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r06vydavky.Name = "BCs06tab2r06vydavky"
        Me.BCs06tab2r06vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r06vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r06vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r06vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r06vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r08prijmy
        '
        Me.BCs06tab2r08prijmy.EnterIndex = 0
        Me.BCs06tab2r08prijmy.EnterStop = False
        Me.BCs06tab2r08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r08prijmy, "BCs06tab2r08prijmy")
        Me.BCs06tab2r08prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r08prijmy.Name = "BCs06tab2r08prijmy"
        Me.BCs06tab2r08prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r08prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r08prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r08prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r08prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r07prijmy
        '
        Me.BCs06tab2r07prijmy.EnterIndex = 0
        Me.BCs06tab2r07prijmy.EnterStop = False
        Me.BCs06tab2r07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r07prijmy, "BCs06tab2r07prijmy")
        Me.BCs06tab2r07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r07prijmy.Name = "BCs06tab2r07prijmy"
        Me.BCs06tab2r07prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r07prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r07prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r07prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r07prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r06prijmy
        '
        Me.BCs06tab2r06prijmy.EnterIndex = 0
        Me.BCs06tab2r06prijmy.EnterStop = False
        Me.BCs06tab2r06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r06prijmy, "BCs06tab2r06prijmy")
        Me.BCs06tab2r06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r06prijmy.Name = "BCs06tab2r06prijmy"
        Me.BCs06tab2r06prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r06prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r06prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r06prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r06prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs07dic
        '
        resources.ApplyResources(Me.BTs07dic, "BTs07dic")
        Me.BTs07dic.EnterIndex = 0
        Me.BTs07dic.EnterStop = False
        Me.BTs07dic.HodnotaAutomatickyPamatat = False
        Me.BTs07dic.MenuManager = Me.BarManagerEdit
        Me.BTs07dic.Name = "BTs07dic"
        Me.BTs07dic.NoUpAndDown = True
        Me.BTs07dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = Global.ObneDor.My.Resources.Resources.dpfob25_071
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.BCs05r055)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r01vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r01prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r02vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r02prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r05vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r04vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r03vydavky)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r05prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r04prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06tab2r03prijmy)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r065)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r064)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r063)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r062)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r061)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r060)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r059)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r058)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r057)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r056)
        Me.XtraScrollableControl6.Controls.Add(Me.BTs06DIC)
        Me.XtraScrollableControl6.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.XtraScrollableControl6, "XtraScrollableControl6")
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        '
        'BCs05r055
        '
        Me.BCs05r055.EnterIndex = 0
        Me.BCs05r055.EnterStop = False
        Me.BCs05r055.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r055, "BCs05r055")
        Me.BCs05r055.MenuManager = Me.BarManagerEdit
        Me.BCs05r055.Name = "BCs05r055"
        Me.BCs05r055.NemenitDisabledColor = False
        Me.BCs05r055.NezobrazovatKalkulacku = true
        Me.BCs05r055.NezobrazovatNulu = False
        Me.BCs05r055.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r055.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r055.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r01vydavky
        '
        Me.BCs06tab2r01vydavky.EnterIndex = 0
        Me.BCs06tab2r01vydavky.EnterStop = False
        Me.BCs06tab2r01vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r01vydavky, "BCs06tab2r01vydavky")
        Me.BCs06tab2r01vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r01vydavky.Name = "BCs06tab2r01vydavky"
        Me.BCs06tab2r01vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r01vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r01vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r01vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r01vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r01vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r01prijmy
        '
        Me.BCs06tab2r01prijmy.EnterIndex = 0
        Me.BCs06tab2r01prijmy.EnterStop = False
        Me.BCs06tab2r01prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r01prijmy, "BCs06tab2r01prijmy")
        Me.BCs06tab2r01prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r01prijmy.Name = "BCs06tab2r01prijmy"
        Me.BCs06tab2r01prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r01prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r01prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r01prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r01prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r01prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r02vydavky
        '
        Me.BCs06tab2r02vydavky.EnterIndex = 0
        Me.BCs06tab2r02vydavky.EnterStop = False
        Me.BCs06tab2r02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r02vydavky, "BCs06tab2r02vydavky")
        Me.BCs06tab2r02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r02vydavky.Name = "BCs06tab2r02vydavky"
        Me.BCs06tab2r02vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r02vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r02vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r02vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r02vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r02prijmy
        '
        Me.BCs06tab2r02prijmy.EnterIndex = 0
        Me.BCs06tab2r02prijmy.EnterStop = False
        Me.BCs06tab2r02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r02prijmy, "BCs06tab2r02prijmy")
        Me.BCs06tab2r02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r02prijmy.Name = "BCs06tab2r02prijmy"
        Me.BCs06tab2r02prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r02prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r02prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r02prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r02prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r05vydavky
        '
        Me.BCs06tab2r05vydavky.EnterIndex = 0
        Me.BCs06tab2r05vydavky.EnterStop = False
        Me.BCs06tab2r05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r05vydavky, "BCs06tab2r05vydavky")
        Me.BCs06tab2r05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r05vydavky.Name = "BCs06tab2r05vydavky"
        Me.BCs06tab2r05vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r05vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r05vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r05vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r05vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r04vydavky
        '
        Me.BCs06tab2r04vydavky.EnterIndex = 0
        Me.BCs06tab2r04vydavky.EnterStop = False
        Me.BCs06tab2r04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r04vydavky, "BCs06tab2r04vydavky")
        Me.BCs06tab2r04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r04vydavky.Name = "BCs06tab2r04vydavky"
        Me.BCs06tab2r04vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r04vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r04vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r04vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r03vydavky
        '
        Me.BCs06tab2r03vydavky.EnterIndex = 0
        Me.BCs06tab2r03vydavky.EnterStop = False
        Me.BCs06tab2r03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r03vydavky, "BCs06tab2r03vydavky")
        Me.BCs06tab2r03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r03vydavky.Name = "BCs06tab2r03vydavky"
        Me.BCs06tab2r03vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r03vydavky.NezobrazovatKalkulacku = true
        Me.BCs06tab2r03vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r03vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r03vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r05prijmy
        '
        Me.BCs06tab2r05prijmy.EnterIndex = 0
        Me.BCs06tab2r05prijmy.EnterStop = False
        Me.BCs06tab2r05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r05prijmy, "BCs06tab2r05prijmy")
        Me.BCs06tab2r05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r05prijmy.Name = "BCs06tab2r05prijmy"
        Me.BCs06tab2r05prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r05prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r05prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r05prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r05prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r04prijmy
        '
        Me.BCs06tab2r04prijmy.EnterIndex = 0
        Me.BCs06tab2r04prijmy.EnterStop = False
        Me.BCs06tab2r04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r04prijmy, "BCs06tab2r04prijmy")
        Me.BCs06tab2r04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r04prijmy.Name = "BCs06tab2r04prijmy"
        Me.BCs06tab2r04prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r04prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r04prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r04prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r04prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06tab2r03prijmy
        '
        Me.BCs06tab2r03prijmy.EnterIndex = 0
        Me.BCs06tab2r03prijmy.EnterStop = False
        Me.BCs06tab2r03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06tab2r03prijmy, "BCs06tab2r03prijmy")
        Me.BCs06tab2r03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r03prijmy.Name = "BCs06tab2r03prijmy"
        Me.BCs06tab2r03prijmy.NemenitDisabledColor = False
        Me.BCs06tab2r03prijmy.NezobrazovatKalkulacku = true
        Me.BCs06tab2r03prijmy.NezobrazovatNulu = False
        Me.BCs06tab2r03prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r03prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r065
        '
        Me.BCs06r065.EnterIndex = 0
        Me.BCs06r065.EnterStop = False
        Me.BCs06r065.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r065, "BCs06r065")
        Me.BCs06r065.MenuManager = Me.BarManagerEdit
        Me.BCs06r065.Name = "BCs06r065"
        Me.BCs06r065.NemenitDisabledColor = False
        Me.BCs06r065.NezobrazovatKalkulacku = true
        Me.BCs06r065.NezobrazovatNulu = False
        Me.BCs06r065.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r065.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r065.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r064
        '
        Me.BCs06r064.EnterIndex = 0
        Me.BCs06r064.EnterStop = False
        Me.BCs06r064.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r064, "BCs06r064")
        Me.BCs06r064.MenuManager = Me.BarManagerEdit
        Me.BCs06r064.Name = "BCs06r064"
        Me.BCs06r064.NemenitDisabledColor = False
        Me.BCs06r064.NezobrazovatKalkulacku = true
        Me.BCs06r064.NezobrazovatNulu = False
        Me.BCs06r064.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r064.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r064.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r063
        '
        Me.BCs06r063.EnterIndex = 0
        Me.BCs06r063.EnterStop = False
        Me.BCs06r063.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r063, "BCs06r063")
        Me.BCs06r063.MenuManager = Me.BarManagerEdit
        Me.BCs06r063.Name = "BCs06r063"
        Me.BCs06r063.NemenitDisabledColor = False
        Me.BCs06r063.NezobrazovatKalkulacku = true
        Me.BCs06r063.NezobrazovatNulu = False
        Me.BCs06r063.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r063.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r063.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r062
        '
        Me.BCs06r062.EnterIndex = 0
        Me.BCs06r062.EnterStop = False
        Me.BCs06r062.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r062, "BCs06r062")
        Me.BCs06r062.MenuManager = Me.BarManagerEdit
        Me.BCs06r062.Name = "BCs06r062"
        Me.BCs06r062.NemenitDisabledColor = False
        Me.BCs06r062.NezobrazovatKalkulacku = true
        Me.BCs06r062.NezobrazovatNulu = False
        Me.BCs06r062.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r062.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r062.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r061
        '
        Me.BCs06r061.EnterIndex = 0
        Me.BCs06r061.EnterStop = False
        Me.BCs06r061.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r061, "BCs06r061")
        Me.BCs06r061.MenuManager = Me.BarManagerEdit
        Me.BCs06r061.Name = "BCs06r061"
        Me.BCs06r061.NemenitDisabledColor = False
        Me.BCs06r061.NezobrazovatKalkulacku = true
        Me.BCs06r061.NezobrazovatNulu = False
        Me.BCs06r061.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r061.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r061.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r060
        '
        Me.BCs06r060.EnterIndex = 0
        Me.BCs06r060.EnterStop = False
        Me.BCs06r060.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r060, "BCs06r060")
        Me.BCs06r060.MenuManager = Me.BarManagerEdit
        Me.BCs06r060.Name = "BCs06r060"
        Me.BCs06r060.NemenitDisabledColor = False
        Me.BCs06r060.NezobrazovatKalkulacku = true
        Me.BCs06r060.NezobrazovatNulu = False
        Me.BCs06r060.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r060.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r060.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r059
        '
        Me.BCs06r059.EnterIndex = 0
        Me.BCs06r059.EnterStop = False
        Me.BCs06r059.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r059, "BCs06r059")
        Me.BCs06r059.MenuManager = Me.BarManagerEdit
        Me.BCs06r059.Name = "BCs06r059"
        Me.BCs06r059.NemenitDisabledColor = False
        Me.BCs06r059.NezobrazovatKalkulacku = true
        Me.BCs06r059.NezobrazovatNulu = False
        Me.BCs06r059.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r059.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r059.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r058
        '
        Me.BCs06r058.EnterIndex = 0
        Me.BCs06r058.EnterStop = False
        Me.BCs06r058.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r058, "BCs06r058")
        Me.BCs06r058.MenuManager = Me.BarManagerEdit
        Me.BCs06r058.Name = "BCs06r058"
        Me.BCs06r058.NemenitDisabledColor = False
        Me.BCs06r058.NezobrazovatKalkulacku = true
        Me.BCs06r058.NezobrazovatNulu = False
        Me.BCs06r058.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r058.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r058.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r057
        '
        Me.BCs06r057.EnterIndex = 0
        Me.BCs06r057.EnterStop = False
        Me.BCs06r057.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r057, "BCs06r057")
        Me.BCs06r057.MenuManager = Me.BarManagerEdit
        Me.BCs06r057.Name = "BCs06r057"
        Me.BCs06r057.NemenitDisabledColor = False
        Me.BCs06r057.NezobrazovatKalkulacku = true
        Me.BCs06r057.NezobrazovatNulu = False
        Me.BCs06r057.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r057.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r057.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs06r056
        '
        Me.BCs06r056.EnterIndex = 0
        Me.BCs06r056.EnterStop = False
        Me.BCs06r056.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs06r056, "BCs06r056")
        Me.BCs06r056.MenuManager = Me.BarManagerEdit
        Me.BCs06r056.Name = "BCs06r056"
        Me.BCs06r056.NemenitDisabledColor = False
        Me.BCs06r056.NezobrazovatKalkulacku = true
        Me.BCs06r056.NezobrazovatNulu = False
        Me.BCs06r056.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06r056.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06r056.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs06DIC
        '
        resources.ApplyResources(Me.BTs06DIC, "BTs06DIC")
        Me.BTs06DIC.EnterIndex = 0
        Me.BTs06DIC.EnterStop = False
        Me.BTs06DIC.HodnotaAutomatickyPamatat = False
        Me.BTs06DIC.MenuManager = Me.BarManagerEdit
        Me.BTs06DIC.Name = "BTs06DIC"
        Me.BTs06DIC.NoUpAndDown = True
        Me.BTs06DIC.ReadOnlyKeepNormalColors = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = Global.ObneDor.My.Resources.Resources.dpfob25_061
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r054a)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50a_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50a_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br01koniec)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br01zaciatok)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br02koniec)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r054)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r053)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r052)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r051)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r046)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r045)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r044)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r043)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r042)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r041)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r040)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r039)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br02zaciatok)
        Me.XtraScrollableControl5.Controls.Add(Me.BTs05dic)
        Me.XtraScrollableControl5.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.XtraScrollableControl5, "XtraScrollableControl5")
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        '
        'BCs05r054a
        '
        Me.BCs05r054a.EnterIndex = 0
        Me.BCs05r054a.EnterStop = False
        Me.BCs05r054a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r054a, "BCs05r054a")
        Me.BCs05r054a.MenuManager = Me.BarManagerEdit
        Me.BCs05r054a.Name = "BCs05r054a"
        Me.BCs05r054a.NemenitDisabledColor = False
        Me.BCs05r054a.NezobrazovatKalkulacku = true
        Me.BCs05r054a.NezobrazovatNulu = False
        Me.BCs05r054a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r054a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r054a.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50a_04odpocet
        '
        Me.BCs05r50a_04odpocet.EnterIndex = 0
        Me.BCs05r50a_04odpocet.EnterStop = False
        Me.BCs05r50a_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50a_04odpocet, "BCs05r50a_04odpocet")
        Me.BCs05r50a_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r50a_04odpocet.Name = "BCs05r50a_04odpocet"
        Me.BCs05r50a_04odpocet.NemenitDisabledColor = False
        Me.BCs05r50a_04odpocet.NezobrazovatKalkulacku = true
        Me.BCs05r50a_04odpocet.NezobrazovatNulu = False
        Me.BCs05r50a_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50a_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50a_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50a_02strata
        '
        Me.BCs05r50a_02strata.EnterIndex = 0
        Me.BCs05r50a_02strata.EnterStop = False
        Me.BCs05r50a_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50a_02strata, "BCs05r50a_02strata")
        Me.BCs05r50a_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r50a_02strata.Name = "BCs05r50a_02strata"
        Me.BCs05r50a_02strata.NemenitDisabledColor = False
        Me.BCs05r50a_02strata.NezobrazovatKalkulacku = true
        Me.BCs05r50a_02strata.NezobrazovatNulu = False
        Me.BCs05r50a_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50a_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50a_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r48_04odpocet
        '
        Me.BCs05r48_04odpocet.EnterIndex = 0
        Me.BCs05r48_04odpocet.EnterStop = False
        Me.BCs05r48_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r48_04odpocet, "BCs05r48_04odpocet")
        Me.BCs05r48_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r48_04odpocet.Name = "BCs05r48_04odpocet"
        Me.BCs05r48_04odpocet.NemenitDisabledColor = False
        Me.BCs05r48_04odpocet.NezobrazovatKalkulacku = true
        Me.BCs05r48_04odpocet.NezobrazovatNulu = False
        Me.BCs05r48_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r48_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r48_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r48_03odpocet
        '
        Me.BCs05r48_03odpocet.EnterIndex = 0
        Me.BCs05r48_03odpocet.EnterStop = False
        Me.BCs05r48_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r48_03odpocet, "BCs05r48_03odpocet")
        Me.BCs05r48_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r48_03odpocet.Name = "BCs05r48_03odpocet"
        Me.BCs05r48_03odpocet.NemenitDisabledColor = False
        Me.BCs05r48_03odpocet.NezobrazovatKalkulacku = true
        Me.BCs05r48_03odpocet.NezobrazovatNulu = False
        Me.BCs05r48_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r48_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r48_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r48_02strata
        '
        Me.BCs05r48_02strata.EnterIndex = 0
        Me.BCs05r48_02strata.EnterStop = False
        Me.BCs05r48_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r48_02strata, "BCs05r48_02strata")
        Me.BCs05r48_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r48_02strata.Name = "BCs05r48_02strata"
        Me.BCs05r48_02strata.NemenitDisabledColor = False
        Me.BCs05r48_02strata.NezobrazovatKalkulacku = true
        Me.BCs05r48_02strata.NezobrazovatNulu = False
        Me.BCs05r48_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r48_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r48_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r47_04odpocet
        '
        Me.BCs05r47_04odpocet.EnterIndex = 0
        Me.BCs05r47_04odpocet.EnterStop = False
        Me.BCs05r47_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r47_04odpocet, "BCs05r47_04odpocet")
        Me.BCs05r47_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r47_04odpocet.Name = "BCs05r47_04odpocet"
        Me.BCs05r47_04odpocet.NemenitDisabledColor = False
        Me.BCs05r47_04odpocet.NezobrazovatKalkulacku = true
        Me.BCs05r47_04odpocet.NezobrazovatNulu = False
        Me.BCs05r47_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r47_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r47_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r47_03odpocet
        '
        Me.BCs05r47_03odpocet.EnterIndex = 0
        Me.BCs05r47_03odpocet.EnterStop = False
        Me.BCs05r47_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r47_03odpocet, "BCs05r47_03odpocet")
        Me.BCs05r47_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r47_03odpocet.Name = "BCs05r47_03odpocet"
        Me.BCs05r47_03odpocet.NemenitDisabledColor = False
        Me.BCs05r47_03odpocet.NezobrazovatKalkulacku = true
        Me.BCs05r47_03odpocet.NezobrazovatNulu = False
        Me.BCs05r47_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r47_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r47_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r47_02strata
        '
        Me.BCs05r47_02strata.EnterIndex = 0
        Me.BCs05r47_02strata.EnterStop = False
        Me.BCs05r47_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r47_02strata, "BCs05r47_02strata")
        Me.BCs05r47_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r47_02strata.Name = "BCs05r47_02strata"
        Me.BCs05r47_02strata.NemenitDisabledColor = False
        Me.BCs05r47_02strata.NezobrazovatKalkulacku = true
        Me.BCs05r47_02strata.NezobrazovatNulu = False
        Me.BCs05r47_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r47_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r47_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04tab1br01koniec
        '
        Me.BCs04tab1br01koniec.EnterIndex = 0
        Me.BCs04tab1br01koniec.EnterStop = False
        Me.BCs04tab1br01koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br01koniec, "BCs04tab1br01koniec")
    End Sub

End Class

End Namespace
