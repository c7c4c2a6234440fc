Partial Public Class EditUlohaN
    Inherits EditUlohaBase

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUlohaN))
        Dim LookUpEditFunkcie29 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BCheckZadana.EnterIndex = 0
        Me.BCheckZadana.EnterMoveNextControl = True
        Me.BCheckZadana.EnterStop = False
        Me.BCheckZadana.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckZadana, "BCheckZadana")
        Me.BCheckZadana.MenuManager = Me.BarManagerEdit
        Me.BCheckZadana.Name = "BCheckZadana"
        CType(Me.BCheckZadana.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Appearance.Font = CType(resources.GetObject("BCheckZadana.Properties.Appearance.Font"), System.Drawing.Font)
        CType(Me.BCheckZadana.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Appearance.Options.UseFont = True
        CType(Me.BCheckZadana.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckZadana.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckZadana.Properties.Caption = resources.GetString("BCheckZadana.Properties.Caption")
        Me.BCheckZadana.StyleController = Me.BLayoutControl1
        Me.BCheckZadana.TabStop = False
        Me.BLabelControlNedokonceneUlohy.BackColor = System.Drawing.Color.Transparent
        Me.BLabelControlNedokonceneUlohy.LinkColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.BLabelControlNedokonceneUlohy, "BLabelControlNedokonceneUlohy")
        Me.BLabelControlNedokonceneUlohy.Name = "BLabelControlNedokonceneUlohy"
        resources.ApplyResources(Me.BCheckDokoncena, "BCheckDokoncena")
        Me.BCheckDokoncena.EnterIndex = 0
        Me.BCheckDokoncena.EnterMoveNextControl = True
        Me.BCheckDokoncena.EnterStop = False
        Me.BCheckDokoncena.HodnotaAutomatickyPamatat = False
        Me.BCheckDokoncena.MenuManager = Me.BarManagerEdit
        Me.BCheckDokoncena.Name = "BCheckDokoncena"
        CType(Me.BCheckDokoncena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Appearance.Font = CType(resources.GetObject("BCheckDokoncena.Properties.Appearance.Font"), System.Drawing.Font)
        CType(Me.BCheckDokoncena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).Appearance.Options.UseFont = True
        CType(Me.BCheckDokoncena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckDokoncena.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckDokoncena.Properties.Caption = resources.GetString("BCheckDokoncena.Properties.Caption")
        Me.BCheckDokoncena.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPripad.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPripad.DajLenPrezeranie = False
        Me.BSearchLookUpEditPripad.DetailMember = Nothing
        Me.BSearchLookUpEditPripad.EditValueObject = Nothing
        Me.BSearchLookUpEditPripad.EnterIndex = 0
        Me.BSearchLookUpEditPripad.EnterMoveNextControl = True
        Me.BSearchLookUpEditPripad.EnterStop = False
        Me.BSearchLookUpEditPripad.Funkcie = Nothing
        Me.BSearchLookUpEditPripad.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPripad.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditPripad, "BSearchLookUpEditPripad")
        Me.BSearchLookUpEditPripad.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditPripad.Name = "BSearchLookUpEditPripad"
        Me.BSearchLookUpEditPripad.NoUpAndDown = True
        Me.BSearchLookUpEditPripad.OknoZVonka = False
        Me.BSearchLookUpEditPripad.ParentObject = Nothing
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowMouseWheel = False
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BSearchLookUpEditPripad.Properties.NullText")
        CType(Me.BSearchLookUpEditPripad.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.BSearchLookUpEditLinqPripad1View
        Me.BSearchLookUpEditPripad.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPripad.View = Nothing
        Me.BSearchLookUpEditPripad.VypniEditTlacitka = False
        Me.BSearchLookUpEditPripad.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPripad.ZapniPictureButtons = False
        Me.BSearchLookUpEditLinqPripad1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinqPripad1View.Name = "BSearchLookUpEditLinqPripad1View"
        Me.BSearchLookUpEditLinqPripad1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinqPripad1View.OptionsView.ShowGroupPanel = False
        Me.BTextEditH2.EnterIndex = 0
        Me.BTextEditH2.EnterStop = False
        Me.BTextEditH2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditH2, "BTextEditH2")
        Me.BTextEditH2.MenuManager = Me.BarManagerEdit
        Me.BTextEditH2.Name = "BTextEditH2"
        Me.BTextEditH2.NemenitDisabledColor = False
        Me.BTextEditH2.NezobrazovatKalkulacku = True
        Me.BTextEditH2.NezobrazovatNulu = False
        Me.BTextEditH2.StyleController = Me.BLayoutControl1
        Me.BTextEditH2.ZobrazovatNulyZaDesCiarkou = False
        Me.BTextEditH1.EnterIndex = 0
        Me.BTextEditH1.EnterStop = False
        Me.BTextEditH1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditH1, "BTextEditH1")
        Me.BTextEditH1.MenuManager = Me.BarManagerEdit
        Me.BTextEditH1.Name = "BTextEditH1"
        Me.BTextEditH1.NemenitDisabledColor = False
        Me.BTextEditH1.NezobrazovatKalkulacku = True
        Me.BTextEditH1.NezobrazovatNulu = False
        Me.BTextEditH1.StyleController = Me.BLayoutControl1
        Me.BTextEditH1.ZobrazovatNulyZaDesCiarkou = False
        resources.ApplyResources(Me.BSimpleButtonPrilohy, "BSimpleButtonPrilohy")
        Me.BSimpleButtonPrilohy.EnterIndex = 0
        Me.BSimpleButtonPrilohy.EnterMoveNextControl = False
        Me.BSimpleButtonPrilohy.EnterStop = False
        Me.BSimpleButtonPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BSimpleButtonPrilohy.Name = "BSimpleButtonPrilohy"
        Me.BSimpleButtonPrilohy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrilohy.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BLabelPracaTrvanie, "BLabelPracaTrvanie")
        Me.BLabelPracaTrvanie.Name = "BLabelPracaTrvanie"
        Me.BSimpleButtonHistoria.EnterIndex = 0
        Me.BSimpleButtonHistoria.EnterMoveNextControl = False
        Me.BSimpleButtonHistoria.EnterStop = False
        Me.BSimpleButtonHistoria.ImageOptions.Image = My.Resources.Resources.Task_Mark_Completed
        resources.ApplyResources(Me.BSimpleButtonHistoria, "BSimpleButtonHistoria")
        Me.BSimpleButtonHistoria.Name = "BSimpleButtonHistoria"
        Me.BSimpleButtonHistoria.PaintDisabledAsEnabled = False
        Me.BSimpleButtonHistoria.StyleController = Me.BLayoutControl1
        Me.BTextEditTag1.EnterIndex = 0
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.EnterStop = False
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = True
        CType(Me.BTextEditTag1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditTag1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag1.StyleController = Me.BLayoutControl1
        Me.BLinkLabelPosta.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelPosta, "BLinkLabelPosta")
        Me.BLinkLabelPosta.Name = "BLinkLabelPosta"
        Me.BLinkLabelSpolocna.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelSpolocna, "BLinkLabelSpolocna")
        Me.BLinkLabelSpolocna.Name = "BLinkLabelSpolocna"
        Me.BLinkLabelNadUloha.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BLinkLabelNadUloha, "BLinkLabelNadUloha")
        Me.BLinkLabelNadUloha.Name = "BLinkLabelNadUloha"
        Me.UPanelListViewUcastnici1.DetailMember = Nothing
        resources.ApplyResources(Me.UPanelListViewUcastnici1, "UPanelListViewUcastnici1")
        Me.UPanelListViewUcastnici1.MozemCommit = False
        Me.UPanelListViewUcastnici1.Name = "UPanelListViewUcastnici1"
        Me.UPanelListViewUcastnici1.NechcemAddbutton = False
        Me.UPanelListViewUcastnici1.NoPlusMinusButton = True
        Me.UPanelListViewUcastnici1.ParentObject = Nothing
        resources.ApplyResources(Me.UPanelTokenKC1, "UPanelTokenKC1")
        Me.UPanelTokenKC1.Name = "UPanelTokenKC1"
        Me.BLookUpEditXnoVykazPrac.DajLenPrezeranie = False
        Me.BLookUpEditXnoVykazPrac.DetailMember = Nothing
        Me.BLookUpEditXnoVykazPrac.EditValueObject = Nothing
        Me.BLookUpEditXnoVykazPrac.EnterIndex = 0
        Me.BLookUpEditXnoVykazPrac.EnterMoveNextControl = True
        Me.BLookUpEditXnoVykazPrac.EnterStop = False
        LookUpEditFunkcie29.LookUpEdit = Nothing
        Me.BLookUpEditXnoVykazPrac.Funkcie = LookUpEditFunkcie29
        Me.BLookUpEditXnoVykazPrac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVykazPrac, "BLookUpEditXnoVykazPrac")
        Me.BLookUpEditXnoVykazPrac.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVykazPrac.Name = "BLookUpEditXnoVykazPrac"
        Me.BLookUpEditXnoVykazPrac.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVykazPrac.NoUpAndDown = True
        Me.BLookUpEditXnoVykazPrac.ParentObject = Nothing
        CType(Me.BLookUpEditXnoVykazPrac.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoVykazPrac.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoVykazPrac.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoVykazPrac.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVykazPrac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoVykazPrac.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoVykazPrac.Properties.NullText")
        Me.BLookUpEditXnoVykazPrac.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVykazPrac.VypniEditTlacitka = False
        Me.BLookUpEditXnoVykazPrac.VypniGridTlacitko = False
        Me.BLookUpEditXnoVykazPrac.VypniNovy = False
        Me.BLookUpEditXnoVykazPrac.VypniTriBodkyTlacitka = False
        Me.BSimpleButtonOpakovanaUlohaOdpojit.EnterIndex = 0
        Me.BSimpleButtonOpakovanaUlohaOdpojit.EnterMoveNextControl = False
        Me.BSimpleButtonOpakovanaUlohaOdpojit.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOpakovanaUlohaOdpojit, "BSimpleButtonOpakovanaUlohaOdpojit")
        Me.BSimpleButtonOpakovanaUlohaOdpojit.Name = "BSimpleButtonOpakovanaUlohaOdpojit"
        Me.BSimpleButtonOpakovanaUlohaOdpojit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpakovanaUlohaOdpojit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOpakovanaUloha.EnterIndex = 0
        Me.BSimpleButtonOpakovanaUloha.EnterMoveNextControl = False
        Me.BSimpleButtonOpakovanaUloha.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonOpakovanaUloha, "BSimpleButtonOpakovanaUloha")
        Me.BSimpleButtonOpakovanaUloha.Name = "BSimpleButtonOpakovanaUloha"
        Me.BSimpleButtonOpakovanaUloha.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpakovanaUloha.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZariadenie.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditZariadenie, "BLookUpEditZariadenie")
        Me.BLookUpEditZariadenie.EditValueObject = Nothing
        Me.BLookUpEditZariadenie.EnterIndex = 0
        Me.BLookUpEditZariadenie.EnterMoveNextControl = True
        Me.BLookUpEditZariadenie.EnterStop = False
        Me.BLookUpEditZariadenie.Funkcie = Nothing
        Me.BLookUpEditZariadenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZariadenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZariadenie.Name = "BLookUpEditZariadenie"
        Me.BLookUpEditZariadenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZariadenie.NoUpAndDown = False
        Me.BLookUpEditZariadenie.ParentObject = Nothing
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZariadenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditZariadenie.Properties.NullText")
        CType(Me.BLookUpEditZariadenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView7
        Me.BLookUpEditZariadenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZariadenie.VypniEditTlacitka = True
        Me.BLookUpEditZariadenie.VypniTriBodkyTlacitka = False
        Me.BLookUpEditZariadenie.ZapniPictureButtons = False
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.BLookUpEditPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditPrevadzka, "BLookUpEditPrevadzka")
        Me.BLookUpEditPrevadzka.EditValueObject = Nothing
        Me.BLookUpEditPrevadzka.EnterIndex = 0
        Me.BLookUpEditPrevadzka.EnterMoveNextControl = True
        Me.BLookUpEditPrevadzka.EnterStop = False
        Me.BLookUpEditPrevadzka.Funkcie = Nothing
        Me.BLookUpEditPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPrevadzka.Name = "BLookUpEditPrevadzka"
        Me.BLookUpEditPrevadzka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPrevadzka.NoUpAndDown = False
        Me.BLookUpEditPrevadzka.ParentObject = Nothing
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditPrevadzka.Properties.NullText")
        CType(Me.BLookUpEditPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView6
        Me.BLookUpEditPrevadzka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPrevadzka.VypniEditTlacitka = True
        Me.BLookUpEditPrevadzka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPrevadzka.ZapniPictureButtons = False
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.BLookUpEditStav.DajLenPrezeranie = False
        Me.BLookUpEditStav.EditValueObject = Nothing
        Me.BLookUpEditStav.EnterIndex = 0
        Me.BLookUpEditStav.EnterMoveNextControl = True
        Me.BLookUpEditStav.EnterStop = False
        Me.BLookUpEditStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStav, "BLookUpEditStav")
        Me.BLookUpEditStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStav.Name = "BLookUpEditStav"
        Me.BLookUpEditStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStav.NoUpAndDown = True
        CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditStav.Properties.NullText")
        Me.BLookUpEditStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditStav.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView5
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.BPictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BPictureEdit1, "BPictureEdit1")
        Me.BPictureEdit1.MenuManager = Me.BarManagerEdit
        Me.BPictureEdit1.Name = "BPictureEdit1"
        CType(Me.BPictureEdit1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.BackColor = System.Drawing.Color.Transparent
        CType(Me.BPictureEdit1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseBackColor = True
        CType(Me.BPictureEdit1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEditPripadPercenta.EnterIndex = 0
        Me.BCalcEditPripadPercenta.EnterMoveNextControl = True
        Me.BCalcEditPripadPercenta.EnterStop = False
        Me.BCalcEditPripadPercenta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPripadPercenta, "BCalcEditPripadPercenta")
        Me.BCalcEditPripadPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPripadPercenta.Name = "BCalcEditPripadPercenta"
        Me.BCalcEditPripadPercenta.NemenitDisabledColor = False
        Me.BCalcEditPripadPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditPripadPercenta.NezobrazovatNulu = False
        Me.BCalcEditPripadPercenta.StyleController = Me.BLayoutControl1
        Me.BCalcEditPripadPercenta.ZobrazovatNulyZaDesCiarkou = False
        Me.BCheckPripadDokonceny.EnterIndex = 0
        Me.BCheckPripadDokonceny.EnterMoveNextControl = True
        Me.BCheckPripadDokonceny.EnterStop = False
        Me.BCheckPripadDokonceny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckPripadDokonceny, "BCheckPripadDokonceny")
        Me.BCheckPripadDokonceny.MenuManager = Me.BarManagerEdit
        Me.BCheckPripadDokonceny.Name = "BCheckPripadDokonceny"
        CType(Me.BCheckPripadDokonceny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckPripadDokonceny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckPripadDokonceny.Properties.Caption = resources.GetString("BCheckPripadDokonceny.Properties.Caption")
        Me.BCheckPripadDokonceny.StyleController = Me.BLayoutControl1
        Me.BTextEditTag.EnterIndex = 0
        Me.BTextEditTag.EnterMoveNextControl = True
        Me.BTextEditTag.EnterStop = False
        Me.BTextEditTag.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag, "BTextEditTag")
        Me.BTextEditTag.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag.Name = "BTextEditTag"
        Me.BTextEditTag.NoUpAndDown = True
        CType(Me.BTextEditTag.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BTextEditTag.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag.StyleController = Me.BLayoutControl1
        Me.BLookUpKat2.DajLenPrezeranie = False
        Me.BLookUpKat2.EditValueObject = Nothing
        Me.BLookUpKat2.EnterIndex = 0
        Me.BLookUpKat2.EnterMoveNextControl = True
        Me.BLookUpKat2.EnterStop = False
        Me.BLookUpKat2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKat2, "BLookUpKat2")
        Me.BLookUpKat2.MenuManager = Me.BarManagerEdit
        Me.BLookUpKat2.Name = "BLookUpKat2"
        Me.BLookUpKat2.NoCriteriaAutoHodnota = False
        Me.BLookUpKat2.NoUpAndDown = True
        CType(Me.BLookUpKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpKat2.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpKat2.Properties.NullText")
        Me.BLookUpKat2.StyleController = Me.BLayoutControl1
        Me.BLookUpKat2.VypniTriBodkyTlacitka = False
        resources.ApplyResources(Me.BTimeSpanEditTrvanie, "BTimeSpanEditTrvanie")
        Me.BTimeSpanEditTrvanie.EditValueHours = 0R
        Me.BTimeSpanEditTrvanie.EnterIndex = 0
        Me.BTimeSpanEditTrvanie.EnterMoveNextControl = True
        Me.BTimeSpanEditTrvanie.EnterStop = False
        Me.BTimeSpanEditTrvanie.HodnotaAutomatickyPamatat = False
        Me.BTimeSpanEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditTrvanie.Name = "BTimeSpanEditTrvanie"
        Me.BTimeSpanEditTrvanie.NoUpAndDown = True
        CType(Me.BTimeSpanEditTrvanie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BTimeSpanEditTrvanie.ReadOnlyKeepNormalColors = True
        Me.BTimeSpanEditTrvanie.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditTerminDo, "BDateEditTerminDo")
        Me.BDateEditTerminDo.EnterIndex = 0
        Me.BDateEditTerminDo.EnterMoveNextControl = True
        Me.BDateEditTerminDo.EnterStop = False
        Me.BDateEditTerminDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDo.Name = "BDateEditTerminDo"
        Me.BDateEditTerminDo.NoUpAndDown = True
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditTerminDo.Properties.Mask.EditMask")
        CType(Me.BDateEditTerminDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditTerminDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditTerminDo.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
        Me.ImageComboBoxEditPriorita.EnterIndex = 0
        Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
        Me.ImageComboBoxEditPriorita.EnterStop = False
        Me.ImageComboBoxEditPriorita.HodnotaAutomatickyPamatat = False
        Me.ImageComboBoxEditPriorita.MenuManager = Me.BarManagerEdit
        Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
        Me.ImageComboBoxEditPriorita.NoUpAndDown = True
        CType(Me.ImageComboBoxEditPriorita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.ImageComboBoxEditPriorita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("ImageComboBoxEditPriorita.Properties.NullText")
        Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        CType(Me.BDateEditDatum.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BGridLookUpAktivita.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpAktivita, "BGridLookUpAktivita")
        Me.BGridLookUpAktivita.EditValueObject = Nothing
        Me.BGridLookUpAktivita.EnterIndex = 0
        Me.BGridLookUpAktivita.EnterMoveNextControl = True
        Me.BGridLookUpAktivita.EnterStop = False
        Me.BGridLookUpAktivita.Funkcie = Nothing
        Me.BGridLookUpAktivita.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpAktivita.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpAktivita.Name = "BGridLookUpAktivita"
        Me.BGridLookUpAktivita.NoCriteriaAutoHodnota = False
        Me.BGridLookUpAktivita.NoUpAndDown = False
        Me.BGridLookUpAktivita.ParentObject = Nothing
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpAktivita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpAktivita.Properties.NullText")
        CType(Me.BGridLookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView3
        Me.BGridLookUpAktivita.StyleController = Me.BLayoutControl1
        Me.BGridLookUpAktivita.VypniEditTlacitka = False
        Me.BGridLookUpAktivita.VypniTriBodkyTlacitka = False
        Me.BGridLookUpAktivita.ZapniPictureButtons = False
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.BGridLookUpPlanAktivita.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpPlanAktivita, "BGridLookUpPlanAktivita")
        Me.BGridLookUpPlanAktivita.EditValueObject = Nothing
        Me.BGridLookUpPlanAktivita.EnterIndex = 0
        Me.BGridLookUpPlanAktivita.EnterMoveNextControl = True
        Me.BGridLookUpPlanAktivita.EnterStop = False
        Me.BGridLookUpPlanAktivita.Funkcie = Nothing
        Me.BGridLookUpPlanAktivita.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpPlanAktivita.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpPlanAktivita.Name = "BGridLookUpPlanAktivita"
        Me.BGridLookUpPlanAktivita.NoCriteriaAutoHodnota = False
        Me.BGridLookUpPlanAktivita.NoUpAndDown = False
        Me.BGridLookUpPlanAktivita.ParentObject = Nothing
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpPlanAktivita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpPlanAktivita.Properties.NullText")
        CType(Me.BGridLookUpPlanAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView2
        Me.BGridLookUpPlanAktivita.StyleController = Me.BLayoutControl1
        Me.BGridLookUpPlanAktivita.VypniEditTlacitka = False
        Me.BGridLookUpPlanAktivita.VypniTriBodkyTlacitka = False
        Me.BGridLookUpPlanAktivita.ZapniPictureButtons = False
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.DurationEditUloha, "DurationEditUloha")
        Me.DurationEditUloha.MenuManager = Me.BarManagerEdit
        Me.DurationEditUloha.Name = "DurationEditUloha"
        CType(Me.DurationEditUloha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("DurationEditUloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DurationEditUloha.StyleController = Me.BLayoutControl1
        Me.BCheckEditPripomienkaUloha.EnterIndex = 0
        Me.BCheckEditPripomienkaUloha.EnterMoveNextControl = True
        Me.BCheckEditPripomienkaUloha.EnterStop = False
        Me.BCheckEditPripomienkaUloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripomienkaUloha, "BCheckEditPripomienkaUloha")
        Me.BCheckEditPripomienkaUloha.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripomienkaUloha.Name = "BCheckEditPripomienkaUloha"
        CType(Me.BCheckEditPripomienkaUloha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BCheckEditPripomienkaUloha.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit).AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPripomienkaUloha.Properties.Caption = resources.GetString("BCheckEditPripomienkaUloha.Properties.Caption")
    End Sub
End Class
