Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2025
    Inherits _frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovePriznanieVykaz2025))
        '
        'BChs13ziadam17g
        '
        Me.BChs13ziadam17g.MenuManager = Me.BarManagerEdit
        Me.BChs13ziadam17g.Name = "BChs13ziadam17g"
        Me.BChs13ziadam17g.Properties.Caption = resources.GetString("BChs13ziadam17g.Properties.Caption")
        '
        'BDs13datumstatutar
        '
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
        'BCs13splatka5suma
        '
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
        '
        'BDs13splatka5datum
        '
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
        '
        'BCs13splatka4suma
        '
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
        '
        'BDs13splatka4datum
        '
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
        '
        'BCs13splatka3suma
        '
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
        '
        'BDs13splatka3datum
        '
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
        '
        'BCs13splatka2suma
        '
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
        '
        'BDs13splatka2datum
        '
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
        '
        'BCs13splatka1suma
        '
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
        '
        'BDs13splatka1datum
        '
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
        '
        'BDs13datumVyhlasenia
        '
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
        'BTs13email
        '
        Me.BTs13email.EnterIndex = 0
        Me.BTs13email.EnterStop = False
        Me.BTs13email.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13email, "BTs13email")
        Me.BTs13email.MenuManager = Me.BarManagerEdit
        Me.BTs13email.Name = "BTs13email"
        Me.BTs13email.NoUpAndDown = True
        Me.BTs13email.ReadOnlyKeepNormalColors = True
        '
        'BTs13telefon
        '
        Me.BTs13telefon.EnterIndex = 0
        Me.BTs13telefon.EnterStop = False
        Me.BTs13telefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13telefon, "BTs13telefon")
        Me.BTs13telefon.MenuManager = Me.BarManagerEdit
        Me.BTs13telefon.Name = "BTs13telefon"
        Me.BTs13telefon.NoUpAndDown = True
        Me.BTs13telefon.ReadOnlyKeepNormalColors = True
        '
        'BTs13stat
        '
        Me.BTs13stat.EnterIndex = 0
        Me.BTs13stat.EnterStop = False
        Me.BTs13stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13stat, "BTs13stat")
        Me.BTs13stat.MenuManager = Me.BarManagerEdit
        Me.BTs13stat.Name = "BTs13stat"
        Me.BTs13stat.NoUpAndDown = True
        Me.BTs13stat.ReadOnlyKeepNormalColors = True
        '
        'BTs13obec
        '
        Me.BTs13obec.EnterIndex = 0
        Me.BTs13obec.EnterStop = False
        Me.BTs13obec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13obec, "BTs13obec")
        Me.BTs13obec.MenuManager = Me.BarManagerEdit
        Me.BTs13obec.Name = "BTs13obec"
        Me.BTs13obec.NoUpAndDown = True
        Me.BTs13obec.ReadOnlyKeepNormalColors = True
        '
        'BTs13psc
        '
        Me.BTs13psc.EnterIndex = 0
        Me.BTs13psc.EnterStop = False
        Me.BTs13psc.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13psc, "BTs13psc")
        Me.BTs13psc.MenuManager = Me.BarManagerEdit
        Me.BTs13psc.Name = "BTs13psc"
        Me.BTs13psc.NoUpAndDown = True
        Me.BTs13psc.ReadOnlyKeepNormalColors = True
        '
        'BTs13cislo
        '
        Me.BTs13cislo.EnterIndex = 0
        Me.BTs13cislo.EnterStop = False
        Me.BTs13cislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13cislo, "BTs13cislo")
        Me.BTs13cislo.MenuManager = Me.BarManagerEdit
        Me.BTs13cislo.Name = "BTs13cislo"
        Me.BTs13cislo.NoUpAndDown = True
        Me.BTs13cislo.ReadOnlyKeepNormalColors = True
        '
        'BTs13ulica
        '
        Me.BTs13ulica.EnterIndex = 0
        Me.BTs13ulica.EnterStop = False
        Me.BTs13ulica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13ulica, "BTs13ulica")
        Me.BTs13ulica.MenuManager = Me.BarManagerEdit
        Me.BTs13ulica.Name = "BTs13ulica"
        Me.BTs13ulica.NoUpAndDown = True
        Me.BTs13ulica.ReadOnlyKeepNormalColors = True
        '
        'BTs13postavenie
        '
        Me.BTs13postavenie.EnterIndex = 0
        Me.BTs13postavenie.EnterStop = False
        Me.BTs13postavenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13postavenie, "BTs13postavenie")
        Me.BTs13postavenie.MenuManager = Me.BarManagerEdit
        Me.BTs13postavenie.Name = "BTs13postavenie"
        Me.BTs13postavenie.NoUpAndDown = True
        Me.BTs13postavenie.ReadOnlyKeepNormalColors = True
        '
        'BTs13titulZa
        '
        Me.BTs13titulZa.EnterIndex = 0
        Me.BTs13titulZa.EnterStop = False
        Me.BTs13titulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13titulZa, "BTs13titulZa")
        Me.BTs13titulZa.MenuManager = Me.BarManagerEdit
        Me.BTs13titulZa.Name = "BTs13titulZa"
        Me.BTs13titulZa.NoUpAndDown = True
        Me.BTs13titulZa.ReadOnlyKeepNormalColors = True
        '
        'BTs13titul
        '
        Me.BTs13titul.EnterIndex = 0
        Me.BTs13titul.EnterStop = False
        Me.BTs13titul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13titul, "BTs13titul")
        Me.BTs13titul.MenuManager = Me.BarManagerEdit
        Me.BTs13titul.Name = "BTs13titul"
        Me.BTs13titul.NoUpAndDown = True
        Me.BTs13titul.ReadOnlyKeepNormalColors = True
        '
        'BTs13meno
        '
        Me.BTs13meno.EnterIndex = 0
        Me.BTs13meno.EnterStop = False
        Me.BTs13meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13meno, "BTs13meno")
        Me.BTs13meno.MenuManager = Me.BarManagerEdit
        Me.BTs13meno.Name = "BTs13meno"
        Me.BTs13meno.NoUpAndDown = True
        Me.BTs13meno.ReadOnlyKeepNormalColors = True
        '
        'BTs13priezvisko
        '
        Me.BTs13priezvisko.EnterIndex = 0
        Me.BTs13priezvisko.EnterStop = False
        Me.BTs13priezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs13priezvisko, "BTs13priezvisko")
        Me.BTs13priezvisko.MenuManager = Me.BarManagerEdit
        Me.BTs13priezvisko.Name = "BTs13priezvisko"
        Me.BTs13priezvisko.NoUpAndDown = True
        Me.BTs13priezvisko.ReadOnlyKeepNormalColors = True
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
        Me.PictureBox13.Image = My.Resources.Resources.PO2025_15
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'XtraScrollableControl12
        '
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
        'BTs12prijimatelObec
        '
        Me.BTs12prijimatelObec.EnterIndex = 0
        Me.BTs12prijimatelObec.EnterStop = False
        Me.BTs12prijimatelObec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelObec, "BTs12prijimatelObec")
        Me.BTs12prijimatelObec.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelObec.Name = "BTs12prijimatelObec"
        Me.BTs12prijimatelObec.NoUpAndDown = True
        Me.BTs12prijimatelObec.ReadOnlyKeepNormalColors = True
        '
        'BTs12prijimatelPSC
        '
        Me.BTs12prijimatelPSC.EnterIndex = 0
        Me.BTs12prijimatelPSC.EnterStop = False
        Me.BTs12prijimatelPSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelPSC, "BTs12prijimatelPSC")
        Me.BTs12prijimatelPSC.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelPSC.Name = "BTs12prijimatelPSC"
        Me.BTs12prijimatelPSC.NoUpAndDown = True
        Me.BTs12prijimatelPSC.ReadOnlyKeepNormalColors = True
        '
        'BTs12prijimatelCislo
        '
        Me.BTs12prijimatelCislo.EnterIndex = 0
        Me.BTs12prijimatelCislo.EnterStop = False
        Me.BTs12prijimatelCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelCislo, "BTs12prijimatelCislo")
        Me.BTs12prijimatelCislo.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelCislo.Name = "BTs12prijimatelCislo"
        Me.BTs12prijimatelCislo.NoUpAndDown = True
        Me.BTs12prijimatelCislo.ReadOnlyKeepNormalColors = True
        '
        'BTs12prijimatelUlica
        '
        Me.BTs12prijimatelUlica.EnterIndex = 0
        Me.BTs12prijimatelUlica.EnterStop = False
        Me.BTs12prijimatelUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelUlica, "BTs12prijimatelUlica")
        Me.BTs12prijimatelUlica.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelUlica.Name = "BTs12prijimatelUlica"
        Me.BTs12prijimatelUlica.NoUpAndDown = True
        Me.BTs12prijimatelUlica.ReadOnlyKeepNormalColors = True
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
        'BTs12prijimatelPravna
        '
        Me.BTs12prijimatelPravna.EnterIndex = 0
        Me.BTs12prijimatelPravna.EnterStop = False
        Me.BTs12prijimatelPravna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTs12prijimatelPravna, "BTs12prijimatelPravna")
        Me.BTs12prijimatelPravna.MenuManager = Me.BarManagerEdit
        Me.BTs12prijimatelPravna.Name = "BTs12prijimatelPravna"
        Me.BTs12prijimatelPravna.NoUpAndDown = True
        Me.BTs12prijimatelPravna.ReadOnlyKeepNormalColors = True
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
        'BCs12prijimatel1suma
        '
        Me.BCs12prijimatel1suma.EnterIndex = 0
        Me.BCs12prijimatel1suma.EnterStop = False
        Me.BCs12prijimatel1suma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12prijimatel1suma, "BCs12prijimatel1suma")
        Me.BCs12prijimatel1suma.MenuManager = Me.BarManagerEdit
        Me.BCs12prijimatel1suma.Name = "BCs12prijimatel1suma"
        Me.BCs12prijimatel1suma.NemenitDisabledColor = False
        Me.BCs12prijimatel1suma.NezobrazovatKalkulacku = True
        Me.BCs12prijimatel1suma.NezobrazovatNulu = False
        Me.BCs12prijimatel1suma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12prijimatel1suma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12prijimatel1suma.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs12c4r5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12c4r4
        '
        Me.BCs12c4r4.EnterIndex = 0
        Me.BCs12c4r4.EnterStop = False
        Me.BCs12c4r4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r4, "BCs12c4r4")
        Me.BCs12c4r4.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r4.Name = "BCs12c4r4"
        Me.BCs12c4r4.NemenitDisabledColor = False
        Me.BCs12c4r4.NezobrazovatKalkulacku = True
        Me.BCs12c4r4.NezobrazovatNulu = False
        Me.BCs12c4r4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r4.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BCs12c4r3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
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
        Me.BCs12c4r2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs12c4r1
        '
        Me.BCs12c4r1.EnterIndex = 0
        Me.BCs12c4r1.EnterStop = False
        Me.BCs12c4r1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs12c4r1, "BCs12c4r1")
        Me.BCs12c4r1.MenuManager = Me.BarManagerEdit
        Me.BCs12c4r1.Name = "BCs12c4r1"
        Me.BCs12c4r1.NemenitDisabledColor = False
        Me.BCs12c4r1.NezobrazovatKalkulacku = True
        Me.BCs12c4r1.NezobrazovatNulu = False
        Me.BCs12c4r1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs12c4r1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs12c4r1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BChs12c4suhlas
        '
        Me.BChs12c4suhlas.EnterIndex = 0
        Me.BChs12c4suhlas.EnterStop = False
        Me.BChs12c4suhlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12c4suhlas, "BChs12c4suhlas")
        Me.BChs12c4suhlas.MenuManager = Me.BarManagerEdit
        Me.BChs12c4suhlas.Name = "BChs12c4suhlas"
        Me.BChs12c4suhlas.Properties.Caption = resources.GetString("BChs12c4suhlas.Properties.Caption")
        '
        'BChs12c4par50
        '
        Me.BChs12c4par50.EnterIndex = 0
        Me.BChs12c4par50.EnterStop = False
        Me.BChs12c4par50.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BChs12c4par50, "BChs12c4par50")
        Me.BChs12c4par50.MenuManager = Me.BarManagerEdit
        Me.BChs12c4par50.Name = "BChs12c4par50"
        Me.BChs12c4par50.Properties.Caption = resources.GetString("BChs12c4par50.Properties.Caption")
        '
        'BTs12dic
        '
        resources.ApplyResources(Me.BTs12dic, "BTs12dic")
        Me.BTs12dic.EnterIndex = 0
        Me.BTs12dic.EnterStop = False
        Me.BTs12dic.HodnotaAutomatickyPamatat = False
        Me.BTs12dic.MenuManager = Me.BarManagerEdit
        Me.BTs12dic.Name = "BTs12dic"
        Me.BTs12dic.NoUpAndDown = True
        Me.BTs12dic.ReadOnlyKeepNormalColors = True
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.PO2025_14
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'XtraScrollableControl11
        '
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR09)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR08)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR07)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR06s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR06s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR05s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR05s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR04s2)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR04s1)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR03)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR02)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11podielyR01)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr31)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr30)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr29)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr28)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr27)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr26)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr25)
        Me.XtraScrollableControl11.Controls.Add(Me.BCs11par17Fr24)
        Me.XtraScrollableControl11.Controls.Add(Me.BTs11dic)
        Me.XtraScrollableControl11.Controls.Add(Me.PictureBox11)
        resources.ApplyResources(Me.XtraScrollableControl11, "XtraScrollableControl11")
        Me.XtraScrollableControl11.Name = "XtraScrollableControl11"
        '
        'BCs11podielyR09
        '
        Me.BCs11podielyR09.EnterIndex = 0
        Me.BCs11podielyR09.EnterStop = False
        Me.BCs11podielyR09.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR09, "BCs11podielyR09")
        Me.BCs11podielyR09.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR09.Name = "BCs11podielyR09"
        Me.BCs11podielyR09.NemenitDisabledColor = False
        Me.BCs11podielyR09.NezobrazovatKalkulacku = True
        Me.BCs11podielyR09.NezobrazovatNulu = False
        Me.BCs11podielyR09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR09.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR08
        '
        Me.BCs11podielyR08.EnterIndex = 0
        Me.BCs11podielyR08.EnterStop = False
        Me.BCs11podielyR08.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR08, "BCs11podielyR08")
        Me.BCs11podielyR08.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR08.Name = "BCs11podielyR08"
        Me.BCs11podielyR08.NemenitDisabledColor = False
        Me.BCs11podielyR08.NezobrazovatKalkulacku = True
        Me.BCs11podielyR08.NezobrazovatNulu = False
        Me.BCs11podielyR08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR07
        '
        Me.BCs11podielyR07.EnterIndex = 0
        Me.BCs11podielyR07.EnterStop = False
        Me.BCs11podielyR07.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR07, "BCs11podielyR07")
        Me.BCs11podielyR07.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR07.Name = "BCs11podielyR07"
        Me.BCs11podielyR07.NemenitDisabledColor = False
        Me.BCs11podielyR07.NezobrazovatKalkulacku = True
        Me.BCs11podielyR07.NezobrazovatNulu = False
        Me.BCs11podielyR07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR07.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR06s2
        '
        Me.BCs11podielyR06s2.EnterIndex = 0
        Me.BCs11podielyR06s2.EnterStop = False
        Me.BCs11podielyR06s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR06s2, "BCs11podielyR06s2")
        Me.BCs11podielyR06s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR06s2.Name = "BCs11podielyR06s2"
        Me.BCs11podielyR06s2.NemenitDisabledColor = False
        Me.BCs11podielyR06s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR06s2.NezobrazovatNulu = False
        Me.BCs11podielyR06s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR06s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR06s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR06s1
        '
        Me.BCs11podielyR06s1.EnterIndex = 0
        Me.BCs11podielyR06s1.EnterStop = False
        Me.BCs11podielyR06s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR06s1, "BCs11podielyR06s1")
        Me.BCs11podielyR06s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR06s1.Name = "BCs11podielyR06s1"
        Me.BCs11podielyR06s1.NemenitDisabledColor = False
        Me.BCs11podielyR06s1.NezobrazovatKalkulacku = True
        Me.BCs11podielyR06s1.NezobrazovatNulu = False
        Me.BCs11podielyR06s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR06s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR06s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR05s2
        '
        Me.BCs11podielyR05s2.EnterIndex = 0
        Me.BCs11podielyR05s2.EnterStop = False
        Me.BCs11podielyR05s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR05s2, "BCs11podielyR05s2")
        Me.BCs11podielyR05s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR05s2.Name = "BCs11podielyR05s2"
        Me.BCs11podielyR05s2.NemenitDisabledColor = False
        Me.BCs11podielyR05s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR05s2.NezobrazovatNulu = False
        Me.BCs11podielyR05s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR05s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR05s1
        '
        Me.BCs11podielyR05s1.EnterIndex = 0
        Me.BCs11podielyR05s1.EnterStop = False
        Me.BCs11podielyR05s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR05s1, "BCs11podielyR05s1")
        Me.BCs11podielyR05s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR05s1.Name = "BCs11podielyR05s1"
        Me.BCs11podielyR05s1.NemenitDisabledColor = False
        Me.BCs11podielyR05s1.NezobrazovatKalkulacku = True
        Me.BCs11podielyR05s1.NezobrazovatNulu = False
        Me.BCs11podielyR05s1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR05s1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR05s1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR04s2
        '
        Me.BCs11podielyR04s2.EnterIndex = 0
        Me.BCs11podielyR04s2.EnterStop = False
        Me.BCs11podielyR04s2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR04s2, "BCs11podielyR04s2")
        Me.BCs11podielyR04s2.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR04s2.Name = "BCs11podielyR04s2"
        Me.BCs11podielyR04s2.NemenitDisabledColor = False
        Me.BCs11podielyR04s2.NezobrazovatKalkulacku = True
        Me.BCs11podielyR04s2.NezobrazovatNulu = False
        Me.BCs11podielyR04s2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCs11podielyR04s2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCs11podielyR04s2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCs11podielyR04s1
        '
        Me.BCs11podielyR04s1.EnterIndex = 0
        Me.BCs11podielyR04s1.EnterStop = False
        Me.BCs11podielyR04s1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCs11podielyR04s1, "BCs11podielyR04s1")
        Me.BCs11podielyR04s1.MenuManager = Me.BarManagerEdit
        Me.BCs11podielyR04s1.Name = "BCs11podielyR04s1"
    End Sub

End Class
End Namespace
