Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.BCalcEditBonusNaZaplUroky.NemenitDisabledColor = False
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatNulu = False
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditBonusNaZaplUroky.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditBonusNaZaplUroky.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditBonusNaZaplUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBonusNaZaplUroky.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditBonusNaZaplUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusNaZaplUroky.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditBonusNaZaplUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusNaZaplUroky.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditBonusNaZaplUroky.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditBonusNaZaplUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditBonusNaZaplUroky.TabIndex = 39
        Me.BCalcEditBonusNaZaplUroky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokNaBonusNaUroky
        '
        Me.BCalcEditNarokNaBonusNaUroky.EnterIndex = 0
        Me.BCalcEditNarokNaBonusNaUroky.EnterStop = False
        Me.BCalcEditNarokNaBonusNaUroky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokNaBonusNaUroky.Location = New System.Drawing.Point(713, 240)
        Me.BCalcEditNarokNaBonusNaUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaBonusNaUroky.Name = "BCalcEditNarokNaBonusNaUroky"
        Me.BCalcEditNarokNaBonusNaUroky.NemenitDisabledColor = False
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatNulu = False
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditNarokNaBonusNaUroky.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditNarokNaBonusNaUroky.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditNarokNaBonusNaUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaBonusNaUroky.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaBonusNaUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaBonusNaUroky.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaBonusNaUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaBonusNaUroky.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditNarokNaBonusNaUroky.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditNarokNaBonusNaUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaBonusNaUroky.TabIndex = 38
        Me.BCalcEditNarokNaBonusNaUroky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanZnizODanBonus
        '
        Me.BCalcEditDanZnizODanBonus.EnterIndex = 0
        Me.BCalcEditDanZnizODanBonus.EnterStop = False
        Me.BCalcEditDanZnizODanBonus.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanZnizODanBonus.Location = New System.Drawing.Point(713, 216)
        Me.BCalcEditDanZnizODanBonus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanZnizODanBonus.Name = "BCalcEditDanZnizODanBonus"
        Me.BCalcEditDanZnizODanBonus.NemenitDisabledColor = False
        Me.BCalcEditDanZnizODanBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditDanZnizODanBonus.NezobrazovatNulu = False
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDanZnizODanBonus.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditDanZnizODanBonus.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDanZnizODanBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanZnizODanBonus.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanZnizODanBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizODanBonus.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanZnizODanBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizODanBonus.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDanZnizODanBonus.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanZnizODanBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanZnizODanBonus.TabIndex = 37
        Me.BCalcEditDanZnizODanBonus.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditUzamkniNCZD
        '
        Me.BCheckEditUzamkniNCZD.EnterIndex = 0
        Me.BCheckEditUzamkniNCZD.EnterStop = False
        Me.BCheckEditUzamkniNCZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUzamkniNCZD.Location = New System.Drawing.Point(356, 216)
        Me.BCheckEditUzamkniNCZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzamkniNCZD.Name = "BCheckEditUzamkniNCZD"
        Me.BCheckEditUzamkniNCZD.Properties.Caption = "Uzamkni"
        Me.BCheckEditUzamkniNCZD.Size = New System.Drawing.Size(88, 20)
        Me.BCheckEditUzamkniNCZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditUzamkniNCZD.TabIndex = 14
        '
        'BLookUpEditXpcPracPomer
        '
        Me.BLookUpEditXpcPracPomer.DajLenPrezeranie = False
        Me.BLookUpEditXpcPracPomer.EditValueObject = Nothing
        Me.BLookUpEditXpcPracPomer.EnterIndex = 0
        Me.BLookUpEditXpcPracPomer.EnterStop = False
        Me.BLookUpEditXpcPracPomer.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcPracPomer.Location = New System.Drawing.Point(475, 142)
        Me.BLookUpEditXpcPracPomer.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPracPomer.Name = "BLookUpEditXpcPracPomer"
        Me.BLookUpEditXpcPracPomer.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPracPomer.NoUpAndDown = True
        Me.BLookUpEditXpcPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPracPomer.Size = New System.Drawing.Size(389, 20)
        Me.BLookUpEditXpcPracPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPracPomer.TabIndex = 7
        Me.BLookUpEditXpcPracPomer.VypniTriBodkyTlacitka = True
        '
        'BDateEditDatumRZD
        '
        Me.BDateEditDatumRZD.EditValue = Nothing
        Me.BDateEditDatumRZD.EnterIndex = 0
        Me.BDateEditDatumRZD.EnterStop = False
        Me.BDateEditDatumRZD.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumRZD.Location = New System.Drawing.Point(131, 142)
        Me.BDateEditDatumRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumRZD.Name = "BDateEditDatumRZD"
        Me.BDateEditDatumRZD.NoUpAndDown = True
        Me.BDateEditDatumRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumRZD.Size = New System.Drawing.Size(175, 20)
        Me.BDateEditDatumRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumRZD.TabIndex = 6
        '
        'BCheckEditVykonaneRZD
        '
        Me.BCheckEditVykonaneRZD.Enabled = False
        Me.BCheckEditVykonaneRZD.EnterIndex = 0
        Me.BCheckEditVykonaneRZD.EnterStop = False
        Me.BCheckEditVykonaneRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVykonaneRZD.Location = New System.Drawing.Point(20, 118)
        Me.BCheckEditVykonaneRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVykonaneRZD.Name = "BCheckEditVykonaneRZD"
        Me.BCheckEditVykonaneRZD.Properties.Caption = "Zamestnancovi bolo vykonané ročné zúčtovanie dane"
        Me.BCheckEditVykonaneRZD.Size = New System.Drawing.Size(286, 20)
        Me.BCheckEditVykonaneRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditVykonaneRZD.TabIndex = 4
        '
        'BCheckEditZiadostRZD
        '
        Me.BCheckEditZiadostRZD.EnterIndex = 0
        Me.BCheckEditZiadostRZD.EnterStop = False
        Me.BCheckEditZiadostRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZiadostRZD.Location = New System.Drawing.Point(20, 94)
        Me.BCheckEditZiadostRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZiadostRZD.Name = "BCheckEditZiadostRZD"
        Me.BCheckEditZiadostRZD.Properties.Caption = "Doručená a podpísaná žiadosť o ročné zúčtovanie dane"
        Me.BCheckEditZiadostRZD.Size = New System.Drawing.Size(844, 20)
        Me.BCheckEditZiadostRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadostRZD.TabIndex = 3
        '
        'BCalcEditZamtelVyplati
        '
        Me.BCalcEditZamtelVyplati.EnterIndex = 0
        Me.BCalcEditZamtelVyplati.EnterStop = False
        Me.BCalcEditZamtelVyplati.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyplati.Location = New System.Drawing.Point(713, 456)
        Me.BCalcEditZamtelVyplati.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyplati.Name = "BCalcEditZamtelVyplati"
        Me.BCalcEditZamtelVyplati.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyplati.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyplati.NezobrazovatNulu = False
        CType(Me.BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditZamtelVyplati.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditZamtelVyplati.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditZamtelVyplati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditZamtelVyplati.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditZamtelVyplati.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyplati.TabIndex = 47
        Me.BCalcEditZamtelVyplati.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamtelVyberie
        '
        Me.BCalcEditZamtelVyberie.EnterIndex = 0
        Me.BCalcEditZamtelVyberie.EnterStop = False
        Me.BCalcEditZamtelVyberie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyberie.Location = New System.Drawing.Point(713, 432)
        Me.BCalcEditZamtelVyberie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyberie.Name = "BCalcEditZamtelVyberie"
        Me.BCalcEditZamtelVyberie.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyberie.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyberie.NezobrazovatNulu = False
        CType(Me.BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditZamtelVyberie.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditZamtelVyberie.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditZamtelVyberie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditZamtelVyberie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditZamtelVyberie.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyberie.TabIndex = 46
        Me.BCalcEditZamtelVyberie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyPreplatok
        '
        Me.BCalcEditDanovyPreplatok.EnterIndex = 0
        Me.BCalcEditDanovyPreplatok.EnterStop = False
        Me.BCalcEditDanovyPreplatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyPreplatok.Location = New System.Drawing.Point(713, 408)
        Me.BCalcEditDanovyPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyPreplatok.Name = "BCalcEditDanovyPreplatok"
        Me.BCalcEditDanovyPreplatok.NemenitDisabledColor = False
        Me.BCalcEditDanovyPreplatok.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyPreplatok.NezobrazovatNulu = False
        CType(Me.BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDanovyPreplatok.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditDanovyPreplatok.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDanovyPreplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDanovyPreplatok.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanovyPreplatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyPreplatok.TabIndex = 45
        Me.BCalcEditDanovyPreplatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanNaUhradu
        '
        Me.BCalcEditDanNaUhradu.EnterIndex = 0
        Me.BCalcEditDanNaUhradu.EnterStop = False
        Me.BCalcEditDanNaUhradu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanNaUhradu.Location = New System.Drawing.Point(713, 384)
        Me.BCalcEditDanNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanNaUhradu.Name = "BCalcEditDanNaUhradu"
        Me.BCalcEditDanNaUhradu.NemenitDisabledColor = False
        Me.BCalcEditDanNaUhradu.NezobrazovatKalkulacku = True
        Me.BCalcEditDanNaUhradu.NezobrazovatNulu = False
        CType(Me.BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDanNaUhradu.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCalcEditDanNaUhradu.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDanNaUhradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDanNaUhradu.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanNaUhradu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanNaUhradu.TabIndex = 44
        Me.BCalcEditDanNaUhradu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPreplatokDane
        '
        Me.BCalcEditPreplatokDane.EnterIndex = 0
        Me.BCalcEditPreplatokDane.EnterStop = False
        Me.BCalcEditPreplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPreplatokDane.Location = New System.Drawing.Point(713, 360)
        Me.BCalcEditPreplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPreplatokDane.Name = "BCalcEditPreplatokDane"
        Me.BCalcEditPreplatokDane.NemenitDisabledColor = False
        Me.BCalcEditPreplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokDane.NezobrazovatNulu = False
        CType(Me.BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditPreplatokDane.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditPreplatokDane.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditPreplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditPreplatokDane.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditPreplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokDane.TabIndex = 43
        Me.BCalcEditPreplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNedoplatokDane
        '
        Me.BCalcEditNedoplatokDane.EnterIndex = 0
        Me.BCalcEditNedoplatokDane.EnterStop = False
        Me.BCalcEditNedoplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNedoplatokDane.Location = New System.Drawing.Point(713, 336)
        Me.BCalcEditNedoplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNedoplatokDane.Name = "BCalcEditNedoplatokDane"
        Me.BCalcEditNedoplatokDane.NemenitDisabledColor = False
        Me.BCalcEditNedoplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditNedoplatokDane.NezobrazovatNulu = False
        CType(Me.BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditNedoplatokDane.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BCalcEditNedoplatokDane.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditNedoplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditNedoplatokDane.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditNedoplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditNedoplatokDane.TabIndex = 42
        Me.BCalcEditNedoplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPreddavkov
        '
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = False
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(713, 312)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = False
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditUhrnPreddavkov.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditUhrnPreddavkov.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 41
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVybratie
        '
        Me.BCalcEditDBNaVybratie.EnterIndex = 0
        Me.BCalcEditDBNaVybratie.EnterStop = False
        Me.BCalcEditDBNaVybratie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVybratie.Location = New System.Drawing.Point(713, 192)
        Me.BCalcEditDBNaVybratie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVybratie.Name = "BCalcEditDBNaVybratie"
        Me.BCalcEditDBNaVybratie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVybratie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVybratie.NezobrazovatNulu = False
        CType(Me.BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDBNaVybratie.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditDBNaVybratie.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDBNaVybratie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDBNaVybratie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVybratie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVybratie.TabIndex = 36
        Me.BCalcEditDBNaVybratie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplZnizODan
        '
        Me.BCalcEditDBNaVyplZnizODan.EnterIndex = 0
        Me.BCalcEditDBNaVyplZnizODan.EnterStop = False
        Me.BCalcEditDBNaVyplZnizODan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplZnizODan.Location = New System.Drawing.Point(713, 168)
        Me.BCalcEditDBNaVyplZnizODan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplZnizODan.Name = "BCalcEditDBNaVyplZnizODan"
        Me.BCalcEditDBNaVyplZnizODan.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatNulu = False
        CType(Me.BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDBNaVyplZnizODan.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditDBNaVyplZnizODan.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDBNaVyplZnizODan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDBNaVyplZnizODan.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVyplZnizODan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplZnizODan.TabIndex = 35
        Me.BCalcEditDBNaVyplZnizODan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplatenie
        '
        Me.BCalcEditDBNaVyplatenie.EnterIndex = 0
        Me.BCalcEditDBNaVyplatenie.EnterStop = False
        Me.BCalcEditDBNaVyplatenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplatenie.Location = New System.Drawing.Point(713, 144)
        Me.BCalcEditDBNaVyplatenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplatenie.Name = "BCalcEditDBNaVyplatenie"
        Me.BCalcEditDBNaVyplatenie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplatenie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplatenie.NezobrazovatNulu = False
        CType(Me.BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDBNaVyplatenie.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditDBNaVyplatenie.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDBNaVyplatenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDBNaVyplatenie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVyplatenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplatenie.TabIndex = 34
        Me.BCalcEditDBNaVyplatenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBVyplateny
        '
        Me.BCalcEditDBVyplateny.EnterIndex = 0
        Me.BCalcEditDBVyplateny.EnterStop = False
        Me.BCalcEditDBVyplateny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBVyplateny.Location = New System.Drawing.Point(713, 120)
        Me.BCalcEditDBVyplateny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBVyplateny.Name = "BCalcEditDBVyplateny"
        Me.BCalcEditDBVyplateny.NemenitDisabledColor = False
        Me.BCalcEditDBVyplateny.NezobrazovatKalkulacku = True
        Me.BCalcEditDBVyplateny.NezobrazovatNulu = False
        CType(Me.BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditDBVyplateny.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditDBVyplateny.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditDBVyplateny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditDBVyplateny.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBVyplateny.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBVyplateny.TabIndex = 33
        Me.BCalcEditDBVyplateny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokNaDB
        '
        Me.BCalcEditNarokNaDB.EnterIndex = 0
        Me.BCalcEditNarokNaDB.EnterStop = False
        Me.BCalcEditNarokNaDB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokNaDB.Location = New System.Drawing.Point(649, 72)
        Me.BCalcEditNarokNaDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaDB.Name = "BCalcEditNarokNaDB"
        Me.BCalcEditNarokNaDB.NemenitDisabledColor = False
        Me.BCalcEditNarokNaDB.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokNaDB.NezobrazovatNulu = False
        CType(Me.BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditNarokNaDB.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditNarokNaDB.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditNarokNaDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditNarokNaDB.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditNarokNaDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaDB.TabIndex = 28
        Me.BCalcEditNarokNaDB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaNesprVyplZamPremie
        '
        Me.BCalcEditSumaNesprVyplZamPremie.EnterIndex = 0
        Me.BCalcEditSumaNesprVyplZamPremie.EnterStop = False
        Me.BCalcEditSumaNesprVyplZamPremie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaNesprVyplZamPremie.Location = New System.Drawing.Point(255, 457)
        Me.BCalcEditSumaNesprVyplZamPremie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNesprVyplZamPremie.Name = "BCalcEditSumaNesprVyplZamPremie"
        Me.BCalcEditSumaNesprVyplZamPremie.NemenitDisabledColor = False
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatNulu = False
        CType(Me.BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditSumaNesprVyplZamPremie.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditSumaNesprVyplZamPremie.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNesprVyplZamPremie.TabIndex = 27
        Me.BCalcEditSumaNesprVyplZamPremie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnaneckaPremia
        '
        Me.BCalcEditZamestnaneckaPremia.EnterIndex = 0
        Me.BCalcEditZamestnaneckaPremia.EnterStop = False
        Me.BCalcEditZamestnaneckaPremia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnaneckaPremia.Location = New System.Drawing.Point(255, 433)
        Me.BCalcEditZamestnaneckaPremia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamestnaneckaPremia.Name = "BCalcEditZamestnaneckaPremia"
        Me.BCalcEditZamestnaneckaPremia.NemenitDisabledColor = False
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatNulu = False
        CType(Me.BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditZamestnaneckaPremia.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditZamestnaneckaPremia.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditZamestnaneckaPremia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditZamestnaneckaPremia.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZamestnaneckaPremia.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnaneckaPremia.TabIndex = 26
        Me.BCalcEditZamestnaneckaPremia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetMesPreZamPremiu
        '
        Me.BCalcEditPocetMesPreZamPremiu.EnterIndex = 0
        Me.BCalcEditPocetMesPreZamPremiu.EnterStop = False
        Me.BCalcEditPocetMesPreZamPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesPreZamPremiu.Location = New System.Drawing.Point(255, 409)
        Me.BCalcEditPocetMesPreZamPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesPreZamPremiu.Name = "BCalcEditPocetMesPreZamPremiu"
        Me.BCalcEditPocetMesPreZamPremiu.NemenitDisabledColor = False
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatNulu = False
        CType(Me.BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Mask.EditMask = "n0"
        CType(Me.BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditPocetMesPreZamPremiu.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditPocetMesPreZamPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesPreZamPremiu.TabIndex = 25
        Me.BCalcEditPocetMesPreZamPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZDNaZamesPremiu
        '
        Me.BCalcEditZDNaZamesPremiu.EnterIndex = 0
        Me.BCalcEditZDNaZamesPremiu.EnterStop = False
        Me.BCalcEditZDNaZamesPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZDNaZamesPremiu.Location = New System.Drawing.Point(255, 385)
        Me.BCalcEditZDNaZamesPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZDNaZamesPremiu.Name = "BCalcEditZDNaZamesPremiu"
        Me.BCalcEditZDNaZamesPremiu.NemenitDisabledColor = False
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatNulu = False
        CType(Me.BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BCalcEditZDNaZamesPremiu.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BCalcEditZDNaZamesPremiu.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditZDNaZamesPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.MaskSettings.Set("mask", "n2")
        CType(Me.BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BCalcEditZDNaZamesPremiu.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZDNaZamesPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZDNaZamesPremiu.TabIndex = 24
        Me.BCalcEditZDNaZamesPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonPrepocitaj
        '
        Me.BSimpleButtonPrepocitaj.EnterIndex = 0
        Me.BSimpleButtonPrepocitaj.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocitaj.EnterStop = False
        Me.BSimpleButtonPrepocitaj.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButtonPrepocitaj.Location = New System.Drawing.Point(7, 30)
        Me.BSimpleButtonPrepocitaj.Name = "BSimpleButtonPrepocitaj"
        Me.BSimpleButtonPrepocitaj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocitaj.Size = New System.Drawing.Size(870, 22)
        Me.BSimpleButtonPrepocitaj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocitaj.TabIndex = 6
        Me.BSimpleButtonPrepocitaj.Text = "&Prepočet ročného zúčtovania dane"
        '
        'BCalcEditZnizenieSpolu
        '
        Me.BCalcEditZnizenieSpolu.EnterIndex = 0
        Me.BCalcEditZnizenieSpolu.EnterStop = False
        Me.BCalcEditZnizenieSpolu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZnizenieSpolu.Location = New System.Drawing.Point(256, 313)
    End Sub


End Class
End Namespace
