Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        '
        'BCs09tabIr06vplyv
        '
        Me.BCs09tabIr06vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr06vplyv.Name = "BCs09tabIr06vplyv"
        Me.BCs09tabIr06vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr06vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr06vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr06vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr06vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr06vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr05vplyv
        '
        Me.BCs09tabIr05vplyv.EnterIndex = 0
        Me.BCs09tabIr05vplyv.EnterStop = False
        Me.BCs09tabIr05vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr05vplyv, "BCs09tabIr05vplyv")
        Me.BCs09tabIr05vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr05vplyv.Name = "BCs09tabIr05vplyv"
        Me.BCs09tabIr05vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr05vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr05vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr05vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr05vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr05vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr04vplyv
        '
        Me.BCs09tabIr04vplyv.EnterIndex = 0
        Me.BCs09tabIr04vplyv.EnterStop = False
        Me.BCs09tabIr04vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr04vplyv, "BCs09tabIr04vplyv")
        Me.BCs09tabIr04vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr04vplyv.Name = "BCs09tabIr04vplyv"
        Me.BCs09tabIr04vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr04vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr04vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr04vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr04vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr03vplyv
        '
        Me.BCs09tabIr03vplyv.EnterIndex = 0
        Me.BCs09tabIr03vplyv.EnterStop = False
        Me.BCs09tabIr03vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr03vplyv, "BCs09tabIr03vplyv")
        Me.BCs09tabIr03vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr03vplyv.Name = "BCs09tabIr03vplyv"
        Me.BCs09tabIr03vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr03vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr03vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr03vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr03vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr02vplyv
        '
        Me.BCs09tabIr02vplyv.EnterIndex = 0
        Me.BCs09tabIr02vplyv.EnterStop = False
        Me.BCs09tabIr02vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr02vplyv, "BCs09tabIr02vplyv")
        Me.BCs09tabIr02vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr02vplyv.Name = "BCs09tabIr02vplyv"
        Me.BCs09tabIr02vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr02vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr02vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr02vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr02vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabIr01vplyv
        '
        Me.BCs09tabIr01vplyv.EnterIndex = 0
        Me.BCs09tabIr01vplyv.EnterStop = False
        Me.BCs09tabIr01vplyv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr01vplyv, "BCs09tabIr01vplyv")
        Me.BCs09tabIr01vplyv.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr01vplyv.Name = "BCs09tabIr01vplyv"
        Me.BCs09tabIr01vplyv.NemenitDisabledColor = False
        Me.BCs09tabIr01vplyv.NezobrazovatKalkulacku = True
        Me.BCs09tabIr01vplyv.NezobrazovatNulu = False
        Me.BCs09tabIr01vplyv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01vplyv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr01vplyv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr07vydavky
        '
        Me.BCs08tabHr07vydavky.EnterIndex = 0
        Me.BCs08tabHr07vydavky.EnterStop = False
        Me.BCs08tabHr07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07vydavky, "BCs08tabHr07vydavky")
        Me.BCs08tabHr07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07vydavky.Name = "BCs08tabHr07vydavky"
        Me.BCs08tabHr07vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr07vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr07vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr07prijmy
        '
        Me.BCs08tabHr07prijmy.EnterIndex = 0
        Me.BCs08tabHr07prijmy.EnterStop = False
        Me.BCs08tabHr07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07prijmy, "BCs08tabHr07prijmy")
        Me.BCs08tabHr07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07prijmy.Name = "BCs08tabHr07prijmy"
        Me.BCs08tabHr07prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr07prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr07prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr06vydavky
        '
        Me.BCs08tabHr06vydavky.EnterIndex = 0
        Me.BCs08tabHr06vydavky.EnterStop = False
        Me.BCs08tabHr06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06vydavky, "BCs08tabHr06vydavky")
        Me.BCs08tabHr06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06vydavky.Name = "BCs08tabHr06vydavky"
        Me.BCs08tabHr06vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr06vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr06vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr06prijmy
        '
        Me.BCs08tabHr06prijmy.EnterIndex = 0
        Me.BCs08tabHr06prijmy.EnterStop = False
        Me.BCs08tabHr06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06prijmy, "BCs08tabHr06prijmy")
        Me.BCs08tabHr06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06prijmy.Name = "BCs08tabHr06prijmy"
        Me.BCs08tabHr06prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr06prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr06prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr05vydavky
        '
        Me.BCs08tabHr05vydavky.EnterIndex = 0
        Me.BCs08tabHr05vydavky.EnterStop = False
        Me.BCs08tabHr05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05vydavky, "BCs08tabHr05vydavky")
        Me.BCs08tabHr05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05vydavky.Name = "BCs08tabHr05vydavky"
        Me.BCs08tabHr05vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr05vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr05vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr05prijmy
        '
        Me.BCs08tabHr05prijmy.EnterIndex = 0
        Me.BCs08tabHr05prijmy.EnterStop = False
        Me.BCs08tabHr05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05prijmy, "BCs08tabHr05prijmy")
        Me.BCs08tabHr05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05prijmy.Name = "BCs08tabHr05prijmy"
        Me.BCs08tabHr05prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr05prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr05prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr04vydavky
        '
        Me.BCs08tabHr04vydavky.EnterIndex = 0
        Me.BCs08tabHr04vydavky.EnterStop = False
        Me.BCs08tabHr04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04vydavky, "BCs08tabHr04vydavky")
        Me.BCs08tabHr04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04vydavky.Name = "BCs08tabHr04vydavky"
        Me.BCs08tabHr04vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr04vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr04vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr04prijmy
        '
        Me.BCs08tabHr04prijmy.EnterIndex = 0
        Me.BCs08tabHr04prijmy.EnterStop = False
        Me.BCs08tabHr04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04prijmy, "BCs08tabHr04prijmy")
        Me.BCs08tabHr04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04prijmy.Name = "BCs08tabHr04prijmy"
        Me.BCs08tabHr04prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr04prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr04prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr03vydavky
        '
        Me.BCs08tabHr03vydavky.EnterIndex = 0
        Me.BCs08tabHr03vydavky.EnterStop = False
        Me.BCs08tabHr03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03vydavky, "BCs08tabHr03vydavky")
        Me.BCs08tabHr03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03vydavky.Name = "BCs08tabHr03vydavky"
        Me.BCs08tabHr03vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr03vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr03vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr03prijmy
        '
        Me.BCs08tabHr03prijmy.EnterIndex = 0
        Me.BCs08tabHr03prijmy.EnterStop = False
        Me.BCs08tabHr03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03prijmy, "BCs08tabHr03prijmy")
        Me.BCs08tabHr03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03prijmy.Name = "BCs08tabHr03prijmy"
        Me.BCs08tabHr03prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr03prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr03prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr02vydavky
        '
        Me.BCs08tabHr02vydavky.EnterIndex = 0
        Me.BCs08tabHr02vydavky.EnterStop = False
        Me.BCs08tabHr02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02vydavky, "BCs08tabHr02vydavky")
        Me.BCs08tabHr02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02vydavky.Name = "BCs08tabHr02vydavky"
        Me.BCs08tabHr02vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr02vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02vydavky.NezobrazovatNulu = False
        Me.BCs08tabHr02vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr02prijmy
        '
        Me.BCs08tabHr02prijmy.EnterIndex = 0
        Me.BCs08tabHr02prijmy.EnterStop = False
        Me.BCs08tabHr02prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02prijmy, "BCs08tabHr02prijmy")
        Me.BCs08tabHr02prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02prijmy.Name = "BCs08tabHr02prijmy"
        Me.BCs08tabHr02prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr02prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02prijmy.NezobrazovatNulu = False
        Me.BCs08tabHr02prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr02prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs08tabHr01
        '
        Me.BCs08tabHr01.EnterIndex = 0
        Me.BCs08tabHr01.EnterStop = False
        Me.BCs08tabHr01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr01, "BCs08tabHr01")
        Me.BCs08tabHr01.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr01.Name = "BCs08tabHr01"
        Me.BCs08tabHr01.NemenitDisabledColor = False
        Me.BCs08tabHr01.NezobrazovatKalkulacku = True
        Me.BCs08tabHr01.NezobrazovatNulu = False
        Me.BCs08tabHr01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr05s05
        '
        Me.BCs09tabKr05s05.EnterIndex = 0
        Me.BCs09tabKr05s05.EnterStop = False
        Me.BCs09tabKr05s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr05s05, "BCs09tabKr05s05")
        Me.BCs09tabKr05s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr05s05.Name = "BCs09tabKr05s05"
        Me.BCs09tabKr05s05.NemenitDisabledColor = False
        Me.BCs09tabKr05s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr05s05.NezobrazovatNulu = False
        Me.BCs09tabKr05s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr05s05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr05s04
        '
        Me.BCs09tabKr05s04.EnterIndex = 0
        Me.BCs09tabKr05s04.EnterStop = False
        Me.BCs09tabKr05s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr05s04, "BCs09tabKr05s04")
        Me.BCs09tabKr05s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr05s04.Name = "BCs09tabKr05s04"
        Me.BCs09tabKr05s04.NemenitDisabledColor = False
        Me.BCs09tabKr05s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr05s04.NezobrazovatNulu = False
        Me.BCs09tabKr05s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr05s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr05s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr04s05
        '
        Me.BCs09tabKr04s05.EnterIndex = 0
        Me.BCs09tabKr04s05.EnterStop = False
        Me.BCs09tabKr04s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s05, "BCs09tabKr04s05")
        Me.BCs09tabKr04s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s05.Name = "BCs09tabKr04s05"
        Me.BCs09tabKr04s05.NemenitDisabledColor = False
        Me.BCs09tabKr04s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s05.NezobrazovatNulu = False
        Me.BCs09tabKr04s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr04s04
        '
        Me.BCs09tabKr04s04.EnterIndex = 0
        Me.BCs09tabKr04s04.EnterStop = False
        Me.BCs09tabKr04s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s04, "BCs09tabKr04s04")
        Me.BCs09tabKr04s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s04.Name = "BCs09tabKr04s04"
        Me.BCs09tabKr04s04.NemenitDisabledColor = False
        Me.BCs09tabKr04s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s04.NezobrazovatNulu = False
        Me.BCs09tabKr04s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr04s03
        '
        Me.BCs09tabKr04s03.EnterIndex = 0
        Me.BCs09tabKr04s03.EnterStop = False
        Me.BCs09tabKr04s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s03, "BCs09tabKr04s03")
        Me.BCs09tabKr04s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s03.Name = "BCs09tabKr04s03"
        Me.BCs09tabKr04s03.NemenitDisabledColor = False
        Me.BCs09tabKr04s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s03.NezobrazovatNulu = False
        Me.BCs09tabKr04s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr04s02
        '
        Me.BCs09tabKr04s02.EnterIndex = 0
        Me.BCs09tabKr04s02.EnterStop = False
        Me.BCs09tabKr04s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr04s02, "BCs09tabKr04s02")
        Me.BCs09tabKr04s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr04s02.Name = "BCs09tabKr04s02"
        Me.BCs09tabKr04s02.NemenitDisabledColor = False
        Me.BCs09tabKr04s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr04s02.NezobrazovatNulu = False
        Me.BCs09tabKr04s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr04s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr04s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs09tabKr04s01do
        '
        resources.ApplyResources(Me.BDs09tabKr04s01do, "BDs09tabKr04s01do")
        Me.BDs09tabKr04s01do.EnterIndex = 0
        Me.BDs09tabKr04s01do.EnterStop = False
        Me.BDs09tabKr04s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01do.Name = "BDs09tabKr04s01do"
        Me.BDs09tabKr04s01do.NoUpAndDown = True
        Me.BDs09tabKr04s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr04s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr04s01od
        '
        resources.ApplyResources(Me.BDs09tabKr04s01od, "BDs09tabKr04s01od")
        Me.BDs09tabKr04s01od.EnterIndex = 0
        Me.BDs09tabKr04s01od.EnterStop = False
        Me.BDs09tabKr04s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr04s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr04s01od.Name = "BDs09tabKr04s01od"
        Me.BDs09tabKr04s01od.NoUpAndDown = True
        Me.BDs09tabKr04s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr04s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr04s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr04s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabKr03s05
        '
        Me.BCs09tabKr03s05.EnterIndex = 0
        Me.BCs09tabKr03s05.EnterStop = False
        Me.BCs09tabKr03s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s05, "BCs09tabKr03s05")
        Me.BCs09tabKr03s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s05.Name = "BCs09tabKr03s05"
        Me.BCs09tabKr03s05.NemenitDisabledColor = False
        Me.BCs09tabKr03s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s05.NezobrazovatNulu = False
        Me.BCs09tabKr03s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr03s04
        '
        Me.BCs09tabKr03s04.EnterIndex = 0
        Me.BCs09tabKr03s04.EnterStop = False
        Me.BCs09tabKr03s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s04, "BCs09tabKr03s04")
        Me.BCs09tabKr03s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s04.Name = "BCs09tabKr03s04"
        Me.BCs09tabKr03s04.NemenitDisabledColor = False
        Me.BCs09tabKr03s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s04.NezobrazovatNulu = False
        Me.BCs09tabKr03s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr03s03
        '
        Me.BCs09tabKr03s03.EnterIndex = 0
        Me.BCs09tabKr03s03.EnterStop = False
        Me.BCs09tabKr03s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s03, "BCs09tabKr03s03")
        Me.BCs09tabKr03s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s03.Name = "BCs09tabKr03s03"
        Me.BCs09tabKr03s03.NemenitDisabledColor = False
        Me.BCs09tabKr03s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s03.NezobrazovatNulu = False
        Me.BCs09tabKr03s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr03s02
        '
        Me.BCs09tabKr03s02.EnterIndex = 0
        Me.BCs09tabKr03s02.EnterStop = False
        Me.BCs09tabKr03s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr03s02, "BCs09tabKr03s02")
        Me.BCs09tabKr03s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr03s02.Name = "BCs09tabKr03s02"
        Me.BCs09tabKr03s02.NemenitDisabledColor = False
        Me.BCs09tabKr03s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr03s02.NezobrazovatNulu = False
        Me.BCs09tabKr03s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr03s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr03s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs09tabKr03s01do
        '
        resources.ApplyResources(Me.BDs09tabKr03s01do, "BDs09tabKr03s01do")
        Me.BDs09tabKr03s01do.EnterIndex = 0
        Me.BDs09tabKr03s01do.EnterStop = False
        Me.BDs09tabKr03s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01do.Name = "BDs09tabKr03s01do"
        Me.BDs09tabKr03s01do.NoUpAndDown = True
        Me.BDs09tabKr03s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr03s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr03s01od
        '
        resources.ApplyResources(Me.BDs09tabKr03s01od, "BDs09tabKr03s01od")
        Me.BDs09tabKr03s01od.EnterIndex = 0
        Me.BDs09tabKr03s01od.EnterStop = False
        Me.BDs09tabKr03s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr03s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr03s01od.Name = "BDs09tabKr03s01od"
        Me.BDs09tabKr03s01od.NoUpAndDown = True
        Me.BDs09tabKr03s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr03s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr03s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr03s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabKr02s05
        '
        Me.BCs09tabKr02s05.EnterIndex = 0
        Me.BCs09tabKr02s05.EnterStop = False
        Me.BCs09tabKr02s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s05, "BCs09tabKr02s05")
        Me.BCs09tabKr02s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s05.Name = "BCs09tabKr02s05"
        Me.BCs09tabKr02s05.NemenitDisabledColor = False
        Me.BCs09tabKr02s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s05.NezobrazovatNulu = False
        Me.BCs09tabKr02s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr02s04
        '
        Me.BCs09tabKr02s04.EnterIndex = 0
        Me.BCs09tabKr02s04.EnterStop = False
        Me.BCs09tabKr02s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s04, "BCs09tabKr02s04")
        Me.BCs09tabKr02s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s04.Name = "BCs09tabKr02s04"
        Me.BCs09tabKr02s04.NemenitDisabledColor = False
        Me.BCs09tabKr02s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s04.NezobrazovatNulu = False
        Me.BCs09tabKr02s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr02s03
        '
        Me.BCs09tabKr02s03.EnterIndex = 0
        Me.BCs09tabKr02s03.EnterStop = False
        Me.BCs09tabKr02s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s03, "BCs09tabKr02s03")
        Me.BCs09tabKr02s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s03.Name = "BCs09tabKr02s03"
        Me.BCs09tabKr02s03.NemenitDisabledColor = False
        Me.BCs09tabKr02s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s03.NezobrazovatNulu = False
        Me.BCs09tabKr02s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr02s02
        '
        Me.BCs09tabKr02s02.EnterIndex = 0
        Me.BCs09tabKr02s02.EnterStop = False
        Me.BCs09tabKr02s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr02s02, "BCs09tabKr02s02")
        Me.BCs09tabKr02s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr02s02.Name = "BCs09tabKr02s02"
        Me.BCs09tabKr02s02.NemenitDisabledColor = False
        Me.BCs09tabKr02s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr02s02.NezobrazovatNulu = False
        Me.BCs09tabKr02s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr02s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr02s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs09tabKr02s01do
        '
        resources.ApplyResources(Me.BDs09tabKr02s01do, "BDs09tabKr02s01do")
        Me.BDs09tabKr02s01do.EnterIndex = 0
        Me.BDs09tabKr02s01do.EnterStop = False
        Me.BDs09tabKr02s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01do.Name = "BDs09tabKr02s01do"
        Me.BDs09tabKr02s01do.NoUpAndDown = True
        Me.BDs09tabKr02s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr02s01od
        '
        resources.ApplyResources(Me.BDs09tabKr02s01od, "BDs09tabKr02s01od")
        Me.BDs09tabKr02s01od.EnterIndex = 0
        Me.BDs09tabKr02s01od.EnterStop = False
        Me.BDs09tabKr02s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr02s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr02s01od.Name = "BDs09tabKr02s01od"
        Me.BDs09tabKr02s01od.NoUpAndDown = True
        Me.BDs09tabKr02s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr02s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr02s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr02s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabKr01s05
        '
        Me.BCs09tabKr01s05.EnterIndex = 0
        Me.BCs09tabKr01s05.EnterStop = False
        Me.BCs09tabKr01s05.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s05, "BCs09tabKr01s05")
        Me.BCs09tabKr01s05.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s05.Name = "BCs09tabKr01s05"
        Me.BCs09tabKr01s05.NemenitDisabledColor = False
        Me.BCs09tabKr01s05.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s05.NezobrazovatNulu = False
        Me.BCs09tabKr01s05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s05.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr01s04
        '
        Me.BCs09tabKr01s04.EnterIndex = 0
        Me.BCs09tabKr01s04.EnterStop = False
        Me.BCs09tabKr01s04.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s04, "BCs09tabKr01s04")
        Me.BCs09tabKr01s04.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s04.Name = "BCs09tabKr01s04"
        Me.BCs09tabKr01s04.NemenitDisabledColor = False
        Me.BCs09tabKr01s04.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s04.NezobrazovatNulu = False
        Me.BCs09tabKr01s04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s04.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr01s03
        '
        Me.BCs09tabKr01s03.EnterIndex = 0
        Me.BCs09tabKr01s03.EnterStop = False
        Me.BCs09tabKr01s03.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s03, "BCs09tabKr01s03")
        Me.BCs09tabKr01s03.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s03.Name = "BCs09tabKr01s03"
        Me.BCs09tabKr01s03.NemenitDisabledColor = False
        Me.BCs09tabKr01s03.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s03.NezobrazovatNulu = False
        Me.BCs09tabKr01s03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs09tabKr01s02
        '
        Me.BCs09tabKr01s02.EnterIndex = 0
        Me.BCs09tabKr01s02.EnterStop = False
        Me.BCs09tabKr01s02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabKr01s02, "BCs09tabKr01s02")
        Me.BCs09tabKr01s02.MenuManager = Me.BarManagerEdit
        Me.BCs09tabKr01s02.Name = "BCs09tabKr01s02"
        Me.BCs09tabKr01s02.NemenitDisabledColor = False
        Me.BCs09tabKr01s02.NezobrazovatKalkulacku = True
        Me.BCs09tabKr01s02.NezobrazovatNulu = False
        Me.BCs09tabKr01s02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabKr01s02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabKr01s02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDs09tabKr01s01do
        '
        resources.ApplyResources(Me.BDs09tabKr01s01do, "BDs09tabKr01s01do")
        Me.BDs09tabKr01s01do.EnterIndex = 0
        Me.BDs09tabKr01s01do.EnterStop = False
        Me.BDs09tabKr01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01do.Name = "BDs09tabKr01s01do"
        Me.BDs09tabKr01s01do.NoUpAndDown = True
        Me.BDs09tabKr01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs09tabKr01s01od
        '
        resources.ApplyResources(Me.BDs09tabKr01s01od, "BDs09tabKr01s01od")
        Me.BDs09tabKr01s01od.EnterIndex = 0
        Me.BDs09tabKr01s01od.EnterStop = False
        Me.BDs09tabKr01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs09tabKr01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs09tabKr01s01od.Name = "BDs09tabKr01s01od"
        Me.BDs09tabKr01s01od.NoUpAndDown = True
        Me.BDs09tabKr01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs09tabKr01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs09tabKr01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs09tabKr01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs09tabIr07obstaranie
        '
        Me.BCs09tabIr07obstaranie.EnterIndex = 0
        Me.BCs09tabIr07obstaranie.EnterStop = False
        Me.BCs09tabIr07obstaranie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr07obstaranie, "BCs09tabIr07obstaranie")
        Me.BCs09tabIr07obstaranie.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr07obstaranie.Name = "BCs09tabIr07obstaranie"
        Me.BCs09tabIr07obstaranie.NemenitDisabledColor = False
        Me.BCs09tabIr07obstaranie.NezobrazovatKalkulacku = True
        Me.BCs09tabIr07obstaranie.NezobrazovatNulu = False
    End Sub

End Class
End Namespace
