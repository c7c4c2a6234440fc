Namespace EcoSun.Win.Fenrevel
Partial Class EditPolVE
    Inherits EditPol
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolVE))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'bSearchLookUpEditZakazka
        '
        Me.bSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.bSearchLookUpEditZakazka.View = Nothing
        Me.bSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.bSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.bSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 10
        Me.BButtonEditVyhladat.EnterStop = True
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVyhladat, "BButtonEditVyhladat")
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, SerializableAppearanceObject10, resources.GetString("BButtonEditVyhladat.Properties.Buttons6"), resources.GetObject("BButtonEditVyhladat.Properties.Buttons7"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVyhladat.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, resources.GetString("BButtonEditVyhladat.Properties.Buttons16"), resources.GetObject("BButtonEditVyhladat.Properties.Buttons17"), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVyhladat.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        '
        'lblMJ
        '
        resources.ApplyResources(Me.lblMJ, "lblMJ")
        Me.lblMJ.Name = "lblMJ"
        '
        'BLookUpEditDph
        '
        Me.BLookUpEditDph.DajLenPrezeranie = False
        Me.BLookUpEditDph.EditValueObject = Nothing
        Me.BLookUpEditDph.EnterIndex = 0
        Me.BLookUpEditDph.EnterStop = False
        Me.BLookUpEditDph.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDph, "BLookUpEditDph")
        Me.BLookUpEditDph.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDph.Name = "BLookUpEditDph"
        Me.BLookUpEditDph.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDph.NoUpAndDown = True
        Me.BLookUpEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDph.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDph.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDph.VypniTriBodkyTlacitka = False
        '
        'bSimpleButtonVyrobneCisla
        '
        Me.bSimpleButtonVyrobneCisla.EnterIndex = 0
        Me.bSimpleButtonVyrobneCisla.EnterMoveNextControl = True
        Me.bSimpleButtonVyrobneCisla.EnterStop = False
        Me.bSimpleButtonVyrobneCisla.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.barcode2_16x16
        resources.ApplyResources(Me.bSimpleButtonVyrobneCisla, "bSimpleButtonVyrobneCisla")
        Me.bSimpleButtonVyrobneCisla.Name = "bSimpleButtonVyrobneCisla"
        Me.bSimpleButtonVyrobneCisla.PaintDisabledAsEnabled = False
        Me.bSimpleButtonVyrobneCisla.StyleController = Me.BLayoutControl1
        '
        'UPanelZlavy1
        '
        resources.ApplyResources(Me.UPanelZlavy1, "UPanelZlavy1")
        Me.UPanelZlavy1.Name = "UPanelZlavy1"
        Me.UPanelZlavy1.ParentPanel = Nothing
        '
        'BCalcEditSumaDPH
        '
        Me.BCalcEditSumaDPH.EnterIndex = 0
        Me.BCalcEditSumaDPH.EnterStop = False
        Me.BCalcEditSumaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPH, "BCalcEditSumaDPH")
        Me.BCalcEditSumaDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaDPH.Name = "BCalcEditSumaDPH"
        Me.BCalcEditSumaDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject51, SerializableAppearanceObject52, SerializableAppearanceObject53, SerializableAppearanceObject54, resources.GetString("BCalcEditSumaDPH.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDPH.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBez
        '
        Me.BCalcEditSumaBez.EnterIndex = 0
        Me.BCalcEditSumaBez.EnterStop = False
        Me.BCalcEditSumaBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBez, "BCalcEditSumaBez")
        Me.BCalcEditSumaBez.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaBez.Name = "BCalcEditSumaBez"
        Me.BCalcEditSumaBez.NemenitDisabledColor = False
        Me.BCalcEditSumaBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBez.NezobrazovatNulu = False
        Me.BCalcEditSumaBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject55, SerializableAppearanceObject56, SerializableAppearanceObject57, SerializableAppearanceObject58, resources.GetString("BCalcEditSumaBez.Properties.Buttons6"), resources.GetObject("BCalcEditSumaBez.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaBez.Properties.ReadOnly = True
        Me.BCalcEditSumaBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcSklad, "BLookUpEditXpcSklad")
        Me.BLookUpEditXpcSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        CType(Me.BLookUpEditXpcSklad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSklad.Properties.NullText = resources.GetString("BLookUpEditXpcSklad.Properties.NullText")
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKarta, "BSearchLookUpEditKarta")
        Me.BSearchLookUpEditKarta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        CType(Me.BSearchLookUpEditKarta.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKarta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKarta.Properties.NullText = resources.GetString("BSearchLookUpEditKarta.Properties.NullText")
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterMoveNextControl = True
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 20
        Me.BCalcEditKusy.EnterMoveNextControl = True
        Me.BCalcEditKusy.EnterStop = True
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy, "BCalcEditKusy")
        Me.BCalcEditKusy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusy.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons5"), Boolean), EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject59, SerializableAppearanceObject60, SerializableAppearanceObject61, SerializableAppearanceObject62, resources.GetString("BCalcEditKusy.Properties.Buttons6"), resources.GetObject("BCalcEditKusy.Properties.Buttons7"), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusy.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = 0
        Me.BLookUpEditMJ.EnterMoveNextControl = True
        Me.BLookUpEditMJ.EnterStop = False
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMJ, "BLookUpEditMJ")
        Me.BLookUpEditMJ.Name = "BLookUpEditMJ"
        Me.BLookUpEditMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ.NoUpAndDown = True
        CType(Me.BLookUpEditMJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMJ.Properties.NullText = resources.GetString("BLookUpEditMJ.Properties.NullText")
        Me.BLookUpEditMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCenaDPH
        '
        Me.BCalcEditCenaDPH.EnterIndex = 0
        Me.BCalcEditCenaDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaDPH.EnterStop = False
        Me.BCalcEditCenaDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPH, "BCalcEditCenaDPH")
        Me.BCalcEditCenaDPH.Name = "BCalcEditCenaDPH"
        Me.BCalcEditCenaDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaZah
        '
        Me.BCalcEditCenaZah.EnterIndex = 0
        Me.BCalcEditCenaZah.EnterMoveNextControl = True
        Me.BCalcEditCenaZah.EnterStop = False
        Me.BCalcEditCenaZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaZah, "BCalcEditCenaZah")
        Me.BCalcEditCenaZah.Name = "BCalcEditCenaZah"
        Me.BCalcEditCenaZah.NemenitDisabledColor = False
        Me.BCalcEditCenaZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaZah.NezobrazovatNulu = False
        Me.BCalcEditCenaZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaDPHZah
        '
        Me.BCalcEditCenaDPHZah.EnterIndex = 0
        Me.BCalcEditCenaDPHZah.EnterMoveNextControl = True
        Me.BCalcEditCenaDPHZah.EnterStop = False
        Me.BCalcEditCenaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaDPHZah, "BCalcEditCenaDPHZah")
        Me.BCalcEditCenaDPHZah.Name = "BCalcEditCenaDPHZah"
        Me.BCalcEditCenaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditCenaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditCenaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaBezZah
        '
        Me.BCalcEditSumaBezZah.EnterIndex = 0
        Me.BCalcEditSumaBezZah.EnterStop = False
        Me.BCalcEditSumaBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaBezZah, "BCalcEditSumaBezZah")
        Me.BCalcEditSumaBezZah.Name = "BCalcEditSumaBezZah"
        Me.BCalcEditSumaBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, resources.GetString("BCalcEditSumaBezZah.Properties.Buttons6"), resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaBezZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDPHZah
        '
        Me.BCalcEditSumaDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDPHZah.EnterStop = False
        Me.BCalcEditSumaDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDPHZah, "BCalcEditSumaDPHZah")
        Me.BCalcEditSumaDPHZah.Name = "BCalcEditSumaDPHZah"
        Me.BCalcEditSumaDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, resources.GetString("BCalcEditSumaDPHZah.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = 0
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusyMJ, "BCalcEditKusyMJ")
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditKusyMJ.Properties.Buttons1"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons5"), Boolean), EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject63, SerializableAppearanceObject64, SerializableAppearanceObject65, SerializableAppearanceObject66, resources.GetString("BCalcEditKusyMJ.Properties.Buttons6"), resources.GetObject("BCalcEditKusyMJ.Properties.Buttons7"), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditKusyMJ.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'lblZaMj
        '
        resources.ApplyResources(Me.lblZaMj, "lblZaMj")
        Me.lblZaMj.Name = "lblZaMj"
        '
        'lblZaMjZah
        '
        resources.ApplyResources(Me.lblZaMjZah, "lblZaMjZah")
        Me.lblZaMjZah.Name = "lblZaMjZah"
        '
        'RTFpanelPol
        '
        resources.ApplyResources(Me.RTFpanelPol, "RTFpanelPol")
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        '
        'BCalcEditSumaDoklBez
        '
        Me.BCalcEditSumaDoklBez.EnterIndex = 0
        Me.BCalcEditSumaDoklBez.EnterStop = False
        Me.BCalcEditSumaDoklBez.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBez, "BCalcEditSumaDoklBez")
        Me.BCalcEditSumaDoklBez.Name = "BCalcEditSumaDoklBez"
        Me.BCalcEditSumaDoklBez.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBez.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBez.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBez.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBez.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons5"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, resources.GetString("BCalcEditSumaDoklBez.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBez.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBez.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBez.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBez.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBez.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklBez.TabStop = False
        Me.BCalcEditSumaDoklBez.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPH
        '
        Me.BCalcEditSumaDoklDPH.EnterIndex = 0
        Me.BCalcEditSumaDoklDPH.EnterStop = False
        Me.BCalcEditSumaDoklDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPH, "BCalcEditSumaDoklDPH")
        Me.BCalcEditSumaDoklDPH.Name = "BCalcEditSumaDoklDPH"
        Me.BCalcEditSumaDoklDPH.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPH.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPH.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, resources.GetString("BCalcEditSumaDoklDPH.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPH.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPH.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPH.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPH.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPH.TabStop = False
        Me.BCalcEditSumaDoklDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklBezZah
        '
        Me.BCalcEditSumaDoklBezZah.EnterIndex = 0
        Me.BCalcEditSumaDoklBezZah.EnterStop = False
        Me.BCalcEditSumaDoklBezZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklBezZah, "BCalcEditSumaDoklBezZah")
        Me.BCalcEditSumaDoklBezZah.Name = "BCalcEditSumaDoklBezZah"
        Me.BCalcEditSumaDoklBezZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklBezZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklBezZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklBezZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklBezZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject47, SerializableAppearanceObject48, SerializableAppearanceObject49, SerializableAppearanceObject50, resources.GetString("BCalcEditSumaDoklBezZah.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklBezZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklBezZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklBezZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklBezZah.StyleController = Me.BLayoutControl1

    End Sub

End Class
End Namespace
