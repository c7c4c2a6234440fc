Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Partial Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypDokladu))
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditZaokruhlovanieCM.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanieCM.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanieCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanieCM, "BImageComboBoxEditZaokruhlovanieCM")
        Me.BImageComboBoxEditZaokruhlovanieCM.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZaokruhlovanieCM.Name = "BImageComboBoxEditZaokruhlovanieCM"
        Me.BImageComboBoxEditZaokruhlovanieCM.NoUpAndDown = True
        CType(Me.BImageComboBoxEditZaokruhlovanieCM.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanieCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanieCM.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditZaokruhlovanie.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanie.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanie, "BImageComboBoxEditZaokruhlovanie")
        Me.BImageComboBoxEditZaokruhlovanie.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditZaokruhlovanie.Name = "BImageComboBoxEditZaokruhlovanie"
        Me.BImageComboBoxEditZaokruhlovanie.NoUpAndDown = True
        CType(Me.BImageComboBoxEditZaokruhlovanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanie.StyleController = Me.BLayoutControl1
        Me.BEditReport1.EditValueString = Nothing
        Me.BEditReport1.EnterIndex = 0
        Me.BEditReport1.EnterStop = False
        Me.BEditReport1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEditReport1, "BEditReport1")
        Me.BEditReport1.MenuManager = Me.BarManagerEdit
        Me.BEditReport1.Name = "BEditReport1"
        Me.BEditReport1.NoUpAndDown = True
        Me.BEditReport1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BEditReport1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCP_OBJ.DajLenPrezeranie = False
        Me.BLookUpEditCP_OBJ.EditValueObject = Nothing
        Me.BLookUpEditCP_OBJ.EnterIndex = 0
        Me.BLookUpEditCP_OBJ.EnterStop = False
        Me.BLookUpEditCP_OBJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCP_OBJ, "BLookUpEditCP_OBJ")
        Me.BLookUpEditCP_OBJ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCP_OBJ.Name = "BLookUpEditCP_OBJ"
        Me.BLookUpEditCP_OBJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCP_OBJ.NoUpAndDown = True
        CType(Me.BLookUpEditCP_OBJ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCP_OBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCP_OBJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCP_OBJ.VypniTriBodkyTlacitka = False
        Me.BLookUpEditCP_FA.DajLenPrezeranie = False
        Me.BLookUpEditCP_FA.EditValueObject = Nothing
        Me.BLookUpEditCP_FA.EnterIndex = 0
        Me.BLookUpEditCP_FA.EnterStop = False
        Me.BLookUpEditCP_FA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCP_FA, "BLookUpEditCP_FA")
        Me.BLookUpEditCP_FA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCP_FA.Name = "BLookUpEditCP_FA"
        Me.BLookUpEditCP_FA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCP_FA.NoUpAndDown = True
        CType(Me.BLookUpEditCP_FA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCP_FA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCP_FA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCP_FA.VypniTriBodkyTlacitka = False
        Me.BLookUpEditProtiTypObjFa.DajLenPrezeranie = False
        Me.BLookUpEditProtiTypObjFa.EditValueObject = Nothing
        Me.BLookUpEditProtiTypObjFa.EnterIndex = 0
        Me.BLookUpEditProtiTypObjFa.EnterStop = False
        Me.BLookUpEditProtiTypObjFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditProtiTypObjFa, "BLookUpEditProtiTypObjFa")
        Me.BLookUpEditProtiTypObjFa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditProtiTypObjFa.Name = "BLookUpEditProtiTypObjFa"
        Me.BLookUpEditProtiTypObjFa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditProtiTypObjFa.NoUpAndDown = True
        CType(Me.BLookUpEditProtiTypObjFa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProtiTypObjFa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditProtiTypObjFa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditProtiTypObjFa.VypniTriBodkyTlacitka = False
        Me.BCheckEditZariadenie.EnterIndex = 0
        Me.BCheckEditZariadenie.EnterStop = False
        Me.BCheckEditZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZariadenie, "BCheckEditZariadenie")
        Me.BCheckEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZariadenie.Name = "BCheckEditZariadenie"
        Me.BCheckEditZariadenie.Properties.Caption = resources.GetString("BCheckEditZariadenie.Properties.Caption")
        Me.BCheckEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BCheckEditOrganizacia.EnterIndex = 0
        Me.BCheckEditOrganizacia.EnterStop = False
        Me.BCheckEditOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOrganizacia, "BCheckEditOrganizacia")
        Me.BCheckEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOrganizacia.Name = "BCheckEditOrganizacia"
        Me.BCheckEditOrganizacia.Properties.Caption = resources.GetString("BCheckEditOrganizacia.Properties.Caption")
        Me.BCheckEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BCheckEditZamestnanec.EnterIndex = 0
        Me.BCheckEditZamestnanec.EnterStop = False
        Me.BCheckEditZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamestnanec, "BCheckEditZamestnanec")
        Me.BCheckEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamestnanec.Name = "BCheckEditZamestnanec"
        Me.BCheckEditZamestnanec.Properties.Caption = resources.GetString("BCheckEditZamestnanec.Properties.Caption")
        Me.BCheckEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLabelControlCiara3.Appearance.FontStyleDelta = CType(resources.GetObject("BLabelControlCiara3.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLabelControlCiara3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara3.Appearance.Options.UseFont = True
        Me.BLabelControlCiara3.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara3.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara3, "BLabelControlCiara3")
        Me.BLabelControlCiara3.FlatStyle = True
        Me.BLabelControlCiara3.FontAutoSize = False
        Me.BLabelControlCiara3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara3.LineVisible = True
        Me.BLabelControlCiara3.Name = "BLabelControlCiara3"
        Me.BLabelControlCiara3.StyleController = Me.BLayoutControl1
        Me.BLabelControlCiara2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara2.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara2.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara2, "BLabelControlCiara2")
        Me.BLabelControlCiara2.FlatStyle = True
        Me.BLabelControlCiara2.FontAutoSize = False
        Me.BLabelControlCiara2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara2.LineVisible = True
        Me.BLabelControlCiara2.Name = "BLabelControlCiara2"
        Me.BLabelControlCiara2.StyleController = Me.BLayoutControl1
        Me.BLabelControlCiara1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.BLabelControlCiara1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BLabelControlCiara1.Appearance.Options.UseForeColor = True
        Me.BLabelControlCiara1.Appearance.Options.UseImageAlign = True
        resources.ApplyResources(Me.BLabelControlCiara1, "BLabelControlCiara1")
        Me.BLabelControlCiara1.FlatStyle = True
        Me.BLabelControlCiara1.FontAutoSize = False
        Me.BLabelControlCiara1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BLabelControlCiara1.LineVisible = True
        Me.BLabelControlCiara1.Name = "BLabelControlCiara1"
        Me.BLabelControlCiara1.StyleController = Me.BLayoutControl1
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        Me.BCheckEditZjednoduseny.EnterIndex = 0
        Me.BCheckEditZjednoduseny.EnterStop = False
        Me.BCheckEditZjednoduseny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednoduseny, "BCheckEditZjednoduseny")
        Me.BCheckEditZjednoduseny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZjednoduseny.Name = "BCheckEditZjednoduseny"
        Me.BCheckEditZjednoduseny.Properties.Caption = resources.GetString("BCheckEditZjednoduseny.Properties.Caption")
        Me.BCheckEditZjednoduseny.StyleController = Me.BLayoutControl1
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        Me.BCheckEditDphVykazovat.EnterIndex = 0
        Me.BCheckEditDphVykazovat.EnterStop = False
        Me.BCheckEditDphVykazovat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDphVykazovat, "BCheckEditDphVykazovat")
        Me.BCheckEditDphVykazovat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDphVykazovat.Name = "BCheckEditDphVykazovat"
        Me.BCheckEditDphVykazovat.Properties.Caption = resources.GetString("BCheckEditDphVykazovat.Properties.Caption")
        Me.BCheckEditDphVykazovat.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenNajcastejsie.EnterIndex = 0
        Me.BCheckEditLenNajcastejsie.EnterStop = False
        Me.BCheckEditLenNajcastejsie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLenNajcastejsie, "BCheckEditLenNajcastejsie")
        Me.BCheckEditLenNajcastejsie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditLenNajcastejsie.Name = "BCheckEditLenNajcastejsie"
        Me.BCheckEditLenNajcastejsie.Properties.Caption = resources.GetString("BCheckEditLenNajcastejsie.Properties.Caption")
        Me.BCheckEditLenNajcastejsie.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.RtFpanelVrchny, "RtFpanelVrchny")
        Me.RtFpanelVrchny.Name = "RtFpanelVrchny"
        Me.RtFpanelVrchny.ParentPanel = Nothing
        Me.RtFpanelVrchny.SablonaKluc = Nothing
        resources.ApplyResources(Me.BEnumGridLookUpEditVydavatZaCenu, "BEnumGridLookUpEditVydavatZaCenu")
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterIndex = 0
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditVydavatZaCenu.EnterStop = False
        Me.BEnumGridLookUpEditVydavatZaCenu.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditVydavatZaCenu.Name = "BEnumGridLookUpEditVydavatZaCenu"
        Me.BEnumGridLookUpEditVydavatZaCenu.NoUpAndDown = True
        CType(Me.BEnumGridLookUpEditVydavatZaCenu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditVydavatZaCenu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditVydavatZaCenu.Properties.NullText = resources.GetString("BEnumGridLookUpEditVydavatZaCenu.Properties.NullText")
        Me.BEnumGridLookUpEditVydavatZaCenu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCisRad2.DajLenPrezeranie = False
        Me.BLookUpEditCisRad2.EditValueObject = Nothing
        Me.BLookUpEditCisRad2.EnterIndex = 0
        Me.BLookUpEditCisRad2.EnterMoveNextControl = True
        Me.BLookUpEditCisRad2.EnterStop = False
        Me.BLookUpEditCisRad2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCisRad2, "BLookUpEditCisRad2")
        Me.BLookUpEditCisRad2.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCisRad2.Name = "BLookUpEditCisRad2"
        Me.BLookUpEditCisRad2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCisRad2.NoUpAndDown = True
        CType(Me.BLookUpEditCisRad2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditCisRad2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditCisRad2.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditCisRad2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCisRad2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCisRad2.Properties.NullText = resources.GetString("BLookUpEditCisRad2.Properties.NullText")
        Me.BLookUpEditCisRad2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCisRad2.VypniTriBodkyTlacitka = False
        Me.BLookUpEditProtiTyp.DajLenPrezeranie = False
        Me.BLookUpEditProtiTyp.EditValueObject = Nothing
        Me.BLookUpEditProtiTyp.EnterIndex = 0
        Me.BLookUpEditProtiTyp.EnterMoveNextControl = True
        Me.BLookUpEditProtiTyp.EnterStop = False
        Me.BLookUpEditProtiTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditProtiTyp, "BLookUpEditProtiTyp")
        Me.BLookUpEditProtiTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditProtiTyp.Name = "BLookUpEditProtiTyp"
        Me.BLookUpEditProtiTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditProtiTyp.NoUpAndDown = True
        CType(Me.BLookUpEditProtiTyp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditProtiTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditProtiTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditProtiTyp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditProtiTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditProtiTyp.Properties.NullText = resources.GetString("BLookUpEditProtiTyp.Properties.NullText")
        Me.BLookUpEditProtiTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditProtiTyp.VypniTriBodkyTlacitka = False
        Me.BLookUpEditCisRad.DajLenPrezeranie = False
        Me.BLookUpEditCisRad.EditValueObject = Nothing
        Me.BLookUpEditCisRad.EnterIndex = 0
        Me.BLookUpEditCisRad.EnterMoveNextControl = True
        Me.BLookUpEditCisRad.EnterStop = False
        Me.BLookUpEditCisRad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditCisRad, "BLookUpEditCisRad")
        Me.BLookUpEditCisRad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditCisRad.Name = "BLookUpEditCisRad"
        Me.BLookUpEditCisRad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditCisRad.NoUpAndDown = True
        CType(Me.BLookUpEditCisRad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditCisRad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditCisRad.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditCisRad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditCisRad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditCisRad.Properties.NullText = resources.GetString("BLookUpEditCisRad.Properties.NullText")
        Me.BLookUpEditCisRad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditCisRad.VypniTriBodkyTlacitka = False
        Me.BLookUpEditDruhUctDokladu.DajLenPrezeranie = False
        Me.BLookUpEditDruhUctDokladu.EditValueObject = Nothing
        Me.BLookUpEditDruhUctDokladu.EnterIndex = 0
        Me.BLookUpEditDruhUctDokladu.EnterMoveNextControl = True
        Me.BLookUpEditDruhUctDokladu.EnterStop = False
        Me.BLookUpEditDruhUctDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhUctDokladu, "BLookUpEditDruhUctDokladu")
        Me.BLookUpEditDruhUctDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhUctDokladu.Name = "BLookUpEditDruhUctDokladu"
        Me.BLookUpEditDruhUctDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhUctDokladu.NoUpAndDown = True
        CType(Me.BLookUpEditDruhUctDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhUctDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhUctDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditDruhUctDokladu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhUctDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhUctDokladu.Properties.NullText = resources.GetString("BLookUpEditDruhUctDokladu.Properties.NullText")
        Me.BLookUpEditDruhUctDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhUctDokladu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterMoveNextControl = True
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet, "BLookUpEditUcet")
        Me.BLookUpEditUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        CType(Me.BLookUpEditUcet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditUcet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet.Properties.NullText = resources.GetString("BLookUpEditUcet.Properties.NullText")
        Me.BLookUpEditUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        Me.BLookUpEditDphVypocet.EnterIndex = 0
        Me.BLookUpEditDphVypocet.EnterMoveNextControl = True
        Me.BLookUpEditDphVypocet.EnterStop = False
        Me.BLookUpEditDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphVypocet, "BLookUpEditDphVypocet")
        Me.BLookUpEditDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphVypocet.Name = "BLookUpEditDphVypocet"
        Me.BLookUpEditDphVypocet.NoUpAndDown = True
        CType(Me.BLookUpEditDphVypocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphVypocet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDphVypocet.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditDphVypocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphVypocet.Properties.NullText = resources.GetString("BLookUpEditDphVypocet.Properties.NullText")
        Me.BLookUpEditDphVypocet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypPohybu.DajLenPrezeranie = False
        Me.BLookUpEditTypPohybu.EditValueObject = Nothing
        Me.BLookUpEditTypPohybu.EnterIndex = 0
        Me.BLookUpEditTypPohybu.EnterMoveNextControl = True
        Me.BLookUpEditTypPohybu.EnterStop = False
        Me.BLookUpEditTypPohybu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypPohybu, "BLookUpEditTypPohybu")
        Me.BLookUpEditTypPohybu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypPohybu.Name = "BLookUpEditTypPohybu"
        Me.BLookUpEditTypPohybu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypPohybu.NoUpAndDown = True
        CType(Me.BLookUpEditTypPohybu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypPohybu.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditTypPohybu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypPohybu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypPohybu.Properties.NullText = resources.GetString("BLookUpEditTypPohybu.Properties.NullText")
        Me.BLookUpEditTypPohybu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTypPohybu.VypniTriBodkyTlacitka = False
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
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.DajLenPrezeranie = False
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = 0
        Me.BLookUpEditICDPH.EnterMoveNextControl = True
        Me.BLookUpEditICDPH.EnterStop = False
        Me.BLookUpEditICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
        Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
        Me.BLookUpEditICDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditICDPH.NoUpAndDown = True
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BLookUpEditICDPH.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        Me.BCalcEditSplatnost.EnterIndex = 0
        Me.BCalcEditSplatnost.EnterMoveNextControl = True
        Me.BCalcEditSplatnost.EnterStop = False
        Me.BCalcEditSplatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSplatnost, "BCalcEditSplatnost")
        Me.BCalcEditSplatnost.Name = "BCalcEditSplatnost"
        Me.BCalcEditSplatnost.NemenitDisabledColor = False
        Me.BCalcEditSplatnost.NezobrazovatKalkulacku = True
        Me.BCalcEditSplatnost.NezobrazovatNulu = False
        Me.BCalcEditSplatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditSplatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditSplatnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditSplatnost.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.RtFpanelSpodny, "RtFpanelSpodny")
        Me.RtFpanelSpodny.Name = "RtFpanelSpodny"
        Me.RtFpanelSpodny.ParentPanel = Nothing
        Me.RtFpanelSpodny.SablonaKluc = Nothing
        Me.BLookUpEditNulovu.DajLenPrezeranie = False
        Me.BLookUpEditNulovu.EditValueObject = Nothing
        Me.BLookUpEditNulovu.EnterIndex = 0
        Me.BLookUpEditNulovu.EnterMoveNextControl = True
        Me.BLookUpEditNulovu.EnterStop = False
        Me.BLookUpEditNulovu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNulovu, "BLookUpEditNulovu")
        Me.BLookUpEditNulovu.Name = "BLookUpEditNulovu"
        Me.BLookUpEditNulovu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNulovu.NoUpAndDown = True
        CType(Me.BLookUpEditNulovu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNulovu.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditNulovu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNulovu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNulovu.Properties.NullText = resources.GetString("BLookUpEditNulovu.Properties.NullText")
        Me.BLookUpEditNulovu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditNulovu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditZakladnu.DajLenPrezeranie = False
        Me.BLookUpEditZakladnu.EditValueObject = Nothing
        Me.BLookUpEditZakladnu.EnterIndex = 0
        Me.BLookUpEditZakladnu.EnterMoveNextControl = True
        Me.BLookUpEditZakladnu.EnterStop = False
        Me.BLookUpEditZakladnu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZakladnu, "BLookUpEditZakladnu")
        Me.BLookUpEditZakladnu.Name = "BLookUpEditZakladnu"
        Me.BLookUpEditZakladnu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZakladnu.NoUpAndDown = True
        CType(Me.BLookUpEditZakladnu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZakladnu.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditZakladnu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZakladnu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZakladnu.Properties.NullText = resources.GetString("BLookUpEditZakladnu.Properties.NullText")
        Me.BLookUpEditZakladnu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZakladnu.VypniTriBodkyTlacitka = False
        Me.BLookUpEditDruhUctDokladuFA.DajLenPrezeranie = False
        Me.BLookUpEditDruhUctDokladuFA.EditValueObject = Nothing
        Me.BLookUpEditDruhUctDokladuFA.EnterIndex = 0
        Me.BLookUpEditDruhUctDokladuFA.EnterMoveNextControl = True
        Me.BLookUpEditDruhUctDokladuFA.EnterStop = False
        Me.BLookUpEditDruhUctDokladuFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhUctDokladuFA, "BLookUpEditDruhUctDokladuFA")
        Me.BLookUpEditDruhUctDokladuFA.Name = "BLookUpEditDruhUctDokladuFA"
        Me.BLookUpEditDruhUctDokladuFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhUctDokladuFA.NoUpAndDown = True
        CType(Me.BLookUpEditDruhUctDokladuFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhUctDokladuFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditDruhUctDokladuFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditDruhUctDokladuFA.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhUctDokladuFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhUctDokladuFA.Properties.NullText = resources.GetString("BLookUpEditDruhUctDokladuFA.Properties.NullText")
        Me.BLookUpEditDruhUctDokladuFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhUctDokladuFA.VypniTriBodkyTlacitka = False
        Me.BCheckEditNeuctovatSkl.EnterIndex = 0
        Me.BCheckEditNeuctovatSkl.EnterStop = False
        Me.BCheckEditNeuctovatSkl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuctovatSkl, "BCheckEditNeuctovatSkl")
        Me.BCheckEditNeuctovatSkl.Name = "BCheckEditNeuctovatSkl"
        Me.BCheckEditNeuctovatSkl.Properties.Caption = resources.GetString("BCheckEditNeuctovatSkl.Properties.Caption")
        Me.BCheckEditNeuctovatSkl.StyleController = Me.BLayoutControl1
        Me.BCheckEditNeuctovatFA.EnterIndex = 0
        Me.BCheckEditNeuctovatFA.EnterStop = False
        Me.BCheckEditNeuctovatFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeuctovatFA, "BCheckEditNeuctovatFA")
        Me.BCheckEditNeuctovatFA.Name = "BCheckEditNeuctovatFA"
        Me.BCheckEditNeuctovatFA.Properties.Caption = resources.GetString("BCheckEditNeuctovatFA.Properties.Caption")
        Me.BCheckEditNeuctovatFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSablona1.DajLenPrezeranie = False
        Me.BLookUpEditSablona1.EditValueObject = Nothing
        Me.BLookUpEditSablona1.EditValueString = Nothing
        Me.BLookUpEditSablona1.EnterIndex = 0
        Me.BLookUpEditSablona1.EnterStop = False
        Me.BLookUpEditSablona1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSablona1, "BLookUpEditSablona1")
        Me.BLookUpEditSablona1.Name = "BLookUpEditSablona1"
        Me.BLookUpEditSablona1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablona1.NoUpAndDown = True
        CType(Me.BLookUpEditSablona1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BLookUpEditSablona1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSablona1.VypniTriBodkyTlacitka = False
        Me.BLookUpEditSablona2.DajLenPrezeranie = False
        Me.BLookUpEditSablona2.EditValueObject = Nothing
        Me.BLookUpEditSablona2.EditValueString = Nothing
        Me.BLookUpEditSablona2.EnterIndex = 0
        Me.BLookUpEditSablona2.EnterStop = False
        Me.BLookUpEditSablona2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSablona2, "BLookUpEditSablona2")

    End Sub

End Class
