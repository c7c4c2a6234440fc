Partial Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúci postup je vyžadovaný dizajnérom Windows Forms
    'Dá sa upraviť prostredníctvom dizajnéra Windows Form.  
    'Nepoužívajte editor kódu na jeho úpravu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        Me.LayoutControlItemDniPoSpl.Control = Me.BSpinEditPrekrocenyODni
        resources.ApplyResources(Me.LayoutControlItemDniPoSpl, "LayoutControlItemDniPoSpl")
        Me.LayoutControlItemDniPoSpl.Location = New System.Drawing.Point(342, 77)
        Me.LayoutControlItemDniPoSpl.Name = "LayoutControlItemDniPoSpl"
        Me.LayoutControlItemDniPoSpl.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItemDniPoSpl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDniPoSpl.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItemDniPoSpl.TextToControlDistance = 5
        Me.BLayoutControlItemPripocitajNevybaveneObj.Control = Me.BCheckEditPripocitajNevybaveneObj
        Me.BLayoutControlItemPripocitajNevybaveneObj.Location = New System.Drawing.Point(0, 125)
        Me.BLayoutControlItemPripocitajNevybaveneObj.Name = "BLayoutControlItemPripocitajNevybaveneObj"
        Me.BLayoutControlItemPripocitajNevybaveneObj.Size = New System.Drawing.Size(423, 24)
        Me.BLayoutControlItemPripocitajNevybaveneObj.TextVisible = False
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditKredObmFA
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 101)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(342, 24)
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(144, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditKredObmOBJ
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(342, 101)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(464, 24)
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        Me.BLayoutControlItem5.Control = Me.BCheckEditIndKredit
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(538, 53)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(153, 24)
        Me.BLayoutControlItem5.TextVisible = False
        Me.LayoutControlItemKredit.Control = Me.BSpinEditKredit
        resources.ApplyResources(Me.LayoutControlItemKredit, "LayoutControlItemKredit")
        Me.LayoutControlItemKredit.Location = New System.Drawing.Point(0, 77)
        Me.LayoutControlItemKredit.Name = "LayoutControlItemKredit"
        Me.LayoutControlItemKredit.Size = New System.Drawing.Size(342, 24)
        Me.LayoutControlItemKredit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKredit.TextSize = New System.Drawing.Size(264, 13)
        Me.LayoutControlItemKredit.TextToControlDistance = 5
        Me.LayoutControlItemKreditNevysporiadaneZalohy.Control = Me.BImageComboBoxEditKreditNevysporiadaneUhrady
        resources.ApplyResources(Me.LayoutControlItemKreditNevysporiadaneZalohy, "LayoutControlItemKreditNevysporiadaneZalohy")
        Me.LayoutControlItemKreditNevysporiadaneZalohy.Location = New System.Drawing.Point(423, 125)
        Me.LayoutControlItemKreditNevysporiadaneZalohy.Name = "LayoutControlItemKreditNevysporiadaneZalohy"
        Me.LayoutControlItemKreditNevysporiadaneZalohy.Size = New System.Drawing.Size(383, 24)
        Me.LayoutControlItemKreditNevysporiadaneZalohy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKreditNevysporiadaneZalohy.TextSize = New System.Drawing.Size(178, 13)
        Me.LayoutControlItemKreditNevysporiadaneZalohy.TextToControlDistance = 5
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 173)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(112, 24)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItem13.Control = Me.BCalcEditPercentoSkonta
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(112, 173)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(116, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(46, 13)
        Me.BLayoutControlItem13.TextToControlDistance = 5
        Me.BLayoutControlItem14.Control = Me.BCalcEditPriUhradeXDni
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(228, 173)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(119, 24)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItem14.TextToControlDistance = 5
        Me.BLayoutControlItem15.Control = Me.BImageComboBoxEditSkontoDatum
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(373, 173)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(247, 24)
        Me.BLayoutControlItem15.TextVisible = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(347, 173)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(26, 24)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(15, 13)
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(620, 173)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(186, 24)
        Me.BLayoutControlItem16.Control = Me.BCheckEditNevybaviťObjPfa
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 149)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(806, 24)
        Me.BLayoutControlItem16.TextVisible = False
        Me.BLayoutControlItem17.Control = Me.BCheckEditVystavitFaLenAkPFA
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(229, 53)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(309, 24)
        Me.BLayoutControlItem17.TextVisible = False
        Me.grpDoplnkove.AppearanceGroup.Font = CType(resources.GetObject("grpDoplnkove.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpDoplnkove.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.grpDoplnkove, "grpDoplnkove")
        Me.grpDoplnkove.ExpandButtonVisible = True
        Me.grpDoplnkove.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPartner, Me.LayoutControlItem7, Me.BLayoutControlItem6, Me.EmptySpaceItem14, Me.LayoutControlItem16, Me.LayoutControlItem3, Me.EmptySpaceItem12, Me.LayoutControlItemID, Me.LayoutWebPristup, Me.SekciaBRILETOR, Me.BLayoutControlBRILETORForma, Me.LayoutControlBriletorCislo, Me.EmptySpaceItem27, Me.EmptySpaceItem39, Me.BLayoutControlItemAktualizujDodod, Me.BLayoutControlItemStavNorritec, Me.EmptySpaceItem18, Me.LayoutControlItem29, Me.BLayoutEDIFaktMiesto, Me.EmptySpaceItem28})
        Me.grpDoplnkove.Location = New System.Drawing.Point(0, 0)
        Me.grpDoplnkove.Name = "grpDoplnkove"
        Me.grpDoplnkove.OptionsItemText.TextToControlDistance = 5
        Me.grpDoplnkove.Size = New System.Drawing.Size(806, 197)
        Me.LayoutControlItemPartner.Control = Me.BGridLookUpEditXnoPartner
        resources.ApplyResources(Me.LayoutControlItemPartner, "LayoutControlItemPartner")
        Me.LayoutControlItemPartner.Location = New System.Drawing.Point(313, 72)
        Me.LayoutControlItemPartner.Name = "LayoutControlItemPartner"
        Me.LayoutControlItemPartner.Size = New System.Drawing.Size(237, 24)
        Me.LayoutControlItemPartner.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem7.Control = Me.UPanelAdresaPostova
        Me.LayoutControlItem7.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Mail1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(303, 149)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(96, 16)
        Me.LayoutControlItem7.TextToControlDistance = 5
        Me.BLayoutControlItem6.Control = Me.BCheckEditPovolDuplICO
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(313, 96)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(237, 24)
        Me.BLayoutControlItem6.TextVisible = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(550, 72)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Control = Me.BTextEditSkrNazov
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(313, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(355, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem3.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(313, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(493, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(303, 0)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 197)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemID.Control = Me.BTextEditID
        resources.ApplyResources(Me.LayoutControlItemID, "LayoutControlItemID")
        Me.LayoutControlItemID.Location = New System.Drawing.Point(678, 0)
        Me.LayoutControlItemID.Name = "LayoutControlItemID"
        Me.LayoutControlItemID.Size = New System.Drawing.Size(128, 24)
        Me.LayoutControlItemID.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemID.TextSize = New System.Drawing.Size(31, 13)
        Me.LayoutControlItemID.TextToControlDistance = 5
        Me.LayoutWebPristup.Control = Me.BLookUpEditXnoWebPristup
        resources.ApplyResources(Me.LayoutWebPristup, "LayoutWebPristup")
        Me.LayoutWebPristup.Location = New System.Drawing.Point(0, 173)
        Me.LayoutWebPristup.Name = "LayoutWebPristup"
        Me.LayoutWebPristup.Size = New System.Drawing.Size(303, 24)
        Me.LayoutWebPristup.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutWebPristup.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutWebPristup.TextToControlDistance = 5
        Me.LayoutWebPristup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.SekciaBRILETOR.AppearanceItemCaption.Font = CType(resources.GetObject("SekciaBRILETOR.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SekciaBRILETOR.AppearanceItemCaption.Options.UseFont = True
        Me.SekciaBRILETOR.Location = New System.Drawing.Point(313, 156)
        Me.SekciaBRILETOR.Name = "SekciaBRILETOR"
        Me.SekciaBRILETOR.Size = New System.Drawing.Size(493, 17)
        resources.ApplyResources(Me.SekciaBRILETOR, "SekciaBRILETOR")
        Me.SekciaBRILETOR.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SekciaBRILETOR.TextSize = New System.Drawing.Size(216, 13)
        Me.BLayoutControlBRILETORForma.Control = Me.BImageComboBoxEditBRILETORForma
        Me.BLayoutControlBRILETORForma.Location = New System.Drawing.Point(313, 173)
        Me.BLayoutControlBRILETORForma.Name = "BLayoutControlBRILETORForma"
        Me.BLayoutControlBRILETORForma.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlBRILETORForma, "BLayoutControlBRILETORForma")
        Me.BLayoutControlBRILETORForma.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlBRILETORForma.TextSize = New System.Drawing.Size(30, 13)
        Me.BLayoutControlBRILETORForma.TextToControlDistance = 5
        Me.LayoutControlBriletorCislo.Control = Me.BTextEditBriletorCislo
        resources.ApplyResources(Me.LayoutControlBriletorCislo, "LayoutControlBriletorCislo")
        Me.LayoutControlBriletorCislo.Location = New System.Drawing.Point(562, 173)
        Me.LayoutControlBriletorCislo.Name = "LayoutControlBriletorCislo"
        Me.LayoutControlBriletorCislo.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlBriletorCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlBriletorCislo.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlBriletorCislo.TextToControlDistance = 5
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(796, 120)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem39.Location = New System.Drawing.Point(668, 0)
        Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Size = New System.Drawing.Size(10, 24)
        Me.BLayoutControlItemAktualizujDodod.Control = Me.BCheckEditAktualizujDodod
        Me.BLayoutControlItemAktualizujDodod.Location = New System.Drawing.Point(313, 120)
        Me.BLayoutControlItemAktualizujDodod.Name = "BLayoutControlItemAktualizujDodod"
        Me.BLayoutControlItemAktualizujDodod.Size = New System.Drawing.Size(483, 24)
        Me.BLayoutControlItemAktualizujDodod.TextVisible = False
        Me.BLayoutControlItemStavNorritec.Control = Me.BLookUpEditXpcStavNorritec
        Me.BLayoutControlItemStavNorritec.Location = New System.Drawing.Point(0, 149)
        Me.BLayoutControlItemStavNorritec.Name = "BLayoutControlItemStavNorritec"
        Me.BLayoutControlItemStavNorritec.Size = New System.Drawing.Size(303, 24)
        resources.ApplyResources(Me.BLayoutControlItemStavNorritec, "BLayoutControlItemStavNorritec")
        Me.BLayoutControlItemStavNorritec.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(313, 144)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(493, 12)
        Me.LayoutControlItem29.Control = Me.BHyperLinkEditWeb
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(313, 48)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(493, 24)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutEDIFaktMiesto.Control = Me.BTextEditEDIFakturacneMiesto
        Me.BLayoutEDIFaktMiesto.Location = New System.Drawing.Point(560, 72)
        Me.BLayoutEDIFaktMiesto.Name = "BLayoutEDIFaktMiesto"
        Me.BLayoutEDIFaktMiesto.Size = New System.Drawing.Size(246, 48)
        resources.ApplyResources(Me.BLayoutEDIFaktMiesto, "BLayoutEDIFaktMiesto")
        Me.BLayoutEDIFaktMiesto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutEDIFaktMiesto.TextSize = New System.Drawing.Size(87, 13)
        Me.BLayoutEDIFaktMiesto.TextToControlDistance = 5
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(552, 173)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layXtraTab.Control = Me.bXtraTabOrganizacia
        Me.layXtraTab.Location = New System.Drawing.Point(0, 256)
        Me.layXtraTab.Name = "layXtraTab"
        Me.layXtraTab.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 2)
        Me.layXtraTab.Size = New System.Drawing.Size(832, 197)
        Me.layXtraTab.TextVisible = False
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 246)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(832, 10)
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(812, 30)
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        resources.ApplyResources(Me.BarButtonPridajDoESW, "BarButtonPridajDoESW")
        Me.BarButtonPridajDoESW.Id = 11
        Me.BarButtonPridajDoESW.Name = "BarButtonPridajDoESW"
        resources.ApplyResources(Me.BarButtonOASISdata1, "BarButtonOASISdata1")
        Me.BarButtonOASISdata1.Id = 12
        Me.BarButtonOASISdata1.Name = "BarButtonOASISdata1"
        resources.ApplyResources(Me.BarButtonPridajDoESW1, "BarButtonPridajDoESW1")
        Me.BarButtonPridajDoESW1.Id = 12
        Me.BarButtonPridajDoESW1.Name = "BarButtonPridajDoESW1"
        Me.BarButtonPridajDoESW1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        resources.ApplyResources(Me.BarButtonItemLicencie, "BarButtonItemLicencie")
        Me.BarButtonItemLicencie.Id = 13
        Me.BarButtonItemLicencie.Name = "BarButtonItemLicencie"
        Me.BarButtonItemLicencie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        resources.ApplyResources(Me.BarButtonPivotOASIS, "BarButtonPivotOASIS")
        Me.BarButtonPivotOASIS.Id = 7
        Me.BarButtonPivotOASIS.ImageOptions.Image = CType(resources.GetObject("BarButtonPivotOASIS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPivotOASIS.Name = "BarButtonPivotOASIS"
        Me.BPopupMenuFinstat.Manager = Me.BarManagerEdit
        Me.BPopupMenuFinstat.Name = "BPopupMenuFinstat"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(317, 43)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(471, 10)
        resources.ApplyResources(Me.BarButtonItemFinstat, "BarButtonItemFinstat")
        Me.BarButtonItemFinstat.Id = 19
        Me.BarButtonItemFinstat.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.finstat
        Me.BarButtonItemFinstat.Name = "BarButtonItemFinstat"
        resources.ApplyResources(Me.BarEditItemVyberDoklad, "BarEditItemVyberDoklad")
        Me.BarEditItemVyberDoklad.Edit = Me.RepositoryItemCheckedComboBoxEdit1
        Me.BarEditItemVyberDoklad.Id = 20
        Me.BarEditItemVyberDoklad.Name = "BarEditItemVyberDoklad"
        resources.ApplyResources(Me.RepositoryItemCheckedComboBoxEdit1, "RepositoryItemCheckedComboBoxEdit1")
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCheckedComboBoxEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        Me.BCheckEditGenerovatPenale.EnterIndex = 0
        Me.BCheckEditGenerovatPenale.EnterStop = False
        Me.BCheckEditGenerovatPenale.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenerovatPenale, "BCheckEditGenerovatPenale")
        Me.BCheckEditGenerovatPenale.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGenerovatPenale.Name = "BCheckEditGenerovatPenale"
        Me.BCheckEditGenerovatPenale.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditGenerovatPenale.StyleController = Me.LayoutControlOrganizacia
        Me.BLayoutControlItemGenerovatPenale.Control = Me.BCheckEditGenerovatPenale
        resources.ApplyResources(Me.BLayoutControlItemGenerovatPenale, "BLayoutControlItemGenerovatPenale")
        Me.BLayoutControlItemGenerovatPenale.Location = New System.Drawing.Point(403, 72)
        Me.BLayoutControlItemGenerovatPenale.Name = "BLayoutControlItemGenerovatPenale"
        Me.BLayoutControlItemGenerovatPenale.Size = New System.Drawing.Size(403, 24)
        Me.BLayoutControlItemGenerovatPenale.TextVisible = False
        Me.BTextEditText1.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditText1.MenuManager = Me.BarManagerEdit
        Me.BTextEditText1.Name = "BTextEditText1"
        Me.BTextEditText1.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditText1.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditText1.TabIndex = 230
        Me.BLayoutControlItemText1.Control = Me.BTextEditText1
        Me.BLayoutControlItemText1.Name = "BLayoutControlItemText1"
        Me.BLayoutControlItemText1.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemText1.Text = "Text 1"
        Me.BLayoutControlItemText1.TextSize = New System.Drawing.Size(60, 13)
        Me.BTextEditText2.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditText2.MenuManager = Me.BarManagerEdit
        Me.BTextEditText2.Name = "BTextEditText2"
        Me.BTextEditText2.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditText2.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditText2.TabIndex = 231
        Me.BLayoutControlItemText2.Control = Me.BTextEditText2
        Me.BLayoutControlItemText2.Name = "BLayoutControlItemText2"
        Me.BLayoutControlItemText2.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemText2.Text = "Text 2"
        Me.BLayoutControlItemText2.TextSize = New System.Drawing.Size(60, 13)
        Me.BTextEditText3.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditText3.MenuManager = Me.BarManagerEdit
        Me.BTextEditText3.Name = "BTextEditText3"
        Me.BTextEditText3.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditText3.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditText3.TabIndex = 232
        Me.BLayoutControlItemText3.Control = Me.BTextEditText3
        Me.BLayoutControlItemText3.Name = "BLayoutControlItemText3"
        Me.BLayoutControlItemText3.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemText3.Text = "Text 3"
        Me.BLayoutControlItemText3.TextSize = New System.Drawing.Size(60, 13)
        Me.BTextEditText4.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditText4.MenuManager = Me.BarManagerEdit
        Me.BTextEditText4.Name = "BTextEditText4"
        Me.BTextEditText4.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditText4.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditText4.TabIndex = 233
        Me.BLayoutControlItemText4.Control = Me.BTextEditText4
        Me.BLayoutControlItemText4.Name = "BLayoutControlItemText4"
        Me.BLayoutControlItemText4.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemText4.Text = "Text 4"
        Me.BLayoutControlItemText4.TextSize = New System.Drawing.Size(60, 13)
        Me.BTextEditText5.Location = New System.Drawing.Point(0, 0)
        Me.BTextEditText5.MenuManager = Me.BarManagerEdit
        Me.BTextEditText5.Name = "BTextEditText5"
        Me.BTextEditText5.Size = New System.Drawing.Size(200, 20)
        Me.BTextEditText5.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditText5.TabIndex = 234
        Me.BLayoutControlItemText5.Control = Me.BTextEditText5
        Me.BLayoutControlItemText5.Name = "BLayoutControlItemText5"
        Me.BLayoutControlItemText5.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemText5.Text = "Text 5"
        Me.BLayoutControlItemText5.TextSize = New System.Drawing.Size(60, 13)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlOrganizacia)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOrganizaciaN.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "EditOrganizaciaN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlOrganizacia, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOrganizacia.ResumeLayout(False)
        CType(Me.BLookUpSkupina4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKreditUhradene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradieVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLinkaVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozvozVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditIsDocHladanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditIsDocCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditIsDocKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcVlastnyBU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDuplicitnyVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenPrednastavenyTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedavatDoPrikazuGlobalne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditParagraf68d.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeposielatUpomienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosielatFakturyElektronicky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSchvalovanieFD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUMR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumMandatu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumMandatu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNekontrolovatICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVystavitFaLenAkPFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNevybaviťObjPfa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSkontoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriUhradeXDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoSkonta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStavNorritec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktualizujDodod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPripocitajNevybaveneObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazPredajFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditBRILETORForma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEDIFakturacneMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditWebObchody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPovolDuplICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIndKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditCinnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bXtraTabOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bXtraTabOrganizacia.ResumeLayout(False)
        CType(Me.BCalcEditObratPredMinRocny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObratMinRocny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObratRocny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTopKlient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProfesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZakAktivacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditESWID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditDanovyUrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObchReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckAktOASIS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditMultiLineUpozornenieOpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditVydavatZaCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPrekrocenyODni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPravnaForma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoFyzickaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoWebPristup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHlBanUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpPravnySubjekt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPrekrocenyKredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditSplatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEnumTypPartnera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupinaPartnerov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOrgJed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BHyperLinkEditWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSkupina1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRegCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkrNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoObratZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditZlavaOdberatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKredObmFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKredObmOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBriletorCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKreditNevysporiadaneUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZakAktivacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTopKlient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
