Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykazJU_2025))
        '
        'XtraScrollableControl13
        '
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamBonus)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13ZiadamUcetZahranicny)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13iban)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamUcet)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPoukazkou)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPreplatok)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13rekreacia)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumDanovnik)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumPodpis)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13pocetPriloh)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13rekreaciaSuma)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13dic)
        Me.XtraScrollableControl13.Controls.Add(Me.PictureBox13)
        resources.ApplyResources(Me.XtraScrollableControl13, "XtraScrollableControl13")
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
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
        Me.BCs12z6zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z6vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z6prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z6prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z5zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z5vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z5prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z5prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z4zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z4vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z4prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z4prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        'BCs13ZiadamBonusPar33a
        '
        Me.BCs13ZiadamBonusPar33a.EnterIndex = 0
        Me.BCs13ZiadamBonusPar33a.EnterStop = False
        Me.BCs13ZiadamBonusPar33a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamBonusPar33a, "BCs13ZiadamBonusPar33a")
        Me.BCs13ZiadamBonusPar33a.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonusPar33a.Name = "BCs13ZiadamBonusPar33a"
        Me.BCs13ZiadamBonusPar33a.Properties.Caption = resources.GetString("BCs13ZiadamBonusPar33a.Properties.Caption")
        '
        'BCs13ZiadamBonus
        '
        Me.BCs13ZiadamBonus.EnterIndex = 0
        Me.BCs13ZiadamBonus.EnterStop = False
        Me.BCs13ZiadamBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamBonus, "BCs13ZiadamBonus")
        Me.BCs13ZiadamBonus.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamBonus.Name = "BCs13ZiadamBonus"
        Me.BCs13ZiadamBonus.Properties.Caption = resources.GetString("BCs13ZiadamBonus.Properties.Caption")
        '
        'BCs13ZiadamUcetZahranicny
        '
        Me.BCs13ZiadamUcetZahranicny.EnterIndex = 0
        Me.BCs13ZiadamUcetZahranicny.EnterStop = False
        Me.BCs13ZiadamUcetZahranicny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13ZiadamUcetZahranicny, "BCs13ZiadamUcetZahranicny")
        Me.BCs13ZiadamUcetZahranicny.MenuManager = Me.BarManagerEdit
        Me.BCs13ZiadamUcetZahranicny.Name = "BCs13ZiadamUcetZahranicny"
        Me.BCs13ZiadamUcetZahranicny.Properties.Caption = resources.GetString("BCs13ZiadamUcetZahranicny.Properties.Caption")
        '
        'BTs13iban
        '
        Me.BTs13iban.EnterIndex = 0
        Me.BTs13iban.EnterStop = False
        Me.BTs13iban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13iban, "BTs13iban")
        Me.BTs13iban.MenuManager = Me.BarManagerEdit
        Me.BTs13iban.Name = "BTs13iban"
        Me.BTs13iban.NoUpAndDown = True
        Me.BTs13iban.ReadOnlyKeepNormalColors = True
        '
        'BChs13ziadamUcet
        '
        Me.BChs13ziadamUcet.EnterIndex = 0
        Me.BChs13ziadamUcet.EnterStop = False
        Me.BChs13ziadamUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamUcet, "BChs13ziadamUcet")
        Me.BChs13ziadamUcet.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamUcet.Name = "BChs13ziadamUcet"
        Me.BChs13ziadamUcet.Properties.Caption = resources.GetString("BChs13ziadamUcet.Properties.Caption")
        '
        'BChs13ziadamPoukazkou
        '
        Me.BChs13ziadamPoukazkou.EnterIndex = 0
        Me.BChs13ziadamPoukazkou.EnterStop = False
        Me.BChs13ziadamPoukazkou.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPoukazkou, "BChs13ziadamPoukazkou")
        Me.BChs13ziadamPoukazkou.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPoukazkou.Name = "BChs13ziadamPoukazkou"
        Me.BChs13ziadamPoukazkou.Properties.Caption = resources.GetString("BChs13ziadamPoukazkou.Properties.Caption")
        '
        'BChs13ziadamPreplatok
        '
        Me.BChs13ziadamPreplatok.EnterIndex = 0
        Me.BChs13ziadamPreplatok.EnterStop = False
        Me.BChs13ziadamPreplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPreplatok, "BChs13ziadamPreplatok")
        Me.BChs13ziadamPreplatok.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPreplatok.Name = "BChs13ziadamPreplatok"
        Me.BChs13ziadamPreplatok.Properties.Caption = resources.GetString("BChs13ziadamPreplatok.Properties.Caption")
        '
        'BChs13rekreacia
        '
        Me.BChs13rekreacia.EnterIndex = 0
        Me.BChs13rekreacia.EnterStop = False
        Me.BChs13rekreacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13rekreacia, "BChs13rekreacia")
        Me.BChs13rekreacia.MenuManager = Me.BarManagerEdit
        Me.BChs13rekreacia.Name = "BChs13rekreacia"
        Me.BChs13rekreacia.Properties.Caption = resources.GetString("BChs13rekreacia.Properties.Caption")
        '
        'BDs13datumDanovnik
        '
        resources.ApplyResources(Me.BDs13datumDanovnik, "BDs13datumDanovnik")
        Me.BDs13datumDanovnik.EnterIndex = 0
        Me.BDs13datumDanovnik.EnterStop = False
        Me.BDs13datumDanovnik.HodnotaAutomatickyPamatat = False
        Me.BDs13datumDanovnik.MenuManager = Me.BarManagerEdit
        Me.BDs13datumDanovnik.Name = "BDs13datumDanovnik"
        Me.BDs13datumDanovnik.NoUpAndDown = True
        Me.BDs13datumDanovnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumDanovnik.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumDanovnik.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumDanovnik.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BDs13datumPodpis
        '
        resources.ApplyResources(Me.BDs13datumPodpis, "BDs13datumPodpis")
        Me.BDs13datumPodpis.EnterIndex = 0
        Me.BDs13datumPodpis.EnterStop = False
        Me.BDs13datumPodpis.HodnotaAutomatickyPamatat = False
        Me.BDs13datumPodpis.MenuManager = Me.BarManagerEdit
        Me.BDs13datumPodpis.Name = "BDs13datumPodpis"
        Me.BDs13datumPodpis.NoUpAndDown = True
        Me.BDs13datumPodpis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumPodpis.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumPodpis.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumPodpis.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BCs13pocetPriloh
        '
        Me.BCs13pocetPriloh.EnterIndex = 0
        Me.BCs13pocetPriloh.EnterStop = False
        Me.BCs13pocetPriloh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13pocetPriloh, "BCs13pocetPriloh")
        Me.BCs13pocetPriloh.MenuManager = Me.BarManagerEdit
        Me.BCs13pocetPriloh.Name = "BCs13pocetPriloh"
        Me.BCs13pocetPriloh.NemenitDisabledColor = False
        Me.BCs13pocetPriloh.NezobrazovatKalkulacku = True
        Me.BCs13pocetPriloh.NezobrazovatNulu = False
        Me.BCs13pocetPriloh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13pocetPriloh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs13rekreaciaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13rekreaciaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.PictureBox13.Image = My.Resources.Resources.dpfob25_131
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'XtraScrollableControl12
        '
        Me.XtraScrollableControl12.Controls.Add(Me.BChs12r153nahradnaStarostlivost)
        Me.XtraScrollableControl12.Controls.Add(Me.BChs12r153neuplatnujemPar50aa)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153bMeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153aMeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153bPriezvisko)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153aPriezvisko)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153bRCza)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153aRCza)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153bRCpred)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12r153aRCpred)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12r146a)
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
        'BChs12r153nahradnaStarostlivost
        '
        Me.BChs12r153nahradnaStarostlivost.EnterIndex = 0
        Me.BChs12r153nahradnaStarostlivost.EnterStop = False
        Me.BChs12r153nahradnaStarostlivost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12r153nahradnaStarostlivost, "BChs12r153nahradnaStarostlivost")
        Me.BChs12r153nahradnaStarostlivost.MenuManager = Me.BarManagerEdit
        Me.BChs12r153nahradnaStarostlivost.Name = "BChs12r153nahradnaStarostlivost"
        Me.BChs12r153nahradnaStarostlivost.Properties.Caption = resources.GetString("BChs12r153nahradnaStarostlivost.Properties.Caption")
        '
        'BChs12r153neuplatnujemPar50aa
        '
        Me.BChs12r153neuplatnujemPar50aa.EnterIndex = 0
        Me.BChs12r153neuplatnujemPar50aa.EnterStop = False
        Me.BChs12r153neuplatnujemPar50aa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12r153neuplatnujemPar50aa, "BChs12r153neuplatnujemPar50aa")
        Me.BChs12r153neuplatnujemPar50aa.MenuManager = Me.BarManagerEdit
        Me.BChs12r153neuplatnujemPar50aa.Name = "BChs12r153neuplatnujemPar50aa"
        Me.BChs12r153neuplatnujemPar50aa.Properties.Caption = resources.GetString("BChs12r153neuplatnujemPar50aa.Properties.Caption")
        '
        'BTs12r153bMeno
        '
        Me.BTs12r153bMeno.EnterIndex = 0
        Me.BTs12r153bMeno.EnterStop = False
        Me.BTs12r153bMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153bMeno, "BTs12r153bMeno")
        Me.BTs12r153bMeno.MenuManager = Me.BarManagerEdit
        Me.BTs12r153bMeno.Name = "BTs12r153bMeno"
        Me.BTs12r153bMeno.NoUpAndDown = True
        Me.BTs12r153bMeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153aMeno
        '
        Me.BTs12r153aMeno.EnterIndex = 0
        Me.BTs12r153aMeno.EnterStop = False
        Me.BTs12r153aMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153aMeno, "BTs12r153aMeno")
        Me.BTs12r153aMeno.MenuManager = Me.BarManagerEdit
        Me.BTs12r153aMeno.Name = "BTs12r153aMeno"
        Me.BTs12r153aMeno.NoUpAndDown = True
        Me.BTs12r153aMeno.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153bPriezvisko
        '
        Me.BTs12r153bPriezvisko.EnterIndex = 0
        Me.BTs12r153bPriezvisko.EnterStop = False
        Me.BTs12r153bPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153bPriezvisko, "BTs12r153bPriezvisko")
        Me.BTs12r153bPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs12r153bPriezvisko.Name = "BTs12r153bPriezvisko"
        Me.BTs12r153bPriezvisko.NoUpAndDown = True
        Me.BTs12r153bPriezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153aPriezvisko
        '
        Me.BTs12r153aPriezvisko.EnterIndex = 0
        Me.BTs12r153aPriezvisko.EnterStop = False
        Me.BTs12r153aPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153aPriezvisko, "BTs12r153aPriezvisko")
        Me.BTs12r153aPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs12r153aPriezvisko.Name = "BTs12r153aPriezvisko"
        Me.BTs12r153aPriezvisko.NoUpAndDown = True
        Me.BTs12r153aPriezvisko.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153bRCza
        '
        Me.BTs12r153bRCza.EnterIndex = 0
        Me.BTs12r153bRCza.EnterStop = False
        Me.BTs12r153bRCza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153bRCza, "BTs12r153bRCza")
        Me.BTs12r153bRCza.MenuManager = Me.BarManagerEdit
        Me.BTs12r153bRCza.Name = "BTs12r153bRCza"
        Me.BTs12r153bRCza.NoUpAndDown = True
        Me.BTs12r153bRCza.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153aRCza
        '
        Me.BTs12r153aRCza.EnterIndex = 0
        Me.BTs12r153aRCza.EnterStop = False
        Me.BTs12r153aRCza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153aRCza, "BTs12r153aRCza")
        Me.BTs12r153aRCza.MenuManager = Me.BarManagerEdit
        Me.BTs12r153aRCza.Name = "BTs12r153aRCza"
        Me.BTs12r153aRCza.NoUpAndDown = True
        Me.BTs12r153aRCza.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153bRCpred
        '
        Me.BTs12r153bRCpred.EnterIndex = 0
        Me.BTs12r153bRCpred.EnterStop = False
        Me.BTs12r153bRCpred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153bRCpred, "BTs12r153bRCpred")
        Me.BTs12r153bRCpred.MenuManager = Me.BarManagerEdit
        Me.BTs12r153bRCpred.Name = "BTs12r153bRCpred"
        Me.BTs12r153bRCpred.NoUpAndDown = True
        Me.BTs12r153bRCpred.ReadOnlyKeepNormalColors = True
        '
        'BTs12r153aRCpred
        '
        Me.BTs12r153aRCpred.EnterIndex = 0
        Me.BTs12r153aRCpred.EnterStop = False
        Me.BTs12r153aRCpred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12r153aRCpred, "BTs12r153aRCpred")
        Me.BTs12r153aRCpred.MenuManager = Me.BarManagerEdit
        Me.BTs12r153aRCpred.Name = "BTs12r153aRCpred"
        Me.BTs12r153aRCpred.NoUpAndDown = True
        Me.BTs12r153aRCpred.ReadOnlyKeepNormalColors = True
        '
        'BCs12r146a
        '
        Me.BCs12r146a.EnterIndex = 0
        Me.BCs12r146a.EnterStop = False
        Me.BCs12r146a.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12r146a, "BCs12r146a")
        Me.BCs12r146a.MenuManager = Me.BarManagerEdit
        Me.BCs12r146a.Name = "BCs12r146a"
        Me.BCs12r146a.NemenitDisabledColor = False
        Me.BCs12r146a.NezobrazovatKalkulacku = True
        Me.BCs12r146a.NezobrazovatNulu = False
        Me.BCs12r146a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12r146a.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12r146a.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs12z3zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z3vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z3prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z3prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z2zToho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2zToho.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z2vydavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2vydavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12z2prijmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12z2prijmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
    End Sub


End Class
End Namespace
