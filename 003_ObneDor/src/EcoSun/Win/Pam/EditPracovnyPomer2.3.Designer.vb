Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        DirectCast(Me.bDateEditKoniecPP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("bDateEditKoniecPP.Properties.Mask.EditMask")
        DirectCast(Me.bDateEditKoniecPP.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("bDateEditKoniecPP.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditKoniecPP.Properties.ShowWeekNumbers = True
        Me.bDateEditKoniecPP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditKoniecPP.StyleController = Me.BLayoutControl1
        Me.BTextEditPamSOLLATRAPrispevok.EnterIndex = 0
        Me.BTextEditPamSOLLATRAPrispevok.EnterMoveNextControl = True
        Me.BTextEditPamSOLLATRAPrispevok.EnterStop = False
        Me.BTextEditPamSOLLATRAPrispevok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPamSOLLATRAPrispevok, "BTextEditPamSOLLATRAPrispevok")
        Me.BTextEditPamSOLLATRAPrispevok.Name = "BTextEditPamSOLLATRAPrispevok"
        Me.BTextEditPamSOLLATRAPrispevok.NoUpAndDown = True
        Me.BTextEditPamSOLLATRAPrispevok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPamSOLLATRAPrispevok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPamSOLLATRAPrispevok.ReadOnlyKeepNormalColors = True
        Me.BTextEditPamSOLLATRAPrispevok.StyleController = Me.BLayoutControl1
        Me.BTextEditPamSOLLATRAZmluva.EnterIndex = 0
        Me.BTextEditPamSOLLATRAZmluva.EnterMoveNextControl = True
        Me.BTextEditPamSOLLATRAZmluva.EnterStop = False
        Me.BTextEditPamSOLLATRAZmluva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPamSOLLATRAZmluva, "BTextEditPamSOLLATRAZmluva")
        Me.BTextEditPamSOLLATRAZmluva.Name = "BTextEditPamSOLLATRAZmluva"
        Me.BTextEditPamSOLLATRAZmluva.NoUpAndDown = True
        Me.BTextEditPamSOLLATRAZmluva.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPamSOLLATRAZmluva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPamSOLLATRAZmluva.ReadOnlyKeepNormalColors = True
        Me.BTextEditPamSOLLATRAZmluva.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPamSOLLATRA.DajLenPrezeranie = False
        Me.BLookUpEditXpcPamSOLLATRA.EditValueObject = Nothing
        Me.BLookUpEditXpcPamSOLLATRA.EnterIndex = 0
        Me.BLookUpEditXpcPamSOLLATRA.EnterMoveNextControl = True
        Me.BLookUpEditXpcPamSOLLATRA.EnterStop = False
        Me.BLookUpEditXpcPamSOLLATRA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPamSOLLATRA, "BLookUpEditXpcPamSOLLATRA")
        Me.BLookUpEditXpcPamSOLLATRA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPamSOLLATRA.Name = "BLookUpEditXpcPamSOLLATRA"
        Me.BLookUpEditXpcPamSOLLATRA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPamSOLLATRA.NoUpAndDown = True
        DirectCast(Me.BLookUpEditXpcPamSOLLATRA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPamSOLLATRA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPamSOLLATRA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPamSOLLATRA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPamSOLLATRA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPamSOLLATRA.Properties.NullText = resources.GetString("BLookUpEditXpcPamSOLLATRA.Properties.NullText")
        Me.BLookUpEditXpcPamSOLLATRA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPamSOLLATRA.VypniTriBodkyTlacitka = False
        Me.BComboBoxEditUvazokHodZP.Cursor = System.Windows.Forms.Cursors.Default
        Me.BComboBoxEditUvazokHodZP.EnterIndex = 0
        Me.BComboBoxEditUvazokHodZP.EnterStop = False
        Me.BComboBoxEditUvazokHodZP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditUvazokHodZP, "BComboBoxEditUvazokHodZP")
        Me.BComboBoxEditUvazokHodZP.Name = "BComboBoxEditUvazokHodZP"
        Me.BComboBoxEditUvazokHodZP.NoUpAndDown = False
        Me.BComboBoxEditUvazokHodZP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditUvazokHodZP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditUvazokHodZP.Properties.Items.AddRange(New Object() {resources.GetString("BComboBoxEditUvazokHodZP.Properties.Items"), resources.GetString("BComboBoxEditUvazokHodZP.Properties.Items1"), resources.GetString("BComboBoxEditUvazokHodZP.Properties.Items2")})
        Me.BComboBoxEditUvazokHodZP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditUvazokHodZP.StyleController = Me.BLayoutControl1
        Me.StupenNarocnosti.EnterIndex = 0
        Me.StupenNarocnosti.EnterStop = False
        Me.StupenNarocnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.StupenNarocnosti, "StupenNarocnosti")
        Me.StupenNarocnosti.Name = "StupenNarocnosti"
        Me.StupenNarocnosti.NoUpAndDown = False
        Me.StupenNarocnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("StupenNarocnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.StupenNarocnosti.Properties.Items.AddRange(New Object() {resources.GetString("StupenNarocnosti.Properties.Items"), resources.GetString("StupenNarocnosti.Properties.Items1"), resources.GetString("StupenNarocnosti.Properties.Items2"), resources.GetString("StupenNarocnosti.Properties.Items3"), resources.GetString("StupenNarocnosti.Properties.Items4"), resources.GetString("StupenNarocnosti.Properties.Items5")})
        Me.StupenNarocnosti.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.StupenNarocnosti.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BEnumGridLookUpEditTypPracPomeru, "BEnumGridLookUpEditTypPracPomeru")
        Me.BEnumGridLookUpEditTypPracPomeru.EnterIndex = 0
        Me.BEnumGridLookUpEditTypPracPomeru.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypPracPomeru.EnterStop = False
        Me.BEnumGridLookUpEditTypPracPomeru.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypPracPomeru.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypPracPomeru.Name = "BEnumGridLookUpEditTypPracPomeru"
        Me.BEnumGridLookUpEditTypPracPomeru.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypPracPomeru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypPracPomeru.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypPracPomeru.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypPracPomeru.Properties.NullText")
        Me.BEnumGridLookUpEditTypPracPomeru.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BEnumGridLookUpEditNaDobu, "BEnumGridLookUpEditNaDobu")
        Me.BEnumGridLookUpEditNaDobu.EnterIndex = 0
        Me.BEnumGridLookUpEditNaDobu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditNaDobu.EnterStop = False
        Me.BEnumGridLookUpEditNaDobu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditNaDobu.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditNaDobu.Name = "BEnumGridLookUpEditNaDobu"
        Me.BEnumGridLookUpEditNaDobu.NoUpAndDown = True
        Me.BEnumGridLookUpEditNaDobu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditNaDobu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditNaDobu.Properties.NullText = resources.GetString("BEnumGridLookUpEditNaDobu.Properties.NullText")
        Me.BEnumGridLookUpEditNaDobu.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BEnumGridLookUpEditPPPodlaZakona, "BEnumGridLookUpEditPPPodlaZakona")
        Me.BEnumGridLookUpEditPPPodlaZakona.EnterIndex = 0
        Me.BEnumGridLookUpEditPPPodlaZakona.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPPPodlaZakona.EnterStop = False
        Me.BEnumGridLookUpEditPPPodlaZakona.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditPPPodlaZakona.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPPPodlaZakona.Name = "BEnumGridLookUpEditPPPodlaZakona"
        Me.BEnumGridLookUpEditPPPodlaZakona.NoUpAndDown = True
        Me.BEnumGridLookUpEditPPPodlaZakona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditPPPodlaZakona.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditPPPodlaZakona.Properties.NullText = resources.GetString("BEnumGridLookUpEditPPPodlaZakona.Properties.NullText")
        Me.BEnumGridLookUpEditPPPodlaZakona.StyleController = Me.BLayoutControl1
        Me.BCheckEditInvalidne.EnterIndex = 0
        Me.BCheckEditInvalidne.EnterMoveNextControl = True
        Me.BCheckEditInvalidne.EnterStop = False
        Me.BCheckEditInvalidne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInvalidne, "BCheckEditInvalidne")
        Me.BCheckEditInvalidne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInvalidne.Name = "BCheckEditInvalidne"
        Me.BCheckEditInvalidne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditInvalidne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditInvalidne.Properties.Caption = resources.GetString("BCheckEditInvalidne.Properties.Caption")
        Me.BCheckEditInvalidne.Properties.ReadOnly = True
        Me.BCheckEditInvalidne.StyleController = Me.BLayoutControl1
        Me.BCheckEditFondPevne.EnterIndex = 0
        Me.BCheckEditFondPevne.EnterMoveNextControl = True
        Me.BCheckEditFondPevne.EnterStop = False
        Me.BCheckEditFondPevne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFondPevne, "BCheckEditFondPevne")
        Me.BCheckEditFondPevne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFondPevne.Name = "BCheckEditFondPevne"
        Me.BCheckEditFondPevne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditFondPevne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditFondPevne.Properties.Caption = resources.GetString("BCheckEditFondPevne.Properties.Caption")
        Me.BCheckEditFondPevne.StyleController = Me.BLayoutControl1
        Me.BCheckEditRezervnyFond.EnterIndex = 0
        Me.BCheckEditRezervnyFond.EnterMoveNextControl = True
        Me.BCheckEditRezervnyFond.EnterStop = False
        Me.BCheckEditRezervnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditRezervnyFond, "BCheckEditRezervnyFond")
        Me.BCheckEditRezervnyFond.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRezervnyFond.Name = "BCheckEditRezervnyFond"
        Me.BCheckEditRezervnyFond.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditRezervnyFond.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditRezervnyFond.Properties.Caption = resources.GetString("BCheckEditRezervnyFond.Properties.Caption")
        Me.BCheckEditRezervnyFond.Properties.ReadOnly = True
        Me.BCheckEditRezervnyFond.StyleController = Me.BLayoutControl1
        Me.BCheckEditGarancne.EnterIndex = 0
        Me.BCheckEditGarancne.EnterMoveNextControl = True
        Me.BCheckEditGarancne.EnterStop = False
        Me.BCheckEditGarancne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGarancne, "BCheckEditGarancne")
        Me.BCheckEditGarancne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGarancne.Name = "BCheckEditGarancne"
        Me.BCheckEditGarancne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditGarancne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditGarancne.Properties.Caption = resources.GetString("BCheckEditGarancne.Properties.Caption")
        Me.BCheckEditGarancne.Properties.ReadOnly = True
        Me.BCheckEditGarancne.StyleController = Me.BLayoutControl1
        Me.BCheckEditUrazove.EnterIndex = 0
        Me.BCheckEditUrazove.EnterMoveNextControl = True
        Me.BCheckEditUrazove.EnterStop = False
        Me.BCheckEditUrazove.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUrazove, "BCheckEditUrazove")
        Me.BCheckEditUrazove.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUrazove.Name = "BCheckEditUrazove"
        Me.BCheckEditUrazove.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUrazove.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUrazove.Properties.Caption = resources.GetString("BCheckEditUrazove.Properties.Caption")
        Me.BCheckEditUrazove.Properties.ReadOnly = True
        Me.BCheckEditUrazove.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoistenieVNezamestnanosti.EnterIndex = 0
        Me.BCheckEditPoistenieVNezamestnanosti.EnterMoveNextControl = True
        Me.BCheckEditPoistenieVNezamestnanosti.EnterStop = False
        Me.BCheckEditPoistenieVNezamestnanosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoistenieVNezamestnanosti, "BCheckEditPoistenieVNezamestnanosti")
        Me.BCheckEditPoistenieVNezamestnanosti.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoistenieVNezamestnanosti.Name = "BCheckEditPoistenieVNezamestnanosti"
        Me.BCheckEditPoistenieVNezamestnanosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPoistenieVNezamestnanosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPoistenieVNezamestnanosti.Properties.Caption = resources.GetString("BCheckEditPoistenieVNezamestnanosti.Properties.Caption")
        Me.BCheckEditPoistenieVNezamestnanosti.Properties.ReadOnly = True
        Me.BCheckEditPoistenieVNezamestnanosti.StyleController = Me.BLayoutControl1
        Me.BCheckEditNemocenske.EnterIndex = 0
        Me.BCheckEditNemocenske.EnterMoveNextControl = True
        Me.BCheckEditNemocenske.EnterStop = False
        Me.BCheckEditNemocenske.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNemocenske, "BCheckEditNemocenske")
        Me.BCheckEditNemocenske.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNemocenske.Name = "BCheckEditNemocenske"
        Me.BCheckEditNemocenske.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNemocenske.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNemocenske.Properties.Caption = resources.GetString("BCheckEditNemocenske.Properties.Caption")
        Me.BCheckEditNemocenske.Properties.ReadOnly = True
        Me.BCheckEditNemocenske.StyleController = Me.BLayoutControl1
        Me.BCheckEditStarobne.EnterIndex = 0
        Me.BCheckEditStarobne.EnterMoveNextControl = True
        Me.BCheckEditStarobne.EnterStop = False
        Me.BCheckEditStarobne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStarobne, "BCheckEditStarobne")
        Me.BCheckEditStarobne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStarobne.Name = "BCheckEditStarobne"
        Me.BCheckEditStarobne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStarobne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStarobne.Properties.Caption = resources.GetString("BCheckEditStarobne.Properties.Caption")
        Me.BCheckEditStarobne.Properties.ReadOnly = True
        Me.BCheckEditStarobne.StyleController = Me.BLayoutControl1
        Me.BCheckEditZdravotne.EnterIndex = 0
        Me.BCheckEditZdravotne.EnterMoveNextControl = True
        Me.BCheckEditZdravotne.EnterStop = False
        Me.BCheckEditZdravotne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdravotne, "BCheckEditZdravotne")
        Me.BCheckEditZdravotne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZdravotne.Name = "BCheckEditZdravotne"
        Me.BCheckEditZdravotne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZdravotne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZdravotne.Properties.Caption = resources.GetString("BCheckEditZdravotne.Properties.Caption")
        Me.BCheckEditZdravotne.Properties.ReadOnly = True
        Me.BCheckEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCheckEditUplatnitMinimum.EnterIndex = 0
        Me.BCheckEditUplatnitMinimum.EnterMoveNextControl = True
        Me.BCheckEditUplatnitMinimum.EnterStop = False
        Me.BCheckEditUplatnitMinimum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUplatnitMinimum, "BCheckEditUplatnitMinimum")
        Me.BCheckEditUplatnitMinimum.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUplatnitMinimum.Name = "BCheckEditUplatnitMinimum"
        Me.BCheckEditUplatnitMinimum.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUplatnitMinimum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUplatnitMinimum.Properties.Caption = resources.GetString("BCheckEditUplatnitMinimum.Properties.Caption")
        Me.BCheckEditUplatnitMinimum.StyleController = Me.BLayoutControl1
        Me.BCheckEditKontoPracovnehoCasu.EnterIndex = 0
        Me.BCheckEditKontoPracovnehoCasu.EnterMoveNextControl = True
        Me.BCheckEditKontoPracovnehoCasu.EnterStop = False
        Me.BCheckEditKontoPracovnehoCasu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontoPracovnehoCasu, "BCheckEditKontoPracovnehoCasu")
        Me.BCheckEditKontoPracovnehoCasu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKontoPracovnehoCasu.Name = "BCheckEditKontoPracovnehoCasu"
        Me.BCheckEditKontoPracovnehoCasu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKontoPracovnehoCasu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKontoPracovnehoCasu.Properties.Caption = resources.GetString("BCheckEditKontoPracovnehoCasu.Properties.Caption")
        Me.BCheckEditKontoPracovnehoCasu.StyleController = Me.BLayoutControl1
        Me.BCheckEditNepravidelnyPrijem.EnterIndex = 0
        Me.BCheckEditNepravidelnyPrijem.EnterMoveNextControl = True
        Me.BCheckEditNepravidelnyPrijem.EnterStop = False
        Me.BCheckEditNepravidelnyPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepravidelnyPrijem, "BCheckEditNepravidelnyPrijem")
        Me.BCheckEditNepravidelnyPrijem.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepravidelnyPrijem.Name = "BCheckEditNepravidelnyPrijem"
        Me.BCheckEditNepravidelnyPrijem.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNepravidelnyPrijem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepravidelnyPrijem.Properties.Caption = resources.GetString("BCheckEditNepravidelnyPrijem.Properties.Caption")
        Me.BCheckEditNepravidelnyPrijem.StyleController = Me.BLayoutControl1
        Me.BCheckEditVynimkaStudent.EnterIndex = 0
        Me.BCheckEditVynimkaStudent.EnterMoveNextControl = True
        Me.BCheckEditVynimkaStudent.EnterStop = False
        Me.BCheckEditVynimkaStudent.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVynimkaStudent, "BCheckEditVynimkaStudent")
        Me.BCheckEditVynimkaStudent.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVynimkaStudent.Name = "BCheckEditVynimkaStudent"
        Me.BCheckEditVynimkaStudent.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVynimkaStudent.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVynimkaStudent.Properties.Caption = resources.GetString("BCheckEditVynimkaStudent.Properties.Caption")
        Me.BCheckEditVynimkaStudent.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhRLFO.DajLenPrezeranie = False
        Me.BLookUpEditDruhRLFO.EditValueObject = Nothing
        Me.BLookUpEditDruhRLFO.EnterIndex = 0
        Me.BLookUpEditDruhRLFO.EnterMoveNextControl = True
        Me.BLookUpEditDruhRLFO.EnterStop = False
        Me.BLookUpEditDruhRLFO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhRLFO, "BLookUpEditDruhRLFO")
        Me.BLookUpEditDruhRLFO.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhRLFO.Name = "BLookUpEditDruhRLFO"
        Me.BLookUpEditDruhRLFO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhRLFO.NoUpAndDown = True
        DirectCast(Me.BLookUpEditDruhRLFO.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhRLFO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhRLFO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhRLFO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhRLFO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhRLFO.Properties.NullText = resources.GetString("BLookUpEditDruhRLFO.Properties.NullText")
        Me.BLookUpEditDruhRLFO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhRLFO.VypniTriBodkyTlacitka = True
        Me.BLookUpEditDruhZamestnania.DajLenPrezeranie = False
        Me.BLookUpEditDruhZamestnania.EditValueObject = Nothing
        Me.BLookUpEditDruhZamestnania.EnterIndex = 0
        Me.BLookUpEditDruhZamestnania.EnterMoveNextControl = True
        Me.BLookUpEditDruhZamestnania.EnterStop = False
        Me.BLookUpEditDruhZamestnania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhZamestnania, "BLookUpEditDruhZamestnania")
        Me.BLookUpEditDruhZamestnania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhZamestnania.Name = "BLookUpEditDruhZamestnania"
        Me.BLookUpEditDruhZamestnania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhZamestnania.NoUpAndDown = True
        DirectCast(Me.BLookUpEditDruhZamestnania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhZamestnania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhZamestnania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhZamestnania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhZamestnania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhZamestnania.Properties.NullText = resources.GetString("BLookUpEditDruhZamestnania.Properties.NullText")
        Me.BLookUpEditDruhZamestnania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhZamestnania.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditObecPracoviska.CriteriaIgnorovat = False
        Me.BSearchLookUpEditObecPracoviska.DajLenPrezeranie = False
        Me.BSearchLookUpEditObecPracoviska.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditObecPracoviska, "BSearchLookUpEditObecPracoviska")
        Me.BSearchLookUpEditObecPracoviska.EditValueObject = Nothing
        Me.BSearchLookUpEditObecPracoviska.EnterIndex = 0
        Me.BSearchLookUpEditObecPracoviska.EnterMoveNextControl = True
        Me.BSearchLookUpEditObecPracoviska.EnterStop = False
        Me.BSearchLookUpEditObecPracoviska.Funkcie = Nothing
        Me.BSearchLookUpEditObecPracoviska.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditObecPracoviska.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditObecPracoviska.Name = "BSearchLookUpEditObecPracoviska"
        Me.BSearchLookUpEditObecPracoviska.NoUpAndDown = True
        Me.BSearchLookUpEditObecPracoviska.OknoZVonka = False
        Me.BSearchLookUpEditObecPracoviska.ParentObject = Nothing
        DirectCast(Me.BSearchLookUpEditObecPracoviska.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditObecPracoviska.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditObecPracoviska.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditObecPracoviska.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditObecPracoviska.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditObecPracoviska.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditObecPracoviska.Properties.NullText = resources.GetString("BSearchLookUpEditObecPracoviska.Properties.NullText")
        Me.BSearchLookUpEditObecPracoviska.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditObecPracoviska.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditObecPracoviska.VypniEditTlacitka = False
        Me.BSearchLookUpEditObecPracoviska.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditObecPracoviska.ZapniPictureButtons = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.BTextEditNazovPracPozicie.EnterIndex = 0
        Me.BTextEditNazovPracPozicie.EnterMoveNextControl = True
        Me.BTextEditNazovPracPozicie.EnterStop = False
        Me.BTextEditNazovPracPozicie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovPracPozicie, "BTextEditNazovPracPozicie")
        Me.BTextEditNazovPracPozicie.Name = "BTextEditNazovPracPozicie"
        Me.BTextEditNazovPracPozicie.NoUpAndDown = True
        Me.BTextEditNazovPracPozicie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazovPracPozicie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovPracPozicie.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovPracPozicie.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpKodISCO08.CriteriaIgnorovat = False
        Me.BSearchLookUpKodISCO08.DajLenPrezeranie = False
        Me.BSearchLookUpKodISCO08.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpKodISCO08, "BSearchLookUpKodISCO08")
        Me.BSearchLookUpKodISCO08.EditValueObject = Nothing
        Me.BSearchLookUpKodISCO08.EnterIndex = 0
        Me.BSearchLookUpKodISCO08.EnterMoveNextControl = True
        Me.BSearchLookUpKodISCO08.EnterStop = False
        Me.BSearchLookUpKodISCO08.Funkcie = Nothing
        Me.BSearchLookUpKodISCO08.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpKodISCO08.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpKodISCO08.Name = "BSearchLookUpKodISCO08"
        Me.BSearchLookUpKodISCO08.NoUpAndDown = True
        Me.BSearchLookUpKodISCO08.OknoZVonka = False
        Me.BSearchLookUpKodISCO08.ParentObject = Nothing
        DirectCast(Me.BSearchLookUpKodISCO08.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpKodISCO08.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpKodISCO08.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpKodISCO08.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpKodISCO08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpKodISCO08.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpKodISCO08.Properties.NullText = resources.GetString("BSearchLookUpKodISCO08.Properties.NullText")
        Me.BSearchLookUpKodISCO08.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpKodISCO08.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpKodISCO08.VypniEditTlacitka = False
        Me.BSearchLookUpKodISCO08.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpKodISCO08.ZapniPictureButtons = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.BTextEditUvazokHodin.EnterIndex = 0
        Me.BTextEditUvazokHodin.EnterMoveNextControl = True
        Me.BTextEditUvazokHodin.EnterStop = False
        Me.BTextEditUvazokHodin.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUvazokHodin, "BTextEditUvazokHodin")
        Me.BTextEditUvazokHodin.Name = "BTextEditUvazokHodin"
        Me.BTextEditUvazokHodin.NoUpAndDown = True
        Me.BTextEditUvazokHodin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUvazokHodin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUvazokHodin.ReadOnlyKeepNormalColors = True
        Me.BTextEditUvazokHodin.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlanovaciKalendar.DajLenPrezeranie = False
        Me.BLookUpEditPlanovaciKalendar.EditValueObject = Nothing
        Me.BLookUpEditPlanovaciKalendar.EnterIndex = 0
        Me.BLookUpEditPlanovaciKalendar.EnterMoveNextControl = True
        Me.BLookUpEditPlanovaciKalendar.EnterStop = False
        Me.BLookUpEditPlanovaciKalendar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPlanovaciKalendar, "BLookUpEditPlanovaciKalendar")
        Me.BLookUpEditPlanovaciKalendar.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPlanovaciKalendar.Name = "BLookUpEditPlanovaciKalendar"
        Me.BLookUpEditPlanovaciKalendar.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPlanovaciKalendar.NoUpAndDown = True
        DirectCast(Me.BLookUpEditPlanovaciKalendar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPlanovaciKalendar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPlanovaciKalendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPlanovaciKalendar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPlanovaciKalendar.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPlanovaciKalendar.Properties.NullText = resources.GetString("BLookUpEditPlanovaciKalendar.Properties.NullText")
        Me.BLookUpEditPlanovaciKalendar.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPlanovaciKalendar.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhPracPomeru, "BEnumGridLookUpEditDruhPracPomeru")
        Me.BEnumGridLookUpEditDruhPracPomeru.EnterIndex = 0
        Me.BEnumGridLookUpEditDruhPracPomeru.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhPracPomeru.EnterStop = False
        Me.BEnumGridLookUpEditDruhPracPomeru.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditDruhPracPomeru.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhPracPomeru.Name = "BEnumGridLookUpEditDruhPracPomeru"
        Me.BEnumGridLookUpEditDruhPracPomeru.NoUpAndDown = True
        Me.BEnumGridLookUpEditDruhPracPomeru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhPracPomeru.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhPracPomeru.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhPracPomeru.Properties.NullText")
        Me.BEnumGridLookUpEditDruhPracPomeru.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditZaciatok, "BDateEditZaciatok")
        Me.BDateEditZaciatok.EnterIndex = 0
        Me.BDateEditZaciatok.EnterMoveNextControl = True
        Me.BDateEditZaciatok.EnterStop = False
        Me.BDateEditZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatok.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatok.Name = "BDateEditZaciatok"
        Me.BDateEditZaciatok.NoUpAndDown = True
        DirectCast(Me.BDateEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatok.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatok.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditZaciatok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        DirectCast(Me.BDateEditZaciatok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditZaciatok.Properties.Mask.EditMask")
        Me.BDateEditZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatok.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatok.StyleController = Me.BLayoutControl1
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BTextEditMiestoVykonuPrace, "BTextEditMiestoVykonuPrace")
        Me.BTextEditMiestoVykonuPrace.MenuManager = Me.BarManagerEdit
        Me.BTextEditMiestoVykonuPrace.Name = "BTextEditMiestoVykonuPrace"
        Me.BTextEditMiestoVykonuPrace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditMiestoVykonuPrace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub

End Class
End Namespace
