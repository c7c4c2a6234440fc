Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznamka: Nasledovny kod je vyzadovany Windows Form Designerom
    'Moze byt upraveny pouzitim Windows Form Designera.  
    'Nepouzivajte upravovaci editor kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2024))
        Me.BCs15r01s02narok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15r01s02narok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15r01s02narok.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs15datumR01s01do, "BDs15datumR01s01do")
        Me.BDs15datumR01s01do.EnterIndex = 0
        Me.BDs15datumR01s01do.EnterStop = False
        Me.BDs15datumR01s01do.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR01s01do.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR01s01do.Name = "BDs15datumR01s01do"
        Me.BDs15datumR01s01do.NoUpAndDown = True
        Me.BDs15datumR01s01do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01do.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR01s01do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumR01s01od, "BDs15datumR01s01od")
        Me.BDs15datumR01s01od.EnterIndex = 0
        Me.BDs15datumR01s01od.EnterStop = False
        Me.BDs15datumR01s01od.HodnotaAutomatickyPamatat = False
        Me.BDs15datumR01s01od.MenuManager = Me.BarManagerEdit
        Me.BDs15datumR01s01od.Name = "BDs15datumR01s01od"
        Me.BDs15datumR01s01od.NoUpAndDown = True
        Me.BDs15datumR01s01od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumR01s01od.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumR01s01od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumR01s01od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs15datumRealizacie, "BDs15datumRealizacie")
        Me.BDs15datumRealizacie.EnterIndex = 0
        Me.BDs15datumRealizacie.EnterStop = False
        Me.BDs15datumRealizacie.HodnotaAutomatickyPamatat = False
        Me.BDs15datumRealizacie.MenuManager = Me.BarManagerEdit
        Me.BDs15datumRealizacie.Name = "BDs15datumRealizacie"
        Me.BDs15datumRealizacie.NoUpAndDown = True
        Me.BDs15datumRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumRealizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs15datumRealizacie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs15datumRealizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs15datumRealizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs15pocetProjektov.EnterIndex = 0
        Me.BCs15pocetProjektov.EnterStop = False
        Me.BCs15pocetProjektov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15pocetProjektov, "BCs15pocetProjektov")
        Me.BCs15pocetProjektov.MenuManager = Me.BarManagerEdit
        Me.BCs15pocetProjektov.Name = "BCs15pocetProjektov"
        Me.BCs15pocetProjektov.NemenitDisabledColor = False
        Me.BCs15pocetProjektov.NezobrazovatKalkulacku = True
        Me.BCs15pocetProjektov.NezobrazovatNulu = False
        Me.BCs15pocetProjektov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15pocetProjektov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15pocetProjektov.ZobrazovatNulyZaDesCiarkou = False
        Me.BCs15projektCislo.EnterIndex = 0
        Me.BCs15projektCislo.EnterStop = False
        Me.BCs15projektCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs15projektCislo, "BCs15projektCislo")
        Me.BCs15projektCislo.MenuManager = Me.BarManagerEdit
        Me.BCs15projektCislo.Name = "BCs15projektCislo"
        Me.BCs15projektCislo.NemenitDisabledColor = False
        Me.BCs15projektCislo.NezobrazovatKalkulacku = True
        Me.BCs15projektCislo.NezobrazovatNulu = False
        Me.BCs15projektCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs15projektCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs15projektCislo.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs15dic, "BTs15dic")
        Me.BTs15dic.EnterIndex = 0
        Me.BTs15dic.EnterStop = False
        Me.BTs15dic.HodnotaAutomatickyPamatat = False
        Me.BTs15dic.MenuManager = Me.BarManagerEdit
        Me.BTs15dic.Name = "BTs15dic"
        Me.BTs15dic.NoUpAndDown = True
        Me.BTs15dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox15.Image = My.Resources.Resources.P16
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r03)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14par13cislo)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r02)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14par13softver)
        Me.XtraScrollableControl14.Controls.Add(Me.BCs14par13r01)
        Me.XtraScrollableControl14.Controls.Add(Me.BTs14dic)
        Me.XtraScrollableControl14.Controls.Add(Me.PictureBox14)
        resources.ApplyResources(Me.XtraScrollableControl14, "XtraScrollableControl14")
        Me.XtraScrollableControl14.Name = "XtraScrollableControl14"
        resources.ApplyResources(Me.BCs14par13r03, "BCs14par13r03")
        Me.BCs14par13r03.EnterIndex = 0
        Me.BCs14par13r03.EnterStop = False
        Me.BCs14par13r03.HodnotaAutomatickyPamatat = False
        Me.BCs14par13r03.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r03.Name = "BCs14par13r03"
        Me.BCs14par13r03.NemenitDisabledColor = False
        Me.BCs14par13r03.NezobrazovatKalkulacku = True
        Me.BCs14par13r03.NezobrazovatNulu = False
        Me.BCs14par13r03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r03.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r03.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs14par13cislo.EnterIndex = 0
        Me.BTs14par13cislo.EnterStop = False
        Me.BTs14par13cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14par13cislo, "BTs14par13cislo")
        Me.BTs14par13cislo.MenuManager = Me.BarManagerEdit
        Me.BTs14par13cislo.Name = "BTs14par13cislo"
        Me.BTs14par13cislo.NoUpAndDown = True
        Me.BTs14par13cislo.ReadOnlyKeepNormalColors = True
        Me.BCs14par13r02.EnterIndex = 0
        Me.BCs14par13r02.EnterStop = False
        Me.BCs14par13r02.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14par13r02, "BCs14par13r02")
        Me.BCs14par13r02.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r02.Name = "BCs14par13r02"
        Me.BCs14par13r02.NemenitDisabledColor = False
        Me.BCs14par13r02.NezobrazovatKalkulacku = True
        Me.BCs14par13r02.NezobrazovatNulu = False
        Me.BCs14par13r02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r02.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r02.ZobrazovatNulyZaDesCiarkou = False
        Me.BTs14par13softver.EnterIndex = 0
        Me.BTs14par13softver.EnterStop = False
        Me.BTs14par13softver.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs14par13softver, "BTs14par13softver")
        Me.BTs14par13softver.MenuManager = Me.BarManagerEdit
        Me.BTs14par13softver.Name = "BTs14par13softver"
        Me.BTs14par13softver.NoUpAndDown = True
        Me.BTs14par13softver.ReadOnlyKeepNormalColors = True
        Me.BCs14par13r01.EnterIndex = 0
        Me.BCs14par13r01.EnterStop = False
        Me.BCs14par13r01.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs14par13r01, "BCs14par13r01")
        Me.BCs14par13r01.MenuManager = Me.BarManagerEdit
        Me.BCs14par13r01.Name = "BCs14par13r01"
        Me.BCs14par13r01.NemenitDisabledColor = False
        Me.BCs14par13r01.NezobrazovatKalkulacku = True
        Me.BCs14par13r01.NezobrazovatNulu = False
        Me.BCs14par13r01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs14par13r01.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs14par13r01.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BTs14dic, "BTs14dic")
        Me.BTs14dic.EnterIndex = 0
        Me.BTs14dic.EnterStop = False
        Me.BTs14dic.HodnotaAutomatickyPamatat = False
        Me.BTs14dic.MenuManager = Me.BarManagerEdit
        Me.BTs14dic.Name = "BTs14dic"
        Me.BTs14dic.NoUpAndDown = True
        Me.BTs14dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox14.Image = My.Resources.Resources.P15
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13iban)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamUcet)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPoukazkou)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadamPreplatok)
        Me.XtraScrollableControl13.Controls.Add(Me.BChs13ziadam17g)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumstatutar)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumPodpis)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka5suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka5datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka4suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka4datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka3suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka3datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka2suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka2datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13splatka1suma)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13splatka1datum)
        Me.XtraScrollableControl13.Controls.Add(Me.BDs13datumVyhlasenia)
        Me.XtraScrollableControl13.Controls.Add(Me.BCs13pocetPriloh)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13email)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13telefon)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13stat)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13obec)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13psc)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13cislo)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13ulica)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13postavenie)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13titulZa)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13titul)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13meno)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13priezvisko)
        Me.XtraScrollableControl13.Controls.Add(Me.BTs13dic)
        Me.XtraScrollableControl13.Controls.Add(Me.PictureBox13)
        resources.ApplyResources(Me.XtraScrollableControl13, "XtraScrollableControl13")
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.BTs13iban.EnterIndex = 0
        Me.BTs13iban.EnterStop = False
        Me.BTs13iban.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13iban, "BTs13iban")
        Me.BTs13iban.MenuManager = Me.BarManagerEdit
        Me.BTs13iban.Name = "BTs13iban"
        Me.BTs13iban.NoUpAndDown = True
        Me.BTs13iban.ReadOnlyKeepNormalColors = True
        Me.BChs13ziadamUcet.EnterIndex = 0
        Me.BChs13ziadamUcet.EnterStop = False
        Me.BChs13ziadamUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamUcet, "BChs13ziadamUcet")
        Me.BChs13ziadamUcet.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamUcet.Name = "BChs13ziadamUcet"
        Me.BChs13ziadamUcet.Properties.Caption = resources.GetString("BChs13ziadamUcet.Properties.Caption")
        Me.BChs13ziadamPoukazkou.EnterIndex = 0
        Me.BChs13ziadamPoukazkou.EnterStop = False
        Me.BChs13ziadamPoukazkou.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPoukazkou, "BChs13ziadamPoukazkou")
        Me.BChs13ziadamPoukazkou.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPoukazkou.Name = "BChs13ziadamPoukazkou"
        Me.BChs13ziadamPoukazkou.Properties.Caption = resources.GetString("BChs13ziadamPoukazkou.Properties.Caption")
        Me.BChs13ziadamPreplatok.EnterIndex = 0
        Me.BChs13ziadamPreplatok.EnterStop = False
        Me.BChs13ziadamPreplatok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadamPreplatok, "BChs13ziadamPreplatok")
        Me.BChs13ziadamPreplatok.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadamPreplatok.Name = "BChs13ziadamPreplatok"
        Me.BChs13ziadamPreplatok.Properties.Caption = resources.GetString("BChs13ziadamPreplatok.Properties.Caption")
        Me.BChs13ziadam17g.EnterIndex = 0
        Me.BChs13ziadam17g.EnterStop = False
        Me.BChs13ziadam17g.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs13ziadam17g, "BChs13ziadam17g")
        Me.BChs13ziadam17g.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadam17g.Name = "BChs13ziadam17g"
        Me.BChs13ziadam17g.Properties.Caption = resources.GetString("BChs13ziadam17g.Properties.Caption")
        resources.ApplyResources(Me.BDs13datumstatutar, "BDs13datumstatutar")
        Me.BDs13datumstatutar.EnterIndex = 0
        Me.BDs13datumstatutar.EnterStop = False
        Me.BDs13datumstatutar.HodnotaAutomatickyPamatat = False
        Me.BDs13datumstatutar.MenuManager = Me.BarManagerEdit
        Me.BDs13datumstatutar.Name = "BDs13datumstatutar"
        Me.BDs13datumstatutar.NoUpAndDown = True
        Me.BDs13datumstatutar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumstatutar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumstatutar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumstatutar.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumstatutar.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumstatutar.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BCs13splatka5suma.EnterIndex = 0
        Me.BCs13splatka5suma.EnterStop = False
        Me.BCs13splatka5suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13splatka5suma, "BCs13splatka5suma")
        Me.BCs13splatka5suma.MenuManager = Me.BarManagerEdit
        Me.BCs13splatka5suma.Name = "BCs13splatka5suma"
        Me.BCs13splatka5suma.NemenitDisabledColor = False
        Me.BCs13splatka5suma.NezobrazovatKalkulacku = True
        Me.BCs13splatka5suma.NezobrazovatNulu = False
        Me.BCs13splatka5suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13splatka5suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13splatka5suma.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs13splatka5datum, "BDs13splatka5datum")
        Me.BDs13splatka5datum.EnterIndex = 0
        Me.BDs13splatka5datum.EnterStop = False
        Me.BDs13splatka5datum.HodnotaAutomatickyPamatat = False
        Me.BDs13splatka5datum.MenuManager = Me.BarManagerEdit
        Me.BDs13splatka5datum.Name = "BDs13splatka5datum"
        Me.BDs13splatka5datum.NoUpAndDown = True
        Me.BDs13splatka5datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka5datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka5datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka5datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka5datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13splatka5datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs13splatka4suma.EnterIndex = 0
        Me.BCs13splatka4suma.EnterStop = False
        Me.BCs13splatka4suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13splatka4suma, "BCs13splatka4suma")
        Me.BCs13splatka4suma.MenuManager = Me.BarManagerEdit
        Me.BCs13splatka4suma.Name = "BCs13splatka4suma"
        Me.BCs13splatka4suma.NemenitDisabledColor = False
        Me.BCs13splatka4suma.NezobrazovatKalkulacku = True
        Me.BCs13splatka4suma.NezobrazovatNulu = False
        Me.BCs13splatka4suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13splatka4suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13splatka4suma.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs13splatka4datum, "BDs13splatka4datum")
        Me.BDs13splatka4datum.EnterIndex = 0
        Me.BDs13splatka4datum.EnterStop = False
        Me.BDs13splatka4datum.HodnotaAutomatickyPamatat = False
        Me.BDs13splatka4datum.MenuManager = Me.BarManagerEdit
        Me.BDs13splatka4datum.Name = "BDs13splatka4datum"
        Me.BDs13splatka4datum.NoUpAndDown = True
        Me.BDs13splatka4datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka4datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka4datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka4datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka4datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13splatka4datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs13splatka3suma.EnterIndex = 0
        Me.BCs13splatka3suma.EnterStop = False
        Me.BCs13splatka3suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13splatka3suma, "BCs13splatka3suma")
        Me.BCs13splatka3suma.MenuManager = Me.BarManagerEdit
        Me.BCs13splatka3suma.Name = "BCs13splatka3suma"
        Me.BCs13splatka3suma.NemenitDisabledColor = False
        Me.BCs13splatka3suma.NezobrazovatKalkulacku = True
        Me.BCs13splatka3suma.NezobrazovatNulu = False
        Me.BCs13splatka3suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13splatka3suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13splatka3suma.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs13splatka3datum, "BDs13splatka3datum")
        Me.BDs13splatka3datum.EnterIndex = 0
        Me.BDs13splatka3datum.EnterStop = False
        Me.BDs13splatka3datum.HodnotaAutomatickyPamatat = False
        Me.BDs13splatka3datum.MenuManager = Me.BarManagerEdit
        Me.BDs13splatka3datum.Name = "BDs13splatka3datum"
        Me.BDs13splatka3datum.NoUpAndDown = True
        Me.BDs13splatka3datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka3datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka3datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka3datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka3datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13splatka3datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs13splatka2suma.EnterIndex = 0
        Me.BCs13splatka2suma.EnterStop = False
        Me.BCs13splatka2suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13splatka2suma, "BCs13splatka2suma")
        Me.BCs13splatka2suma.MenuManager = Me.BarManagerEdit
        Me.BCs13splatka2suma.Name = "BCs13splatka2suma"
        Me.BCs13splatka2suma.NemenitDisabledColor = False
        Me.BCs13splatka2suma.NezobrazovatKalkulacku = True
        Me.BCs13splatka2suma.NezobrazovatNulu = False
        Me.BCs13splatka2suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13splatka2suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13splatka2suma.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs13splatka2datum, "BDs13splatka2datum")
        Me.BDs13splatka2datum.EnterIndex = 0
        Me.BDs13splatka2datum.EnterStop = False
        Me.BDs13splatka2datum.HodnotaAutomatickyPamatat = False
        Me.BDs13splatka2datum.MenuManager = Me.BarManagerEdit
        Me.BDs13splatka2datum.Name = "BDs13splatka2datum"
        Me.BDs13splatka2datum.NoUpAndDown = True
        Me.BDs13splatka2datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka2datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka2datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka2datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka2datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13splatka2datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BCs13splatka1suma.EnterIndex = 0
        Me.BCs13splatka1suma.EnterStop = False
        Me.BCs13splatka1suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs13splatka1suma, "BCs13splatka1suma")
        Me.BCs13splatka1suma.MenuManager = Me.BarManagerEdit
        Me.BCs13splatka1suma.Name = "BCs13splatka1suma"
        Me.BCs13splatka1suma.NemenitDisabledColor = False
        Me.BCs13splatka1suma.NezobrazovatKalkulacku = True
        Me.BCs13splatka1suma.NezobrazovatNulu = False
        Me.BCs13splatka1suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs13splatka1suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs13splatka1suma.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BDs13splatka1datum, "BDs13splatka1datum")
        Me.BDs13splatka1datum.EnterIndex = 0
        Me.BDs13splatka1datum.EnterStop = False
        Me.BDs13splatka1datum.HodnotaAutomatickyPamatat = False
        Me.BDs13splatka1datum.MenuManager = Me.BarManagerEdit
        Me.BDs13splatka1datum.Name = "BDs13splatka1datum"
        Me.BDs13splatka1datum.NoUpAndDown = True
        Me.BDs13splatka1datum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka1datum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka1datum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13splatka1datum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13splatka1datum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13splatka1datum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        resources.ApplyResources(Me.BDs13datumVyhlasenia, "BDs13datumVyhlasenia")
        Me.BDs13datumVyhlasenia.EnterIndex = 0
        Me.BDs13datumVyhlasenia.EnterStop = False
        Me.BDs13datumVyhlasenia.HodnotaAutomatickyPamatat = False
        Me.BDs13datumVyhlasenia.MenuManager = Me.BarManagerEdit
        Me.BDs13datumVyhlasenia.Name = "BDs13datumVyhlasenia"
        Me.BDs13datumVyhlasenia.NoUpAndDown = True
        Me.BDs13datumVyhlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumVyhlasenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumVyhlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDs13datumVyhlasenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDs13datumVyhlasenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDs13datumVyhlasenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BTs13email.EnterIndex = 0
        Me.BTs13email.EnterStop = False
        Me.BTs13email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13email, "BTs13email")
        Me.BTs13email.MenuManager = Me.BarManagerEdit
        Me.BTs13email.Name = "BTs13email"
        Me.BTs13email.NoUpAndDown = True
        Me.BTs13email.ReadOnlyKeepNormalColors = True
        Me.BTs13telefon.EnterIndex = 0
        Me.BTs13telefon.EnterStop = False
        Me.BTs13telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13telefon, "BTs13telefon")
        Me.BTs13telefon.MenuManager = Me.BarManagerEdit
        Me.BTs13telefon.Name = "BTs13telefon"
        Me.BTs13telefon.NoUpAndDown = True
        Me.BTs13telefon.ReadOnlyKeepNormalColors = True
        Me.BTs13stat.EnterIndex = 0
        Me.BTs13stat.EnterStop = False
        Me.BTs13stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13stat, "BTs13stat")
        Me.BTs13stat.MenuManager = Me.BarManagerEdit
        Me.BTs13stat.Name = "BTs13stat"
        Me.BTs13stat.NoUpAndDown = True
        Me.BTs13stat.ReadOnlyKeepNormalColors = True
        Me.BTs13obec.EnterIndex = 0
        Me.BTs13obec.EnterStop = False
        Me.BTs13obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13obec, "BTs13obec")
        Me.BTs13obec.MenuManager = Me.BarManagerEdit
        Me.BTs13obec.Name = "BTs13obec"
        Me.BTs13obec.NoUpAndDown = True
        Me.BTs13obec.ReadOnlyKeepNormalColors = True
        Me.BTs13psc.EnterIndex = 0
        Me.BTs13psc.EnterStop = False
        Me.BTs13psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13psc, "BTs13psc")
        Me.BTs13psc.MenuManager = Me.BarManagerEdit
        Me.BTs13psc.Name = "BTs13psc"
        Me.BTs13psc.NoUpAndDown = True
        Me.BTs13psc.ReadOnlyKeepNormalColors = True
        Me.BTs13cislo.EnterIndex = 0
        Me.BTs13cislo.EnterStop = False
        Me.BTs13cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13cislo, "BTs13cislo")
        Me.BTs13cislo.MenuManager = Me.BarManagerEdit
        Me.BTs13cislo.Name = "BTs13cislo"
        Me.BTs13cislo.NoUpAndDown = True
        Me.BTs13cislo.ReadOnlyKeepNormalColors = True
        Me.BTs13ulica.EnterIndex = 0
        Me.BTs13ulica.EnterStop = False
        Me.BTs13ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13ulica, "BTs13ulica")
        Me.BTs13ulica.MenuManager = Me.BarManagerEdit
        Me.BTs13ulica.Name = "BTs13ulica"
        Me.BTs13ulica.NoUpAndDown = True
        Me.BTs13ulica.ReadOnlyKeepNormalColors = True
        Me.BTs13postavenie.EnterIndex = 0
        Me.BTs13postavenie.EnterStop = False
        Me.BTs13postavenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13postavenie, "BTs13postavenie")
        Me.BTs13postavenie.MenuManager = Me.BarManagerEdit
        Me.BTs13postavenie.Name = "BTs13postavenie"
        Me.BTs13postavenie.NoUpAndDown = True
        Me.BTs13postavenie.ReadOnlyKeepNormalColors = True
        Me.BTs13titulZa.EnterIndex = 0
        Me.BTs13titulZa.EnterStop = False
        Me.BTs13titulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13titulZa, "BTs13titulZa")
        Me.BTs13titulZa.MenuManager = Me.BarManagerEdit
        Me.BTs13titulZa.Name = "BTs13titulZa"
        Me.BTs13titulZa.NoUpAndDown = True
        Me.BTs13titulZa.ReadOnlyKeepNormalColors = True
        Me.BTs13titul.EnterIndex = 0
        Me.BTs13titul.EnterStop = False
        Me.BTs13titul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13titul, "BTs13titul")
        Me.BTs13titul.MenuManager = Me.BarManagerEdit
        Me.BTs13titul.Name = "BTs13titul"
        Me.BTs13titul.NoUpAndDown = True
        Me.BTs13titul.ReadOnlyKeepNormalColors = True
        Me.BTs13meno.EnterIndex = 0
        Me.BTs13meno.EnterStop = False
        Me.BTs13meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13meno, "BTs13meno")
        Me.BTs13meno.MenuManager = Me.BarManagerEdit
        Me.BTs13meno.Name = "BTs13meno"
        Me.BTs13meno.NoUpAndDown = True
        Me.BTs13meno.ReadOnlyKeepNormalColors = True
        Me.BTs13priezvisko.EnterIndex = 0
        Me.BTs13priezvisko.EnterStop = False
        Me.BTs13priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13priezvisko, "BTs13priezvisko")
        Me.BTs13priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs13priezvisko.Name = "BTs13priezvisko"
        Me.BTs13priezvisko.NoUpAndDown = True
        Me.BTs13priezvisko.ReadOnlyKeepNormalColors = True
        resources.ApplyResources(Me.BTs13dic, "BTs13dic")
        Me.BTs13dic.EnterIndex = 0
        Me.BTs13dic.EnterStop = False
        Me.BTs13dic.HodnotaAutomatickyPamatat = False
        Me.BTs13dic.MenuManager = Me.BarManagerEdit
        Me.BTs13dic.Name = "BTs13dic"
        Me.BTs13dic.NoUpAndDown = True
        Me.BTs13dic.ReadOnlyKeepNormalColors = True
        Me.PictureBox13.Image = My.Resources.Resources.P14
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12Zaznamy)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelObec)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelPSC)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelCislo)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelUlica)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelMeno)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelPravna)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12prijimatelICO)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12prijimatel1suma)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r5)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r4)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r3)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r2)
        Me.XtraScrollableControl12.Controls.Add(Me.BCs12c4r1)
        Me.XtraScrollableControl12.Controls.Add(Me.BChs12c4suhlas)
        Me.XtraScrollableControl12.Controls.Add(Me.BChs12c4par50)
        Me.XtraScrollableControl12.Controls.Add(Me.BTs12dic)
        Me.XtraScrollableControl12.Controls.Add(Me.PictureBox12)
        resources.ApplyResources(Me.XtraScrollableControl12, "XtraScrollableControl12")
        Me.XtraScrollableControl12.Name = "XtraScrollableControl12"
        Me.BTs12Zaznamy.EnterIndex = 0
        Me.BTs12Zaznamy.EnterStop = False
        Me.BTs12Zaznamy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12Zaznamy, "BTs12Zaznamy")
        Me.BTs12Zaznamy.MenuManager = Me.BarManagerEdit
        Me.BTs12Zaznamy.Name = "BTs12Zaznamy"
        Me.BTs12Zaznamy.NoUpAndDown = True
        Me.BTs12Zaznamy.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelObec.EnterIndex = 0
        Me.BTs12prijimatelObec.EnterStop = False
        Me.BTs12prijimatelObec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelObec, "BTs12prijimatelObec")
        Me.BTs12prijimatelObec.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelObec.Name = "BTs12prijimatelObec"
        Me.BTs12prijimatelObec.NoUpAndDown = True
        Me.BTs12prijimatelObec.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelPSC.EnterIndex = 0
        Me.BTs12prijimatelPSC.EnterStop = False
        Me.BTs12prijimatelPSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelPSC, "BTs12prijimatelPSC")
        Me.BTs12prijimatelPSC.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelPSC.Name = "BTs12prijimatelPSC"
        Me.BTs12prijimatelPSC.NoUpAndDown = True
        Me.BTs12prijimatelPSC.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelCislo.EnterIndex = 0
        Me.BTs12prijimatelCislo.EnterStop = False
        Me.BTs12prijimatelCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelCislo, "BTs12prijimatelCislo")
        Me.BTs12prijimatelCislo.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelCislo.Name = "BTs12prijimatelCislo"
        Me.BTs12prijimatelCislo.NoUpAndDown = True
        Me.BTs12prijimatelCislo.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelUlica.EnterIndex = 0
        Me.BTs12prijimatelUlica.EnterStop = False
        Me.BTs12prijimatelUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelUlica, "BTs12prijimatelUlica")
        Me.BTs12prijimatelUlica.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelUlica.Name = "BTs12prijimatelUlica"
        Me.BTs12prijimatelUlica.NoUpAndDown = True
        Me.BTs12prijimatelUlica.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelMeno.EnterIndex = 0
        Me.BTs12prijimatelMeno.EnterStop = False
        Me.BTs12prijimatelMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelMeno, "BTs12prijimatelMeno")
        Me.BTs12prijimatelMeno.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelMeno.Name = "BTs12prijimatelMeno"
        Me.BTs12prijimatelMeno.NoUpAndDown = True
        Me.BTs12prijimatelMeno.ReadOnlyKeepNormalColors = True
        Me.BTs12prijimatelPravna.EnterIndex = 0
        Me.BTs12prijimatelPravna.EnterStop = False
    End Sub

End Class
End Namespace
