Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznmka: Nasledujci procedra je potrebn programu Windows Form Designer
    'Mete ju upravova pomocou programu Windows Form Designer.  
    'Neupravujte ju pomocou editora zdrojoho kdu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r059)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r058)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r057)
        Me.XtraScrollableControl6.Controls.Add(Me.BCs06r056)
        Me.XtraScrollableControl6.Controls.Add(Me.BTs06DIC)
        Me.XtraScrollableControl6.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.XtraScrollableControl6, "XtraScrollableControl6")
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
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
        Me.BCs06tab2r01vydavky.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r01prijmy.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r02vydavky.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r02prijmy.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r05vydavky.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r04vydavky.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r03vydavky.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r05prijmy.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r04prijmy.NezobrazovatKalkulacku = True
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
        Me.BCs06tab2r03prijmy.NezobrazovatKalkulacku = True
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
        Me.BCs06r065.NezobrazovatKalkulacku = True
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
        Me.BCs06r064.NezobrazovatKalkulacku = True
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
        Me.BCs06r063.NezobrazovatKalkulacku = True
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
        Me.BCs06r062.NezobrazovatKalkulacku = True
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
        Me.BCs06r061.NezobrazovatKalkulacku = True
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
        Me.BCs06r060.NezobrazovatKalkulacku = True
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
        Me.BCs06r059.NezobrazovatKalkulacku = True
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
        Me.BCs06r058.NezobrazovatKalkulacku = True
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
        Me.BCs06r057.NezobrazovatKalkulacku = True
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
        Me.BCs06r056.NezobrazovatKalkulacku = True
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
        Me.PictureBox6.Image = My.Resources.Resources._6
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r48_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r47_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br01koniec)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br01zaciatok)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br02koniec)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r055)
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
        'BCs05r48_04odpocet
        '
        Me.BCs05r48_04odpocet.EnterIndex = 0
        Me.BCs05r48_04odpocet.EnterStop = False
        Me.BCs05r48_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r48_04odpocet, "BCs05r48_04odpocet")
        Me.BCs05r48_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r48_04odpocet.Name = "BCs05r48_04odpocet"
        Me.BCs05r48_04odpocet.NemenitDisabledColor = False
        Me.BCs05r48_04odpocet.NezobrazovatKalkulacku = True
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
        Me.BCs05r48_03odpocet.NezobrazovatKalkulacku = True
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
        Me.BCs05r48_02strata.NezobrazovatKalkulacku = True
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
        Me.BCs05r47_04odpocet.NezobrazovatKalkulacku = True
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
        Me.BCs05r47_03odpocet.NezobrazovatKalkulacku = True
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
        Me.BCs05r47_02strata.NezobrazovatKalkulacku = True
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
        Me.BCs04tab1br01koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br01koniec.Name = "BCs04tab1br01koniec"
        Me.BCs04tab1br01koniec.NemenitDisabledColor = False
        Me.BCs04tab1br01koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1br01koniec.NezobrazovatNulu = False
        Me.BCs04tab1br01koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br01koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br01koniec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04tab1br01zaciatok
        '
        Me.BCs04tab1br01zaciatok.EnterIndex = 0
        Me.BCs04tab1br01zaciatok.EnterStop = False
        Me.BCs04tab1br01zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br01zaciatok, "BCs04tab1br01zaciatok")
        Me.BCs04tab1br01zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br01zaciatok.Name = "BCs04tab1br01zaciatok"
        Me.BCs04tab1br01zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1br01zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1br01zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1br01zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br01zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br01zaciatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs04tab1br02koniec
        '
        Me.BCs04tab1br02koniec.EnterIndex = 0
        Me.BCs04tab1br02koniec.EnterStop = False
        Me.BCs04tab1br02koniec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br02koniec, "BCs04tab1br02koniec")
        Me.BCs04tab1br02koniec.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br02koniec.Name = "BCs04tab1br02koniec"
        Me.BCs04tab1br02koniec.NemenitDisabledColor = False
        Me.BCs04tab1br02koniec.NezobrazovatKalkulacku = True
        Me.BCs04tab1br02koniec.NezobrazovatNulu = False
        Me.BCs04tab1br02koniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br02koniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br02koniec.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs05r055.NezobrazovatKalkulacku = True
        Me.BCs05r055.NezobrazovatNulu = False
        Me.BCs05r055.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r055.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r055.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r054
        '
        Me.BCs05r054.EnterIndex = 0
        Me.BCs05r054.EnterStop = False
        Me.BCs05r054.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r054, "BCs05r054")
        Me.BCs05r054.MenuManager = Me.BarManagerEdit
        Me.BCs05r054.Name = "BCs05r054"
        Me.BCs05r054.NemenitDisabledColor = False
        Me.BCs05r054.NezobrazovatKalkulacku = True
        Me.BCs05r054.NezobrazovatNulu = False
        Me.BCs05r054.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r054.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r054.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r053
        '
        Me.BCs05r053.EnterIndex = 0
        Me.BCs05r053.EnterStop = False
        Me.BCs05r053.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r053, "BCs05r053")
        Me.BCs05r053.MenuManager = Me.BarManagerEdit
        Me.BCs05r053.Name = "BCs05r053"
        Me.BCs05r053.NemenitDisabledColor = False
        Me.BCs05r053.NezobrazovatKalkulacku = True
        Me.BCs05r053.NezobrazovatNulu = False
        Me.BCs05r053.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r053.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r053.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r052
        '
        Me.BCs05r052.EnterIndex = 0
        Me.BCs05r052.EnterStop = False
        Me.BCs05r052.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r052, "BCs05r052")
        Me.BCs05r052.MenuManager = Me.BarManagerEdit
        Me.BCs05r052.Name = "BCs05r052"
        Me.BCs05r052.NemenitDisabledColor = False
        Me.BCs05r052.NezobrazovatKalkulacku = True
        Me.BCs05r052.NezobrazovatNulu = False
        Me.BCs05r052.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r052.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r052.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r051
        '
        Me.BCs05r051.EnterIndex = 0
        Me.BCs05r051.EnterStop = False
        Me.BCs05r051.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r051, "BCs05r051")
        Me.BCs05r051.MenuManager = Me.BarManagerEdit
        Me.BCs05r051.Name = "BCs05r051"
        Me.BCs05r051.NemenitDisabledColor = False
        Me.BCs05r051.NezobrazovatKalkulacku = True
        Me.BCs05r051.NezobrazovatNulu = False
        Me.BCs05r051.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r051.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r051.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_04odpocet
        '
        Me.BCs05r50_04odpocet.EnterIndex = 0
        Me.BCs05r50_04odpocet.EnterStop = False
        Me.BCs05r50_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_04odpocet, "BCs05r50_04odpocet")
        Me.BCs05r50_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_04odpocet.Name = "BCs05r50_04odpocet"
        Me.BCs05r50_04odpocet.NemenitDisabledColor = False
        Me.BCs05r50_04odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r50_04odpocet.NezobrazovatNulu = False
        Me.BCs05r50_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_03odpocet
        '
        Me.BCs05r50_03odpocet.EnterIndex = 0
        Me.BCs05r50_03odpocet.EnterStop = False
        Me.BCs05r50_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_03odpocet, "BCs05r50_03odpocet")
        Me.BCs05r50_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_03odpocet.Name = "BCs05r50_03odpocet"
        Me.BCs05r50_03odpocet.NemenitDisabledColor = False
        Me.BCs05r50_03odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r50_03odpocet.NezobrazovatNulu = False
        Me.BCs05r50_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r50_02strata
        '
        Me.BCs05r50_02strata.EnterIndex = 0
        Me.BCs05r50_02strata.EnterStop = False
        Me.BCs05r50_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r50_02strata, "BCs05r50_02strata")
        Me.BCs05r50_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r50_02strata.Name = "BCs05r50_02strata"
        Me.BCs05r50_02strata.NemenitDisabledColor = False
        Me.BCs05r50_02strata.NezobrazovatKalkulacku = True
        Me.BCs05r50_02strata.NezobrazovatNulu = False
        Me.BCs05r50_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r50_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r50_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_04odpocet
        '
        Me.BCs05r49_04odpocet.EnterIndex = 0
        Me.BCs05r49_04odpocet.EnterStop = False
        Me.BCs05r49_04odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_04odpocet, "BCs05r49_04odpocet")
        Me.BCs05r49_04odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_04odpocet.Name = "BCs05r49_04odpocet"
        Me.BCs05r49_04odpocet.NemenitDisabledColor = False
        Me.BCs05r49_04odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r49_04odpocet.NezobrazovatNulu = False
        Me.BCs05r49_04odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_04odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_04odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_03odpocet
        '
        Me.BCs05r49_03odpocet.EnterIndex = 0
        Me.BCs05r49_03odpocet.EnterStop = False
        Me.BCs05r49_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_03odpocet, "BCs05r49_03odpocet")
        Me.BCs05r49_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_03odpocet.Name = "BCs05r49_03odpocet"
        Me.BCs05r49_03odpocet.NemenitDisabledColor = False
        Me.BCs05r49_03odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r49_03odpocet.NezobrazovatNulu = False
        Me.BCs05r49_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r49_02strata
        '
        Me.BCs05r49_02strata.EnterIndex = 0
        Me.BCs05r49_02strata.EnterStop = False
        Me.BCs05r49_02strata.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r49_02strata, "BCs05r49_02strata")
        Me.BCs05r49_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r49_02strata.Name = "BCs05r49_02strata"
        Me.BCs05r49_02strata.NemenitDisabledColor = False
        Me.BCs05r49_02strata.NezobrazovatKalkulacku = True
        Me.BCs05r49_02strata.NezobrazovatNulu = False
        Me.BCs05r49_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r49_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r49_02strata.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r046
        '
        Me.BCs05r046.EnterIndex = 0
        Me.BCs05r046.EnterStop = False
        Me.BCs05r046.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r046, "BCs05r046")
        Me.BCs05r046.MenuManager = Me.BarManagerEdit
        Me.BCs05r046.Name = "BCs05r046"
        Me.BCs05r046.NemenitDisabledColor = False
        Me.BCs05r046.NezobrazovatKalkulacku = True
        Me.BCs05r046.NezobrazovatNulu = False
        Me.BCs05r046.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r046.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r046.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r045
        '
        Me.BCs05r045.EnterIndex = 0
        Me.BCs05r045.EnterStop = False
        Me.BCs05r045.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r045, "BCs05r045")
        Me.BCs05r045.MenuManager = Me.BarManagerEdit
        Me.BCs05r045.Name = "BCs05r045"
        Me.BCs05r045.NemenitDisabledColor = False
        Me.BCs05r045.NezobrazovatKalkulacku = True
        Me.BCs05r045.NezobrazovatNulu = False
        Me.BCs05r045.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r045.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r045.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r044
        '
        Me.BCs05r044.EnterIndex = 0
        Me.BCs05r044.EnterStop = False
        Me.BCs05r044.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r044, "BCs05r044")
        Me.BCs05r044.MenuManager = Me.BarManagerEdit
        Me.BCs05r044.Name = "BCs05r044"
        Me.BCs05r044.NemenitDisabledColor = False
        Me.BCs05r044.NezobrazovatKalkulacku = True
        Me.BCs05r044.NezobrazovatNulu = False
        Me.BCs05r044.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r044.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r044.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r043
        '
        Me.BCs05r043.EnterIndex = 0
        Me.BCs05r043.EnterStop = False
        Me.BCs05r043.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r043, "BCs05r043")
        Me.BCs05r043.MenuManager = Me.BarManagerEdit
        Me.BCs05r043.Name = "BCs05r043"
        Me.BCs05r043.NemenitDisabledColor = False
        Me.BCs05r043.NezobrazovatKalkulacku = True
        Me.BCs05r043.NezobrazovatNulu = False
        Me.BCs05r043.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r043.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r043.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r042
        '
        Me.BCs05r042.EnterIndex = 0
        Me.BCs05r042.EnterStop = False
        Me.BCs05r042.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r042, "BCs05r042")
        Me.BCs05r042.MenuManager = Me.BarManagerEdit
        Me.BCs05r042.Name = "BCs05r042"
        Me.BCs05r042.NemenitDisabledColor = False
        Me.BCs05r042.NezobrazovatKalkulacku = True
        Me.BCs05r042.NezobrazovatNulu = False
        Me.BCs05r042.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r042.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r042.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs05r041
        '
        Me.BCs05r041.EnterIndex = 0
        Me.BCs05r041.EnterStop = False
        Me.BCs05r041.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r041, "BCs05r041")
        Me.BCs05r041.MenuManager = Me.BarManagerEdit
        Me.BCs05r041.Name = "BCs05r041"
        Me.BCs05r041.NemenitDisabledColor = False
        Me.BCs05r041.NezobrazovatKalkulacku = True
        Me.BCs05r041.NezobrazovatNulu = False
        Me.BCs05r041.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r041.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r041.ZobrazovatNulyZaDesCiarkou = False
    End Sub

End Class
End Namespace
