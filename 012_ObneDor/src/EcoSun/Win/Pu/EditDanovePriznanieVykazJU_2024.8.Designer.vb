Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2024

    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2024))
        '
        'BCs13pocetPriloh
        '
        Me.BCs13pocetPriloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13pocetPriloh, "BCs13pocetPriloh")
        Me.BCs13pocetPriloh.MenuManager = Me.BarManagerEdit
        Me.BCs13pocetPriloh.Name = "BCs13pocetPriloh"
        Me.BCs13pocetPriloh.NemenitDisabledColor = False
        Me.BCs13pocetPriloh.NezobrazovatKalkulacku = True
        Me.BCs13pocetPriloh.NezobrazovatNulu = False
        CType(Me.BCs13pocetPriloh.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13pocetPriloh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13pocetPriloh.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs13rekreaciaSuma
        '
        Me.BCs13rekreaciaSuma.EnterIndex = 0
        Me.BCs13rekreaciaSuma.EnterStop = False
        Me.BCs13rekreaciaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13rekreaciaSuma, "BCs13rekreaciaSuma")
        Me.BCs13rekreaciaSuma.MenuManager = Me.BarManagerEdit
        Me.BCs13rekreaciaSuma.Name = "BCs13rekreaciaSuma"
        Me.BCs13rekreaciaSuma.NemenitDisabledColor = False
        Me.BCs13rekreaciaSuma.NezobrazovatKalkulacku = True
        Me.BCs13rekreaciaSuma.NezobrazovatNulu = False
        CType(Me.BCs13rekreaciaSuma.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13rekreaciaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13rekreaciaSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs13dic
        '
        resources.ApplyResources(Me.BTs13dic, "BTs13dic")
        Me.BTs13dic.EnterIndex = 0
        Me.BTs13dic.EnterStop = False
        Me.BTs13dic.HodnotaAutomatickyPamatat = False
        Me.BTs13dic.MenuManager = Me.BarManagerEdit
        Me.BTs13dic.Name = "BTs13dic"
        Me.BTs13dic.NoUpAndDown = True
        Me.BTs13dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources._13
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z6pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z6odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z6paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z6zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z6vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z6prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z6stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z5pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z5odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z5paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z5zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z5vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z5prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z5stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z4pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z4odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z4paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z4zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z4vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z4prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z4stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z3pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z3odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z3paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z3zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z3vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z3prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z3stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z2pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z2odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z2paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z2zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z2vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z2prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z2stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z1pismeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z1odstavec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z1paragraf)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z1zToho)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z1vydavky)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12z1Prijmy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12z1stat)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r150)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r148)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r147)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r145)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r146)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12osobitneZaznamy)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12suhlas)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12neuplatnujemPar50)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r149)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12Zaznamy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelMeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelICO)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r151)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r5)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r3)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r2)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r1)
        Me.XtraScrollableControl12.Controls.Add(Me.BChs12c4suhlas)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12splnam3perc)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12dic)
        Me.XtraScrollableControl12.Controls.Add(Me.PictureBox12)
        resources.ApplyResources(Me.XtraScrollableControl12, "XtraScrollableControl12")
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        '
        'BTs12z6pismeno
        '
        Me.BTs12z6pismeno.EnterIndex = 0
        Me.BTs12z6pismeno.EnterStop = False
        Me.BTs12z6pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z6pismeno, "BTs12z6pismeno")
        Me.BTs12z6pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z6pismeno.Name = "BTs12z6pismeno"
        Me.BTs12z6pismeno.NoUpAndDown = True
        Me.BTs12z6pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z6odstavec
        '
        Me.BTs12z6odstavec.EnterIndex = 0
        Me.BTs12z6odstavec.EnterStop = False
        Me.BTs12z6odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z6odstavec, "BTs12z6odstavec")
        Me.BTs12z6odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z6odstavec.Name = "BTs12z6odstavec"
        Me.BTs12z6odstavec.NoUpAndDown = True
        Me.BTs12z6odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z6paragraf
        '
        Me.BTs12z6paragraf.EnterIndex = 0
        Me.BTs12z6paragraf.EnterStop = False
        Me.BTs12z6paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z6paragraf, "BTs12z6paragraf")
        Me.BTs12z6paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z6paragraf.Name = "BTs12z6paragraf"
        Me.BTs12z6paragraf.NoUpAndDown = True
        Me.BTs12z6paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z6zToho
        '
        Me.BCs12z6zToho.EnterIndex = 0
        Me.BCs12z6zToho.EnterStop = False
        Me.BCs12z6zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z6zToho, "BCs12z6zToho")
        Me.BCs12z6zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z6zToho.Name = "BCs12z6zToho"
        Me.BCs12z6zToho.NemenitDisabledColor = False
        Me.BCs12z6zToho.NezobrazovatKalkulacku = True
        Me.BCs12z6zToho.NezobrazovatNulu = False
        CType(Me.BCs12z6zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z6zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z6vydavky
        '
        Me.BCs12z6vydavky.EnterIndex = 0
        Me.BCs12z6vydavky.EnterStop = False
        Me.BCs12z6vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z6vydavky, "BCs12z6vydavky")
        Me.BCs12z6vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z6vydavky.Name = "BCs12z6vydavky"
        Me.BCs12z6vydavky.NemenitDisabledColor = False
        Me.BCs12z6vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z6vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z6vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z6vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z6prijmy
        '
        Me.BCs12z6prijmy.EnterIndex = 0
        Me.BCs12z6prijmy.EnterStop = False
        Me.BCs12z6prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z6prijmy, "BCs12z6prijmy")
        Me.BCs12z6prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z6prijmy.Name = "BCs12z6prijmy"
        Me.BCs12z6prijmy.NemenitDisabledColor = False
        Me.BCs12z6prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z6prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z6prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z6prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z6stat
        '
        Me.BTs12z6stat.EnterIndex = 0
        Me.BTs12z6stat.EnterStop = False
        Me.BTs12z6stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z6stat, "BTs12z6stat")
        Me.BTs12z6stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z6stat.Name = "BTs12z6stat"
        Me.BTs12z6stat.NoUpAndDown = True
        Me.BTs12z6stat.ReadOnlyKeepNormalColors = True
        '
        'BTs12z5pismeno
        '
        Me.BTs12z5pismeno.EnterIndex = 0
        Me.BTs12z5pismeno.EnterStop = False
        Me.BTs12z5pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z5pismeno, "BTs12z5pismeno")
        Me.BTs12z5pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z5pismeno.Name = "BTs12z5pismeno"
        Me.BTs12z5pismeno.NoUpAndDown = True
        Me.BTs12z5pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z5odstavec
        '
        Me.BTs12z5odstavec.EnterIndex = 0
        Me.BTs12z5odstavec.EnterStop = False
        Me.BTs12z5odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z5odstavec, "BTs12z5odstavec")
        Me.BTs12z5odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z5odstavec.Name = "BTs12z5odstavec"
        Me.BTs12z5odstavec.NoUpAndDown = True
        Me.BTs12z5odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z5paragraf
        '
        Me.BTs12z5paragraf.EnterIndex = 0
        Me.BTs12z5paragraf.EnterStop = False
        Me.BTs12z5paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z5paragraf, "BTs12z5paragraf")
        Me.BTs12z5paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z5paragraf.Name = "BTs12z5paragraf"
        Me.BTs12z5paragraf.NoUpAndDown = True
        Me.BTs12z5paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z5zToho
        '
        Me.BCs12z5zToho.EnterIndex = 0
        Me.BCs12z5zToho.EnterStop = False
        Me.BCs12z5zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z5zToho, "BCs12z5zToho")
        Me.BCs12z5zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z5zToho.Name = "BCs12z5zToho"
        Me.BCs12z5zToho.NemenitDisabledColor = False
        Me.BCs12z5zToho.NezobrazovatKalkulacku = True
        Me.BCs12z5zToho.NezobrazovatNulu = False
        CType(Me.BCs12z5zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z5zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z5vydavky
        '
        Me.BCs12z5vydavky.EnterIndex = 0
        Me.BCs12z5vydavky.EnterStop = False
        Me.BCs12z5vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z5vydavky, "BCs12z5vydavky")
        Me.BCs12z5vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z5vydavky.Name = "BCs12z5vydavky"
        Me.BCs12z5vydavky.NemenitDisabledColor = False
        Me.BCs12z5vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z5vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z5vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z5vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z5prijmy
        '
        Me.BCs12z5prijmy.EnterIndex = 0
        Me.BCs12z5prijmy.EnterStop = False
        Me.BCs12z5prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z5prijmy, "BCs12z5prijmy")
        Me.BCs12z5prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z5prijmy.Name = "BCs12z5prijmy"
        Me.BCs12z5prijmy.NemenitDisabledColor = False
        Me.BCs12z5prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z5prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z5prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z5prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z5stat
        '
        Me.BTs12z5stat.EnterIndex = 0
        Me.BTs12z5stat.EnterStop = False
        Me.BTs12z5stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z5stat, "BTs12z5stat")
        Me.BTs12z5stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z5stat.Name = "BTs12z5stat"
        Me.BTs12z5stat.NoUpAndDown = True
        Me.BTs12z5stat.ReadOnlyKeepNormalColors = True
        '
        'BTs12z4pismeno
        '
        Me.BTs12z4pismeno.EnterIndex = 0
        Me.BTs12z4pismeno.EnterStop = False
        Me.BTs12z4pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z4pismeno, "BTs12z4pismeno")
        Me.BTs12z4pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z4pismeno.Name = "BTs12z4pismeno"
        Me.BTs12z4pismeno.NoUpAndDown = True
        Me.BTs12z4pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z4odstavec
        '
        Me.BTs12z4odstavec.EnterIndex = 0
        Me.BTs12z4odstavec.EnterStop = False
        Me.BTs12z4odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z4odstavec, "BTs12z4odstavec")
        Me.BTs12z4odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z4odstavec.Name = "BTs12z4odstavec"
        Me.BTs12z4odstavec.NoUpAndDown = True
        Me.BTs12z4odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z4paragraf
        '
        Me.BTs12z4paragraf.EnterIndex = 0
        Me.BTs12z4paragraf.EnterStop = False
        Me.BTs12z4paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z4paragraf, "BTs12z4paragraf")
        Me.BTs12z4paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z4paragraf.Name = "BTs12z4paragraf"
        Me.BTs12z4paragraf.NoUpAndDown = True
        Me.BTs12z4paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z4zToho
        '
        Me.BCs12z4zToho.EnterIndex = 0
        Me.BCs12z4zToho.EnterStop = False
        Me.BCs12z4zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z4zToho, "BCs12z4zToho")
        Me.BCs12z4zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z4zToho.Name = "BCs12z4zToho"
        Me.BCs12z4zToho.NemenitDisabledColor = False
        Me.BCs12z4zToho.NezobrazovatKalkulacku = True
        Me.BCs12z4zToho.NezobrazovatNulu = False
        CType(Me.BCs12z4zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z4zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z4vydavky
        '
        Me.BCs12z4vydavky.EnterIndex = 0
        Me.BCs12z4vydavky.EnterStop = False
        Me.BCs12z4vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z4vydavky, "BCs12z4vydavky")
        Me.BCs12z4vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z4vydavky.Name = "BCs12z4vydavky"
        Me.BCs12z4vydavky.NemenitDisabledColor = False
        Me.BCs12z4vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z4vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z4vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z4vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z4prijmy
        '
        Me.BCs12z4prijmy.EnterIndex = 0
        Me.BCs12z4prijmy.EnterStop = False
        Me.BCs12z4prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z4prijmy, "BCs12z4prijmy")
        Me.BCs12z4prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z4prijmy.Name = "BCs12z4prijmy"
        Me.BCs12z4prijmy.NemenitDisabledColor = False
        Me.BCs12z4prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z4prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z4prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z4prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z4stat
        '
        Me.BTs12z4stat.EnterIndex = 0
        Me.BTs12z4stat.EnterStop = False
        Me.BTs12z4stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z4stat, "BTs12z4stat")
        Me.BTs12z4stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z4stat.Name = "BTs12z4stat"
        Me.BTs12z4stat.NoUpAndDown = True
        Me.BTs12z4stat.ReadOnlyKeepNormalColors = True
        '
        'BTs12z3pismeno
        '
        Me.BTs12z3pismeno.EnterIndex = 0
        Me.BTs12z3pismeno.EnterStop = False
        Me.BTs12z3pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z3pismeno, "BTs12z3pismeno")
        Me.BTs12z3pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z3pismeno.Name = "BTs12z3pismeno"
        Me.BTs12z3pismeno.NoUpAndDown = True
        Me.BTs12z3pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z3odstavec
        '
        Me.BTs12z3odstavec.EnterIndex = 0
        Me.BTs12z3odstavec.EnterStop = False
        Me.BTs12z3odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z3odstavec, "BTs12z3odstavec")
        Me.BTs12z3odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z3odstavec.Name = "BTs12z3odstavec"
        Me.BTs12z3odstavec.NoUpAndDown = True
        Me.BTs12z3odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z3paragraf
        '
        Me.BTs12z3paragraf.EnterIndex = 0
        Me.BTs12z3paragraf.EnterStop = False
        Me.BTs12z3paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z3paragraf, "BTs12z3paragraf")
        Me.BTs12z3paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z3paragraf.Name = "BTs12z3paragraf"
        Me.BTs12z3paragraf.NoUpAndDown = True
        Me.BTs12z3paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z3zToho
        '
        Me.BCs12z3zToho.EnterIndex = 0
        Me.BCs12z3zToho.EnterStop = False
        Me.BCs12z3zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z3zToho, "BCs12z3zToho")
        Me.BCs12z3zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z3zToho.Name = "BCs12z3zToho"
        Me.BCs12z3zToho.NemenitDisabledColor = False
        Me.BCs12z3zToho.NezobrazovatKalkulacku = True
        Me.BCs12z3zToho.NezobrazovatNulu = False
        CType(Me.BCs12z3zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z3zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z3vydavky
        '
        Me.BCs12z3vydavky.EnterIndex = 0
        Me.BCs12z3vydavky.EnterStop = False
        Me.BCs12z3vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z3vydavky, "BCs12z3vydavky")
        Me.BCs12z3vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z3vydavky.Name = "BCs12z3vydavky"
        Me.BCs12z3vydavky.NemenitDisabledColor = False
        Me.BCs12z3vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z3vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z3vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z3vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z3prijmy
        '
        Me.BCs12z3prijmy.EnterIndex = 0
        Me.BCs12z3prijmy.EnterStop = False
        Me.BCs12z3prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z3prijmy, "BCs12z3prijmy")
        Me.BCs12z3prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z3prijmy.Name = "BCs12z3prijmy"
        Me.BCs12z3prijmy.NemenitDisabledColor = False
        Me.BCs12z3prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z3prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z3prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z3prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z3stat
        '
        Me.BTs12z3stat.EnterIndex = 0
        Me.BTs12z3stat.EnterStop = False
        Me.BTs12z3stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z3stat, "BTs12z3stat")
        Me.BTs12z3stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z3stat.Name = "BTs12z3stat"
        Me.BTs12z3stat.NoUpAndDown = True
        Me.BTs12z3stat.ReadOnlyKeepNormalColors = True
        '
        'BTs12z2pismeno
        '
        Me.BTs12z2pismeno.EnterIndex = 0
        Me.BTs12z2pismeno.EnterStop = False
        Me.BTs12z2pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z2pismeno, "BTs12z2pismeno")
        Me.BTs12z2pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z2pismeno.Name = "BTs12z2pismeno"
        Me.BTs12z2pismeno.NoUpAndDown = True
        Me.BTs12z2pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z2odstavec
        '
        Me.BTs12z2odstavec.EnterIndex = 0
        Me.BTs12z2odstavec.EnterStop = False
        Me.BTs12z2odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z2odstavec, "BTs12z2odstavec")
        Me.BTs12z2odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z2odstavec.Name = "BTs12z2odstavec"
        Me.BTs12z2odstavec.NoUpAndDown = True
        Me.BTs12z2odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z2paragraf
        '
        Me.BTs12z2paragraf.EnterIndex = 0
        Me.BTs12z2paragraf.EnterStop = False
        Me.BTs12z2paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z2paragraf, "BTs12z2paragraf")
        Me.BTs12z2paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z2paragraf.Name = "BTs12z2paragraf"
        Me.BTs12z2paragraf.NoUpAndDown = True
        Me.BTs12z2paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z2zToho
        '
        Me.BCs12z2zToho.EnterIndex = 0
        Me.BCs12z2zToho.EnterStop = False
        Me.BCs12z2zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z2zToho, "BCs12z2zToho")
        Me.BCs12z2zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z2zToho.Name = "BCs12z2zToho"
        Me.BCs12z2zToho.NemenitDisabledColor = False
        Me.BCs12z2zToho.NezobrazovatKalkulacku = True
        Me.BCs12z2zToho.NezobrazovatNulu = False
        CType(Me.BCs12z2zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z2zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z2vydavky
        '
        Me.BCs12z2vydavky.EnterIndex = 0
        Me.BCs12z2vydavky.EnterStop = False
        Me.BCs12z2vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z2vydavky, "BCs12z2vydavky")
        Me.BCs12z2vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z2vydavky.Name = "BCs12z2vydavky"
        Me.BCs12z2vydavky.NemenitDisabledColor = False
        Me.BCs12z2vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z2vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z2vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z2vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z2prijmy
        '
        Me.BCs12z2prijmy.EnterIndex = 0
        Me.BCs12z2prijmy.EnterStop = False
        Me.BCs12z2prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z2prijmy, "BCs12z2prijmy")
        Me.BCs12z2prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z2prijmy.Name = "BCs12z2prijmy"
        Me.BCs12z2prijmy.NemenitDisabledColor = False
        Me.BCs12z2prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z2prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z2prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z2prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z2stat
        '
        Me.BTs12z2stat.EnterIndex = 0
        Me.BTs12z2stat.EnterStop = False
        Me.BTs12z2stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z2stat, "BTs12z2stat")
        Me.BTs12z2stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z2stat.Name = "BTs12z2stat"
        Me.BTs12z2stat.NoUpAndDown = True
        Me.BTs12z2stat.ReadOnlyKeepNormalColors = True
        '
        'BTs12z1pismeno
        '
        Me.BTs12z1pismeno.EnterIndex = 0
        Me.BTs12z1pismeno.EnterStop = False
        Me.BTs12z1pismeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z1pismeno, "BTs12z1pismeno")
        Me.BTs12z1pismeno.MenuManager = Me.BarManagerEdit
        Me.BTs12z1pismeno.Name = "BTs12z1pismeno"
        Me.BTs12z1pismeno.NoUpAndDown = True
        Me.BTs12z1pismeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12z1odstavec
        '
        Me.BTs12z1odstavec.EnterIndex = 0
        Me.BTs12z1odstavec.EnterStop = False
        Me.BTs12z1odstavec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z1odstavec, "BTs12z1odstavec")
        Me.BTs12z1odstavec.MenuManager = Me.BarManagerEdit
        Me.BTs12z1odstavec.Name = "BTs12z1odstavec"
        Me.BTs12z1odstavec.NoUpAndDown = True
        Me.BTs12z1odstavec.ReadOnlyKeepNormalColors = True
        '
        'BTs12z1paragraf
        '
        Me.BTs12z1paragraf.EnterIndex = 0
        Me.BTs12z1paragraf.EnterStop = False
        Me.BTs12z1paragraf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z1paragraf, "BTs12z1paragraf")
        Me.BTs12z1paragraf.MenuManager = Me.BarManagerEdit
        Me.BTs12z1paragraf.Name = "BTs12z1paragraf"
        Me.BTs12z1paragraf.NoUpAndDown = True
        Me.BTs12z1paragraf.ReadOnlyKeepNormalColors = True
        '
        'BCs12z1zToho
        '
        Me.BCs12z1zToho.EnterIndex = 0
        Me.BCs12z1zToho.EnterStop = False
        Me.BCs12z1zToho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1zToho, "BCs12z1zToho")
        Me.BCs12z1zToho.MenuManager = Me.BarManagerEdit
        Me.BCs12z1zToho.Name = "BCs12z1zToho"
        Me.BCs12z1zToho.NemenitDisabledColor = False
        Me.BCs12z1zToho.NezobrazovatKalkulacku = True
        Me.BCs12z1zToho.NezobrazovatNulu = False
        CType(Me.BCs12z1zToho.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1zToho.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z1vydavky
        '
        Me.BCs12z1vydavky.EnterIndex = 0
        Me.BCs12z1vydavky.EnterStop = False
        Me.BCs12z1vydavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1vydavky, "BCs12z1vydavky")
        Me.BCs12z1vydavky.MenuManager = Me.BarManagerEdit
        Me.BCs12z1vydavky.Name = "BCs12z1vydavky"
        Me.BCs12z1vydavky.NemenitDisabledColor = False
        Me.BCs12z1vydavky.NezobrazovatKalkulacku = True
        Me.BCs12z1vydavky.NezobrazovatNulu = False
        CType(Me.BCs12z1vydavky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1vydavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12z1Prijmy
        '
        Me.BCs12z1Prijmy.EnterIndex = 0
        Me.BCs12z1Prijmy.EnterStop = False
        Me.BCs12z1Prijmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12z1Prijmy, "BCs12z1Prijmy")
        Me.BCs12z1Prijmy.MenuManager = Me.BarManagerEdit
        Me.BCs12z1Prijmy.Name = "BCs12z1Prijmy"
        Me.BCs12z1Prijmy.NemenitDisabledColor = False
        Me.BCs12z1Prijmy.NezobrazovatKalkulacku = True
        Me.BCs12z1Prijmy.NezobrazovatNulu = False
        CType(Me.BCs12z1Prijmy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z1Prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12z1Prijmy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12z1stat
        '
        Me.BTs12z1stat.EnterIndex = 0
        Me.BTs12z1stat.EnterStop = False
        Me.BTs12z1stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12z1stat, "BTs12z1stat")
        Me.BTs12z1stat.MenuManager = Me.BarManagerEdit
        Me.BTs12z1stat.Name = "BTs12z1stat"
        Me.BTs12z1stat.NoUpAndDown = True
        Me.BTs12z1stat.ReadOnlyKeepNormalColors = True
        '
        'BCs12r150
        '
        Me.BCs12r150.EnterIndex = 0
        Me.BCs12r150.EnterStop = False
        Me.BCs12r150.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r150, "BCs12r150")
        Me.BCs12r150.MenuManager = Me.BarManagerEdit
        Me.BCs12r150.Name = "BCs12r150"
        Me.BCs12r150.NemenitDisabledColor = False
        Me.BCs12r150.NezobrazovatKalkulacku = True
        Me.BCs12r150.NezobrazovatNulu = False
        CType(Me.BCs12r150.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r150.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r150.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12r148
        '
        Me.BCs12r148.EnterIndex = 0
        Me.BCs12r148.EnterStop = False
        Me.BCs12r148.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r148, "BCs12r148")
        Me.BCs12r148.MenuManager = Me.BarManagerEdit
        Me.BCs12r148.Name = "BCs12r148"
        Me.BCs12r148.NemenitDisabledColor = False
        Me.BCs12r148.NezobrazovatKalkulacku = True
        Me.BCs12r148.NezobrazovatNulu = False
        CType(Me.BCs12r148.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r148.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r148.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12r147
        '
        Me.BCs12r147.EnterIndex = 0
        Me.BCs12r147.EnterStop = False
        Me.BCs12r147.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r147, "BCs12r147")
        Me.BCs12r147.MenuManager = Me.BarManagerEdit
        Me.BCs12r147.Name = "BCs12r147"
        Me.BCs12r147.NemenitDisabledColor = False
        Me.BCs12r147.NezobrazovatKalkulacku = True
        Me.BCs12r147.NezobrazovatNulu = False
        CType(Me.BCs12r147.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r147.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r147.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTs12r145
        '
        Me.BTs12r145.EnterIndex = 0
        Me.BTs12r145.EnterStop = False
        Me.BTs12r145.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r145, "BTs12r145")
        Me.BTs12r145.MenuManager = Me.BarManagerEdit
        Me.BTs12r145.Name = "BTs12r145"
        Me.BTs12r145.NoUpAndDown = True
        Me.BTs12r145.ReadOnlyKeepNormalColors = True
        '
        'BCs12r146
        '
        Me.BCs12r146.EnterIndex = 0
        Me.BCs12r146.EnterStop = False
        Me.BCs12r146.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r146, "BCs12r146")
        Me.BCs12r146.MenuManager = Me.BarManagerEdit
        Me.BCs12r146.Name = "BCs12r146"
        Me.BCs12r146.NemenitDisabledColor = False
        Me.BCs12r146.NezobrazovatKalkulacku = True
        Me.BCs12r146.NezobrazovatNulu = False
        CType(Me.BCs12r146.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r146.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r146.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12osobitneZaznamy
        '
        Me.BCs12osobitneZaznamy.EnterIndex = 0
        Me.BCs12osobitneZaznamy.EnterStop = False
        Me.BCs12osobitneZaznamy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12osobitneZaznamy, "BCs12osobitneZaznamy")
        Me.BCs12osobitneZaznamy.MenuManager = Me.BarManagerEdit
        Me.BCs12osobitneZaznamy.Name = "BCs12osobitneZaznamy"
        Me.BCs12osobitneZaznamy.Properties.Caption = resources.GetString("BCs12osobitneZaznamy.Properties.Caption")
        '
        'BCs12suhlas
        '
        Me.BCs12suhlas.EnterIndex = 0
        Me.BCs12suhlas.EnterStop = False
        Me.BCs12suhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12suhlas, "BCs12suhlas")
        Me.BCs12suhlas.MenuManager = Me.BarManagerEdit
        Me.BCs12suhlas.Name = "BCs12suhlas"
        Me.BCs12suhlas.Properties.Caption = resources.GetString("BCs12suhlas.Properties.Caption")
        '
        'BCs12neuplatnujemPar50
        '
        Me.BCs12neuplatnujemPar50.EnterIndex = 0
        Me.BCs12neuplatnujemPar50.EnterStop = False
        Me.BCs12neuplatnujemPar50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12neuplatnujemPar50, "BCs12neuplatnujemPar50")
        Me.BCs12neuplatnujemPar50.MenuManager = Me.BarManagerEdit
        Me.BCs12neuplatnujemPar50.Name = "BCs12neuplatnujemPar50"
        Me.BCs12neuplatnujemPar50.Properties.Caption = resources.GetString("BCs12neuplatnujemPar50.Properties.Caption")
        '
        'BCs12r149
        '
        Me.BCs12r149.EnterIndex = 0
        Me.BCs12r149.EnterStop = False
        Me.BCs12r149.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r149, "BCs12r149")
        Me.BCs12r149.MenuManager = Me.BarManagerEdit
        Me.BCs12r149.Name = "BCs12r149"
        Me.BCs12r149.Properties.Caption = resources.GetString("BCs12r149.Properties.Caption")
        '
        'BTs12Zaznamy
        '
        Me.BTs12Zaznamy.EnterIndex = 0
        Me.BTs12Zaznamy.EnterStop = False
        Me.BTs12Zaznamy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12Zaznamy, "BTs12Zaznamy")
        Me.BTs12Zaznamy.MenuManager = Me.BarManagerEdit
        Me.BTs12Zaznamy.Name = "BTs12Zaznamy"
        Me.BTs12Zaznamy.NoUpAndDown = True
        Me.BTs12Zaznamy.ReadOnlyKeepNormalColors = True
        '
        'BTs12prijimatelMeno
        '
        Me.BTs12prijimatelMeno.EnterIndex = 0
        Me.BTs12prijimatelMeno.EnterStop = False
        Me.BTs12prijimatelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelMeno, "BTs12prijimatelMeno")
        Me.BTs12prijimatelMeno.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelMeno.Name = "BTs12prijimatelMeno"
        Me.BTs12prijimatelMeno.NoUpAndDown = True
        Me.BTs12prijimatelMeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12prijimatelICO
        '
        Me.BTs12prijimatelICO.EnterIndex = 0
        Me.BTs12prijimatelICO.EnterStop = False
        Me.BTs12prijimatelICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelICO, "BTs12prijimatelICO")
        Me.BTs12prijimatelICO.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelICO.Name = "BTs12prijimatelICO"
        Me.BTs12prijimatelICO.NoUpAndDown = True
        Me.BTs12prijimatelICO.ReadOnlyKeepNormalColors = True
        '
        'BCs12r151
        '
        Me.BCs12r151.EnterIndex = 0
        Me.BCs12r151.EnterStop = False
        Me.BCs12r151.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r151, "BCs12r151")
        Me.BCs12r151.MenuManager = Me.BarManagerEdit
        Me.BCs12r151.Name = "BCs12r151"
        Me.BCs12r151.NemenitDisabledColor = False
        Me.BCs12r151.NezobrazovatKalkulacku = True
        Me.BCs12r151.NezobrazovatNulu = False
        CType(Me.BCs12r151.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r151.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r151.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12c4r5
        '
        Me.BCs12c4r5.EnterIndex = 0
        Me.BCs12c4r5.EnterStop = False
        Me.BCs12c4r5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r5, "BCs12c4r5")
        Me.BCs12c4r5.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r5.Name = "BCs12c4r5"
        Me.BCs12c4r5.NemenitDisabledColor = False
        Me.BCs12c4r5.NezobrazovatKalkulacku = True
        Me.BCs12c4r5.NezobrazovatNulu = False
        CType(Me.BCs12c4r5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12c4r3
        '
        Me.BCs12c4r3.EnterIndex = 0
        Me.BCs12c4r3.EnterStop = False
        Me.BCs12c4r3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r3, "BCs12c4r3")
        Me.BCs12c4r3.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r3.Name = "BCs12c4r3"
        Me.BCs12c4r3.NemenitDisabledColor = False
        Me.BCs12c4r3.NezobrazovatKalkulacku = True
        Me.BCs12c4r3.NezobrazovatNulu = False
        CType(Me.BCs12c4r3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12c4r2
        '
        Me.BCs12c4r2.EnterIndex = 0
        Me.BCs12c4r2.EnterStop = False
        Me.BCs12c4r2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r2, "BCs12c4r2")
        Me.BCs12c4r2.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r2.Name = "BCs12c4r2"
        Me.BCs12c4r2.NemenitDisabledColor = False
        Me.BCs12c4r2.NezobrazovatKalkulacku = True
        Me.BCs12c4r2.NezobrazovatNulu = False
    End Sub
End Class
End Namespace
