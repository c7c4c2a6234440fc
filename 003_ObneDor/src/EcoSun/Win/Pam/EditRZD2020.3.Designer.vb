Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2020
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.BDateEditDatumRZD.EditValue = Nothing
        Me.BDateEditDatumRZD.EnterIndex = 0
        Me.BDateEditDatumRZD.EnterStop = False
        Me.BDateEditDatumRZD.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumRZD.Location = New System.Drawing.Point(131, 134)
        Me.BDateEditDatumRZD.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumRZD.Name = "BDateEditDatumRZD"
        Me.BDateEditDatumRZD.NoUpAndDown = True
        Me.BDateEditDatumRZD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatumRZD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BDateEditDatumRZD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumRZD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumRZD.Size = New System.Drawing.Size(337, 20)
        Me.BDateEditDatumRZD.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumRZD.TabIndex = 5
        '
        'BCheckEditVykonaneRZD
        '
        Me.BCheckEditVykonaneRZD.EnterIndex = 0
        Me.BCheckEditVykonaneRZD.EnterStop = False
        Me.BCheckEditVykonaneRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVykonaneRZD.Location = New System.Drawing.Point(20, 110)
        Me.BCheckEditVykonaneRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVykonaneRZD.Name = "BCheckEditVykonaneRZD"
        Me.BCheckEditVykonaneRZD.Properties.Caption = "Zamestnancovi bolo vykonané ročné zúčtovanie dane"
        Me.BCheckEditVykonaneRZD.Size = New System.Drawing.Size(448, 19)
        Me.BCheckEditVykonaneRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditVykonaneRZD.TabIndex = 4
        '
        'BCheckEditZiadostRZD
        '
        Me.BCheckEditZiadostRZD.EnterIndex = 0
        Me.BCheckEditZiadostRZD.EnterStop = False
        Me.BCheckEditZiadostRZD.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZiadostRZD.Location = New System.Drawing.Point(20, 87)
        Me.BCheckEditZiadostRZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZiadostRZD.Name = "BCheckEditZiadostRZD"
        Me.BCheckEditZiadostRZD.Properties.Caption = "Doručená a podpísaná žiadosť o ročné zúčtovanie dane"
        Me.BCheckEditZiadostRZD.Size = New System.Drawing.Size(823, 19)
        Me.BCheckEditZiadostRZD.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadostRZD.TabIndex = 3
        '
        'BCalcEditZamtelVyplati
        '
        Me.BCalcEditZamtelVyplati.EnterIndex = 0
        Me.BCalcEditZamtelVyplati.EnterStop = False
        Me.BCalcEditZamtelVyplati.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyplati.Location = New System.Drawing.Point(710, 423)
        Me.BCalcEditZamtelVyplati.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyplati.Name = "BCalcEditZamtelVyplati"
        Me.BCalcEditZamtelVyplati.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyplati.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyplati.NezobrazovatNulu = False
        Me.BCalcEditZamtelVyplati.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyplati.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyplati.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamtelVyplati.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditZamtelVyplati.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyplati.TabIndex = 43
        Me.BCalcEditZamtelVyplati.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamtelVyberie
        '
        Me.BCalcEditZamtelVyberie.EnterIndex = 0
        Me.BCalcEditZamtelVyberie.EnterStop = False
        Me.BCalcEditZamtelVyberie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamtelVyberie.Location = New System.Drawing.Point(710, 399)
        Me.BCalcEditZamtelVyberie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamtelVyberie.Name = "BCalcEditZamtelVyberie"
        Me.BCalcEditZamtelVyberie.NemenitDisabledColor = False
        Me.BCalcEditZamtelVyberie.NezobrazovatKalkulacku = True
        Me.BCalcEditZamtelVyberie.NezobrazovatNulu = False
        Me.BCalcEditZamtelVyberie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamtelVyberie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamtelVyberie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamtelVyberie.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditZamtelVyberie.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamtelVyberie.TabIndex = 42
        Me.BCalcEditZamtelVyberie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyPreplatok
        '
        Me.BCalcEditDanovyPreplatok.EnterIndex = 0
        Me.BCalcEditDanovyPreplatok.EnterStop = False
        Me.BCalcEditDanovyPreplatok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanovyPreplatok.Location = New System.Drawing.Point(710, 375)
        Me.BCalcEditDanovyPreplatok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanovyPreplatok.Name = "BCalcEditDanovyPreplatok"
        Me.BCalcEditDanovyPreplatok.NemenitDisabledColor = False
        Me.BCalcEditDanovyPreplatok.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyPreplatok.NezobrazovatNulu = False
        Me.BCalcEditDanovyPreplatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanovyPreplatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanovyPreplatok.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDanovyPreplatok.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDanovyPreplatok.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyPreplatok.TabIndex = 41
        Me.BCalcEditDanovyPreplatok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanNaUhradu
        '
        Me.BCalcEditDanNaUhradu.EnterIndex = 0
        Me.BCalcEditDanNaUhradu.EnterStop = False
        Me.BCalcEditDanNaUhradu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDanNaUhradu.Location = New System.Drawing.Point(710, 351)
        Me.BCalcEditDanNaUhradu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDanNaUhradu.Name = "BCalcEditDanNaUhradu"
        Me.BCalcEditDanNaUhradu.NemenitDisabledColor = False
        Me.BCalcEditDanNaUhradu.NezobrazovatKalkulacku = True
        Me.BCalcEditDanNaUhradu.NezobrazovatNulu = False
        Me.BCalcEditDanNaUhradu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDanNaUhradu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDanNaUhradu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDanNaUhradu.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDanNaUhradu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanNaUhradu.TabIndex = 40
        Me.BCalcEditDanNaUhradu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPreplatokDane
        '
        Me.BCalcEditPreplatokDane.EnterIndex = 0
        Me.BCalcEditPreplatokDane.EnterStop = False
        Me.BCalcEditPreplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPreplatokDane.Location = New System.Drawing.Point(710, 327)
        Me.BCalcEditPreplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPreplatokDane.Name = "BCalcEditPreplatokDane"
        Me.BCalcEditPreplatokDane.NemenitDisabledColor = False
        Me.BCalcEditPreplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokDane.NezobrazovatNulu = False
        Me.BCalcEditPreplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPreplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPreplatokDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPreplatokDane.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditPreplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokDane.TabIndex = 39
        Me.BCalcEditPreplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNedoplatokDane
        '
        Me.BCalcEditNedoplatokDane.EnterIndex = 0
        Me.BCalcEditNedoplatokDane.EnterStop = False
        Me.BCalcEditNedoplatokDane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNedoplatokDane.Location = New System.Drawing.Point(710, 303)
        Me.BCalcEditNedoplatokDane.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNedoplatokDane.Name = "BCalcEditNedoplatokDane"
        Me.BCalcEditNedoplatokDane.NemenitDisabledColor = False
        Me.BCalcEditNedoplatokDane.NezobrazovatKalkulacku = True
        Me.BCalcEditNedoplatokDane.NezobrazovatNulu = False
        Me.BCalcEditNedoplatokDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNedoplatokDane.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNedoplatokDane.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNedoplatokDane.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditNedoplatokDane.StyleController = Me.BLayoutControl1
        Me.BCalcEditNedoplatokDane.TabIndex = 38
        Me.BCalcEditNedoplatokDane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUhrnPreddavkov
        '
        Me.BCalcEditUhrnPreddavkov.EnterIndex = 0
        Me.BCalcEditUhrnPreddavkov.EnterStop = False
        Me.BCalcEditUhrnPreddavkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUhrnPreddavkov.Location = New System.Drawing.Point(710, 279)
        Me.BCalcEditUhrnPreddavkov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditUhrnPreddavkov.Name = "BCalcEditUhrnPreddavkov"
        Me.BCalcEditUhrnPreddavkov.NemenitDisabledColor = False
        Me.BCalcEditUhrnPreddavkov.NezobrazovatKalkulacku = True
        Me.BCalcEditUhrnPreddavkov.NezobrazovatNulu = False
        Me.BCalcEditUhrnPreddavkov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditUhrnPreddavkov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditUhrnPreddavkov.Properties.Mask.EditMask = "n2"
        Me.BCalcEditUhrnPreddavkov.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditUhrnPreddavkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditUhrnPreddavkov.TabIndex = 37
        Me.BCalcEditUhrnPreddavkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVybratie
        '
        Me.BCalcEditDBNaVybratie.EnterIndex = 0
        Me.BCalcEditDBNaVybratie.EnterStop = False
        Me.BCalcEditDBNaVybratie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVybratie.Location = New System.Drawing.Point(710, 159)
        Me.BCalcEditDBNaVybratie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVybratie.Name = "BCalcEditDBNaVybratie"
        Me.BCalcEditDBNaVybratie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVybratie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVybratie.NezobrazovatNulu = False
        Me.BCalcEditDBNaVybratie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVybratie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVybratie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVybratie.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDBNaVybratie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVybratie.TabIndex = 32
        Me.BCalcEditDBNaVybratie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplZnizODan
        '
        Me.BCalcEditDBNaVyplZnizODan.EnterIndex = 0
        Me.BCalcEditDBNaVyplZnizODan.EnterStop = False
        Me.BCalcEditDBNaVyplZnizODan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplZnizODan.Location = New System.Drawing.Point(710, 135)
        Me.BCalcEditDBNaVyplZnizODan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplZnizODan.Name = "BCalcEditDBNaVyplZnizODan"
        Me.BCalcEditDBNaVyplZnizODan.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplZnizODan.NezobrazovatNulu = False
        Me.BCalcEditDBNaVyplZnizODan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplZnizODan.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVyplZnizODan.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDBNaVyplZnizODan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplZnizODan.TabIndex = 31
        Me.BCalcEditDBNaVyplZnizODan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBNaVyplatenie
        '
        Me.BCalcEditDBNaVyplatenie.EnterIndex = 0
        Me.BCalcEditDBNaVyplatenie.EnterStop = False
        Me.BCalcEditDBNaVyplatenie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBNaVyplatenie.Location = New System.Drawing.Point(710, 111)
        Me.BCalcEditDBNaVyplatenie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBNaVyplatenie.Name = "BCalcEditDBNaVyplatenie"
        Me.BCalcEditDBNaVyplatenie.NemenitDisabledColor = False
        Me.BCalcEditDBNaVyplatenie.NezobrazovatKalkulacku = True
        Me.BCalcEditDBNaVyplatenie.NezobrazovatNulu = False
        Me.BCalcEditDBNaVyplatenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBNaVyplatenie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBNaVyplatenie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBNaVyplatenie.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDBNaVyplatenie.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBNaVyplatenie.TabIndex = 30
        Me.BCalcEditDBNaVyplatenie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDBVyplateny
        '
        Me.BCalcEditDBVyplateny.EnterIndex = 0
        Me.BCalcEditDBVyplateny.EnterStop = False
        Me.BCalcEditDBVyplateny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDBVyplateny.Location = New System.Drawing.Point(710, 87)
        Me.BCalcEditDBVyplateny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDBVyplateny.Name = "BCalcEditDBVyplateny"
        Me.BCalcEditDBVyplateny.NemenitDisabledColor = False
        Me.BCalcEditDBVyplateny.NezobrazovatKalkulacku = True
        Me.BCalcEditDBVyplateny.NezobrazovatNulu = False
        Me.BCalcEditDBVyplateny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDBVyplateny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDBVyplateny.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDBVyplateny.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditDBVyplateny.StyleController = Me.BLayoutControl1
        Me.BCalcEditDBVyplateny.TabIndex = 29
        Me.BCalcEditDBVyplateny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarokNaDB
        '
        Me.BCalcEditNarokNaDB.EnterIndex = 0
        Me.BCalcEditNarokNaDB.EnterStop = False
        Me.BCalcEditNarokNaDB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarokNaDB.Location = New System.Drawing.Point(710, 63)
        Me.BCalcEditNarokNaDB.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarokNaDB.Name = "BCalcEditNarokNaDB"
        Me.BCalcEditNarokNaDB.NemenitDisabledColor = False
        Me.BCalcEditNarokNaDB.NezobrazovatKalkulacku = True
        Me.BCalcEditNarokNaDB.NezobrazovatNulu = False
        Me.BCalcEditNarokNaDB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNarokNaDB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNarokNaDB.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNarokNaDB.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditNarokNaDB.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarokNaDB.TabIndex = 28
        Me.BCalcEditNarokNaDB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaNesprVyplZamPremie
        '
        Me.BCalcEditSumaNesprVyplZamPremie.EnterIndex = 0
        Me.BCalcEditSumaNesprVyplZamPremie.EnterStop = False
        Me.BCalcEditSumaNesprVyplZamPremie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaNesprVyplZamPremie.Location = New System.Drawing.Point(710, 39)
        Me.BCalcEditSumaNesprVyplZamPremie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaNesprVyplZamPremie.Name = "BCalcEditSumaNesprVyplZamPremie"
        Me.BCalcEditSumaNesprVyplZamPremie.NemenitDisabledColor = False
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaNesprVyplZamPremie.NezobrazovatNulu = False
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaNesprVyplZamPremie.Properties.Mask.EditMask = "n2"
        Me.BCalcEditSumaNesprVyplZamPremie.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEditSumaNesprVyplZamPremie.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaNesprVyplZamPremie.TabIndex = 27
        Me.BCalcEditSumaNesprVyplZamPremie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnaneckaPremia
        '
        Me.BCalcEditZamestnaneckaPremia.EnterIndex = 0
        Me.BCalcEditZamestnaneckaPremia.EnterStop = False
        Me.BCalcEditZamestnaneckaPremia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnaneckaPremia.Location = New System.Drawing.Point(255, 447)
        Me.BCalcEditZamestnaneckaPremia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZamestnaneckaPremia.Name = "BCalcEditZamestnaneckaPremia"
        Me.BCalcEditZamestnaneckaPremia.NemenitDisabledColor = False
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnaneckaPremia.NezobrazovatNulu = False
        Me.BCalcEditZamestnaneckaPremia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZamestnaneckaPremia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZamestnaneckaPremia.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZamestnaneckaPremia.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditZamestnaneckaPremia.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnaneckaPremia.TabIndex = 26
        Me.BCalcEditZamestnaneckaPremia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetMesPreZamPremiu
        '
        Me.BCalcEditPocetMesPreZamPremiu.EnterIndex = 0
        Me.BCalcEditPocetMesPreZamPremiu.EnterStop = False
        Me.BCalcEditPocetMesPreZamPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetMesPreZamPremiu.Location = New System.Drawing.Point(255, 423)
        Me.BCalcEditPocetMesPreZamPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMesPreZamPremiu.Name = "BCalcEditPocetMesPreZamPremiu"
        Me.BCalcEditPocetMesPreZamPremiu.NemenitDisabledColor = False
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMesPreZamPremiu.NezobrazovatNulu = False
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPocetMesPreZamPremiu.Properties.Mask.EditMask = "n0"
        Me.BCalcEditPocetMesPreZamPremiu.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditPocetMesPreZamPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMesPreZamPremiu.TabIndex = 25
        Me.BCalcEditPocetMesPreZamPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZDNaZamesPremiu
        '
        Me.BCalcEditZDNaZamesPremiu.EnterIndex = 0
        Me.BCalcEditZDNaZamesPremiu.EnterStop = False
        Me.BCalcEditZDNaZamesPremiu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZDNaZamesPremiu.Location = New System.Drawing.Point(255, 399)
        Me.BCalcEditZDNaZamesPremiu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZDNaZamesPremiu.Name = "BCalcEditZDNaZamesPremiu"
        Me.BCalcEditZDNaZamesPremiu.NemenitDisabledColor = False
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatKalkulacku = True
        Me.BCalcEditZDNaZamesPremiu.NezobrazovatNulu = False
        Me.BCalcEditZDNaZamesPremiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZDNaZamesPremiu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZDNaZamesPremiu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZDNaZamesPremiu.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditZDNaZamesPremiu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZDNaZamesPremiu.TabIndex = 24
        Me.BCalcEditZDNaZamesPremiu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonPrepocitaj
        '
        Me.BSimpleButtonPrepocitaj.EnterIndex = 0
        Me.BSimpleButtonPrepocitaj.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocitaj.EnterStop = False
        Me.BSimpleButtonPrepocitaj.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonPrepocitaj.Location = New System.Drawing.Point(464, 460)
        Me.BSimpleButtonPrepocitaj.Name = "BSimpleButtonPrepocitaj"
        Me.BSimpleButtonPrepocitaj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocitaj.Size = New System.Drawing.Size(379, 22)
        Me.BSimpleButtonPrepocitaj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocitaj.TabIndex = 44
        Me.BSimpleButtonPrepocitaj.Text = "&Prepočet ročného zúčtovania dane"
        '
        'BCalcEditZnizenieSpolu
        '
        Me.BCalcEditZnizenieSpolu.EnterIndex = 0
        Me.BCalcEditZnizenieSpolu.EnterStop = False
        Me.BCalcEditZnizenieSpolu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZnizenieSpolu.Location = New System.Drawing.Point(255, 327)
        Me.BCalcEditZnizenieSpolu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZnizenieSpolu.Name = "BCalcEditZnizenieSpolu"
        Me.BCalcEditZnizenieSpolu.NemenitDisabledColor = False
        Me.BCalcEditZnizenieSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditZnizenieSpolu.NezobrazovatNulu = False
        Me.BCalcEditZnizenieSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZnizenieSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZnizenieSpolu.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZnizenieSpolu.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditZnizenieSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZnizenieSpolu.TabIndex = 21
        Me.BCalcEditZnizenieSpolu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDan
        '
        Me.BCalcEditDan.EnterIndex = 0
        Me.BCalcEditDan.EnterStop = False
        Me.BCalcEditDan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDan.Location = New System.Drawing.Point(255, 375)
        Me.BCalcEditDan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDan.Name = "BCalcEditDan"
        Me.BCalcEditDan.NemenitDisabledColor = False
        Me.BCalcEditDan.NezobrazovatKalkulacku = True
        Me.BCalcEditDan.NezobrazovatNulu = False
        Me.BCalcEditDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDan.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDan.Properties.Mask.EditMask = "n2"
        Me.BCalcEditDan.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditDan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDan.TabIndex = 23
        Me.BCalcEditDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZdanitelneMzda
        '
        Me.BCalcEditZdanitelneMzda.EnterIndex = 0
        Me.BCalcEditZdanitelneMzda.EnterStop = False
        Me.BCalcEditZdanitelneMzda.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZdanitelneMzda.Location = New System.Drawing.Point(255, 351)
        Me.BCalcEditZdanitelneMzda.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZdanitelneMzda.Name = "BCalcEditZdanitelneMzda"
        Me.BCalcEditZdanitelneMzda.NemenitDisabledColor = False
        Me.BCalcEditZdanitelneMzda.NezobrazovatKalkulacku = True
        Me.BCalcEditZdanitelneMzda.NezobrazovatNulu = False
        Me.BCalcEditZdanitelneMzda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditZdanitelneMzda.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdanitelneMzda.Properties.Mask.EditMask = "n2"
        Me.BCalcEditZdanitelneMzda.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditZdanitelneMzda.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdanitelneMzda.TabIndex = 22
        Me.BCalcEditZdanitelneMzda.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevkyDDS
        '
        Me.BCalcEditPrispevkyDDS.EnterIndex = 0
        Me.BCalcEditPrispevkyDDS.EnterStop = False
        Me.BCalcEditPrispevkyDDS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevkyDDS.Location = New System.Drawing.Point(255, 255)
        Me.BCalcEditPrispevkyDDS.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrispevkyDDS.Name = "BCalcEditPrispevkyDDS"
        Me.BCalcEditPrispevkyDDS.NemenitDisabledColor = False
        Me.BCalcEditPrispevkyDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevkyDDS.NezobrazovatNulu = False
        Me.BCalcEditPrispevkyDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditPrispevkyDDS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPrispevkyDDS.Properties.Mask.EditMask = "n2"
        Me.BCalcEditPrispevkyDDS.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditPrispevkyDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevkyDDS.TabIndex = 18
        Me.BCalcEditPrispevkyDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaManzelku
        '
        Me.BCalcEditNaManzelku.EnterIndex = 0
        Me.BCalcEditNaManzelku.EnterStop = False
        Me.BCalcEditNaManzelku.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaManzelku.Location = New System.Drawing.Point(255, 231)
        Me.BCalcEditNaManzelku.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNaManzelku.Name = "BCalcEditNaManzelku"
        Me.BCalcEditNaManzelku.NemenitDisabledColor = False
        Me.BCalcEditNaManzelku.NezobrazovatKalkulacku = True
        Me.BCalcEditNaManzelku.NezobrazovatNulu = False
        Me.BCalcEditNaManzelku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditNaManzelku.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNaManzelku.Properties.Mask.EditMask = "n2"
        Me.BCalcEditNaManzelku.Size = New System.Drawing.Size(186, 20)
        Me.BCalcEditNaManzelku.StyleController = Me.BLayoutControl1
        Me.BCalcEditNaManzelku.TabIndex = 17
        Me.BCalcEditNaManzelku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNaDanovnika
        '
        Me.BCalcEditNaDanovnika.EnterIndex = 0
        Me.BCalcEditNaDanovnika.EnterStop = False
        Me.BCalcEditNaDanovnika.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNaDanovnika.Location = New System.Drawing.Point(255, 183)
        Me.BCalcEditNaDanovnika.MenuManager = Me.BarManagerEdit
    End Sub

End Class
End Namespace
