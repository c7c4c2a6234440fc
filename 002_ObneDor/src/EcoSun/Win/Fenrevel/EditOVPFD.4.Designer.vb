Imports Elcomm
Imports ObneDor.EcoSun.Data.Fenrevel.Predpisy
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base.Interfaces


Namespace EcoSun.Win.Fenrevel
    Partial Class EditOVPFD
        Inherits EditDokladExterny

        ' NOTE: The following procedure is required by the Windows Form Designer
        ' It can be modified using the Windows Form Designer.  
        ' Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart3()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOVPFD))
            Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
            Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
            Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditXno).DetailMember = Nothing
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).EditValueObject = Nothing
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).EnterIndex = CType(0, Short)
            Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).EnterStop = False
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditXno).Funkcie = Nothing
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).HodnotaAutomatickyPamatat = False
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditLinq).LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
            Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditBase).NoUpAndDown = True
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEdit).OknoZVonka = False
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditXno).ParentObject = Nothing
            Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
            Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
            Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditLinq).View = Nothing
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditXno).VypniEditTlacitka = True
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEdit).VypniTriBodkyTlacitka = False
            CType(Me.BSearchLookUpEditZakazka, ObneDor.Fw.Win.bSearchLookUpEditXno).ZapniPictureButtons = False
            Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.GridView4.Name = "GridView4"
            Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.GridView4.OptionsView.ShowGroupPanel = False
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(70, Short)
            Me.BLookUpEditXpcHS.EnterMoveNextControl = True
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = True
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = True
            resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
            Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
            Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
            Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpEditXpcHS, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
            Me.BTextEditCOP.EnterIndex = CType(0, Short)
            Me.BTextEditCOP.EnterMoveNextControl = True
            Me.BTextEditCOP.EnterStop = False
            Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
            Me.BTextEditCOP.Name = "BTextEditCOP"
            Me.BTextEditCOP.NoUpAndDown = True
            Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
            Me.BTextEditCOP.StyleController = Me.BLayoutControl1
            Me.BTextEditKS.EnterIndex = CType(0, Short)
            Me.BTextEditKS.EnterMoveNextControl = True
            Me.BTextEditKS.EnterStop = False
            Me.BTextEditKS.HodnotaAutomatickyPamatat = True
            resources.ApplyResources(Me.BTextEditKS, "BTextEditKS")
            Me.BTextEditKS.Name = "BTextEditKS"
            Me.BTextEditKS.NoUpAndDown = True
            Me.BTextEditKS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditKS.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditKS.ReadOnlyKeepNormalColors = True
            Me.BTextEditKS.StyleController = Me.BLayoutControl1
            resources.ApplyResources(Me.BDateEditDatumSplatnosti, "BDateEditDatumSplatnosti")
            Me.BDateEditDatumSplatnosti.EnterIndex = CType(60, Short)
            Me.BDateEditDatumSplatnosti.EnterMoveNextControl = True
            Me.BDateEditDatumSplatnosti.EnterStop = True
            Me.BDateEditDatumSplatnosti.HodnotaAutomatickyPamatat = False
            Me.BDateEditDatumSplatnosti.MenuManager = Me.BarManagerEdit
            Me.BDateEditDatumSplatnosti.Name = "BDateEditDatumSplatnosti"
            Me.BDateEditDatumSplatnosti.NoUpAndDown = True
            Me.BDateEditDatumSplatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditDatumSplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditDatumSplatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.BDateEditDatumSplatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditDatumSplatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditDatumSplatnosti.Properties.Mask.EditMask = resources.GetString("BDateEditDatumSplatnosti.Properties.Mask.EditMask")
            Me.BDateEditDatumSplatnosti.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumSplatnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.BDateEditDatumSplatnosti.Properties.ShowWeekNumbers = True
            Me.BDateEditDatumSplatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditDatumSplatnosti.StyleController = Me.BLayoutControl1
            Me.BTextEditVlICDPH.EnterIndex = CType(0, Short)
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
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            Me.BLookUpEditICDPH.EnterMoveNextControl = True
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
            Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditICDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditICDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BLookUpEditICDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
            Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpEditICDPH, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
            Me.BCheckEditDobropis.EnterIndex = CType(0, Short)
            Me.BCheckEditDobropis.EnterMoveNextControl = True
            Me.BCheckEditDobropis.EnterStop = False
            Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = True
            resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
            Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
            Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
            Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEdit).CriteriaIgnorovat = False
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditXno).DetailMember = Nothing
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).EditValueObject = Nothing
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).EnterIndex = CType(10, Short)
            Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).EnterStop = True
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditXno).Funkcie = Nothing
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).HodnotaAutomatickyPamatat = False
            Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
            resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
            Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
            Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditBase).NoUpAndDown = True
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEdit).OknoZVonka = False
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditXno).ParentObject = Nothing
            Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
            Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
            Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
            Me.BSearchLookUpEditOrganizacia.View = Nothing
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditXno).VypniEditTlacitka = False
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEdit).VypniTriBodkyTlacitka = False
            CType(Me.BSearchLookUpEditOrganizacia, ObneDor.Fw.Win.bSearchLookUpEditXno).ZapniPictureButtons = False
            Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.GridView5.Name = "GridView5"
            Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.GridView5.OptionsView.ShowGroupPanel = False
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(30, Short)
            Me.BLookUpTypDokladu.EnterMoveNextControl = True
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = True
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
            Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
            Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
            Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpTypDokladu, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
            Me.BCheckEditDL.EnterIndex = CType(0, Short)
            Me.BCheckEditDL.EnterMoveNextControl = True
            Me.BCheckEditDL.EnterStop = False
            Me.BCheckEditDL.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditDL, "BCheckEditDL")
            Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
            Me.BCheckEditDL.Name = "BCheckEditDL"
            Me.BCheckEditDL.Properties.Caption = resources.GetString("BCheckEditDL.Properties.Caption")
            Me.BCheckEditDL.StyleController = Me.BLayoutControl1
            Me.BCheckEditFA.EnterIndex = CType(0, Short)
            Me.BCheckEditFA.EnterMoveNextControl = True
            Me.BCheckEditFA.EnterStop = False
            Me.BCheckEditFA.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BCheckEditFA, "BCheckEditFA")
            Me.BCheckEditFA.MenuManager = Me.BarManagerEdit
            Me.BCheckEditFA.Name = "BCheckEditFA"
            Me.BCheckEditFA.Properties.Caption = resources.GetString("BCheckEditFA.Properties.Caption")
            Me.BCheckEditFA.StyleController = Me.BLayoutControl1
            Me.BTextEditCisloDL.EnterIndex = CType(0, Short)
            Me.BTextEditCisloDL.EnterMoveNextControl = True
            Me.BTextEditCisloDL.EnterStop = False
            Me.BTextEditCisloDL.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditCisloDL, "BTextEditCisloDL")
            Me.BTextEditCisloDL.MenuManager = Me.BarManagerEdit
            Me.BTextEditCisloDL.Name = "BTextEditCisloDL"
            Me.BTextEditCisloDL.NoUpAndDown = True
            Me.BTextEditCisloDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditCisloDL.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloDL.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
            Me.BTextEditCisloDL.Properties.AppearanceReadOnly.Options.UseFont = True
            Me.BTextEditCisloDL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.BTextEditCisloDL.Properties.ReadOnly = True
            Me.BTextEditCisloDL.ReadOnlyKeepNormalColors = True
            Me.BTextEditCisloDL.StyleController = Me.BLayoutControl1
            resources.ApplyResources(Me.BDateEditDatDanExpedicia, "BDateEditDatDanExpedicia")
            Me.BDateEditDatDanExpedicia.EnterIndex = CType(0, Short)
            Me.BDateEditDatDanExpedicia.EnterMoveNextControl = True
            Me.BDateEditDatDanExpedicia.EnterStop = False
            Me.BDateEditDatDanExpedicia.HodnotaAutomatickyPamatat = False
            Me.BDateEditDatDanExpedicia.MenuManager = Me.BarManagerEdit
            Me.BDateEditDatDanExpedicia.Name = "BDateEditDatDanExpedicia"
            Me.BDateEditDatDanExpedicia.NoUpAndDown = True
            Me.BDateEditDatDanExpedicia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditDatDanExpedicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDanExpedicia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditDatDanExpedicia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.BDateEditDatDanExpedicia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditDatDanExpedicia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditDatDanExpedicia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditDatDanExpedicia.Properties.Mask.EditMask = resources.GetString("BDateEditDatDanExpedicia.Properties.Mask.EditMask")
            Me.BDateEditDatDanExpedicia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatDanExpedicia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.BDateEditDatDanExpedicia.Properties.ShowWeekNumbers = True
            Me.BDateEditDatDanExpedicia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditDatDanExpedicia.StyleController = Me.BLayoutControl1
            resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
            Me.BDateEditDatUctPln.EnterIndex = CType(0, Short)
            Me.BDateEditDatUctPln.EnterMoveNextControl = True
            Me.BDateEditDatUctPln.EnterStop = False
            Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
            Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
            Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
            Me.BDateEditDatUctPln.NoUpAndDown = True
            Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
            Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
            Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
            resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
            Me.BDateEditDatumV.EnterIndex = CType(50, Short)
            Me.BDateEditDatumV.EnterMoveNextControl = True
            Me.BDateEditDatumV.EnterStop = True
            Me.BDateEditDatumV.HodnotaAutomatickyPamatat = False
            Me.BDateEditDatumV.MenuManager = Me.BarManagerEdit
            Me.BDateEditDatumV.Name = "BDateEditDatumV"
            Me.BDateEditDatumV.NoUpAndDown = True
            Me.BDateEditDatumV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BDateEditDatumV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BDateEditDatumV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.BDateEditDatumV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
            Me.BDateEditDatumV.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
            Me.BDateEditDatumV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Me.BDateEditDatumV.Properties.Mask.EditMask = resources.GetString("BDateEditDatumV.Properties.Mask.EditMask")
            Me.BDateEditDatumV.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumV.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
            Me.BDateEditDatumV.Properties.ShowWeekNumbers = True
            Me.BDateEditDatumV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
            Me.BDateEditDatumV.StyleController = Me.BLayoutControl1
            Me.BTextEditCisloFA.EnterIndex = CType(0, Short)
            Me.BTextEditCisloFA.EnterMoveNextControl = True
            Me.BTextEditCisloFA.EnterStop = False
            Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
            Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
            Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
            Me.BTextEditCisloFA.NoUpAndDown = True
            Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
            Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseFont = True
            Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            Me.BTextEditCisloFA.Properties.ReadOnly = True
            Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
            Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
            Me.BTextEditVS.EnterIndex = CType(40, Short)
            Me.BTextEditVS.EnterMoveNextControl = True
            Me.BTextEditVS.EnterStop = True
            Me.BTextEditVS.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
            Me.BTextEditVS.Name = "BTextEditVS"
            Me.BTextEditVS.NoUpAndDown = True
            Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BTextEditVS.ReadOnlyKeepNormalColors = True
            Me.BTextEditVS.StyleController = Me.BLayoutControl1
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            Me.BGridLookUpEditFaktAdresa.DetailMember = Nothing
            resources.ApplyResources(Me.BGridLookUpEditFaktAdresa, "BGridLookUpEditFaktAdresa")
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            Me.BGridLookUpEditFaktAdresa.EnterMoveNextControl = True
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            Me.BGridLookUpEditFaktAdresa.Funkcie = Nothing
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = True
            Me.BGridLookUpEditFaktAdresa.Name = "BGridLookUpEditFaktAdresa"
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BGridLookUpEditFaktAdresa.ParentObject = Nothing
            Me.BGridLookUpEditFaktAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BGridLookUpEditFaktAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BGridLookUpEditFaktAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditFaktAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BGridLookUpEditFaktAdresa.Properties.ImmediatePopup = True
            Me.BGridLookUpEditFaktAdresa.Properties.NullText = resources.GetString("BGridLookUpEditFaktAdresa.Properties.NullText")
            Me.BGridLookUpEditFaktAdresa.StyleController = Me.BLayoutControl1
            Me.BGridLookUpEditFaktAdresa.VypniEditTlacitka = False
            Me.BGridLookUpEditFaktAdresa.VypniGridTlacitko = False
            Me.BGridLookUpEditFaktAdresa.VypniNovy = False
            CType(Me.BGridLookUpEditFaktAdresa, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = True
            Me.BTextEditICO.EnterIndex = CType(0, Short)
            Me.BTextEditICO.EnterStop = False
            Me.BTextEditICO.HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
            Me.BTextEditICO.Name = "BTextEditICO"
            Me.BTextEditICO.NoUpAndDown = True
            Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BTextEditICO.Properties.Buttons6"), resources.GetObject("BTextEditICO.Properties.Buttons7"), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
            Me.BTextEditICO.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            Me.BLookUpEditXnoZodpovedny.Funkcie = Nothing
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
            Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
            Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
            Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
            Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
            Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = True
            Me.BLookUpEditXnoZodpovedny.VypniNovy = True
            CType(Me.BLookUpEditXnoZodpovedny, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = True
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditVytvorilOBJ, "BLookUpEditVytvorilOBJ")
            Me.BLookUpEditVytvorilOBJ.Name = "BLookUpEditVytvorilOBJ"
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditVytvorilOBJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditVytvorilOBJ.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpEditVytvorilOBJ, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
            resources.ApplyResources(Me.BLookUpEditVytvorilPF, "BLookUpEditVytvorilPF")
            Me.BLookUpEditVytvorilPF.Name = "BLookUpEditVytvorilPF"
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditVytvorilPF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvorilPF.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.BLookUpEditVytvorilPF.StyleController = Me.BLayoutControl1
            CType(Me.BLookUpEditVytvorilPF, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
            Me.BLookUpEditBankovyUcet.DetailMember = Nothing
            resources.ApplyResources(Me.BLookUpEditBankovyUcet, "BLookUpEditBankovyUcet")
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = CType(0, Short)
            Me.BLookUpEditBankovyUcet.EnterMoveNextControl = True
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
            Me.BLookUpEditBankovyUcet.Funkcie = Nothing
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = True
            Me.BLookUpEditBankovyUcet.Name = "BLookUpEditBankovyUcet"
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
            Me.BLookUpEditBankovyUcet.ParentObject = Nothing
            Me.BLookUpEditBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
            Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
            Me.BLookUpEditBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditBankovyUcet.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons6"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BLookUpEditBankovyUcet.Properties.Buttons7"), resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons8"), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
            Me.BLookUpEditBankovyUcet.Properties.ImmediatePopup = True
            Me.BLookUpEditBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditBankovyUcet.Properties.NullText")
            Me.BLookUpEditBankovyUcet.StyleController = Me.BLayoutControl1
            Me.BLookUpEditBankovyUcet.VypniEditTlacitka = False
            Me.BLookUpEditBankovyUcet.VypniGridTlacitko = False
            Me.BLookUpEditBankovyUcet.VypniNovy = False
            CType(Me.BLookUpEditBankovyUcet, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
        End Sub

    End Class
End Namespace
