Partial Class parGlobalneVlastnaOrg
    Inherits _parEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parGlobalneVlastnaOrg))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNeplatca = New ObneDor.Fw.Win.bCheckEdit()
        Me.AddStamp = New ObneDor.Fw.Win.bSimpleButton()
        Me.BPictureEditPeciatka = New ObneDor.Fw.Win.bPictureEdit()
        Me.GridLookUpEditXnoVlastnaOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDanovyUrad = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoSidloFirmy = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BMemoEditObchReg = New ObneDor.Fw.Win.bMemoEdit()
        Me.BGridLookUpEditPravnaForma = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditStatutar2Do = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditStatutar1Do = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditStatutar2Od = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditStatutar1Od = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXnoStatutar2 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BLookUpEditXnoStatutar1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.ComboBoxTypOrganizacie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.AddImage = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEditLogo = New ObneDor.Fw.Win.bPictureEdit()
        Me.BLookUpEditXpcSkNace = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BGridLookUpOpravnenaOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BMemoEditObchRegAnglicke = New ObneDor.Fw.Win.bMemoEdit()
        Me.BMemoEditObchRegNemecke = New ObneDor.Fw.Win.bMemoEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHSSkNace = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayOpravnenaOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPlanovanyTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNeplatca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditPeciatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEditXnoVlastnaOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDanovyUrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoSidloFirmy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditObchReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPravnaForma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar2Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar2Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar1Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar1Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar2Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar2Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar1Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditStatutar1Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStatutar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStatutar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxTypOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEditLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSkNace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpOpravnenaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditObchRegAnglicke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditObchRegNemecke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHSSkNace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayOpravnenaOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatca)
        Me.BLayoutControl1.Controls.Add(Me.AddStamp)
        Me.BLayoutControl1.Controls.Add(Me.BPictureEditPeciatka)
        Me.BLayoutControl1.Controls.Add(Me.GridLookUpEditXnoVlastnaOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDanovyUrad)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoSidloFirmy)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditObchReg)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPravnaForma)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditStatutar2Do)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditStatutar1Do)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditStatutar2Od)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditStatutar1Od)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStatutar2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStatutar1)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxTypOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.AddImage)
        Me.BLayoutControl1.Controls.Add(Me.PictureEditLogo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSkNace)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpOpravnenaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditObchRegAnglicke)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditObchRegNemecke)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1241, 269, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNeplatca
        '
        Me.BCheckEditNeplatca.EnterIndex = 0
        Me.BCheckEditNeplatca.EnterStop = False
        Me.BCheckEditNeplatca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatca, "BCheckEditNeplatca")
        Me.BCheckEditNeplatca.Name = "BCheckEditNeplatca"
        Me.BCheckEditNeplatca.Properties.Caption = resources.GetString("BCheckEditNeplatca.Properties.Caption")
        Me.BCheckEditNeplatca.StyleController = Me.BLayoutControl1
        '
        'AddStamp
        '
        Me.AddStamp.EnterIndex = 0
        Me.AddStamp.EnterMoveNextControl = False
        Me.AddStamp.EnterStop = False
        resources.ApplyResources(Me.AddStamp, "AddStamp")
        Me.AddStamp.Name = "AddStamp"
        Me.AddStamp.PaintDisabledAsEnabled = False
        Me.AddStamp.StyleController = Me.BLayoutControl1
        '
        'BPictureEditPeciatka
        '
        Me.BPictureEditPeciatka.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BPictureEditPeciatka, "BPictureEditPeciatka")
        Me.BPictureEditPeciatka.Name = "BPictureEditPeciatka"
        Me.BPictureEditPeciatka.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditPeciatka.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditPeciatka.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BPictureEditPeciatka.Properties.NullText = resources.GetString("BPictureEditPeciatka.Properties.NullText")
        Me.BPictureEditPeciatka.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditPeciatka.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.BPictureEditPeciatka.StyleController = Me.BLayoutControl1
        '
        'GridLookUpEditXnoVlastnaOrganizacia
        '
        Me.GridLookUpEditXnoVlastnaOrganizacia.CriteriaIgnorovat = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.DajLenPrezeranie = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.DetailMember = Nothing
        Me.GridLookUpEditXnoVlastnaOrganizacia.EditValueObject = Nothing
        Me.GridLookUpEditXnoVlastnaOrganizacia.EnterIndex = 0
        Me.GridLookUpEditXnoVlastnaOrganizacia.EnterMoveNextControl = True
        Me.GridLookUpEditXnoVlastnaOrganizacia.EnterStop = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.Funkcie = Nothing
        Me.GridLookUpEditXnoVlastnaOrganizacia.HodnotaAutomatickyPamatat = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.GridLookUpEditXnoVlastnaOrganizacia, "GridLookUpEditXnoVlastnaOrganizacia")
        Me.GridLookUpEditXnoVlastnaOrganizacia.Name = "GridLookUpEditXnoVlastnaOrganizacia"
        Me.GridLookUpEditXnoVlastnaOrganizacia.NoUpAndDown = True
        Me.GridLookUpEditXnoVlastnaOrganizacia.OknoZVonka = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.ParentObject = Nothing
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("GridLookUpEditXnoVlastnaOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.NullText = resources.GetString("GridLookUpEditXnoVlastnaOrganizacia.Properties.NullText")
        Me.GridLookUpEditXnoVlastnaOrganizacia.Properties.PopupView = Me.GridView5
        Me.GridLookUpEditXnoVlastnaOrganizacia.StyleController = Me.BLayoutControl1
        Me.GridLookUpEditXnoVlastnaOrganizacia.View = Nothing
        Me.GridLookUpEditXnoVlastnaOrganizacia.VypniEditTlacitka = False
        Me.GridLookUpEditXnoVlastnaOrganizacia.VypniTriBodkyTlacitka = True
        Me.GridLookUpEditXnoVlastnaOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoDanovyUrad
        '
        Me.BLookUpEditXnoDanovyUrad.DajLenPrezeranie = False
        Me.BLookUpEditXnoDanovyUrad.DetailMember = Nothing
        Me.BLookUpEditXnoDanovyUrad.EditValueObject = Nothing
        Me.BLookUpEditXnoDanovyUrad.EnterIndex = 0
        Me.BLookUpEditXnoDanovyUrad.EnterStop = False
        Me.BLookUpEditXnoDanovyUrad.Funkcie = Nothing
        Me.BLookUpEditXnoDanovyUrad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDanovyUrad, "BLookUpEditXnoDanovyUrad")
        Me.BLookUpEditXnoDanovyUrad.Name = "BLookUpEditXnoDanovyUrad"
        Me.BLookUpEditXnoDanovyUrad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDanovyUrad.NoUpAndDown = True
        Me.BLookUpEditXnoDanovyUrad.ParentObject = Nothing
        Me.BLookUpEditXnoDanovyUrad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDanovyUrad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDanovyUrad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDanovyUrad.VypniEditTlacitka = False
        Me.BLookUpEditXnoDanovyUrad.VypniGridTlacitko = False
        Me.BLookUpEditXnoDanovyUrad.VypniNovy = False
        Me.BLookUpEditXnoDanovyUrad.VypniTriBodkyTlacitka = True
        '
        'BGridLookUpEditXnoSidloFirmy
        '
        Me.BGridLookUpEditXnoSidloFirmy.DetailMember = ""
        Me.BGridLookUpEditXnoSidloFirmy.EditValueObject = Nothing
        Me.BGridLookUpEditXnoSidloFirmy.EnterIndex = 0
        Me.BGridLookUpEditXnoSidloFirmy.EnterStop = False
        Me.BGridLookUpEditXnoSidloFirmy.Funkcie = Nothing
        Me.BGridLookUpEditXnoSidloFirmy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoSidloFirmy, "BGridLookUpEditXnoSidloFirmy")
        Me.BGridLookUpEditXnoSidloFirmy.Name = "BGridLookUpEditXnoSidloFirmy"
        Me.BGridLookUpEditXnoSidloFirmy.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoSidloFirmy.NoUpAndDown = False
        Me.BGridLookUpEditXnoSidloFirmy.ParentObject = Nothing
        Me.BGridLookUpEditXnoSidloFirmy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DarkGray
        Me.BGridLookUpEditXnoSidloFirmy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoSidloFirmy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoSidloFirmy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoSidloFirmy.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditXnoSidloFirmy.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoSidloFirmy.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoSidloFirmy.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXnoSidloFirmy.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BMemoEditObchReg
        '
        resources.ApplyResources(Me.BMemoEditObchReg, "BMemoEditObchReg")
        Me.BMemoEditObchReg.Name = "BMemoEditObchReg"
        Me.BMemoEditObchReg.NoUpAndDown = False
        Me.BMemoEditObchReg.Properties.WordWrap = False
        Me.BMemoEditObchReg.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditPravnaForma
        '
        Me.BGridLookUpEditPravnaForma.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditPravnaForma, "BGridLookUpEditPravnaForma")
        Me.BGridLookUpEditPravnaForma.EditValueObject = Nothing
        Me.BGridLookUpEditPravnaForma.EnterIndex = 0
        Me.BGridLookUpEditPravnaForma.EnterMoveNextControl = True
        Me.BGridLookUpEditPravnaForma.EnterStop = False
        Me.BGridLookUpEditPravnaForma.Funkcie = Nothing
        Me.BGridLookUpEditPravnaForma.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditPravnaForma.Name = "BGridLookUpEditPravnaForma"
        Me.BGridLookUpEditPravnaForma.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPravnaForma.NoUpAndDown = False
        Me.BGridLookUpEditPravnaForma.ParentObject = Nothing
        Me.BGridLookUpEditPravnaForma.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DarkGray
        Me.BGridLookUpEditPravnaForma.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPravnaForma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditPravnaForma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditPravnaForma.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditPravnaForma.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPravnaForma.VypniEditTlacitka = True
        Me.BGridLookUpEditPravnaForma.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditPravnaForma.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditStatutar2Do
        '
        resources.ApplyResources(Me.BDateEditStatutar2Do, "BDateEditStatutar2Do")
        Me.BDateEditStatutar2Do.EnterIndex = 0
        Me.BDateEditStatutar2Do.EnterMoveNextControl = True
        Me.BDateEditStatutar2Do.EnterStop = False
        Me.BDateEditStatutar2Do.HodnotaAutomatickyPamatat = True
        Me.BDateEditStatutar2Do.Name = "BDateEditStatutar2Do"
        Me.BDateEditStatutar2Do.NoUpAndDown = True
        Me.BDateEditStatutar2Do.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditStatutar2Do.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditStatutar2Do.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditStatutar2Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar2Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar2Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditStatutar2Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar2Do.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditStatutar2Do.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditStatutar2Do.Properties.Mask.EditMask = resources.GetString("BDateEditStatutar2Do.Properties.Mask.EditMask")
        Me.BDateEditStatutar2Do.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditStatutar2Do.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditStatutar2Do.Properties.ShowWeekNumbers = True
        Me.BDateEditStatutar2Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar2Do.StyleController = Me.BLayoutControl1
        '
        'BDateEditStatutar1Do
        '
        resources.ApplyResources(Me.BDateEditStatutar1Do, "BDateEditStatutar1Do")
        Me.BDateEditStatutar1Do.EnterIndex = 0
        Me.BDateEditStatutar1Do.EnterMoveNextControl = True
        Me.BDateEditStatutar1Do.EnterStop = False
        Me.BDateEditStatutar1Do.HodnotaAutomatickyPamatat = True
        Me.BDateEditStatutar1Do.Name = "BDateEditStatutar1Do"
        Me.BDateEditStatutar1Do.NoUpAndDown = True
        Me.BDateEditStatutar1Do.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditStatutar1Do.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditStatutar1Do.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditStatutar1Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar1Do.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar1Do.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditStatutar1Do.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar1Do.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditStatutar1Do.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditStatutar1Do.Properties.Mask.EditMask = resources.GetString("BDateEditStatutar1Do.Properties.Mask.EditMask")
        Me.BDateEditStatutar1Do.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditStatutar1Do.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditStatutar1Do.Properties.ShowWeekNumbers = True
        Me.BDateEditStatutar1Do.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar1Do.StyleController = Me.BLayoutControl1
        '
        'BDateEditStatutar2Od
        '
        resources.ApplyResources(Me.BDateEditStatutar2Od, "BDateEditStatutar2Od")
        Me.BDateEditStatutar2Od.EnterIndex = 0
        Me.BDateEditStatutar2Od.EnterMoveNextControl = True
        Me.BDateEditStatutar2Od.EnterStop = False
        Me.BDateEditStatutar2Od.HodnotaAutomatickyPamatat = True
        Me.BDateEditStatutar2Od.Name = "BDateEditStatutar2Od"
        Me.BDateEditStatutar2Od.NoUpAndDown = True
        Me.BDateEditStatutar2Od.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditStatutar2Od.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditStatutar2Od.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditStatutar2Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar2Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar2Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditStatutar2Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar2Od.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditStatutar2Od.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditStatutar2Od.Properties.Mask.EditMask = resources.GetString("BDateEditStatutar2Od.Properties.Mask.EditMask")
        Me.BDateEditStatutar2Od.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditStatutar2Od.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditStatutar2Od.Properties.ShowWeekNumbers = True
        Me.BDateEditStatutar2Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar2Od.StyleController = Me.BLayoutControl1
        '
        'BDateEditStatutar1Od
        '
        resources.ApplyResources(Me.BDateEditStatutar1Od, "BDateEditStatutar1Od")
        Me.BDateEditStatutar1Od.EnterIndex = 0
        Me.BDateEditStatutar1Od.EnterMoveNextControl = True
        Me.BDateEditStatutar1Od.EnterStop = False
        Me.BDateEditStatutar1Od.HodnotaAutomatickyPamatat = True
        Me.BDateEditStatutar1Od.Name = "BDateEditStatutar1Od"
        Me.BDateEditStatutar1Od.NoUpAndDown = True
        Me.BDateEditStatutar1Od.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditStatutar1Od.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditStatutar1Od.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditStatutar1Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditStatutar1Od.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditStatutar1Od.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditStatutar1Od.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditStatutar1Od.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditStatutar1Od.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditStatutar1Od.Properties.Mask.EditMask = resources.GetString("BDateEditStatutar1Od.Properties.Mask.EditMask")
        Me.BDateEditStatutar1Od.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditStatutar1Od.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditStatutar1Od.Properties.ShowWeekNumbers = True
        Me.BDateEditStatutar1Od.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditStatutar1Od.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStatutar2
        '
        Me.BLookUpEditXnoStatutar2.DetailMember = Nothing
        Me.BLookUpEditXnoStatutar2.EditValueObject = Nothing
        Me.BLookUpEditXnoStatutar2.EnterIndex = 0
        Me.BLookUpEditXnoStatutar2.EnterMoveNextControl = True
        Me.BLookUpEditXnoStatutar2.EnterStop = False
        Me.BLookUpEditXnoStatutar2.Funkcie = Nothing
        Me.BLookUpEditXnoStatutar2.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoStatutar2, "BLookUpEditXnoStatutar2")
        Me.BLookUpEditXnoStatutar2.Name = "BLookUpEditXnoStatutar2"
        Me.BLookUpEditXnoStatutar2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStatutar2.NoUpAndDown = False
        Me.BLookUpEditXnoStatutar2.ParentObject = Nothing
        Me.BLookUpEditXnoStatutar2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStatutar2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStatutar2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStatutar2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStatutar2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStatutar2.Properties.NullText = resources.GetString("BLookUpEditXnoStatutar2.Properties.NullText")
        Me.BLookUpEditXnoStatutar2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStatutar2.VypniEditTlacitka = False
        Me.BLookUpEditXnoStatutar2.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoStatutar2.ZapniPictureButtons = False
        '
        'BLookUpEditXnoStatutar1
        '
        Me.BLookUpEditXnoStatutar1.DetailMember = Nothing
        Me.BLookUpEditXnoStatutar1.EditValueObject = Nothing
        Me.BLookUpEditXnoStatutar1.EnterIndex = 0
        Me.BLookUpEditXnoStatutar1.EnterMoveNextControl = True
        Me.BLookUpEditXnoStatutar1.EnterStop = False
        Me.BLookUpEditXnoStatutar1.Funkcie = Nothing
        Me.BLookUpEditXnoStatutar1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoStatutar1, "BLookUpEditXnoStatutar1")
        Me.BLookUpEditXnoStatutar1.Name = "BLookUpEditXnoStatutar1"
        Me.BLookUpEditXnoStatutar1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStatutar1.NoUpAndDown = False
        Me.BLookUpEditXnoStatutar1.ParentObject = Nothing
        Me.BLookUpEditXnoStatutar1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStatutar1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStatutar1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStatutar1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStatutar1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStatutar1.Properties.NullText = resources.GetString("BLookUpEditXnoStatutar1.Properties.NullText")
        Me.BLookUpEditXnoStatutar1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStatutar1.VypniEditTlacitka = False
        Me.BLookUpEditXnoStatutar1.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXnoStatutar1.ZapniPictureButtons = False
        '
        'ComboBoxTypOrganizacie
        '
        resources.ApplyResources(Me.ComboBoxTypOrganizacie, "ComboBoxTypOrganizacie")
        Me.ComboBoxTypOrganizacie.EnterIndex = 0
        Me.ComboBoxTypOrganizacie.EnterMoveNextControl = True
        Me.ComboBoxTypOrganizacie.EnterStop = False
        Me.ComboBoxTypOrganizacie.HodnotaAutomatickyPamatat = False
        Me.ComboBoxTypOrganizacie.Name = "ComboBoxTypOrganizacie"
        Me.ComboBoxTypOrganizacie.NoUpAndDown = True
        Me.ComboBoxTypOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ComboBoxTypOrganizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ComboBoxTypOrganizacie.Properties.NullText = resources.GetString("ComboBoxTypOrganizacie.Properties.NullText")
        Me.ComboBoxTypOrganizacie.StyleController = Me.BLayoutControl1
        '
        'AddImage
        '
        resources.ApplyResources(Me.AddImage, "AddImage")
        Me.AddImage.Name = "AddImage"
        Me.AddImage.StyleController = Me.BLayoutControl1
        '
        'PictureEditLogo
        '
        Me.PictureEditLogo.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureEditLogo, "PictureEditLogo")
        Me.PictureEditLogo.Name = "PictureEditLogo"
        Me.PictureEditLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEditLogo.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEditLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEditLogo.Properties.NullText = resources.GetString("PictureEditLogo.Properties.NullText")
        Me.PictureEditLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEditLogo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcSkNace
        '
        Me.BLookUpEditXpcSkNace.DajLenPrezeranie = False
        Me.BLookUpEditXpcSkNace.EditValueObject = Nothing
        Me.BLookUpEditXpcSkNace.EnterIndex = 0
        Me.BLookUpEditXpcSkNace.EnterMoveNextControl = True
        Me.BLookUpEditXpcSkNace.EnterStop = False
        Me.BLookUpEditXpcSkNace.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcSkNace, "BLookUpEditXpcSkNace")
        Me.BLookUpEditXpcSkNace.Name = "BLookUpEditXpcSkNace"
        Me.BLookUpEditXpcSkNace.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSkNace.NoUpAndDown = True
        Me.BLookUpEditXpcSkNace.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSkNace.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSkNace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSkNace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSkNace.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSkNace.Properties.NullText = resources.GetString("BLookUpEditXpcSkNace.Properties.NullText")
        Me.BLookUpEditXpcSkNace.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSkNace.VypniTriBodkyTlacitka = True
        '
        'BGridLookUpOpravnenaOsoba
        '
        Me.BGridLookUpOpravnenaOsoba.DetailMember = Nothing
        Me.BGridLookUpOpravnenaOsoba.EditValueObject = Nothing
        Me.BGridLookUpOpravnenaOsoba.EnterIndex = 0
        Me.BGridLookUpOpravnenaOsoba.EnterMoveNextControl = True
        Me.BGridLookUpOpravnenaOsoba.EnterStop = False
        Me.BGridLookUpOpravnenaOsoba.Funkcie = Nothing
        Me.BGridLookUpOpravnenaOsoba.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BGridLookUpOpravnenaOsoba, "BGridLookUpOpravnenaOsoba")
        Me.BGridLookUpOpravnenaOsoba.Name = "BGridLookUpOpravnenaOsoba"
        Me.BGridLookUpOpravnenaOsoba.NoCriteriaAutoHodnota = False
        Me.BGridLookUpOpravnenaOsoba.NoUpAndDown = False
        Me.BGridLookUpOpravnenaOsoba.ParentObject = Nothing
        Me.BGridLookUpOpravnenaOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpOpravnenaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpOpravnenaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpOpravnenaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpOpravnenaOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpOpravnenaOsoba.Properties.NullText = resources.GetString("BGridLookUpOpravnenaOsoba.Properties.NullText")
        Me.BGridLookUpOpravnenaOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpOpravnenaOsoba.VypniEditTlacitka = False
        Me.BGridLookUpOpravnenaOsoba.VypniTriBodkyTlacitka = True
        Me.BGridLookUpOpravnenaOsoba.ZapniPictureButtons = False
        '
        'BMemoEditObchRegAnglicke
        '
        resources.ApplyResources(Me.BMemoEditObchRegAnglicke, "BMemoEditObchRegAnglicke")
        Me.BMemoEditObchRegAnglicke.Name = "BMemoEditObchRegAnglicke"
        Me.BMemoEditObchRegAnglicke.NoUpAndDown = False
        Me.BMemoEditObchRegAnglicke.Properties.WordWrap = False
        Me.BMemoEditObchRegAnglicke.StyleController = Me.BLayoutControl1
        '
        'BMemoEditObchRegNemecke
        '
        resources.ApplyResources(Me.BMemoEditObchRegNemecke, "BMemoEditObchRegNemecke")
        Me.BMemoEditObchRegNemecke.Name = "BMemoEditObchRegNemecke"
        Me.BMemoEditObchRegNemecke.NoUpAndDown = False
        Me.BMemoEditObchRegNemecke.Properties.WordWrap = False
        Me.BMemoEditObchRegNemecke.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem17, Me.EmptySpaceItem4, Me.EmptySpaceItem2, Me.LayoutControlItem19, Me.LayoutControlGroup2, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItemHSSkNace, Me.LayOpravnenaOsoba, Me.EmptySpaceItem3, Me.LayoutControlItem22, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.LayoutControlItem1, Me.EmptySpaceItem9, Me.LayoutControlItem24})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(662, 754)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ComboBoxTypOrganizacie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoStatutar1
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(332, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXnoStatutar2
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(332, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BDateEditStatutar1Od
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(332, 106)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(14, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditStatutar2Od
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(332, 130)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(151, 24)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(14, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BDateEditStatutar1Do
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(483, 106)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditStatutar2Do
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(483, 130)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 580)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(642, 10)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(428, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(214, 24)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BGridLookUpEditPravnaForma
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem23})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 289)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(642, 291)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PictureEditLogo
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(220, 220)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(220, 220)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(220, 220)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(413, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(205, 246)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.AddImage
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(220, 26)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BPictureEditPeciatka
        Me.LayoutControlItem2.Location = New System.Drawing.Point(220, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(193, 220)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.AddStamp
        Me.LayoutControlItem23.Location = New System.Drawing.Point(220, 220)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(193, 26)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BMemoEditObchReg
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 188)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 67)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(199, 67)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(642, 67)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(186, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BGridLookUpEditXnoSidloFirmy
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(642, 24)
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditXnoDanovyUrad
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(642, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItemHSSkNace
        '
        Me.LayoutControlItemHSSkNace.Control = Me.BLookUpEditXpcSkNace
        resources.ApplyResources(Me.LayoutControlItemHSSkNace, "LayoutControlItemHSSkNace")
        Me.LayoutControlItemHSSkNace.Location = New System.Drawing.Point(242, 48)
        Me.LayoutControlItemHSSkNace.Name = "LayoutControlItemHSSkNace"
        Me.LayoutControlItemHSSkNace.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItemHSSkNace.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemHSSkNace.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItemHSSkNace.TextToControlDistance = 5
        '
        'LayOpravnenaOsoba
        '
        Me.LayOpravnenaOsoba.Control = Me.BGridLookUpOpravnenaOsoba
        resources.ApplyResources(Me.LayOpravnenaOsoba, "LayOpravnenaOsoba")
        Me.LayOpravnenaOsoba.Location = New System.Drawing.Point(0, 154)
        Me.LayOpravnenaOsoba.Name = "LayOpravnenaOsoba"
        Me.LayOpravnenaOsoba.Size = New System.Drawing.Size(483, 24)
        Me.LayOpravnenaOsoba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayOpravnenaOsoba.TextSize = New System.Drawing.Size(169, 13)
        Me.LayOpravnenaOsoba.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(483, 154)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(159, 24)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.GridLookUpEditXnoVlastnaOrganizacia
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(642, 24)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(242, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(307, 24)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(642, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(642, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 279)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(642, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNeplatca
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(549, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(93, 24)
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextToControlDistance = 0
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditObchRegAnglicke
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 590)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 67)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(199, 67)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(642, 67)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(286, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 657)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(642, 10)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BMemoEditObchRegNemecke
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 667)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 67)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(199, 67)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(642, 67)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(290, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ComboBoxTypOrganizacie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(158, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(401, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoStatutar1
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem2"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoStatutar2
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem2"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(56, 13)
        '
        'LCPlanovanyTermin
        '
        Me.LCPlanovanyTermin.Control = Me.BDateEditStatutar1Od
        resources.ApplyResources(Me.LCPlanovanyTermin, "LCPlanovanyTermin")
        Me.LCPlanovanyTermin.Location = New System.Drawing.Point(0, 0)
        Me.LCPlanovanyTermin.Name = "LCPlanovanyTermin"
        Me.LCPlanovanyTermin.Size = New System.Drawing.Size(228, 30)
        Me.LCPlanovanyTermin.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditStatutar2Od
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditStatutar1Do
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BDateEditStatutar2Do
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LCPlanovanyTermin"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(228, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(97, 13)
        '
        'parGlobalneVlastnaOrg
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parGlobalneVlastnaOrg"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNeplatca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPictureEditPeciatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditXnoVlastnaOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDanovyUrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoSidloFirmy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditObchReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPravnaForma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar2Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar2Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar1Do.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar1Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar2Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar2Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar1Od.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditStatutar1Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStatutar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStatutar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxTypOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEditLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSkNace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpOpravnenaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditObchRegAnglicke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditObchRegNemecke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHSSkNace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayOpravnenaOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
