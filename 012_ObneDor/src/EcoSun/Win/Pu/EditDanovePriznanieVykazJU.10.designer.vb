Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU))
        Me.BCs06tab2r02vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs06tab2r02vydavky.Name = "BCs06tab2r02vydavky"
        Me.BCs06tab2r02vydavky.NemenitDisabledColor = False
        Me.BCs06tab2r02vydavky.NezobrazovatKalkulacku = True
        Me.BCs06tab2r02vydavky.NezobrazovatNulu = False
        Me.BCs06tab2r02vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs06tab2r02vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs06tab2r02vydavky.ZobrazovatNulyZaDesCiarkou = False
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
        resources.ApplyResources(Me.BTs06DIC, "BTs06DIC")
        Me.BTs06DIC.EnterIndex = 0
        Me.BTs06DIC.EnterStop = False
        Me.BTs06DIC.HodnotaAutomatickyPamatat = False
        Me.BTs06DIC.MenuManager = Me.BarManagerEdit
        Me.BTs06DIC.Name = "BTs06DIC"
        Me.BTs06DIC.NoUpAndDown = True
        Me.BTs06DIC.ReadOnlyKeepNormalColors = True
        Me.PictureBox6.Image = Global.ObneDor.My.Resources.Resources.dpfob23_06
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r048)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs04tab1br02koniec)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r055)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r054)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r053)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r052a)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r052)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r51_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r51_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r50_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_04odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_03odpocet)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r49_02strata)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r046)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r045)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r044)
        Me.XtraScrollableControl5.Controls.Add(Me.BCs05r047)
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
        Me.BCs05r048.EnterIndex = 0
        Me.BCs05r048.EnterStop = False
        Me.BCs05r048.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r048, "BCs05r048")
        Me.BCs05r048.MenuManager = Me.BarManagerEdit
        Me.BCs05r048.Name = "BCs05r048"
        Me.BCs05r048.NemenitDisabledColor = False
        Me.BCs05r048.NezobrazovatKalkulacku = True
        Me.BCs05r048.NezobrazovatNulu = False
        Me.BCs05r048.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r048.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r048.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs05r052a.EnterIndex = 0
        Me.BCs05r052a.EnterStop = False
        Me.BCs05r052a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r052a, "BCs05r052a")
        Me.BCs05r052a.MenuManager = Me.BarManagerEdit
        Me.BCs05r052a.Name = "BCs05r052a"
        Me.BCs05r052a.NemenitDisabledColor = False
        Me.BCs05r052a.NezobrazovatKalkulacku = True
        Me.BCs05r052a.NezobrazovatNulu = False
        Me.BCs05r052a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r052a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r052a.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs05r51_03odpocet.EnterIndex = 0
        Me.BCs05r51_03odpocet.EnterStop = False
        Me.BCs05r51_03odpocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r51_03odpocet, "BCs05r51_03odpocet")
        Me.BCs05r51_03odpocet.MenuManager = Me.BarManagerEdit
        Me.BCs05r51_03odpocet.Name = "BCs05r51_03odpocet"
        Me.BCs05r51_03odpocet.NemenitDisabledColor = False
        Me.BCs05r51_03odpocet.NezobrazovatKalkulacku = True
        Me.BCs05r51_03odpocet.NezobrazovatNulu = False
        Me.BCs05r51_03odpocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r51_03odpocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r51_03odpocet.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BCs05r51_02strata, "BCs05r51_02strata")
        Me.BCs05r51_02strata.EnterIndex = 0
        Me.BCs05r51_02strata.EnterStop = False
        Me.BCs05r51_02strata.HodnotaAutomatickyPamatat = False
        Me.BCs05r51_02strata.MenuManager = Me.BarManagerEdit
        Me.BCs05r51_02strata.Name = "BCs05r51_02strata"
        Me.BCs05r51_02strata.NemenitDisabledColor = False
        Me.BCs05r51_02strata.NezobrazovatKalkulacku = True
        Me.BCs05r51_02strata.NezobrazovatNulu = False
        Me.BCs05r51_02strata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r51_02strata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r51_02strata.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs05r047.EnterIndex = 0
        Me.BCs05r047.EnterStop = False
        Me.BCs05r047.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r047, "BCs05r047")
        Me.BCs05r047.MenuManager = Me.BarManagerEdit
        Me.BCs05r047.Name = "BCs05r047"
        Me.BCs05r047.NemenitDisabledColor = False
        Me.BCs05r047.NezobrazovatKalkulacku = True
        Me.BCs05r047.NezobrazovatNulu = False
        Me.BCs05r047.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r047.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r047.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs05r040.EnterIndex = 0
        Me.BCs05r040.EnterStop = False
        Me.BCs05r040.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r040, "BCs05r040")
        Me.BCs05r040.MenuManager = Me.BarManagerEdit
        Me.BCs05r040.Name = "BCs05r040"
        Me.BCs05r040.NemenitDisabledColor = False
        Me.BCs05r040.NezobrazovatKalkulacku = True
        Me.BCs05r040.NezobrazovatNulu = False
        Me.BCs05r040.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r040.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r040.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs05r039.EnterIndex = 0
        Me.BCs05r039.EnterStop = False
        Me.BCs05r039.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs05r039, "BCs05r039")
        Me.BCs05r039.MenuManager = Me.BarManagerEdit
        Me.BCs05r039.Name = "BCs05r039"
        Me.BCs05r039.NemenitDisabledColor = False
        Me.BCs05r039.NezobrazovatKalkulacku = True
        Me.BCs05r039.NezobrazovatNulu = False
        Me.BCs05r039.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs05r039.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs05r039.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs04tab1br02zaciatok.EnterIndex = 0
        Me.BCs04tab1br02zaciatok.EnterStop = False
        Me.BCs04tab1br02zaciatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs04tab1br02zaciatok, "BCs04tab1br02zaciatok")
        Me.BCs04tab1br02zaciatok.MenuManager = Me.BarManagerEdit
        Me.BCs04tab1br02zaciatok.Name = "BCs04tab1br02zaciatok"
        Me.BCs04tab1br02zaciatok.NemenitDisabledColor = False
        Me.BCs04tab1br02zaciatok.NezobrazovatKalkulacku = True
        Me.BCs04tab1br02zaciatok.NezobrazovatNulu = False
        Me.BCs04tab1br02zaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs04tab1br02zaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs04tab1br02zaciatok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs05dic, "BTs05dic")
        Me.BTs05dic.EnterIndex = 0
        Me.BTs05dic.EnterStop = False
        Me.BTs05dic.HodnotaAutomatickyPamatat = False
        Me.BTs05dic.MenuManager = Me.BarManagerEdit
        Me.BTs05dic.Name = "BTs05dic"
        Me.BTs05dic.NoUpAndDown = True
        Me.BTs05dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox5.Image = Global.ObneDor.My.Resources.Resources.dpfob23_05
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar02koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04Tab1ar01koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar01zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04ukoncujemKRPar6ods34)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04ukoncujemKRPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04uplatnujemKRPar6ods34)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04uplatnujemKRPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPercPar6ods4)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPercPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods4)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods3)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04vydavkyPar6ods12)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04mikrodanovnik)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1br01zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1br01koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar05zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar05koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar04zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar04koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar03zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar03koniec)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04tab1ar02zaciatok)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs04poistne)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r13vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r12vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r11vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r10vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r09vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r08vydavky)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r13prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r12prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r11prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r10prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r09prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BCs03tab1r08prijmy)
        Me.XtraScrollableControl4.Controls.Add(Me.BTs04DIC)
    End Sub

End Class
End Namespace
