Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCP
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    'Poznámka: nasledujúci postup je vyžadovaný Návrhárom formulárov systému Windows
    'Postup je možné upraviť pomocou Návrhára formulárov systému Windows. 
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        CType(Me.BCalcEditKonecnaProviziaPercenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P2")
        Me.BCalcEditKonecnaProviziaPercenta.Properties.ReadOnly = True
        Me.BCalcEditKonecnaProviziaPercenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditKonecnaProviziaPercenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditKonecnaProviziaPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditKonecnaProviziaPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditOdpocet3Percenta.EnterIndex = 0
        Me.BCalcEditOdpocet3Percenta.EnterStop = False
        Me.BCalcEditOdpocet3Percenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet3Percenta, "BCalcEditOdpocet3Percenta")
        Me.BCalcEditOdpocet3Percenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet3Percenta.Name = "BCalcEditOdpocet3Percenta"
        Me.BCalcEditOdpocet3Percenta.NemenitDisabledColor = False
        Me.BCalcEditOdpocet3Percenta.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet3Percenta.NezobrazovatNulu = False
        Me.BCalcEditOdpocet3Percenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet3Percenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditOdpocet3Percenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet3Percenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet3Percenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet3Percenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet3Percenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditOdpocet2Percenta.EnterIndex = 0
        Me.BCalcEditOdpocet2Percenta.EnterStop = False
        Me.BCalcEditOdpocet2Percenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet2Percenta, "BCalcEditOdpocet2Percenta")
        Me.BCalcEditOdpocet2Percenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet2Percenta.Name = "BCalcEditOdpocet2Percenta"
        Me.BCalcEditOdpocet2Percenta.NemenitDisabledColor = False
        Me.BCalcEditOdpocet2Percenta.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet2Percenta.NezobrazovatNulu = False
        Me.BCalcEditOdpocet2Percenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet2Percenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditOdpocet2Percenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet2Percenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet2Percenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet2Percenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet2Percenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditOdpocet1Percenta.EnterIndex = 0
        Me.BCalcEditOdpocet1Percenta.EnterStop = False
        Me.BCalcEditOdpocet1Percenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet1Percenta, "BCalcEditOdpocet1Percenta")
        Me.BCalcEditOdpocet1Percenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet1Percenta.Name = "BCalcEditOdpocet1Percenta"
        Me.BCalcEditOdpocet1Percenta.NemenitDisabledColor = False
        Me.BCalcEditOdpocet1Percenta.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet1Percenta.NezobrazovatNulu = False
        Me.BCalcEditOdpocet1Percenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet1Percenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditOdpocet1Percenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet1Percenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet1Percenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet1Percenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet1Percenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditZaklProvOZPercenta.EnterIndex = 0
        Me.BCalcEditZaklProvOZPercenta.EnterStop = False
        Me.BCalcEditZaklProvOZPercenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditZaklProvOZPercenta, "BCalcEditZaklProvOZPercenta")
        Me.BCalcEditZaklProvOZPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZaklProvOZPercenta.Name = "BCalcEditZaklProvOZPercenta"
        Me.BCalcEditZaklProvOZPercenta.NemenitDisabledColor = False
        Me.BCalcEditZaklProvOZPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditZaklProvOZPercenta.NezobrazovatNulu = False
        Me.BCalcEditZaklProvOZPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaklProvOZPercenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditZaklProvOZPercenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P2")
        Me.BCalcEditZaklProvOZPercenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZaklProvOZPercenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZaklProvOZPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaklProvOZPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditVyslednaMarzaPercenta.EnterIndex = 0
        Me.BCalcEditVyslednaMarzaPercenta.EnterStop = False
        Me.BCalcEditVyslednaMarzaPercenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditVyslednaMarzaPercenta, "BCalcEditVyslednaMarzaPercenta")
        Me.BCalcEditVyslednaMarzaPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyslednaMarzaPercenta.Name = "BCalcEditVyslednaMarzaPercenta"
        Me.BCalcEditVyslednaMarzaPercenta.NemenitDisabledColor = False
        Me.BCalcEditVyslednaMarzaPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditVyslednaMarzaPercenta.NezobrazovatNulu = False
        Me.BCalcEditVyslednaMarzaPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyslednaMarzaPercenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditVyslednaMarzaPercenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P2")
        Me.BCalcEditVyslednaMarzaPercenta.Properties.ReadOnly = True
        Me.BCalcEditVyslednaMarzaPercenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVyslednaMarzaPercenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVyslednaMarzaPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyslednaMarzaPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditPredajnaCena.EnterIndex = 0
        Me.BCalcEditPredajnaCena.EnterStop = False
        Me.BCalcEditPredajnaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredajnaCena, "BCalcEditPredajnaCena")
        Me.BCalcEditPredajnaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredajnaCena.Name = "BCalcEditPredajnaCena"
        Me.BCalcEditPredajnaCena.NemenitDisabledColor = False
        Me.BCalcEditPredajnaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPredajnaCena.NezobrazovatNulu = False
        Me.BCalcEditPredajnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPredajnaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditPredajnaCena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditPredajnaCena.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditPredajnaCena.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditPredajnaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredajnaCena.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditZlavaPMPercenta.EnterIndex = 0
        Me.BCalcEditZlavaPMPercenta.EnterStop = False
        Me.BCalcEditZlavaPMPercenta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZlavaPMPercenta, "BCalcEditZlavaPMPercenta")
        Me.BCalcEditZlavaPMPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlavaPMPercenta.Name = "BCalcEditZlavaPMPercenta"
        Me.BCalcEditZlavaPMPercenta.NemenitDisabledColor = False
        Me.BCalcEditZlavaPMPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditZlavaPMPercenta.NezobrazovatNulu = False
        Me.BCalcEditZlavaPMPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZlavaPMPercenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditZlavaPMPercenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P2")
        Me.BCalcEditZlavaPMPercenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZlavaPMPercenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZlavaPMPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlavaPMPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditHrubaMarzaPercenta.EnterIndex = 0
        Me.BCalcEditHrubaMarzaPercenta.EnterStop = False
        Me.BCalcEditHrubaMarzaPercenta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHrubaMarzaPercenta, "BCalcEditHrubaMarzaPercenta")
        Me.BCalcEditHrubaMarzaPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHrubaMarzaPercenta.Name = "BCalcEditHrubaMarzaPercenta"
        Me.BCalcEditHrubaMarzaPercenta.NemenitDisabledColor = False
        Me.BCalcEditHrubaMarzaPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubaMarzaPercenta.NezobrazovatNulu = False
        Me.BCalcEditHrubaMarzaPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHrubaMarzaPercenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditHrubaMarzaPercenta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P2")
        Me.BCalcEditHrubaMarzaPercenta.Properties.NullValuePrompt = resources.GetString("BCalcEditHrubaMarzaPercenta.Properties.NullValuePrompt")
        Me.BCalcEditHrubaMarzaPercenta.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditHrubaMarzaPercenta.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditHrubaMarzaPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditHrubaMarzaPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditSucet.EnterIndex = 0
        Me.BCalcEditSucet.EnterStop = False
        Me.BCalcEditSucet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSucet, "BCalcEditSucet")
        Me.BCalcEditSucet.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSucet.Name = "BCalcEditSucet"
        Me.BCalcEditSucet.NemenitDisabledColor = False
        Me.BCalcEditSucet.NezobrazovatKalkulacku = True
        Me.BCalcEditSucet.NezobrazovatNulu = False
        Me.BCalcEditSucet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSucet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BCalcEditSucet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditSucet.Properties.ReadOnly = True
        Me.BCalcEditSucet.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSucet.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSucet.StyleController = Me.BLayoutControl1
        Me.BCalcEditSucet.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditSluzby.EnterIndex = 0
        Me.BCalcEditSluzby.EnterStop = False
        Me.BCalcEditSluzby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSluzby, "BCalcEditSluzby")
        Me.BCalcEditSluzby.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSluzby.Name = "BCalcEditSluzby"
        Me.BCalcEditSluzby.NemenitDisabledColor = False
        Me.BCalcEditSluzby.NezobrazovatKalkulacku = True
        Me.BCalcEditSluzby.NezobrazovatNulu = False
        Me.BCalcEditSluzby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSluzby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSluzby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSluzby.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditSluzby.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditSluzby.Properties.ReadOnly = True
        Me.BCalcEditSluzby.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSluzby.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSluzby.StyleController = Me.BLayoutControl1
        Me.BCalcEditSluzby.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditNakupZariadenia.EnterIndex = 0
        Me.BCalcEditNakupZariadenia.EnterStop = False
        Me.BCalcEditNakupZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakupZariadenia, "BCalcEditNakupZariadenia")
        Me.BCalcEditNakupZariadenia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNakupZariadenia.Name = "BCalcEditNakupZariadenia"
        Me.BCalcEditNakupZariadenia.NemenitDisabledColor = False
        Me.BCalcEditNakupZariadenia.NezobrazovatKalkulacku = True
        Me.BCalcEditNakupZariadenia.NezobrazovatNulu = False
        Me.BCalcEditNakupZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNakupZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNakupZariadenia.Properties.DisplayFormat.FormatString = "{0:n2}"
        Me.BCalcEditNakupZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNakupZariadenia.Properties.EditFormat.FormatString = "{0:n2}"
        Me.BCalcEditNakupZariadenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditNakupZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "n2")
        Me.BCalcEditNakupZariadenia.Properties.NullValuePrompt = resources.GetString("BCalcEditNakupZariadenia.Properties.NullValuePrompt")
        Me.BCalcEditNakupZariadenia.Properties.ReadOnly = True
        Me.BCalcEditNakupZariadenia.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditNakupZariadenia.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditNakupZariadenia.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakupZariadenia.ZobrazovatNulyZaDesCiarkou = False
        Me.BCheckEditZadatVelicinyManualne.EnterIndex = 0
        Me.BCheckEditZadatVelicinyManualne.EnterStop = False
        Me.BCheckEditZadatVelicinyManualne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZadatVelicinyManualne, "BCheckEditZadatVelicinyManualne")
        Me.BCheckEditZadatVelicinyManualne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZadatVelicinyManualne.Name = "BCheckEditZadatVelicinyManualne"
        Me.BCheckEditZadatVelicinyManualne.Properties.Caption = resources.GetString("BCheckEditZadatVelicinyManualne.Properties.Caption")
        Me.BCheckEditZadatVelicinyManualne.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrenajomCena.EnterIndex = 0
        Me.BCalcEditPrenajomCena.EnterStop = False
        Me.BCalcEditPrenajomCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrenajomCena, "BCalcEditPrenajomCena")
        Me.BCalcEditPrenajomCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrenajomCena.Name = "BCalcEditPrenajomCena"
        Me.BCalcEditPrenajomCena.NemenitDisabledColor = False
        Me.BCalcEditPrenajomCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPrenajomCena.NezobrazovatNulu = False
        Me.BCalcEditPrenajomCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrenajomCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrenajomCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrenajomCena.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditSpecialnaCena.EnterIndex = 0
        Me.BCalcEditSpecialnaCena.EnterStop = False
        Me.BCalcEditSpecialnaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpecialnaCena, "BCalcEditSpecialnaCena")
        Me.BCalcEditSpecialnaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpecialnaCena.Name = "BCalcEditSpecialnaCena"
        Me.BCalcEditSpecialnaCena.NemenitDisabledColor = False
        Me.BCalcEditSpecialnaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditSpecialnaCena.NezobrazovatNulu = False
        Me.BCalcEditSpecialnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpecialnaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpecialnaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpecialnaCena.ZobrazovatNulyZaDesCiarkou = False
        Me.BTextEditPrenajomCenaNazov.EnterIndex = 0
        Me.BTextEditPrenajomCenaNazov.EnterStop = False
        Me.BTextEditPrenajomCenaNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrenajomCenaNazov, "BTextEditPrenajomCenaNazov")
        Me.BTextEditPrenajomCenaNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrenajomCenaNazov.Name = "BTextEditPrenajomCenaNazov"
        Me.BTextEditPrenajomCenaNazov.NoUpAndDown = True
        Me.BTextEditPrenajomCenaNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrenajomCenaNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditSpecialnaCenaNazov.EnterIndex = 0
        Me.BTextEditSpecialnaCenaNazov.EnterStop = False
        Me.BTextEditSpecialnaCenaNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecialnaCenaNazov, "BTextEditSpecialnaCenaNazov")
        Me.BTextEditSpecialnaCenaNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpecialnaCenaNazov.Name = "BTextEditSpecialnaCenaNazov"
        Me.BTextEditSpecialnaCenaNazov.NoUpAndDown = True
        Me.BTextEditSpecialnaCenaNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecialnaCenaNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlocha.EnterIndex = 0
        Me.BCalcEditPlocha.EnterStop = False
        Me.BCalcEditPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPlocha, "BCalcEditPlocha")
        Me.BCalcEditPlocha.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlocha.Name = "BCalcEditPlocha"
        Me.BCalcEditPlocha.NemenitDisabledColor = False
        Me.BCalcEditPlocha.NezobrazovatKalkulacku = True
        Me.BCalcEditPlocha.NezobrazovatNulu = False
        Me.BCalcEditPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPlocha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPlocha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlocha.ZobrazovatNulyZaDesCiarkou = False
        Me.BTextEditCisloObj.EnterIndex = 0
        Me.BTextEditCisloObj.EnterStop = False
        Me.BTextEditCisloObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloObj, "BTextEditCisloObj")
        Me.BTextEditCisloObj.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloObj.Name = "BTextEditCisloObj"
        Me.BTextEditCisloObj.NoUpAndDown = True
        Me.BTextEditCisloObj.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloObj.StyleController = Me.BLayoutControl1
        Me.BLabelControlMarza.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlMarza, "BLabelControlMarza")
        Me.BLabelControlMarza.Name = "BLabelControlMarza"
        Me.BLabelControlMarza.StyleController = Me.BLayoutControl1
        Me.BCheckEditKatalog.EnterIndex = 0
        Me.BCheckEditKatalog.EnterStop = False
        Me.BCheckEditKatalog.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKatalog, "BCheckEditKatalog")
        Me.BCheckEditKatalog.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKatalog.Name = "BCheckEditKatalog"
        Me.BCheckEditKatalog.Properties.Caption = resources.GetString("BCheckEditKatalog.Properties.Caption")
        Me.BCheckEditKatalog.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoAdresaDorucenia.DajLenPrezeranie = False
        Me.BGridLookUpEditXnoAdresaDorucenia.DetailMember = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.EnterIndex = 0
        Me.BGridLookUpEditXnoAdresaDorucenia.EnterStop = False
        Me.BGridLookUpEditXnoAdresaDorucenia.Funkcie = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoAdresaDorucenia, "BGridLookUpEditXnoAdresaDorucenia")
        Me.BGridLookUpEditXnoAdresaDorucenia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoAdresaDorucenia.Name = "BGridLookUpEditXnoAdresaDorucenia"
        Me.BGridLookUpEditXnoAdresaDorucenia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoAdresaDorucenia.NoUpAndDown = True
        Me.BGridLookUpEditXnoAdresaDorucenia.ParentObject = Nothing
        Me.BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoAdresaDorucenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoAdresaDorucenia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniGridTlacitko = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniNovy = False
        Me.BGridLookUpEditXnoAdresaDorucenia.VypniTriBodkyTlacitka = False
        Me.BTextEdit1CisloCD.EnterIndex = 0
        Me.BTextEdit1CisloCD.EnterStop = False
        Me.BTextEdit1CisloCD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1CisloCD, "BTextEdit1CisloCD")
        Me.BTextEdit1CisloCD.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1CisloCD.Name = "BTextEdit1CisloCD"
        Me.BTextEdit1CisloCD.NoUpAndDown = True
        Me.BTextEdit1CisloCD.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1CisloCD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStav, "BLookUpEditStav")
        Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        Me.BLookUpEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStav.Properties.NullText = resources.GetString("BLookUpEditStav.Properties.NullText")
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        Me.BImageComboDphVypocet.EnterIndex = 0
        Me.BImageComboDphVypocet.EnterStop = False
        Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
        Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
        Me.BImageComboDphVypocet.NoUpAndDown = True
        Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        Me.BXtraTabControlCP.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControlCP, "BXtraTabControlCP")
        Me.BXtraTabControlCP.Name = "BXtraTabControlCP"
        Me.BXtraTabControlCP.NoRestoreFromStorage = False
        Me.BXtraTabControlCP.SelectedTabPage = Me.BXtraTabPolozky
        Me.BXtraTabControlCP.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPolozky, Me.BXtraTabSumar, Me.BXtraTabDPH, Me.BXtraTabPoznamka, Me.BXtraTabPrilohy, Me.BXtraTabDalsie, Me.BXtraTabTexty, Me.BXtraTabPageParametre})
        Me.BXtraTabControlCP.TabStop = False
        Me.BXtraTabPolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.BXtraTabPolozky.Name = "BXtraTabPolozky"
        Me.BXtraTabPolozky.PageVisibleByUser = True
        Me.BXtraTabPolozky.PageVisibleOnFirstStart = True
        Me.BXtraTabPolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPolozky, "BXtraTabPolozky")
        Me.BXtraTabPolozky.Visibility = True
        Me.BXtraTabSumar.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.BXtraTabSumar.Name = "BXtraTabSumar"
        Me.BXtraTabSumar.PageVisibleByUser = True
        Me.BXtraTabSumar.PageVisibleOnFirstStart = True
        Me.BXtraTabSumar.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabSumar, "BXtraTabSumar")
        Me.BXtraTabSumar.Visibility = True
        Me.BXtraTabDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.BXtraTabDPH.Name = "BXtraTabDPH"
        Me.BXtraTabDPH.PageVisibleByUser = True
        Me.BXtraTabDPH.PageVisibleOnFirstStart = False
        Me.BXtraTabDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDPH, "BXtraTabDPH")
        Me.BXtraTabDPH.Visibility = True
        Me.BXtraTabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.PageVisibleByUser = True
        Me.BXtraTabPoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        Me.BXtraTabPoznamka.Visibility = True
        Me.BXtraTabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.PageVisibleByUser = True
        Me.BXtraTabPrilohy.PageVisibleOnFirstStart = False
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        Me.BXtraTabPrilohy.Visibility = True
        Me.BXtraTabDalsie.ImageOptions.Image = My.Resources.Resources.template_16x16
        Me.BXtraTabDalsie.Name = "BXtraTabDalsie"
        Me.BXtraTabDalsie.PageVisibleByUser = True
        Me.BXtraTabDalsie.PageVisibleOnFirstStart = False
        Me.BXtraTabDalsie.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabDalsie, "BXtraTabDalsie")
        Me.BXtraTabDalsie.Visibility = True
        Me.BXtraTabTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.BXtraTabTexty.Name = "BXtraTabTexty"
        Me.BXtraTabTexty.PageVisibleByUser = True
        Me.BXtraTabTexty.PageVisibleOnFirstStart = True
        Me.BXtraTabTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabTexty, "BXtraTabTexty")
        Me.BXtraTabTexty.Visibility = True
        Me.BXtraTabPageParametre.ImageOptions.Image = My.Resources.Resources.showoutlineformpivottable_16x16
        Me.BXtraTabPageParametre.Name = "BXtraTabPageParametre"
        Me.BXtraTabPageParametre.PageVisibleByUser = True
        Me.BXtraTabPageParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageParametre.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageParametre, "BXtraTabPageParametre")
        Me.BXtraTabPageParametre.Visibility = True
        Me.BTextEditVlICDPH.EnterIndex = 0
        Me.BTextEditVlICDPH.EnterMoveNextControl = True
        Me.BTextEditVlICDPH.EnterStop = False
        Me.BTextEditVlICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVlICDPH, "BTextEditVlICDPH")
        Me.BTextEditVlICDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditVlICDPH.Name = "BTextEditVlICDPH"
        Me.BTextEditVlICDPH.NoUpAndDown = True
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.ReadOnly = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = False
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        Me.bCheckButtonZadavatVMene.EnterMoveNextControl = True
        resources.ApplyResources(Me.bCheckButtonZadavatVMene, "bCheckButtonZadavatVMene")
        Me.bCheckButtonZadavatVMene.Name = "bCheckButtonZadavatVMene"
        Me.bCheckButtonZadavatVMene.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        CType(Me.BSearchLookUpEditZakazka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.BLookUpEditVlBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditVlBankovyUcet.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditVlBankovyUcet, "BLookUpEditVlBankovyUcet")
        Me.BLookUpEditVlBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditVlBankovyUcet.EnterIndex = 0
        Me.BLookUpEditVlBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditVlBankovyUcet.EnterStop = False
        Me.BLookUpEditVlBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditVlBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditVlBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVlBankovyUcet.Name = "BLookUpEditVlBankovyUcet"
        Me.BLookUpEditVlBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditVlBankovyUcet.ParentObject = Nothing
        CType(Me.BLookUpEditVlBankovyUcet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVlBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVlBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVlBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub

End Class
End Namespace
