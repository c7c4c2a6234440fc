Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: prípadne zmeňte alebo premiestnite metódy nižšie pomocou programu "Návrhár formulárov systému Windows".
    'Tento kód spravujte pomocou programu Návrhár formulárov systému Windows. Neupravujte ho pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2022))
        DirectCast(Me.BCs09tabIr04obstaranie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04obstaranie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr04obstaranie.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr04vynosy.EnterIndex = 0
        Me.BCs09tabIr04vynosy.EnterStop = False
        Me.BCs09tabIr04vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr04vynosy, "BCs09tabIr04vynosy")
        Me.BCs09tabIr04vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr04vynosy.Name = "BCs09tabIr04vynosy"
        Me.BCs09tabIr04vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr04vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr04vynosy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr04vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr04vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr04vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr03naklady.EnterIndex = 0
        Me.BCs09tabIr03naklady.EnterStop = False
        Me.BCs09tabIr03naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr03naklady, "BCs09tabIr03naklady")
        Me.BCs09tabIr03naklady.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr03naklady.Name = "BCs09tabIr03naklady"
        Me.BCs09tabIr03naklady.NemenitDisabledColor = False
        Me.BCs09tabIr03naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr03naklady.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr03naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr03naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr03vynosy.EnterIndex = 0
        Me.BCs09tabIr03vynosy.EnterStop = False
        Me.BCs09tabIr03vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr03vynosy, "BCs09tabIr03vynosy")
        Me.BCs09tabIr03vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr03vynosy.Name = "BCs09tabIr03vynosy"
        Me.BCs09tabIr03vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr03vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr03vynosy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr03vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr03vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr03vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr02naklady.EnterIndex = 0
        Me.BCs09tabIr02naklady.EnterStop = False
        Me.BCs09tabIr02naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr02naklady, "BCs09tabIr02naklady")
        Me.BCs09tabIr02naklady.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr02naklady.Name = "BCs09tabIr02naklady"
        Me.BCs09tabIr02naklady.NemenitDisabledColor = False
        Me.BCs09tabIr02naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr02naklady.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr02naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr02naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr02vynosy.EnterIndex = 0
        Me.BCs09tabIr02vynosy.EnterStop = False
        Me.BCs09tabIr02vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr02vynosy, "BCs09tabIr02vynosy")
        Me.BCs09tabIr02vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr02vynosy.Name = "BCs09tabIr02vynosy"
        Me.BCs09tabIr02vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr02vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr02vynosy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr02vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr02vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr02vynosy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr01naklady.EnterIndex = 0
        Me.BCs09tabIr01naklady.EnterStop = False
        Me.BCs09tabIr01naklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr01naklady, "BCs09tabIr01naklady")
        Me.BCs09tabIr01naklady.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr01naklady.Name = "BCs09tabIr01naklady"
        Me.BCs09tabIr01naklady.NemenitDisabledColor = False
        Me.BCs09tabIr01naklady.NezobrazovatKalkulacku = True
        Me.BCs09tabIr01naklady.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr01naklady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01naklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr01naklady.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabIr01vynosy.EnterIndex = 0
        Me.BCs09tabIr01vynosy.EnterStop = False
        Me.BCs09tabIr01vynosy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabIr01vynosy, "BCs09tabIr01vynosy")
        Me.BCs09tabIr01vynosy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabIr01vynosy.Name = "BCs09tabIr01vynosy"
        Me.BCs09tabIr01vynosy.NemenitDisabledColor = False
        Me.BCs09tabIr01vynosy.NezobrazovatKalkulacku = True
        Me.BCs09tabIr01vynosy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabIr01vynosy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabIr01vynosy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabIr01vynosy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs09tabHr11, "BCs09tabHr11")
        Me.BCs09tabHr11.EnterIndex = 0
        Me.BCs09tabHr11.EnterStop = False
        Me.BCs09tabHr11.HodnotaAutomatickyPamatat = False
        Me.BCs09tabHr11.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr11.Name = "BCs09tabHr11"
        Me.BCs09tabHr11.NemenitDisabledColor = False
        Me.BCs09tabHr11.NezobrazovatKalkulacku = True
        Me.BCs09tabHr11.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr11.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr11.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr10vydavky.EnterIndex = 0
        Me.BCs09tabHr10vydavky.EnterStop = False
        Me.BCs09tabHr10vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr10vydavky, "BCs09tabHr10vydavky")
        Me.BCs09tabHr10vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr10vydavky.Name = "BCs09tabHr10vydavky"
        Me.BCs09tabHr10vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr10vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr10vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr10vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr10vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr10prijmy.EnterIndex = 0
        Me.BCs09tabHr10prijmy.EnterStop = False
        Me.BCs09tabHr10prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr10prijmy, "BCs09tabHr10prijmy")
        Me.BCs09tabHr10prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr10prijmy.Name = "BCs09tabHr10prijmy"
        Me.BCs09tabHr10prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr10prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr10prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr10prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr10prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr10prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr09vydavky.EnterIndex = 0
        Me.BCs09tabHr09vydavky.EnterStop = False
        Me.BCs09tabHr09vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr09vydavky, "BCs09tabHr09vydavky")
        Me.BCs09tabHr09vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr09vydavky.Name = "BCs09tabHr09vydavky"
        Me.BCs09tabHr09vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr09vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr09vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr09vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr09vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr09prijmy.EnterIndex = 0
        Me.BCs09tabHr09prijmy.EnterStop = False
        Me.BCs09tabHr09prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr09prijmy, "BCs09tabHr09prijmy")
        Me.BCs09tabHr09prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr09prijmy.Name = "BCs09tabHr09prijmy"
        Me.BCs09tabHr09prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr09prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr09prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr09prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr09prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr09prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr08vydavky.EnterIndex = 0
        Me.BCs09tabHr08vydavky.EnterStop = False
        Me.BCs09tabHr08vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr08vydavky, "BCs09tabHr08vydavky")
        Me.BCs09tabHr08vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr08vydavky.Name = "BCs09tabHr08vydavky"
        Me.BCs09tabHr08vydavky.NemenitDisabledColor = False
        Me.BCs09tabHr08vydavky.NezobrazovatKalkulacku = True
        Me.BCs09tabHr08vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr08vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr08vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs09tabHr08prijmy.EnterIndex = 0
        Me.BCs09tabHr08prijmy.EnterStop = False
        Me.BCs09tabHr08prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs09tabHr08prijmy, "BCs09tabHr08prijmy")
        Me.BCs09tabHr08prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs09tabHr08prijmy.Name = "BCs09tabHr08prijmy"
        Me.BCs09tabHr08prijmy.NemenitDisabledColor = False
        Me.BCs09tabHr08prijmy.NezobrazovatKalkulacku = True
        Me.BCs09tabHr08prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs09tabHr08prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs09tabHr08prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs09tabHr08prijmy.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs09dic, "BTs09dic")
        Me.BTs09dic.EnterIndex = 0
        Me.BTs09dic.EnterStop = False
        Me.BTs09dic.HodnotaAutomatickyPamatat = False
        Me.BTs09dic.MenuManager = Me.BarManagerEdit
        Me.BTs09dic.Name = "BTs09dic"
        Me.BTs09dic.NoUpAndDown = True
        Me.BTs09dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox9.Image = My.Resources.Resources.dppo22_09
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr07vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr07prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr06vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr06prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr05vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr05prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr04vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr04prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr03vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr03prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr02vydavky)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr02prijmy)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabHr01)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r4)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG3r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG2r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabG1r1)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr3)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr2)
        Me.XtraScrollableControl8.Controls.Add(Me.BCs08tabFr1)
        Me.XtraScrollableControl8.Controls.Add(Me.BTs08dic)
        Me.XtraScrollableControl8.Controls.Add(Me.PictureBox8)
        resources.ApplyResources(Me.XtraScrollableControl8, "XtraScrollableControl8")
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.BCs08tabHr07vydavky.EnterIndex = 0
        Me.BCs08tabHr07vydavky.EnterStop = False
        Me.BCs08tabHr07vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07vydavky, "BCs08tabHr07vydavky")
        Me.BCs08tabHr07vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07vydavky.Name = "BCs08tabHr07vydavky"
        Me.BCs08tabHr07vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr07vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr07vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr07prijmy.EnterIndex = 0
        Me.BCs08tabHr07prijmy.EnterStop = False
        Me.BCs08tabHr07prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr07prijmy, "BCs08tabHr07prijmy")
        Me.BCs08tabHr07prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr07prijmy.Name = "BCs08tabHr07prijmy"
        Me.BCs08tabHr07prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr07prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr07prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr07prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr07prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr07prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr06vydavky.EnterIndex = 0
        Me.BCs08tabHr06vydavky.EnterStop = False
        Me.BCs08tabHr06vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06vydavky, "BCs08tabHr06vydavky")
        Me.BCs08tabHr06vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06vydavky.Name = "BCs08tabHr06vydavky"
        Me.BCs08tabHr06vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr06vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr06vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr06prijmy.EnterIndex = 0
        Me.BCs08tabHr06prijmy.EnterStop = False
        Me.BCs08tabHr06prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr06prijmy, "BCs08tabHr06prijmy")
        Me.BCs08tabHr06prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr06prijmy.Name = "BCs08tabHr06prijmy"
        Me.BCs08tabHr06prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr06prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr06prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr06prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr06prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr06prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr05vydavky.EnterIndex = 0
        Me.BCs08tabHr05vydavky.EnterStop = False
        Me.BCs08tabHr05vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05vydavky, "BCs08tabHr05vydavky")
        Me.BCs08tabHr05vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05vydavky.Name = "BCs08tabHr05vydavky"
        Me.BCs08tabHr05vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr05vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr05vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr05prijmy.EnterIndex = 0
        Me.BCs08tabHr05prijmy.EnterStop = False
        Me.BCs08tabHr05prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr05prijmy, "BCs08tabHr05prijmy")
        Me.BCs08tabHr05prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr05prijmy.Name = "BCs08tabHr05prijmy"
        Me.BCs08tabHr05prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr05prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr05prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr05prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr05prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr05prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr04vydavky.EnterIndex = 0
        Me.BCs08tabHr04vydavky.EnterStop = False
        Me.BCs08tabHr04vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04vydavky, "BCs08tabHr04vydavky")
        Me.BCs08tabHr04vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04vydavky.Name = "BCs08tabHr04vydavky"
        Me.BCs08tabHr04vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr04vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr04vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr04prijmy.EnterIndex = 0
        Me.BCs08tabHr04prijmy.EnterStop = False
        Me.BCs08tabHr04prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr04prijmy, "BCs08tabHr04prijmy")
        Me.BCs08tabHr04prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr04prijmy.Name = "BCs08tabHr04prijmy"
        Me.BCs08tabHr04prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr04prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr04prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr04prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr04prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr04prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr03vydavky.EnterIndex = 0
        Me.BCs08tabHr03vydavky.EnterStop = False
        Me.BCs08tabHr03vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03vydavky, "BCs08tabHr03vydavky")
        Me.BCs08tabHr03vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03vydavky.Name = "BCs08tabHr03vydavky"
        Me.BCs08tabHr03vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr03vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr03vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03vydavky.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr03prijmy.EnterIndex = 0
        Me.BCs08tabHr03prijmy.EnterStop = False
        Me.BCs08tabHr03prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr03prijmy, "BCs08tabHr03prijmy")
        Me.BCs08tabHr03prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr03prijmy.Name = "BCs08tabHr03prijmy"
        Me.BCs08tabHr03prijmy.NemenitDisabledColor = False
        Me.BCs08tabHr03prijmy.NezobrazovatKalkulacku = True
        Me.BCs08tabHr03prijmy.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr03prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr03prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabHr03prijmy.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs08tabHr02vydavky.EnterIndex = 0
        Me.BCs08tabHr02vydavky.EnterStop = False
        Me.BCs08tabHr02vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs08tabHr02vydavky, "BCs08tabHr02vydavky")
        Me.BCs08tabHr02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs08tabHr02vydavky.Name = "BCs08tabHr02vydavky"
        Me.BCs08tabHr02vydavky.NemenitDisabledColor = False
        Me.BCs08tabHr02vydavky.NezobrazovatKalkulacku = True
        Me.BCs08tabHr02vydavky.NezobrazovatNulu = False
        DirectCast(Me.BCs08tabHr02vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabHr02prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr02prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabHr01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabHr01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG3r4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG3r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG3r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG3r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG3r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG2r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG2r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG2r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG2r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG1r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG1r2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabG1r1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabG1r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabFr3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabFr2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        DirectCast(Me.BCs08tabFr1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs08tabFr1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs08tabFr1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs08dic, "BTs08dic")
        Me.BTs08dic.EnterIndex = 0
        Me.BTs08dic.EnterStop = False
        Me.BTs08dic.HodnotaAutomatickyPamatat = False
        Me.BTs08dic.MenuManager = Me.BarManagerEdit
        Me.BTs08dic.Name = "BTs08dic"
        Me.BTs08dic.NoUpAndDown = True
        Me.BTs08dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox8.Image = My.Resources.Resources.dppo22_08
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.XtraScrollableControl7.Controls.Add(Me.BChs01_polLicencieE)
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
    End Sub

End Class
End Namespace
