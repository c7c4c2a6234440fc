Namespace EcoSun.Win.Pam
Partial Class EditRegistracnyListFO
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRegistracnyListFO))
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BDateEditVznikZmeny.EnterStop = False
        Me.BDateEditVznikZmeny.HodnotaAutomatickyPamatat = False
        Me.BDateEditVznikZmeny.MenuManager = Me.BarManagerEdit
        Me.BDateEditVznikZmeny.Name = "BDateEditVznikZmeny"
        Me.BDateEditVznikZmeny.NoUpAndDown = True
        Me.BDateEditVznikZmeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVznikZmeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditVznikZmeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVznikZmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikZmeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikZmeny.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditVznikZmeny.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVznikZmeny.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVznikZmeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVznikZmeny.Properties.Mask.EditMask = resources.GetString("BDateEditVznikZmeny.Properties.Mask.EditMask")
        Me.BDateEditVznikZmeny.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVznikZmeny.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVznikZmeny.Properties.ShowWeekNumbers = True
        Me.BDateEditVznikZmeny.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVznikZmeny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDovodPrerusenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDovodPrerusenia.DetailMember = Nothing
        Me.BLookUpEditXnoDovodPrerusenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDovodPrerusenia.EnterIndex = CType(0, Short)
        Me.BLookUpEditXnoDovodPrerusenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDovodPrerusenia.EnterStop = False
        Me.BLookUpEditXnoDovodPrerusenia.Funkcie = Nothing
        Me.BLookUpEditXnoDovodPrerusenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDovodPrerusenia, "BLookUpEditXnoDovodPrerusenia")
        Me.BLookUpEditXnoDovodPrerusenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDovodPrerusenia.Name = "BLookUpEditXnoDovodPrerusenia"
        Me.BLookUpEditXnoDovodPrerusenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDovodPrerusenia.NoUpAndDown = True
        Me.BLookUpEditXnoDovodPrerusenia.ParentObject = Nothing
        Me.BLookUpEditXnoDovodPrerusenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDovodPrerusenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDovodPrerusenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDovodPrerusenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDovodPrerusenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDovodPrerusenia.Properties.NullText = resources.GetString("BLookUpEditXnoDovodPrerusenia.Properties.NullText")
        Me.BLookUpEditXnoDovodPrerusenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDovodPrerusenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDovodPrerusenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDovodPrerusenia.VypniNovy = False
        Me.BLookUpEditXnoDovodPrerusenia.VypniTriBodkyTlacitka = False
        Me.BRadioGroupPracPomerTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupPracPomerTyp, "BRadioGroupPracPomerTyp")
        Me.BRadioGroupPracPomerTyp.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupPracPomerTyp.Name = "BRadioGroupPracPomerTyp"
        Me.BRadioGroupPracPomerTyp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupPracPomerTyp.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupPracPomerTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupPracPomerTyp.Properties.Columns = 2
        Me.BRadioGroupPracPomerTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupPracPomerTyp.Properties.Items"), Object), resources.GetString("BRadioGroupPracPomerTyp.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(resources.GetObject("BRadioGroupPracPomerTyp.Properties.Items2"), Object), resources.GetString("BRadioGroupPracPomerTyp.Properties.Items3"))})
        Me.BRadioGroupPracPomerTyp.StyleController = Me.BLayoutControl1
        Me.BTextEditVykonPraceStat.EnterIndex = CType(0, Short)
        Me.BTextEditVykonPraceStat.EnterMoveNextControl = True
        Me.BTextEditVykonPraceStat.EnterStop = False
        Me.BTextEditVykonPraceStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVykonPraceStat, "BTextEditVykonPraceStat")
        Me.BTextEditVykonPraceStat.Name = "BTextEditVykonPraceStat"
        Me.BTextEditVykonPraceStat.NoUpAndDown = True
        Me.BTextEditVykonPraceStat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVykonPraceStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVykonPraceStat.ReadOnlyKeepNormalColors = True
        Me.BTextEditVykonPraceStat.StyleController = Me.BLayoutControl1
        Me.BTextEditPracovnyPomerKod.EnterIndex = CType(0, Short)
        Me.BTextEditPracovnyPomerKod.EnterMoveNextControl = True
        Me.BTextEditPracovnyPomerKod.EnterStop = False
        Me.BTextEditPracovnyPomerKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPracovnyPomerKod, "BTextEditPracovnyPomerKod")
        Me.BTextEditPracovnyPomerKod.Name = "BTextEditPracovnyPomerKod"
        Me.BTextEditPracovnyPomerKod.NoUpAndDown = True
        Me.BTextEditPracovnyPomerKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPracovnyPomerKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPracovnyPomerKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovnyPomerKod.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditZruseniePrihlasenia, "BDateEditZruseniePrihlasenia")
        Me.BDateEditZruseniePrihlasenia.EnterIndex = CType(0, Short)
        Me.BDateEditZruseniePrihlasenia.EnterMoveNextControl = True
        Me.BDateEditZruseniePrihlasenia.EnterStop = False
        Me.BDateEditZruseniePrihlasenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditZruseniePrihlasenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditZruseniePrihlasenia.Name = "BDateEditZruseniePrihlasenia"
        Me.BDateEditZruseniePrihlasenia.NoUpAndDown = True
        Me.BDateEditZruseniePrihlasenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZruseniePrihlasenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZruseniePrihlasenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZruseniePrihlasenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZruseniePrihlasenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZruseniePrihlasenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZruseniePrihlasenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZruseniePrihlasenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZruseniePrihlasenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZruseniePrihlasenia.Properties.Mask.EditMask = resources.GetString("BDateEditZruseniePrihlasenia.Properties.Mask.EditMask")
        Me.BDateEditZruseniePrihlasenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZruseniePrihlasenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZruseniePrihlasenia.Properties.ShowWeekNumbers = True
        Me.BDateEditZruseniePrihlasenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZruseniePrihlasenia.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditKoniecRD, "BDateEditKoniecRD")
        Me.BDateEditKoniecRD.EnterIndex = CType(0, Short)
        Me.BDateEditKoniecRD.EnterMoveNextControl = True
        Me.BDateEditKoniecRD.EnterStop = False
        Me.BDateEditKoniecRD.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniecRD.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniecRD.Name = "BDateEditKoniecRD"
        Me.BDateEditKoniecRD.NoUpAndDown = True
        Me.BDateEditKoniecRD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniecRD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniecRD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniecRD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniecRD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniecRD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniecRD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniecRD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniecRD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniecRD.Properties.Mask.EditMask = resources.GetString("BDateEditKoniecRD.Properties.Mask.EditMask")
        Me.BDateEditKoniecRD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniecRD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniecRD.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniecRD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniecRD.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditZaciatokRD, "BDateEditZaciatokRD")
        Me.BDateEditZaciatokRD.EnterIndex = CType(0, Short)
        Me.BDateEditZaciatokRD.EnterMoveNextControl = True
        Me.BDateEditZaciatokRD.EnterStop = False
        Me.BDateEditZaciatokRD.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatokRD.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatokRD.Name = "BDateEditZaciatokRD"
        Me.BDateEditZaciatokRD.NoUpAndDown = True
        Me.BDateEditZaciatokRD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatokRD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatokRD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatokRD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatokRD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatokRD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatokRD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatokRD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatokRD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatokRD.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatokRD.Properties.Mask.EditMask")
        Me.BDateEditZaciatokRD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatokRD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatokRD.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatokRD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatokRD.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditKoniecMD, "BDateEditKoniecMD")
        Me.BDateEditKoniecMD.EnterIndex = CType(0, Short)
        Me.BDateEditKoniecMD.EnterMoveNextControl = True
        Me.BDateEditKoniecMD.EnterStop = False
        Me.BDateEditKoniecMD.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniecMD.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniecMD.Name = "BDateEditKoniecMD"
        Me.BDateEditKoniecMD.NoUpAndDown = True
        Me.BDateEditKoniecMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniecMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditKoniecMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditKoniecMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniecMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniecMD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniecMD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniecMD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniecMD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniecMD.Properties.Mask.EditMask = resources.GetString("BDateEditKoniecMD.Properties.Mask.EditMask")
        Me.BDateEditKoniecMD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniecMD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniecMD.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniecMD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniecMD.StyleController = Me.BLayoutControl1
        Me.BDateEditZaciatokMD.AllowDrop = True
        resources.ApplyResources(Me.BDateEditZaciatokMD, "BDateEditZaciatokMD")
        Me.BDateEditZaciatokMD.EnterIndex = CType(0, Short)
        Me.BDateEditZaciatokMD.EnterMoveNextControl = True
        Me.BDateEditZaciatokMD.EnterStop = False
        Me.BDateEditZaciatokMD.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatokMD.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatokMD.Name = "BDateEditZaciatokMD"
        Me.BDateEditZaciatokMD.NoUpAndDown = True
        Me.BDateEditZaciatokMD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatokMD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZaciatokMD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZaciatokMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatokMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatokMD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatokMD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatokMD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatokMD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatokMD.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatokMD.Properties.Mask.EditMask")
        Me.BDateEditZaciatokMD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatokMD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatokMD.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatokMD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatokMD.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditNarodenieDietata, "BDateEditNarodenieDietata")
        Me.BDateEditNarodenieDietata.EnterIndex = CType(0, Short)
        Me.BDateEditNarodenieDietata.EnterMoveNextControl = True
        Me.BDateEditNarodenieDietata.EnterStop = False
        Me.BDateEditNarodenieDietata.HodnotaAutomatickyPamatat = False
        Me.BDateEditNarodenieDietata.MenuManager = Me.BarManagerEdit
        Me.BDateEditNarodenieDietata.Name = "BDateEditNarodenieDietata"
        Me.BDateEditNarodenieDietata.NoUpAndDown = True
        Me.BDateEditNarodenieDietata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditNarodenieDietata.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditNarodenieDietata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditNarodenieDietata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNarodenieDietata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditNarodenieDietata.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditNarodenieDietata.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditNarodenieDietata.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditNarodenieDietata.Properties.Mask.EditMask = resources.GetString("BDateEditNarodenieDietata.Properties.Mask.EditMask")
        Me.BDateEditNarodenieDietata.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditNarodenieDietata.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditNarodenieDietata.Properties.ShowWeekNumbers = True
        Me.BDateEditNarodenieDietata.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditNarodenieDietata.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditZanikPrerusenia, "BDateEditZanikPrerusenia")
        Me.BDateEditZanikPrerusenia.EnterIndex = CType(0, Short)
        Me.BDateEditZanikPrerusenia.EnterMoveNextControl = True
        Me.BDateEditZanikPrerusenia.EnterStop = False
        Me.BDateEditZanikPrerusenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditZanikPrerusenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditZanikPrerusenia.Name = "BDateEditZanikPrerusenia"
        Me.BDateEditZanikPrerusenia.NoUpAndDown = True
        Me.BDateEditZanikPrerusenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZanikPrerusenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZanikPrerusenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZanikPrerusenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZanikPrerusenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZanikPrerusenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZanikPrerusenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZanikPrerusenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZanikPrerusenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZanikPrerusenia.Properties.Mask.EditMask = resources.GetString("BDateEditZanikPrerusenia.Properties.Mask.EditMask")
        Me.BDateEditZanikPrerusenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZanikPrerusenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZanikPrerusenia.Properties.ShowWeekNumbers = True
        Me.BDateEditZanikPrerusenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZanikPrerusenia.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditVznikPrerusenia, "BDateEditVznikPrerusenia")
        Me.BDateEditVznikPrerusenia.EnterIndex = CType(0, Short)
        Me.BDateEditVznikPrerusenia.EnterMoveNextControl = True
        Me.BDateEditVznikPrerusenia.EnterStop = False
        Me.BDateEditVznikPrerusenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditVznikPrerusenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditVznikPrerusenia.Name = "BDateEditVznikPrerusenia"
        Me.BDateEditVznikPrerusenia.NoUpAndDown = True
        Me.BDateEditVznikPrerusenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVznikPrerusenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditVznikPrerusenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVznikPrerusenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikPrerusenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikPrerusenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditVznikPrerusenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVznikPrerusenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVznikPrerusenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVznikPrerusenia.Properties.Mask.EditMask = resources.GetString("BDateEditVznikPrerusenia.Properties.Mask.EditMask")
        Me.BDateEditVznikPrerusenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVznikPrerusenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVznikPrerusenia.Properties.ShowWeekNumbers = True
        Me.BDateEditVznikPrerusenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVznikPrerusenia.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditVznikPravVztahu, "BDateEditVznikPravVztahu")
        Me.BDateEditVznikPravVztahu.EnterIndex = CType(0, Short)
        Me.BDateEditVznikPravVztahu.EnterMoveNextControl = True
        Me.BDateEditVznikPravVztahu.EnterStop = False
        Me.BDateEditVznikPravVztahu.HodnotaAutomatickyPamatat = False
        Me.BDateEditVznikPravVztahu.MenuManager = Me.BarManagerEdit
        Me.BDateEditVznikPravVztahu.Name = "BDateEditVznikPravVztahu"
        Me.BDateEditVznikPravVztahu.NoUpAndDown = True
        Me.BDateEditVznikPravVztahu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVznikPravVztahu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditVznikPravVztahu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVznikPravVztahu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikPravVztahu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikPravVztahu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditVznikPravVztahu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVznikPravVztahu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVznikPravVztahu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVznikPravVztahu.Properties.Mask.EditMask = resources.GetString("BDateEditVznikPravVztahu.Properties.Mask.EditMask")
        Me.BDateEditVznikPravVztahu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVznikPravVztahu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVznikPravVztahu.Properties.ShowWeekNumbers = True
        Me.BDateEditVznikPravVztahu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVznikPravVztahu.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditZanikPoistenia, "BDateEditZanikPoistenia")
        Me.BDateEditZanikPoistenia.EnterIndex = CType(0, Short)
        Me.BDateEditZanikPoistenia.EnterMoveNextControl = True
        Me.BDateEditZanikPoistenia.EnterStop = False
        Me.BDateEditZanikPoistenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditZanikPoistenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditZanikPoistenia.Name = "BDateEditZanikPoistenia"
        Me.BDateEditZanikPoistenia.NoUpAndDown = True
        Me.BDateEditZanikPoistenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZanikPoistenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditZanikPoistenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditZanikPoistenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZanikPoistenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZanikPoistenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZanikPoistenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZanikPoistenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZanikPoistenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZanikPoistenia.Properties.Mask.EditMask = resources.GetString("BDateEditZanikPoistenia.Properties.Mask.EditMask")
        Me.BDateEditZanikPoistenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZanikPoistenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZanikPoistenia.Properties.ShowWeekNumbers = True
        Me.BDateEditZanikPoistenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZanikPoistenia.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BEnumGridLookUpEditTypRLFO, "BEnumGridLookUpEditTypRLFO")
        Me.BEnumGridLookUpEditTypRLFO.EnterIndex = CType(0, Short)
        Me.BEnumGridLookUpEditTypRLFO.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypRLFO.EnterStop = False
        Me.BEnumGridLookUpEditTypRLFO.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypRLFO.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypRLFO.Name = "BEnumGridLookUpEditTypRLFO"
        Me.BEnumGridLookUpEditTypRLFO.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypRLFO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypRLFO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypRLFO.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypRLFO.Properties.NullText")
        Me.BEnumGridLookUpEditTypRLFO.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditVznikPoistenia, "BDateEditVznikPoistenia")
        Me.BDateEditVznikPoistenia.EnterIndex = CType(0, Short)
        Me.BDateEditVznikPoistenia.EnterMoveNextControl = True
        Me.BDateEditVznikPoistenia.EnterStop = False
        Me.BDateEditVznikPoistenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditVznikPoistenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditVznikPoistenia.Name = "BDateEditVznikPoistenia"
        Me.BDateEditVznikPoistenia.NoUpAndDown = True
        Me.BDateEditVznikPoistenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVznikPoistenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditVznikPoistenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVznikPoistenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVznikPoistenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVznikPoistenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditVznikPoistenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVznikPoistenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVznikPoistenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVznikPoistenia.Properties.Mask.EditMask = resources.GetString("BDateEditVznikPoistenia.Properties.Mask.EditMask")
        Me.BDateEditVznikPoistenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVznikPoistenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVznikPoistenia.Properties.ShowWeekNumbers = True
        Me.BDateEditVznikPoistenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVznikPoistenia.StyleController = Me.BLayoutControl1
        Me.BTextEditPersonalistaRC.EnterIndex = CType(0, Short)
        Me.BTextEditPersonalistaRC.EnterMoveNextControl = True
        Me.BTextEditPersonalistaRC.EnterStop = False
        Me.BTextEditPersonalistaRC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPersonalistaRC, "BTextEditPersonalistaRC")
        Me.BTextEditPersonalistaRC.MenuManager = Me.BarManagerEdit
        Me.BTextEditPersonalistaRC.Name = "BTextEditPersonalistaRC"
        Me.BTextEditPersonalistaRC.NoUpAndDown = True
        Me.BTextEditPersonalistaRC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPersonalistaRC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPersonalistaRC.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditPersonalistaRC.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditPersonalistaRC.Properties.Mask.EditMask = resources.GetString("BTextEditPersonalistaRC.Properties.Mask.EditMask")
        Me.BTextEditPersonalistaRC.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPersonalistaRC.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPersonalistaRC.ReadOnlyKeepNormalColors = True
        Me.BTextEditPersonalistaRC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPersonalista.DajLenPrezeranie = False
        Me.BLookUpEditPersonalista.DetailMember = Nothing
        Me.BLookUpEditPersonalista.EditValueObject = Nothing
        Me.BLookUpEditPersonalista.EnterIndex = CType(0, Short)
        Me.BLookUpEditPersonalista.EnterMoveNextControl = True
        Me.BLookUpEditPersonalista.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditPersonalista.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditPersonalista.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPersonalista, "BLookUpEditPersonalista")
        Me.BLookUpEditPersonalista.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPersonalista.Name = "BLookUpEditPersonalista"
        Me.BLookUpEditPersonalista.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPersonalista.NoUpAndDown = True
        Me.BLookUpEditPersonalista.ParentObject = Nothing
        Me.BLookUpEditPersonalista.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPersonalista.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPersonalista.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPersonalista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPersonalista.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPersonalista.Properties.NullText = resources.GetString("BLookUpEditPersonalista.Properties.NullText")
        Me.BLookUpEditPersonalista.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPersonalista.VypniEditTlacitka = True
        Me.BLookUpEditPersonalista.VypniGridTlacitko = False
        Me.BLookUpEditPersonalista.VypniNovy = False
        Me.BLookUpEditPersonalista.VypniTriBodkyTlacitka = False
        Me.BTextEditRodneCislo.EnterIndex = CType(0, Short)
        Me.BTextEditRodneCislo.EnterMoveNextControl = True
        Me.BTextEditRodneCislo.EnterStop = False
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = True
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCislo.Properties.Mask.AutoComplete = CType(resources.GetObject("BTextEditRodneCislo.Properties.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.BTextEditRodneCislo.Properties.Mask.EditMask = resources.GetString("BTextEditRodneCislo.Properties.Mask.EditMask")
        Me.BTextEditRodneCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRodneCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditVariabilnySymbol.EnterIndex = CType(0, Short)
        Me.BTextEditVariabilnySymbol.EnterMoveNextControl = True
        Me.BTextEditVariabilnySymbol.EnterStop = False
        Me.BTextEditVariabilnySymbol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVariabilnySymbol, "BTextEditVariabilnySymbol")
        Me.BTextEditVariabilnySymbol.MenuManager = Me.BarManagerEdit
        Me.BTextEditVariabilnySymbol.Name = "BTextEditVariabilnySymbol"
        Me.BTextEditVariabilnySymbol.NoUpAndDown = True
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
End Namespace
