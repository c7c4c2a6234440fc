Partial Class parPeriferiaDorraTix
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Poznámka: Nasledujúca procedúra je vyžadovaná návrhárom Windows Form
    'Môže sa modifikovať pomocou návrhára Windows Form.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaDorraTix))
        Me.BLookUpEditObjSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObjSklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObjSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObjSklad.VypniTriBodkyTlacitka = False
        Me.BImageComboBoxEditCena.EnterIndex = 0
        Me.BImageComboBoxEditCena.EnterStop = False
        Me.BImageComboBoxEditCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCena, "BImageComboBoxEditCena")
        Me.BImageComboBoxEditCena.Name = "BImageComboBoxEditCena"
        Me.BImageComboBoxEditCena.NoUpAndDown = True
        Me.BImageComboBoxEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCena.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrevVPP3.EnterIndex = 0
        Me.BImageComboBoxEditPrevVPP3.EnterStop = False
        Me.BImageComboBoxEditPrevVPP3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrevVPP3, "BImageComboBoxEditPrevVPP3")
        Me.BImageComboBoxEditPrevVPP3.Name = "BImageComboBoxEditPrevVPP3"
        Me.BImageComboBoxEditPrevVPP3.NoUpAndDown = True
        Me.BImageComboBoxEditPrevVPP3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrevVPP3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrevVPP3.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrevVPP2.EnterIndex = 0
        Me.BImageComboBoxEditPrevVPP2.EnterStop = False
        Me.BImageComboBoxEditPrevVPP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrevVPP2, "BImageComboBoxEditPrevVPP2")
        Me.BImageComboBoxEditPrevVPP2.Name = "BImageComboBoxEditPrevVPP2"
        Me.BImageComboBoxEditPrevVPP2.NoUpAndDown = True
        Me.BImageComboBoxEditPrevVPP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrevVPP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrevVPP2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrevVPP1.EnterIndex = 0
        Me.BImageComboBoxEditPrevVPP1.EnterStop = False
        Me.BImageComboBoxEditPrevVPP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrevVPP1, "BImageComboBoxEditPrevVPP1")
        Me.BImageComboBoxEditPrevVPP1.Name = "BImageComboBoxEditPrevVPP1"
        Me.BImageComboBoxEditPrevVPP1.NoUpAndDown = True
        Me.BImageComboBoxEditPrevVPP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrevVPP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrevVPP1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrevVPH2.EnterIndex = 0
        Me.BImageComboBoxEditPrevVPH2.EnterStop = False
        Me.BImageComboBoxEditPrevVPH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrevVPH2, "BImageComboBoxEditPrevVPH2")
        Me.BImageComboBoxEditPrevVPH2.Name = "BImageComboBoxEditPrevVPH2"
        Me.BImageComboBoxEditPrevVPH2.NoUpAndDown = True
        Me.BImageComboBoxEditPrevVPH2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrevVPH2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrevVPH2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrevVPH1.EnterIndex = 0
        Me.BImageComboBoxEditPrevVPH1.EnterStop = False
        Me.BImageComboBoxEditPrevVPH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrevVPH1, "BImageComboBoxEditPrevVPH1")
        Me.BImageComboBoxEditPrevVPH1.Name = "BImageComboBoxEditPrevVPH1"
        Me.BImageComboBoxEditPrevVPH1.NoUpAndDown = True
        Me.BImageComboBoxEditPrevVPH1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrevVPH1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrevVPH1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPrevTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditPrevTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditPrevTypDokladu.EnterIndex = 0
        Me.BLookUpEditPrevTypDokladu.EnterStop = False
        Me.BLookUpEditPrevTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPrevTypDokladu, "BLookUpEditPrevTypDokladu")
        Me.BLookUpEditPrevTypDokladu.Name = "BLookUpEditPrevTypDokladu"
        Me.BLookUpEditPrevTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPrevTypDokladu.NoUpAndDown = True
        Me.BLookUpEditPrevTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPrevTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPrevTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPrevTypDokladu.VypniTriBodkyTlacitka = False
        Me.BImageComboBoxEditInvVPP3.EnterIndex = 0
        Me.BImageComboBoxEditInvVPP3.EnterStop = False
        Me.BImageComboBoxEditInvVPP3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditInvVPP3, "BImageComboBoxEditInvVPP3")
        Me.BImageComboBoxEditInvVPP3.Name = "BImageComboBoxEditInvVPP3"
        Me.BImageComboBoxEditInvVPP3.NoUpAndDown = True
        Me.BImageComboBoxEditInvVPP3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditInvVPP3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditInvVPP3.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditInvVPP2.EnterIndex = 0
        Me.BImageComboBoxEditInvVPP2.EnterStop = False
        Me.BImageComboBoxEditInvVPP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditInvVPP2, "BImageComboBoxEditInvVPP2")
        Me.BImageComboBoxEditInvVPP2.Name = "BImageComboBoxEditInvVPP2"
        Me.BImageComboBoxEditInvVPP2.NoUpAndDown = True
        Me.BImageComboBoxEditInvVPP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditInvVPP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditInvVPP2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditInvVPP1.EnterIndex = 0
        Me.BImageComboBoxEditInvVPP1.EnterStop = False
        Me.BImageComboBoxEditInvVPP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditInvVPP1, "BImageComboBoxEditInvVPP1")
        Me.BImageComboBoxEditInvVPP1.Name = "BImageComboBoxEditInvVPP1"
        Me.BImageComboBoxEditInvVPP1.NoUpAndDown = True
        Me.BImageComboBoxEditInvVPP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditInvVPP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditInvVPP1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditInvVPH2.EnterIndex = 0
        Me.BImageComboBoxEditInvVPH2.EnterStop = False
        Me.BImageComboBoxEditInvVPH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditInvVPH2, "BImageComboBoxEditInvVPH2")
        Me.BImageComboBoxEditInvVPH2.Name = "BImageComboBoxEditInvVPH2"
        Me.BImageComboBoxEditInvVPH2.NoUpAndDown = True
        Me.BImageComboBoxEditInvVPH2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditInvVPH2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditInvVPH2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditInvVPH1.EnterIndex = 0
        Me.BImageComboBoxEditInvVPH1.EnterStop = False
        Me.BImageComboBoxEditInvVPH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditInvVPH1, "BImageComboBoxEditInvVPH1")
        Me.BImageComboBoxEditInvVPH1.Name = "BImageComboBoxEditInvVPH1"
        Me.BImageComboBoxEditInvVPH1.NoUpAndDown = True
        Me.BImageComboBoxEditInvVPH1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditInvVPH1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditInvVPH1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditInvTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditInvTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditInvTypDokladu.EnterIndex = 0
        Me.BLookUpEditInvTypDokladu.EnterStop = False
        Me.BLookUpEditInvTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditInvTypDokladu, "BLookUpEditInvTypDokladu")
        Me.BLookUpEditInvTypDokladu.Name = "BLookUpEditInvTypDokladu"
        Me.BLookUpEditInvTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditInvTypDokladu.NoUpAndDown = True
        Me.BLookUpEditInvTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditInvTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditInvTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditInvTypDokladu.VypniTriBodkyTlacitka = False
        Me.BImageComboBoxEditObjVPP3.EnterIndex = 0
        Me.BImageComboBoxEditObjVPP3.EnterStop = False
        Me.BImageComboBoxEditObjVPP3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditObjVPP3, "BImageComboBoxEditObjVPP3")
        Me.BImageComboBoxEditObjVPP3.Name = "BImageComboBoxEditObjVPP3"
        Me.BImageComboBoxEditObjVPP3.NoUpAndDown = True
        Me.BImageComboBoxEditObjVPP3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditObjVPP3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditObjVPP3.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditObjVPP2.EnterIndex = 0
        Me.BImageComboBoxEditObjVPP2.EnterStop = False
        Me.BImageComboBoxEditObjVPP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditObjVPP2, "BImageComboBoxEditObjVPP2")
        Me.BImageComboBoxEditObjVPP2.Name = "BImageComboBoxEditObjVPP2"
        Me.BImageComboBoxEditObjVPP2.NoUpAndDown = True
        Me.BImageComboBoxEditObjVPP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditObjVPP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditObjVPP2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditObjVPP1.EnterIndex = 0
        Me.BImageComboBoxEditObjVPP1.EnterStop = False
        Me.BImageComboBoxEditObjVPP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditObjVPP1, "BImageComboBoxEditObjVPP1")
        Me.BImageComboBoxEditObjVPP1.Name = "BImageComboBoxEditObjVPP1"
        Me.BImageComboBoxEditObjVPP1.NoUpAndDown = True
        Me.BImageComboBoxEditObjVPP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditObjVPP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditObjVPP1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditObjVPH2.EnterIndex = 0
        Me.BImageComboBoxEditObjVPH2.EnterStop = False
        Me.BImageComboBoxEditObjVPH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditObjVPH2, "BImageComboBoxEditObjVPH2")
        Me.BImageComboBoxEditObjVPH2.Name = "BImageComboBoxEditObjVPH2"
        Me.BImageComboBoxEditObjVPH2.NoUpAndDown = True
        Me.BImageComboBoxEditObjVPH2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditObjVPH2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditObjVPH2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditObjVPH1.EnterIndex = 0
        Me.BImageComboBoxEditObjVPH1.EnterStop = False
        Me.BImageComboBoxEditObjVPH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditObjVPH1, "BImageComboBoxEditObjVPH1")
        Me.BImageComboBoxEditObjVPH1.Name = "BImageComboBoxEditObjVPH1"
        Me.BImageComboBoxEditObjVPH1.NoUpAndDown = True
        Me.BImageComboBoxEditObjVPH1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditObjVPH1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditObjVPH1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrijemVPP3.EnterIndex = 0
        Me.BImageComboBoxEditPrijemVPP3.EnterStop = False
        Me.BImageComboBoxEditPrijemVPP3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrijemVPP3, "BImageComboBoxEditPrijemVPP3")
        Me.BImageComboBoxEditPrijemVPP3.Name = "BImageComboBoxEditPrijemVPP3"
        Me.BImageComboBoxEditPrijemVPP3.NoUpAndDown = True
        Me.BImageComboBoxEditPrijemVPP3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrijemVPP3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrijemVPP3.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrijemVPP2.EnterIndex = 0
        Me.BImageComboBoxEditPrijemVPP2.EnterStop = False
        Me.BImageComboBoxEditPrijemVPP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrijemVPP2, "BImageComboBoxEditPrijemVPP2")
        Me.BImageComboBoxEditPrijemVPP2.Name = "BImageComboBoxEditPrijemVPP2"
        Me.BImageComboBoxEditPrijemVPP2.NoUpAndDown = True
        Me.BImageComboBoxEditPrijemVPP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrijemVPP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrijemVPP2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrijemVPP1.EnterIndex = 0
        Me.BImageComboBoxEditPrijemVPP1.EnterStop = False
        Me.BImageComboBoxEditPrijemVPP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrijemVPP1, "BImageComboBoxEditPrijemVPP1")
        Me.BImageComboBoxEditPrijemVPP1.Name = "BImageComboBoxEditPrijemVPP1"
        Me.BImageComboBoxEditPrijemVPP1.NoUpAndDown = True
        Me.BImageComboBoxEditPrijemVPP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrijemVPP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrijemVPP1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrijemVPH2.EnterIndex = 0
        Me.BImageComboBoxEditPrijemVPH2.EnterStop = False
        Me.BImageComboBoxEditPrijemVPH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrijemVPH2, "BImageComboBoxEditPrijemVPH2")
        Me.BImageComboBoxEditPrijemVPH2.Name = "BImageComboBoxEditPrijemVPH2"
        Me.BImageComboBoxEditPrijemVPH2.NoUpAndDown = True
        Me.BImageComboBoxEditPrijemVPH2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrijemVPH2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrijemVPH2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrijemVPH1.EnterIndex = 0
        Me.BImageComboBoxEditPrijemVPH1.EnterStop = False
        Me.BImageComboBoxEditPrijemVPH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPrijemVPH1, "BImageComboBoxEditPrijemVPH1")
        Me.BImageComboBoxEditPrijemVPH1.Name = "BImageComboBoxEditPrijemVPH1"
        Me.BImageComboBoxEditPrijemVPH1.NoUpAndDown = True
        Me.BImageComboBoxEditPrijemVPH1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPrijemVPH1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPrijemVPH1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajVPP3.EnterIndex = 0
        Me.BImageComboBoxEditVydajVPP3.EnterStop = False
        Me.BImageComboBoxEditVydajVPP3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVydajVPP3, "BImageComboBoxEditVydajVPP3")
        Me.BImageComboBoxEditVydajVPP3.Name = "BImageComboBoxEditVydajVPP3"
        Me.BImageComboBoxEditVydajVPP3.NoUpAndDown = True
        Me.BImageComboBoxEditVydajVPP3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajVPP3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajVPP3.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajVPP2.EnterIndex = 0
        Me.BImageComboBoxEditVydajVPP2.EnterStop = False
        Me.BImageComboBoxEditVydajVPP2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVydajVPP2, "BImageComboBoxEditVydajVPP2")
        Me.BImageComboBoxEditVydajVPP2.Name = "BImageComboBoxEditVydajVPP2"
        Me.BImageComboBoxEditVydajVPP2.NoUpAndDown = True
        Me.BImageComboBoxEditVydajVPP2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajVPP2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajVPP2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajVPP1.EnterIndex = 0
        Me.BImageComboBoxEditVydajVPP1.EnterStop = False
        Me.BImageComboBoxEditVydajVPP1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVydajVPP1, "BImageComboBoxEditVydajVPP1")
        Me.BImageComboBoxEditVydajVPP1.Name = "BImageComboBoxEditVydajVPP1"
        Me.BImageComboBoxEditVydajVPP1.NoUpAndDown = True
        Me.BImageComboBoxEditVydajVPP1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajVPP1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajVPP1.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajVPH2.EnterIndex = 0
        Me.BImageComboBoxEditVydajVPH2.EnterStop = False
        Me.BImageComboBoxEditVydajVPH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVydajVPH2, "BImageComboBoxEditVydajVPH2")
        Me.BImageComboBoxEditVydajVPH2.Name = "BImageComboBoxEditVydajVPH2"
        Me.BImageComboBoxEditVydajVPH2.NoUpAndDown = True
        Me.BImageComboBoxEditVydajVPH2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajVPH2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajVPH2.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVydajVPH1.EnterIndex = 0
        Me.BImageComboBoxEditVydajVPH1.EnterStop = False
        Me.BImageComboBoxEditVydajVPH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVydajVPH1, "BImageComboBoxEditVydajVPH1")
        Me.BImageComboBoxEditVydajVPH1.Name = "BImageComboBoxEditVydajVPH1"
        Me.BImageComboBoxEditVydajVPH1.NoUpAndDown = True
        Me.BImageComboBoxEditVydajVPH1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVydajVPH1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVydajVPH1.StyleController = Me.BLayoutControl1
        Me.BCheckEditKumulovat.EnterIndex = 0
        Me.BCheckEditKumulovat.EnterStop = False
        Me.BCheckEditKumulovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKumulovat, "BCheckEditKumulovat")
        Me.BCheckEditKumulovat.Name = "BCheckEditKumulovat"
        Me.BCheckEditKumulovat.Properties.Caption = resources.GetString("BCheckEditKumulovat.Properties.Caption")
        Me.BCheckEditKumulovat.StyleController = Me.BLayoutControl1
        Me.BCheckEditAutomatika.EnterIndex = 0
        Me.BCheckEditAutomatika.EnterStop = False
        Me.BCheckEditAutomatika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAutomatika, "BCheckEditAutomatika")
        Me.BCheckEditAutomatika.Name = "BCheckEditAutomatika"
        Me.BCheckEditAutomatika.Properties.Caption = resources.GetString("BCheckEditAutomatika.Properties.Caption")
        Me.BCheckEditAutomatika.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObjTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditObjTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditObjTypDokladu.EnterIndex = 0
        Me.BLookUpEditObjTypDokladu.EnterStop = False
        Me.BLookUpEditObjTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditObjTypDokladu, "BLookUpEditObjTypDokladu")
        Me.BLookUpEditObjTypDokladu.Name = "BLookUpEditObjTypDokladu"
        Me.BLookUpEditObjTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObjTypDokladu.NoUpAndDown = True
        Me.BLookUpEditObjTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObjTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObjTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObjTypDokladu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPrijemTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditPrijemTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditPrijemTypDokladu.EnterIndex = 0
        Me.BLookUpEditPrijemTypDokladu.EnterStop = False
        Me.BLookUpEditPrijemTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPrijemTypDokladu, "BLookUpEditPrijemTypDokladu")
        Me.BLookUpEditPrijemTypDokladu.Name = "BLookUpEditPrijemTypDokladu"
        Me.BLookUpEditPrijemTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPrijemTypDokladu.NoUpAndDown = True
        Me.BLookUpEditPrijemTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPrijemTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPrijemTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPrijemTypDokladu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditVydajTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditVydajTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditVydajTypDokladu.EnterIndex = 0
        Me.BLookUpEditVydajTypDokladu.EnterStop = False
        Me.BLookUpEditVydajTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVydajTypDokladu, "BLookUpEditVydajTypDokladu")
        Me.BLookUpEditVydajTypDokladu.Name = "BLookUpEditVydajTypDokladu"
        Me.BLookUpEditVydajTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVydajTypDokladu.NoUpAndDown = True
        Me.BLookUpEditVydajTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVydajTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVydajTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVydajTypDokladu.VypniTriBodkyTlacitka = False
        Me.BButtonEditAdresar.EnterIndex = 0
        Me.BButtonEditAdresar.EnterStop = False
        Me.BButtonEditAdresar.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresar, "BButtonEditAdresar")
        Me.BButtonEditAdresar.Name = "BButtonEditAdresar"
        Me.BButtonEditAdresar.NoUpAndDown = True
        Me.BButtonEditAdresar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresar.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemZakladne, Me.BLayoutControlItemAdresar, Me.EmptySpaceItem2, Me.SimpleLabelItemVydaj, Me.EmptySpaceItem3, Me.BLayoutControlItemAutomatika, Me.BLayoutControlItemVydajTypDokladu, Me.BLayoutControlItemVydajVPP3, Me.BLayoutControlItemVydajVPH1, Me.BLayoutControlItemVydajVPP1, Me.EmptySpaceItem6, Me.SimpleLabelItemVydajPolia, Me.BLayoutControlItemVydajVPH2, Me.BLayoutControlItemVydajVPP2, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.SimpleLabelItemPrijem, Me.EmptySpaceItem10, Me.BLayoutControlItemPrijemTypDokladu, Me.SimpleLabelItemPrijemPolia, Me.EmptySpaceItem12, Me.BLayoutControlItemPrijemVPH1, Me.BLayoutControlItemPrijemVPH2, Me.BLayoutControlItemPrijemVPP1, Me.BLayoutControlItemPrijemVPP2, Me.BLayoutControlItemPrijemVPP3, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.SimpleLabelItemObj, Me.EmptySpaceItem16, Me.BLayoutControlItemObjTypDokladu, Me.EmptySpaceItem18, Me.EmptySpaceItem19, Me.SimpleLabelItemPoliaObj, Me.BLayoutControlItemObjVPH1, Me.BLayoutControlItemObjVPP1, Me.BLayoutControlItemObjVPP3, Me.BLayoutControlItemObjVPH2, Me.BLayoutControlItemObjVPP2, Me.EmptySpaceItem20, Me.EmptySpaceItem21, Me.SimpleLabelItemInv, Me.EmptySpaceItem4, Me.BLayoutControlItemInvTypDokladu, Me.BLayoutControlItemInvVPH1, Me.BLayoutControlItemInvVPP1, Me.BLayoutControlItemInvVPP3, Me.EmptySpaceItem1, Me.EmptySpaceItem22, Me.SimpleLabelItemPoliaInv, Me.BLayoutControlItemInvVPH2, Me.BLayoutControlItemInvVPP2, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.EmptySpaceItem25, Me.SimpleLabelItemPrev, Me.BLayoutControlItemPrevTypDokladu, Me.BLayoutControlItemPrevVPH1, Me.BLayoutControlItemPrevVPH2, Me.BLayoutControlItemPrevVPP1, Me.BLayoutControlItemPrevVPP2, Me.BLayoutControlItemPrevVPP3, Me.SimpleLabelItemPoliaPrev, Me.EmptySpaceItem27, Me.EmptySpaceItem28, Me.EmptySpaceItem26, Me.EmptySpaceItem30, Me.EmptySpaceItem29, Me.EmptySpaceItem31, Me.BLayoutControlItemCena, Me.BLayoutControlItemVydajTypDokladuFa, Me.BLayoutControlItemPrijemTypDokladuFa, Me.EmptySpaceItem11, Me.EmptySpaceItem9, Me.BLayoutControlItemObjTypDokladuPFa, Me.BLayoutControlItemObjSklad, Me.EmptySpaceItem33, Me.EmptySpaceItem17, Me.SimpleLabelItemExport, Me.BLayoutControlItemKartyVP1, Me.SimpleLabelItemExportKarty, Me.EmptySpaceItem35, Me.EmptySpaceItem34, Me.EmptySpaceItem36, Me.BLayoutControlItemKartyVP2, Me.BLayoutControlItemSklady, Me.EmptySpaceItem37, Me.EmptySpaceItem38, Me.BLayoutControlItemKluc, Me.BLayoutControlItemKumulovat, Me.BLayoutControlItemKumulovatDalsieMJ, Me.BLayoutControlItemExportCiselniky, Me.SimpleLabelItemRestart, Me.BLayoutControlItemKontrolaViacZariadeni, Me.EmptySpaceItem39, Me.SimpleLabelItemFunkcie, Me.EmptySpaceItem40, Me.BLayoutControlItemTypyDokladov, Me.BLayoutControlItemNastaveniaKopia, Me.EmptySpaceItem41, Me.BLayoutControlItemAutomatikaExport, Me.BLayoutControlItemZoznamyAktualizovatSklad, Me.BLayoutControlItemDokladyExportNeskladove})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(530, 1127)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AllowHotTrack = False
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(510, 17)
        resources.ApplyResources(Me.SimpleLabelItemZakladne, "SimpleLabelItemZakladne")
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BButtonEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(510, 24)
        resources.ApplyResources(Me.BLayoutControlItemAdresar, "BLayoutControlItemAdresar")
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(137, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 161)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemVydaj
        '
        Me.SimpleLabelItemVydaj.AllowHotTrack = False
        Me.SimpleLabelItemVydaj.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemVydaj.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemVydaj.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItemVydaj, "SimpleLabelItemVydaj")
        Me.SimpleLabelItemVydaj.Location = New System.Drawing.Point(0, 316)
        Me.SimpleLabelItemVydaj.Name = "SimpleLabelItemVydaj"
        Me.SimpleLabelItemVydaj.Size = New System.Drawing.Size(510, 17)
        Me.SimpleLabelItemVydaj.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemVydaj.TextSize = New System.Drawing.Size(184, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 1080)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAutomatika
        '
        Me.BLayoutControlItemAutomatika.Control = Me.BCheckEditAutomatika
        Me.BLayoutControlItemAutomatika.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemAutomatika.Name = "BLayoutControlItemAutomatika"
        Me.BLayoutControlItemAutomatika.Size = New System.Drawing.Size(254, 24)
        Me.BLayoutControlItemAutomatika.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAutomatika.TextVisible = False
        '
        'BLayoutControlItemVydajTypDokladu
        '
        Me.BLayoutControlItemVydajTypDokladu.Control = Me.BLookUpEditVydajTypDokladu
        Me.BLayoutControlItemVydajTypDokladu.Location = New System.Drawing.Point(0, 333)
        Me.BLayoutControlItemVydajTypDokladu.Name = "BLayoutControlItemVydajTypDokladu"
        Me.BLayoutControlItemVydajTypDokladu.Size = New System.Drawing.Size(255, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajTypDokladu, "BLayoutControlItemVydajTypDokladu")
        Me.BLayoutControlItemVydajTypDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajTypDokladu.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemVydajTypDokladu.TextToControlDistance = 5
        '
        'BLayoutControlItemVydajVPP3
        '
        Me.BLayoutControlItemVydajVPP3.Control = Me.BImageComboBoxEditVydajVPP3
        Me.BLayoutControlItemVydajVPP3.Location = New System.Drawing.Point(10, 432)
        Me.BLayoutControlItemVydajVPP3.Name = "BLayoutControlItemVydajVPP3"
        Me.BLayoutControlItemVydajVPP3.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajVPP3, "BLayoutControlItemVydajVPP3")
        Me.BLayoutControlItemVydajVPP3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajVPP3.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemVydajVPP3.TextToControlDistance = 5
        '
        'BLayoutControlItemVydajVPH1
        '
        Me.BLayoutControlItemVydajVPH1.Control = Me.BImageComboBoxEditVydajVPH1
        Me.BLayoutControlItemVydajVPH1.Location = New System.Drawing.Point(10, 384)
        Me.BLayoutControlItemVydajVPH1.Name = "BLayoutControlItemVydajVPH1"
        Me.BLayoutControlItemVydajVPH1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajVPH1, "BLayoutControlItemVydajVPH1")
        Me.BLayoutControlItemVydajVPH1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajVPH1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemVydajVPH1.TextToControlDistance = 5
        '
        'BLayoutControlItemVydajVPP1
        '
        Me.BLayoutControlItemVydajVPP1.Control = Me.BImageComboBoxEditVydajVPP1
        Me.BLayoutControlItemVydajVPP1.Location = New System.Drawing.Point(10, 408)
        Me.BLayoutControlItemVydajVPP1.Name = "BLayoutControlItemVydajVPP1"
        Me.BLayoutControlItemVydajVPP1.Size = New System.Drawing.Size(244, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajVPP1, "BLayoutControlItemVydajVPP1")
        Me.BLayoutControlItemVydajVPP1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajVPP1.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemVydajVPP1.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 357)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(510, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemVydajPolia
        '
        Me.SimpleLabelItemVydajPolia.AllowHotTrack = False
        Me.SimpleLabelItemVydajPolia.Location = New System.Drawing.Point(10, 367)
        Me.SimpleLabelItemVydajPolia.Name = "SimpleLabelItemVydajPolia"
        Me.SimpleLabelItemVydajPolia.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemVydajPolia, "SimpleLabelItemVydajPolia")
        Me.SimpleLabelItemVydajPolia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemVydajPolia.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemVydajVPH2
        '
        Me.BLayoutControlItemVydajVPH2.Control = Me.BImageComboBoxEditVydajVPH2
        Me.BLayoutControlItemVydajVPH2.Location = New System.Drawing.Point(264, 384)
        Me.BLayoutControlItemVydajVPH2.Name = "BLayoutControlItemVydajVPH2"
        Me.BLayoutControlItemVydajVPH2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajVPH2, "BLayoutControlItemVydajVPH2")
        Me.BLayoutControlItemVydajVPH2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajVPH2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemVydajVPH2.TextToControlDistance = 5
        '
        'BLayoutControlItemVydajVPP2
        '
        Me.BLayoutControlItemVydajVPP2.Control = Me.BImageComboBoxEditVydajVPP2
        Me.BLayoutControlItemVydajVPP2.Location = New System.Drawing.Point(264, 408)
        Me.BLayoutControlItemVydajVPP2.Name = "BLayoutControlItemVydajVPP2"
        Me.BLayoutControlItemVydajVPP2.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.BLayoutControlItemVydajVPP2, "BLayoutControlItemVydajVPP2")
        Me.BLayoutControlItemVydajVPP2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVydajVPP2.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemVydajVPP2.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(264, 432)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(246, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(254, 384)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    End Sub

End Class
