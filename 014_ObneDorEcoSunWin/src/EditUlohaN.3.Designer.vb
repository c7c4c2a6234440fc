Partial Class EditUlohaN
    Inherits EditUlohaBase


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUlohaN))
        '
        'BCheckEditPripomienkaUloha
        '
        Me.BCheckEditPripomienkaUloha.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonDalsiKrok
        '
        Me.BSimpleButtonDalsiKrok.EnterIndex = 0
        Me.BSimpleButtonDalsiKrok.EnterMoveNextControl = False
        Me.BSimpleButtonDalsiKrok.EnterStop = False
        Me.BSimpleButtonDalsiKrok.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonDalsiKrok.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonDalsiKrok, "BSimpleButtonDalsiKrok")
        Me.BSimpleButtonDalsiKrok.Name = "BSimpleButtonDalsiKrok"
        Me.BSimpleButtonDalsiKrok.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDalsiKrok.StyleController = Me.BLayoutControl1
        '
        'BLookUpKat1
        '
        Me.BLookUpKat1.DajLenPrezeranie = False
        Me.BLookUpKat1.EditValueObject = Nothing
        Me.BLookUpKat1.EnterIndex = 0
        Me.BLookUpKat1.EnterMoveNextControl = True
        Me.BLookUpKat1.EnterStop = False
        Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
        Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat1.Name = "BLookUpKat1"
        Me.BLookUpKat1.NoCriteriaAutoHodnota = False
        Me.BLookUpKat1.NoUpAndDown = True
        Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
        Me.BLookUpKat1.StyleController = Me.BLayoutControl1
        Me.BLookUpKat1.VypniTriBodkyTlacitka = False
        '
        'BDateEditZmeneneDo
        '
        resources.ApplyResources(Me.BDateEditZmeneneDo, "BDateEditZmeneneDo")
        Me.BDateEditZmeneneDo.EnterIndex = 0
        Me.BDateEditZmeneneDo.EnterMoveNextControl = True
        Me.BDateEditZmeneneDo.EnterStop = False
        Me.BDateEditZmeneneDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmeneneDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditZmeneneDo.Name = "BDateEditZmeneneDo"
        Me.BDateEditZmeneneDo.NoUpAndDown = True
        Me.BDateEditZmeneneDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZmeneneDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZmeneneDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZmeneneDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmeneneDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmeneneDo.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZmeneneDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZmeneneDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZmeneneDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZmeneneDo.Properties.Mask.EditMask = resources.GetString("BDateEditZmeneneDo.Properties.Mask.EditMask")
        Me.BDateEditZmeneneDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZmeneneDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZmeneneDo.Properties.ShowWeekNumbers = True
        Me.BDateEditZmeneneDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZmeneneDo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDayHours
        '
        resources.ApplyResources(Me.BTextEditDayHours, "BTextEditDayHours")
        Me.BTextEditDayHours.EnterIndex = 0
        Me.BTextEditDayHours.EnterMoveNextControl = True
        Me.BTextEditDayHours.EnterStop = False
        Me.BTextEditDayHours.HodnotaAutomatickyPamatat = False
        Me.BTextEditDayHours.MenuManager = Me.BarManagerEdit
        Me.BTextEditDayHours.Name = "BTextEditDayHours"
        Me.BTextEditDayHours.NoUpAndDown = True
        Me.BTextEditDayHours.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDayHours.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDayHours.Properties.ReadOnly = True
        Me.BTextEditDayHours.ReadOnlyKeepNormalColors = True
        Me.BTextEditDayHours.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCesta
        '
        Me.BCalcEditCesta.EnterIndex = 0
        Me.BCalcEditCesta.EnterMoveNextControl = True
        Me.BCalcEditCesta.EnterStop = False
        Me.BCalcEditCesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCesta, "BCalcEditCesta")
        Me.BCalcEditCesta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCesta.Name = "BCalcEditCesta"
        Me.BCalcEditCesta.NemenitDisabledColor = False
        Me.BCalcEditCesta.NezobrazovatKalkulacku = True
        Me.BCalcEditCesta.NezobrazovatNulu = False
        Me.BCalcEditCesta.StyleController = Me.BLayoutControl1
        Me.BCalcEditCesta.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.EnterIndex = 0
        Me.BCalcEditTrvanie.EnterMoveNextControl = True
        Me.BCalcEditTrvanie.EnterStop = False
        Me.BCalcEditTrvanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrvanie, "BCalcEditTrvanie")
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.NemenitDisabledColor = False
        Me.BCalcEditTrvanie.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanie.NezobrazovatNulu = False
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvanie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditResource
        '
        Me.BLookUpEditResource.DajLenPrezeranie = False
        Me.BLookUpEditResource.DetailMember = Nothing
        Me.BLookUpEditResource.EditValueObject = Nothing
        Me.BLookUpEditResource.EnterIndex = 0
        Me.BLookUpEditResource.EnterMoveNextControl = True
        Me.BLookUpEditResource.EnterStop = False
        Me.BLookUpEditResource.Funkcie = Nothing
        Me.BLookUpEditResource.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditResource, "BLookUpEditResource")
        Me.BLookUpEditResource.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditResource.Name = "BLookUpEditResource"
        Me.BLookUpEditResource.NoCriteriaAutoHodnota = False
        Me.BLookUpEditResource.NoUpAndDown = True
        Me.BLookUpEditResource.ParentObject = Nothing
        Me.BLookUpEditResource.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditResource.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditResource.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditResource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditResource.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditResource.Properties.NullText = resources.GetString("BLookUpEditResource.Properties.NullText")
        Me.BLookUpEditResource.StyleController = Me.BLayoutControl1
        Me.BLookUpEditResource.VypniEditTlacitka = True
        Me.BLookUpEditResource.VypniGridTlacitko = False
        Me.BLookUpEditResource.VypniNovy = False
        Me.BLookUpEditResource.VypniTriBodkyTlacitka = False
        '
        'BCheckEditCelodenna
        '
        Me.BCheckEditCelodenna.EnterIndex = 0
        Me.BCheckEditCelodenna.EnterMoveNextControl = True
        Me.BCheckEditCelodenna.EnterStop = False
        Me.BCheckEditCelodenna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCelodenna, "BCheckEditCelodenna")
        Me.BCheckEditCelodenna.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCelodenna.Name = "BCheckEditCelodenna"
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCelodenna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCelodenna.Properties.Caption = resources.GetString("BCheckEditCelodenna.Properties.Caption")
        Me.BCheckEditCelodenna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPripomienka
        '
        Me.BCheckEditPripomienka.EnterIndex = 0
        Me.BCheckEditPripomienka.EnterMoveNextControl = True
        Me.BCheckEditPripomienka.EnterStop = False
        Me.BCheckEditPripomienka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripomienka, "BCheckEditPripomienka")
        Me.BCheckEditPripomienka.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripomienka.Name = "BCheckEditPripomienka"
        Me.BCheckEditPripomienka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPripomienka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPripomienka.Properties.Caption = resources.GetString("BCheckEditPripomienka.Properties.Caption")
        Me.BCheckEditPripomienka.StyleController = Me.BLayoutControl1
        '
        'DurationEditPripomienka
        '
        resources.ApplyResources(Me.DurationEditPripomienka, "DurationEditPripomienka")
        Me.DurationEditPripomienka.MenuManager = Me.BarManagerEdit
        Me.DurationEditPripomienka.Name = "DurationEditPripomienka"
        Me.DurationEditPripomienka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DurationEditPripomienka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DurationEditPripomienka.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopisSchodzky
        '
        resources.ApplyResources(Me.BMemoEditPopisSchodzky, "BMemoEditPopisSchodzky")
        Me.BMemoEditPopisSchodzky.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisSchodzky.Name = "BMemoEditPopisSchodzky"
        Me.BMemoEditPopisSchodzky.NoUpAndDown = False
        Me.BMemoEditPopisSchodzky.StyleController = Me.BLayoutControl1
        '
        'BTextEditZadanie
        '
        Me.BTextEditZadanie.EnterIndex = 0
        Me.BTextEditZadanie.EnterMoveNextControl = True
        Me.BTextEditZadanie.EnterStop = False
        Me.BTextEditZadanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZadanie, "BTextEditZadanie")
        Me.BTextEditZadanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditZadanie.Name = "BTextEditZadanie"
        Me.BTextEditZadanie.NoUpAndDown = True
        Me.BTextEditZadanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZadanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZadanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditZadanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpVykonal
        '
        Me.BLookUpVykonal.DajLenPrezeranie = False
        Me.BLookUpVykonal.DetailMember = Nothing
        Me.BLookUpVykonal.EditValueObject = Nothing
        Me.BLookUpVykonal.EnterIndex = 0
        Me.BLookUpVykonal.EnterMoveNextControl = True
        Me.BLookUpVykonal.EnterStop = False
        Me.BLookUpVykonal.Funkcie = Nothing
        Me.BLookUpVykonal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpVykonal, "BLookUpVykonal")
        Me.BLookUpVykonal.MenuManager = Me.BarManagerEdit
        Me.BLookUpVykonal.Name = "BLookUpVykonal"
        Me.BLookUpVykonal.NoCriteriaAutoHodnota = False
        Me.BLookUpVykonal.NoUpAndDown = True
        Me.BLookUpVykonal.ParentObject = Nothing
        Me.BLookUpVykonal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVykonal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpVykonal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVykonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVykonal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVykonal.Properties.NullText = resources.GetString("BLookUpVykonal.Properties.NullText")
        Me.BLookUpVykonal.StyleController = Me.BLayoutControl1
        Me.BLookUpVykonal.VypniEditTlacitka = True
        Me.BLookUpVykonal.VypniGridTlacitko = False
        Me.BLookUpVykonal.VypniNovy = False
        Me.BLookUpVykonal.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.DetailMember = Nothing
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.Funkcie = Nothing
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.ParentObject = Nothing
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.Properties.NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditZodpovedny.VypniNovy = False
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZadal
        '
        Me.BLookUpEditZadal.DajLenPrezeranie = False
        Me.BLookUpEditZadal.DetailMember = Nothing
        Me.BLookUpEditZadal.EditValueObject = Nothing
        Me.BLookUpEditZadal.EnterIndex = 0
        Me.BLookUpEditZadal.EnterMoveNextControl = True
        Me.BLookUpEditZadal.EnterStop = False
        Me.BLookUpEditZadal.Funkcie = Nothing
        Me.BLookUpEditZadal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZadal, "BLookUpEditZadal")
        Me.BLookUpEditZadal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZadal.Name = "BLookUpEditZadal"
        Me.BLookUpEditZadal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZadal.NoUpAndDown = True
        Me.BLookUpEditZadal.ParentObject = Nothing
        Me.BLookUpEditZadal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZadal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZadal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZadal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZadal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZadal.Properties.NullText = resources.GetString("BLookUpEditZadal.Properties.NullText")
        Me.BLookUpEditZadal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZadal.VypniEditTlacitka = True
        Me.BLookUpEditZadal.VypniGridTlacitko = False
        Me.BLookUpEditZadal.VypniNovy = False
        Me.BLookUpEditZadal.VypniTriBodkyTlacitka = False
        '
        'BMemoEditPopisUlohy
        '
        resources.ApplyResources(Me.BMemoEditPopisUlohy, "BMemoEditPopisUlohy")
        Me.BMemoEditPopisUlohy.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisUlohy.Name = "BMemoEditPopisUlohy"
        Me.BMemoEditPopisUlohy.NoUpAndDown = False
        Me.BMemoEditPopisUlohy.StyleController = Me.BLayoutControl1
        '
        'edStatus
        '
        resources.ApplyResources(Me.edStatus, "edStatus")
        Me.edStatus.MenuManager = Me.BarManagerEdit
        Me.edStatus.Name = "edStatus"
        Me.edStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edStatus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edStatus.StyleController = Me.BLayoutControl1
        '
        'edLabel
        '
        resources.ApplyResources(Me.edLabel, "edLabel")
        Me.edLabel.MenuManager = Me.BarManagerEdit
        Me.edLabel.Name = "edLabel"
        Me.edLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("edLabel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.edLabel.StyleController = Me.BLayoutControl1
        '
        'BTimeEditKoniec
        '
        resources.ApplyResources(Me.BTimeEditKoniec, "BTimeEditKoniec")
        Me.BTimeEditKoniec.EnterMoveNextControl = True
        Me.BTimeEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BTimeEditKoniec.Name = "BTimeEditKoniec"
        Me.BTimeEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatok
        '
        resources.ApplyResources(Me.BTimeEditZaciatok, "BTimeEditZaciatok")
        Me.BTimeEditZaciatok.EnterMoveNextControl = True
        Me.BTimeEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatok.Name = "BTimeEditZaciatok"
        Me.BTimeEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditKoniec
        '
        resources.ApplyResources(Me.BDateEditKoniec, "BDateEditKoniec")
        Me.BDateEditKoniec.EnterIndex = 0
        Me.BDateEditKoniec.EnterMoveNextControl = True
        Me.BDateEditKoniec.EnterStop = False
        Me.BDateEditKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniec.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniec.Name = "BDateEditKoniec"
        Me.BDateEditKoniec.NoUpAndDown = True
        Me.BDateEditKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniec.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditKoniec.Properties.Mask.EditMask")
        Me.BDateEditKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniec.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatok
        '
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        Me.BDateEditZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        '
        'bTextEditMiesto
        '
        Me.bTextEditMiesto.EnterIndex = 0
        Me.bTextEditMiesto.EnterMoveNextControl = True
        Me.bTextEditMiesto.EnterStop = False
        Me.bTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditMiesto, "bTextEditMiesto")
        Me.bTextEditMiesto.MenuManager = Me.BarManagerEdit
        Me.bTextEditMiesto.Name = "bTextEditMiesto"
        Me.bTextEditMiesto.NoUpAndDown = True
        Me.bTextEditMiesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditMiesto.ReadOnlyKeepNormalColors = True
        Me.bTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'bTextEditPredmet
        '
        Me.bTextEditPredmet.EnterIndex = 0
        Me.bTextEditPredmet.EnterMoveNextControl = True
        Me.bTextEditPredmet.EnterStop = False
        Me.bTextEditPredmet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bTextEditPredmet, "bTextEditPredmet")
        Me.bTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.bTextEditPredmet.Name = "bTextEditPredmet"
        Me.bTextEditPredmet.NoUpAndDown = True
        Me.bTextEditPredmet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bTextEditPredmet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.bTextEditPredmet.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPoduloha
        '
        Me.BSimpleButtonPoduloha.EnterIndex = 0
        Me.BSimpleButtonPoduloha.EnterMoveNextControl = False
        Me.BSimpleButtonPoduloha.EnterStop = False
        Me.BSimpleButtonPoduloha.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPoduloha.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPoduloha, "BSimpleButtonPoduloha")
        Me.BSimpleButtonPoduloha.Name = "BSimpleButtonPoduloha"
        Me.BSimpleButtonPoduloha.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPoduloha.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonNovaUloha
        '
        Me.BSimpleButtonNovaUloha.EnterIndex = 0
        Me.BSimpleButtonNovaUloha.EnterMoveNextControl = False
        Me.BSimpleButtonNovaUloha.EnterStop = False
        Me.BSimpleButtonNovaUloha.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNovaUloha.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonNovaUloha, "BSimpleButtonNovaUloha")
        Me.BSimpleButtonNovaUloha.Name = "BSimpleButtonNovaUloha"
        Me.BSimpleButtonNovaUloha.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNovaUloha.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKalendar
        '
        Me.BCheckEditKalendar.EnterIndex = 0
        Me.BCheckEditKalendar.EnterMoveNextControl = True
        Me.BCheckEditKalendar.EnterStop = False
        Me.BCheckEditKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKalendar, "BCheckEditKalendar")
        Me.BCheckEditKalendar.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKalendar.Name = "BCheckEditKalendar"
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKalendar.Properties.Caption = resources.GetString("BCheckEditKalendar.Properties.Caption")
        Me.BCheckEditKalendar.StyleController = Me.BLayoutControl1
        '
        'BDateEditTermin
        '
        resources.ApplyResources(Me.BDateEditTermin, "BDateEditTermin")
        Me.BDateEditTermin.EnterIndex = 0
        Me.BDateEditTermin.EnterMoveNextControl = True
        Me.BDateEditTermin.EnterStop = False
        Me.BDateEditTermin.HodnotaAutomatickyPamatat = False
        Me.BDateEditTermin.MenuManager = Me.BarManagerEdit
        Me.BDateEditTermin.Name = "BDateEditTermin"
        Me.BDateEditTermin.NoUpAndDown = True
        Me.BDateEditTermin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTermin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTermin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTermin.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTermin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTermin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTermin.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTermin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTermin.Properties.Mask.EditMask = resources.GetString("BDateEditTermin.Properties.Mask.EditMask")
        Me.BDateEditTermin.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTermin.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTermin.Properties.ShowWeekNumbers = True
        Me.BDateEditTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTermin.StyleController = Me.BLayoutControl1
        '
        'BLookUpPripadStav
        '
        Me.BLookUpPripadStav.DajLenPrezeranie = False
        Me.BLookUpPripadStav.EditValueObject = Nothing
        Me.BLookUpPripadStav.EnterIndex = 0
        Me.BLookUpPripadStav.EnterMoveNextControl = True
        Me.BLookUpPripadStav.EnterStop = False
        Me.BLookUpPripadStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpPripadStav, "BLookUpPripadStav")
        Me.BLookUpPripadStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpPripadStav.Name = "BLookUpPripadStav"
        Me.BLookUpPripadStav.NoCriteriaAutoHodnota = False
        Me.BLookUpPripadStav.NoUpAndDown = True
        Me.BLookUpPripadStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpPripadStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpPripadStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpPripadStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpPripadStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpPripadStav.Properties.NullText = resources.GetString("BLookUpPripadStav.Properties.NullText")
        Me.BLookUpPripadStav.StyleController = Me.BLayoutControl1
        Me.BLookUpPripadStav.VypniTriBodkyTlacitka = False
        '
        'BCalcEditTrvaniePlan
        '
        Me.BCalcEditTrvaniePlan.EnterIndex = 0
        Me.BCalcEditTrvaniePlan.EnterMoveNextControl = True
        Me.BCalcEditTrvaniePlan.EnterStop = False
        Me.BCalcEditTrvaniePlan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditTrvaniePlan, "BCalcEditTrvaniePlan")
        Me.BCalcEditTrvaniePlan.Name = "BCalcEditTrvaniePlan"
        Me.BCalcEditTrvaniePlan.NemenitDisabledColor = False
        Me.BCalcEditTrvaniePlan.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvaniePlan.NezobrazovatNulu = False
        Me.BCalcEditTrvaniePlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvaniePlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.NoUpAndDown = False
        Me.BMemoEditKomentar.Properties.NullText = resources.GetString("BMemoEditKomentar.Properties.NullText")
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'BDateEditZmenene
        '
        resources.ApplyResources(Me.BDateEditZmenene, "BDateEditZmenene")
        Me.BDateEditZmenene.EnterIndex = 0
        Me.BDateEditZmenene.EnterMoveNextControl = True
        Me.BDateEditZmenene.EnterStop = False
        Me.BDateEditZmenene.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmenene.Name = "BDateEditZmenene"
        Me.BDateEditZmenene.NoUpAndDown = True
        Me.BDateEditZmenene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZmenene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZmenene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZmenene.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BDateEditZmenene.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditZmenene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZmenene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZmenene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZmenene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZmenene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZmenene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZmenene.Properties.Mask.EditMask = resources.GetString("BDateEditZmenene.Properties.Mask.EditMask")
        Me.BDateEditZmenene.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZmenene.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZmenene.Properties.ShowWeekNumbers = True
        Me.BDateEditZmenene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZmenene.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxDalsiZodp
        '
        Me.BCheckedComboBoxDalsiZodp.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiZodp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxDalsiZodp, "BCheckedComboBoxDalsiZodp")
        Me.BCheckedComboBoxDalsiZodp.Name = "BCheckedComboBoxDalsiZodp"
        Me.BCheckedComboBoxDalsiZodp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiZodp.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiZodp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiZodp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxDalsiZodp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxDalsiZodp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiZodp.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxDalsiVykon
        '
        Me.BCheckedComboBoxDalsiVykon.EnterMoveNextControl = True
        Me.BCheckedComboBoxDalsiVykon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxDalsiVykon, "BCheckedComboBoxDalsiVykon")
        Me.BCheckedComboBoxDalsiVykon.Name = "BCheckedComboBoxDalsiVykon"
        Me.BCheckedComboBoxDalsiVykon.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDalsiVykon.NoUpAndDown = False
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDalsiVykon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDalsiVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxDalsiVykon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxDalsiVykon.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDalsiVykon.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxSleduju
        '
        Me.BCheckedComboBoxSleduju.EnterMoveNextControl = True
        Me.BCheckedComboBoxSleduju.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxSleduju, "BCheckedComboBoxSleduju")
        Me.BCheckedComboBoxSleduju.Name = "BCheckedComboBoxSleduju"
        Me.BCheckedComboBoxSleduju.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSleduju.NoUpAndDown = False
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSleduju.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSleduju.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxSleduju.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub
End Class
