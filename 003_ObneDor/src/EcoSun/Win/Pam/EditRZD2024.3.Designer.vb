Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2024
    Inherits ObneDor.Fw.Win._frmEditDetail

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart2()
        Me.BCalcEditBonusNaZaplUroky.Location = New System.Drawing.Point(713, 264)
        Me.BCalcEditBonusNaZaplUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBonusNaZaplUroky.Name = "BCalcEditBonusNaZaplUroky"
        Me.BCalcEditBonusNaZaplUroky.NemenitDisabledColor = false
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatKalkulacku = true
        Me.BCalcEditBonusNaZaplUroky.NezobrazovatNulu = false
        Me.BCalcEditBonusNaZaplUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBonusNaZaplUroky.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditBonusNaZaplUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusNaZaplUroky.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditBonusNaZaplUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditBonusNaZaplUroky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditBonusNaZaplUroky.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditBonusNaZaplUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditBonusNaZaplUroky.TabIndex = 39
        Me.BCalcEditBonusNaZaplUroky.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditNarokNaBonusNaUroky.EnterIndex = 0
        Me.BCalcEditNarokNaBonusNaUroky.EnterStop = false
        Me.BCalcEditNarokNaBonusNaUroky.HodnotaAutomatickyPamatat = false
        Me.BCalcEditNarokNaBonusNaUroky.Location = New System.Drawing.Point(713, 240)
        Me.BCalcEditNarokNaBonusNaUroky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaBonusNaUroky.Name = "BCalcEditNarokNaBonusNaUroky"
        Me.BCalcEditNarokNaBonusNaUroky.NemenitDisabledColor = false
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatKalkulacku = true
        Me.BCalcEditNarokNaBonusNaUroky.NezobrazovatNulu = false
        Me.BCalcEditNarokNaBonusNaUroky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaBonusNaUroky.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaBonusNaUroky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaBonusNaUroky.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaBonusNaUroky.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaBonusNaUroky.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNarokNaBonusNaUroky.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditNarokNaBonusNaUroky.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaBonusNaUroky.TabIndex = 38
        Me.BCalcEditNarokNaBonusNaUroky.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDanZnizODanBonus.EnterIndex = 0
        Me.BCalcEditDanZnizODanBonus.EnterStop = false
        Me.BCalcEditDanZnizODanBonus.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDanZnizODanBonus.Location = New System.Drawing.Point(713, 216)
        Me.BCalcEditDanZnizODanBonus.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanZnizODanBonus.Name = "BCalcEditDanZnizODanBonus"
        Me.BCalcEditDanZnizODanBonus.NemenitDisabledColor = false
        Me.BCalcEditDanZnizODanBonus.NezobrazovatKalkulacku = true
        Me.BCalcEditDanZnizODanBonus.NezobrazovatNulu = false
        Me.BCalcEditDanZnizODanBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanZnizODanBonus.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanZnizODanBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizODanBonus.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanZnizODanBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanZnizODanBonus.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDanZnizODanBonus.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanZnizODanBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanZnizODanBonus.TabIndex = 37
        Me.BCalcEditDanZnizODanBonus.ZobrazovatNulyZaDesCiarkou = false
        Me.BCheckEditUzamkniNCZD.EnterIndex = 0
        Me.BCheckEditUzamkniNCZD.EnterStop = false
        Me.BCheckEditUzamkniNCZD.HodnotaAutomatickyPamatat = false
        Me.BCheckEditUzamkniNCZD.Location = New System.Drawing.Point(356, 216)
        Me.BCheckEditUzamkniNCZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUzamkniNCZD.Name = "BCheckEditUzamkniNCZD"
        Me.BCheckEditUzamkniNCZD.Properties.Caption = "Uzamkni"
        Me.BCheckEditUzamkniNCZD.Size = New System.Drawing.Size(88, 20)
        Me.BCheckEditUzamkniNCZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditUzamkniNCZD.TabIndex = 14
        Me.BLookUpEditXpcPracPomer.DajLenPrezeranie = false
        Me.BLookUpEditXpcPracPomer.EditValueObject = Nothing
        Me.BLookUpEditXpcPracPomer.EnterIndex = 0
        Me.BLookUpEditXpcPracPomer.EnterStop = false
        Me.BLookUpEditXpcPracPomer.HodnotaAutomatickyPamatat = false
        Me.BLookUpEditXpcPracPomer.Location = New System.Drawing.Point(475, 142)
        Me.BLookUpEditXpcPracPomer.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPracPomer.Name = "BLookUpEditXpcPracPomer"
        Me.BLookUpEditXpcPracPomer.NoCriteriaAutoHodnota = false
        Me.BLookUpEditXpcPracPomer.NoUpAndDown = true
        Me.BLookUpEditXpcPracPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPracPomer.Size = New System.Drawing.Size(389, 20)
        Me.BLookUpEditXpcPracPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPracPomer.TabIndex = 7
        Me.BLookUpEditXpcPracPomer.VypniTriBodkyTlacitka = true
        Me.BDateEditDatumRZD.EditValue = Nothing
        Me.BDateEditDatumRZD.EnterIndex = 0
        Me.BDateEditDatumRZD.EnterStop = false
        Me.BDateEditDatumRZD.HodnotaAutomatickyPamatat = false
        Me.BDateEditDatumRZD.Location = New System.Drawing.Point(131, 142)
        Me.BDateEditDatumRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumRZD.Name = "BDateEditDatumRZD"
        Me.BDateEditDatumRZD.NoUpAndDown = true
        Me.BDateEditDatumRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.BDateEditDatumRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumRZD.Size = New System.Drawing.Size(175, 20)
        Me.BDateEditDatumRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumRZD.TabIndex = 6
        Me.BCheckEditVykonaneRZD.Enabled = false
        Me.BCheckEditVykonaneRZD.EnterIndex = 0
        Me.BCheckEditVykonaneRZD.EnterStop = false
        Me.BCheckEditVykonaneRZD.HodnotaAutomatickyPamatat = false
        Me.BCheckEditVykonaneRZD.Location = New System.Drawing.Point(20, 118)
        Me.BCheckEditVykonaneRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVykonaneRZD.Name = "BCheckEditVykonaneRZD"
        Me.BCheckEditVykonaneRZD.Properties.Caption = "Zamestnancovi bolo vykonané ročné zúčtovanie dane"
        Me.BCheckEditVykonaneRZD.Size = New System.Drawing.Size(286, 20)
        Me.BCheckEditVykonaneRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditVykonaneRZD.TabIndex = 4
        Me.BCheckEditZiadostRZD.EnterIndex = 0
        Me.BCheckEditZiadostRZD.EnterStop = false
        Me.BCheckEditZiadostRZD.HodnotaAutomatickyPamatat = false
        Me.BCheckEditZiadostRZD.Location = New System.Drawing.Point(20, 94)
        Me.BCheckEditZiadostRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZiadostRZD.Name = "BCheckEditZiadostRZD"
        Me.BCheckEditZiadostRZD.Properties.Caption = "Doručená a podpísaná žiadosť o ročné zúčtovanie dane"
        Me.BCheckEditZiadostRZD.Size = New System.Drawing.Size(844, 20)
        Me.BCheckEditZiadostRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadostRZD.TabIndex = 3
        Me.BCalcEditZamtelVyplati.EnterIndex = 0
        Me.BCalcEditZamtelVyplati.EnterStop = false
        Me.BCalcEditZamtelVyplati.HodnotaAutomatickyPamatat = false
        Me.BCalcEditZamtelVyplati.Location = New System.Drawing.Point(713, 456)
        Me.BCalcEditZamtelVyplati.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyplati.Name = "BCalcEditZamtelVyplati"
        Me.BCalcEditZamtelVyplati.NemenitDisabledColor = false
        Me.BCalcEditZamtelVyplati.NezobrazovatKalkulacku = true
        Me.BCalcEditZamtelVyplati.NezobrazovatNulu = false
        Me.BCalcEditZamtelVyplati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZamtelVyplati.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditZamtelVyplati.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyplati.TabIndex = 47
        Me.BCalcEditZamtelVyplati.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditZamtelVyberie.EnterIndex = 0
        Me.BCalcEditZamtelVyberie.EnterStop = false
        Me.BCalcEditZamtelVyberie.HodnotaAutomatickyPamatat = false
        Me.BCalcEditZamtelVyberie.Location = New System.Drawing.Point(713, 432)
        Me.BCalcEditZamtelVyberie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyberie.Name = "BCalcEditZamtelVyberie"
        Me.BCalcEditZamtelVyberie.NemenitDisabledColor = false
        Me.BCalcEditZamtelVyberie.NezobrazovatKalkulacku = true
        Me.BCalcEditZamtelVyberie.NezobrazovatNulu = false
        Me.BCalcEditZamtelVyberie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZamtelVyberie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditZamtelVyberie.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyberie.TabIndex = 46
        Me.BCalcEditZamtelVyberie.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDanovyPreplatok.EnterIndex = 0
        Me.BCalcEditDanovyPreplatok.EnterStop = false
        Me.BCalcEditDanovyPreplatok.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDanovyPreplatok.Location = New System.Drawing.Point(713, 408)
        Me.BCalcEditDanovyPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyPreplatok.Name = "BCalcEditDanovyPreplatok"
        Me.BCalcEditDanovyPreplatok.NemenitDisabledColor = false
        Me.BCalcEditDanovyPreplatok.NezobrazovatKalkulacku = true
        Me.BCalcEditDanovyPreplatok.NezobrazovatNulu = false
        Me.BCalcEditDanovyPreplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDanovyPreplatok.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanovyPreplatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyPreplatok.TabIndex = 45
        Me.BCalcEditDanovyPreplatok.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDanNaUhradu.EnterIndex = 0
        Me.BCalcEditDanNaUhradu.EnterStop = false
        Me.BCalcEditDanNaUhradu.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDanNaUhradu.Location = New System.Drawing.Point(713, 384)
        Me.BCalcEditDanNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanNaUhradu.Name = "BCalcEditDanNaUhradu"
        Me.BCalcEditDanNaUhradu.NemenitDisabledColor = false
        Me.BCalcEditDanNaUhradu.NezobrazovatKalkulacku = true
        Me.BCalcEditDanNaUhradu.NezobrazovatNulu = false
        Me.BCalcEditDanNaUhradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDanNaUhradu.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDanNaUhradu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanNaUhradu.TabIndex = 44
        Me.BCalcEditDanNaUhradu.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditPreplatokDane.EnterIndex = 0
        Me.BCalcEditPreplatokDane.EnterStop = false
        Me.BCalcEditPreplatokDane.HodnotaAutomatickyPamatat = false
        Me.BCalcEditPreplatokDane.Location = New System.Drawing.Point(713, 360)
        Me.BCalcEditPreplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPreplatokDane.Name = "BCalcEditPreplatokDane"
        Me.BCalcEditPreplatokDane.NemenitDisabledColor = false
        Me.BCalcEditPreplatokDane.NezobrazovatKalkulacku = true
        Me.BCalcEditPreplatokDane.NezobrazovatNulu = false
        Me.BCalcEditPreplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditPreplatokDane.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditPreplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokDane.TabIndex = 43
        Me.BCalcEditPreplatokDane.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditNedoplatokDane.EnterIndex = 0
        Me.BCalcEditNedoplatokDane.EnterStop = false
        Me.BCalcEditNedoplatokDane.HodnotaAutomatickyPamatat = false
        Me.BCalcEditNedoplatokDane.Location = New System.Drawing.Point(713, 336)
        Me.BCalcEditNedoplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNedoplatokDane.Name = "BCalcEditNedoplatokDane"
        Me.BCalcEditNedoplatokDane.NemenitDisabledColor = false
        Me.BCalcEditNedoplatokDane.NezobrazovatKalkulacku = true
        Me.BCalcEditNedoplatokDane.NezobrazovatNulu = false
        Me.BCalcEditNedoplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNedoplatokDane.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditNedoplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditNedoplatokDane.TabIndex = 42
        Me.BCalcEditNedoplatokDane.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = false
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = false
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(713, 312)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = false
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = true
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = false
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 41
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDBNaVybratie.EnterIndex = 0
        Me.BCalcEditDBNaVybratie.EnterStop = false
        Me.BCalcEditDBNaVybratie.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDBNaVybratie.Location = New System.Drawing.Point(713, 192)
        Me.BCalcEditDBNaVybratie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVybratie.Name = "BCalcEditDBNaVybratie"
        Me.BCalcEditDBNaVybratie.NemenitDisabledColor = false
        Me.BCalcEditDBNaVybratie.NezobrazovatKalkulacku = true
        Me.BCalcEditDBNaVybratie.NezobrazovatNulu = false
        Me.BCalcEditDBNaVybratie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDBNaVybratie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVybratie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVybratie.TabIndex = 36
        Me.BCalcEditDBNaVybratie.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDBNaVyplZnizODan.EnterIndex = 0
        Me.BCalcEditDBNaVyplZnizODan.EnterStop = false
        Me.BCalcEditDBNaVyplZnizODan.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDBNaVyplZnizODan.Location = New System.Drawing.Point(713, 168)
        Me.BCalcEditDBNaVyplZnizODan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplZnizODan.Name = "BCalcEditDBNaVyplZnizODan"
        Me.BCalcEditDBNaVyplZnizODan.NemenitDisabledColor = false
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatKalkulacku = true
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatNulu = false
        Me.BCalcEditDBNaVyplZnizODan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDBNaVyplZnizODan.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVyplZnizODan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplZnizODan.TabIndex = 35
        Me.BCalcEditDBNaVyplZnizODan.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDBNaVyplatenie.EnterIndex = 0
        Me.BCalcEditDBNaVyplatenie.EnterStop = false
        Me.BCalcEditDBNaVyplatenie.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDBNaVyplatenie.Location = New System.Drawing.Point(713, 144)
        Me.BCalcEditDBNaVyplatenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplatenie.Name = "BCalcEditDBNaVyplatenie"
        Me.BCalcEditDBNaVyplatenie.NemenitDisabledColor = false
        Me.BCalcEditDBNaVyplatenie.NezobrazovatKalkulacku = true
        Me.BCalcEditDBNaVyplatenie.NezobrazovatNulu = false
        Me.BCalcEditDBNaVyplatenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDBNaVyplatenie.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBNaVyplatenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplatenie.TabIndex = 34
        Me.BCalcEditDBNaVyplatenie.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditDBVyplateny.EnterIndex = 0
        Me.BCalcEditDBVyplateny.EnterStop = false
        Me.BCalcEditDBVyplateny.HodnotaAutomatickyPamatat = false
        Me.BCalcEditDBVyplateny.Location = New System.Drawing.Point(713, 120)
        Me.BCalcEditDBVyplateny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBVyplateny.Name = "BCalcEditDBVyplateny"
        Me.BCalcEditDBVyplateny.NemenitDisabledColor = false
        Me.BCalcEditDBVyplateny.NezobrazovatKalkulacku = true
        Me.BCalcEditDBVyplateny.NezobrazovatNulu = false
        Me.BCalcEditDBVyplateny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditDBVyplateny.Size = New System.Drawing.Size(151, 20)
        Me.BCalcEditDBVyplateny.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBVyplateny.TabIndex = 33
        Me.BCalcEditDBVyplateny.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditNarokNaDB.EnterIndex = 0
        Me.BCalcEditNarokNaDB.EnterStop = false
        Me.BCalcEditNarokNaDB.HodnotaAutomatickyPamatat = false
        Me.BCalcEditNarokNaDB.Location = New System.Drawing.Point(649, 72)
        Me.BCalcEditNarokNaDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaDB.Name = "BCalcEditNarokNaDB"
        Me.BCalcEditNarokNaDB.NemenitDisabledColor = false
        Me.BCalcEditNarokNaDB.NezobrazovatKalkulacku = true
        Me.BCalcEditNarokNaDB.NezobrazovatNulu = false
        Me.BCalcEditNarokNaDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditNarokNaDB.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditNarokNaDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaDB.TabIndex = 28
        Me.BCalcEditNarokNaDB.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditSumaNesprVyplZamPremie.EnterIndex = 0
        Me.BCalcEditSumaNesprVyplZamPremie.EnterStop = false
        Me.BCalcEditSumaNesprVyplZamPremie.HodnotaAutomatickyPamatat = false
        Me.BCalcEditSumaNesprVyplZamPremie.Location = New System.Drawing.Point(255, 457)
        Me.BCalcEditSumaNesprVyplZamPremie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNesprVyplZamPremie.Name = "BCalcEditSumaNesprVyplZamPremie"
        Me.BCalcEditSumaNesprVyplZamPremie.NemenitDisabledColor = false
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatKalkulacku = true
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatNulu = false
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditSumaNesprVyplZamPremie.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditSumaNesprVyplZamPremie.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNesprVyplZamPremie.TabIndex = 27
        Me.BCalcEditSumaNesprVyplZamPremie.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditZamestnaneckaPremia.EnterIndex = 0
        Me.BCalcEditZamestnaneckaPremia.EnterStop = false
        Me.BCalcEditZamestnaneckaPremia.HodnotaAutomatickyPamatat = false
        Me.BCalcEditZamestnaneckaPremia.Location = New System.Drawing.Point(255, 433)
        Me.BCalcEditZamestnaneckaPremia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamestnaneckaPremia.Name = "BCalcEditZamestnaneckaPremia"
        Me.BCalcEditZamestnaneckaPremia.NemenitDisabledColor = false
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatKalkulacku = true
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatNulu = false
        Me.BCalcEditZamestnaneckaPremia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZamestnaneckaPremia.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZamestnaneckaPremia.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnaneckaPremia.TabIndex = 26
        Me.BCalcEditZamestnaneckaPremia.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditPocetMesPreZamPremiu.EnterIndex = 0
        Me.BCalcEditPocetMesPreZamPremiu.EnterStop = false
        Me.BCalcEditPocetMesPreZamPremiu.HodnotaAutomatickyPamatat = false
        Me.BCalcEditPocetMesPreZamPremiu.Location = New System.Drawing.Point(255, 409)
        Me.BCalcEditPocetMesPreZamPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesPreZamPremiu.Name = "BCalcEditPocetMesPreZamPremiu"
        Me.BCalcEditPocetMesPreZamPremiu.NemenitDisabledColor = false
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatKalkulacku = true
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatNulu = false
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.MaskSettings.Set("mask", "n0")
        Me.BCalcEditPocetMesPreZamPremiu.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditPocetMesPreZamPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesPreZamPremiu.TabIndex = 25
        Me.BCalcEditPocetMesPreZamPremiu.ZobrazovatNulyZaDesCiarkou = false
        Me.BCalcEditZDNaZamesPremiu.EnterIndex = 0
        Me.BCalcEditZDNaZamesPremiu.EnterStop = false
        Me.BCalcEditZDNaZamesPremiu.HodnotaAutomatickyPamatat = false
        Me.BCalcEditZDNaZamesPremiu.Location = New System.Drawing.Point(255, 385)
        Me.BCalcEditZDNaZamesPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZDNaZamesPremiu.Name = "BCalcEditZDNaZamesPremiu"
        Me.BCalcEditZDNaZamesPremiu.NemenitDisabledColor = false
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatKalkulacku = true
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatNulu = false
        Me.BCalcEditZDNaZamesPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZDNaZamesPremiu.Size = New System.Drawing.Size(189, 20)
        Me.BCalcEditZDNaZamesPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZDNaZamesPremiu.TabIndex = 24
        Me.BCalcEditZDNaZamesPremiu.ZobrazovatNulyZaDesCiarkou = false
        Me.BSimpleButtonPrepocitaj.EnterIndex = 0
        Me.BSimpleButtonPrepocitaj.EnterMoveNextControl = false
        Me.BSimpleButtonPrepocitaj.EnterStop = false
        Me.BSimpleButtonPrepocitaj.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.BSimpleButtonPrepocitaj.Location = New System.Drawing.Point(7, 30)
        Me.BSimpleButtonPrepocitaj.Name = "BSimpleButtonPrepocitaj"
        Me.BSimpleButtonPrepocitaj.PaintDisabledAsEnabled = false
        Me.BSimpleButtonPrepocitaj.Size = New System.Drawing.Size(870, 22)
        Me.BSimpleButtonPrepocitaj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocitaj.TabIndex = 6
    End Sub

End Class
End Namespace
