<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUzivatel
    Inherits _frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUzivatel))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditPovolenePC = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BSpinEditSadzba = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditSMSport = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonAUTOPrih = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditKlapka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCisloKarty = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditStatusUziv = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditID = New ObneDor.Fw.Win.bTextEdit()
        Me.BLangImage1 = New ObneDor.Fw.Win.bLangImage()
        Me.UpanelGridOpravneniaAgenda1 = New ObneDor.Fw.Win.UpanelGridOpravneniaAgenda()
        Me.BColorPickEditFarba = New ObneDor.Fw.Win.bColorPickEdit()
        Me.BLookUpEditXnoSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoNadriadeny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditTelefon = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditNeplatny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditEmail = New ObneDor.Fw.Win.bTextEdit()
        Me.UpanelGridOpravnenia1 = New ObneDor.Fw.Win.UpanelGridOpravnenia()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditLoginMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoZatupujuci = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditWinName = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypPouzivatela = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTitul = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditFunkcia = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemTypPouzivatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNadriadeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEmail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTelefon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemEmail1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZastupujuci = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSMSport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPovolenePC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditWebBlokovany = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditPovolenePC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSMSport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKlapka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditStatusUziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoNadriadeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLoginMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZatupujuci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWinName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPouzivatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypPouzivatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadriadeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEmail1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZastupujuci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSMSport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPovolenePC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditWebBlokovany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        CType(Me.BarSubItemFnc, DevExpress.XtraBars.BarItem).ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditWebBlokovany)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovolenePC)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSMSport)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAUTOPrih)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKlapka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloKarty)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditStatusUziv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditID)
        Me.BLayoutControl1.Controls.Add(Me.BLangImage1)
        Me.BLayoutControl1.Controls.Add(Me.UpanelGridOpravneniaAgenda1)
        Me.BLayoutControl1.Controls.Add(Me.BColorPickEditFarba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoNadriadeny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTelefon)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEmail)
        Me.BLayoutControl1.Controls.Add(Me.UpanelGridOpravnenia1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLoginMeno)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZatupujuci)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWinName)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPouzivatela)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTitul)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFunkcia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTypPouzivatela, Me.BLayoutControlItemSadzba, Me.LayoutControlItem14, Me.LayoutControlItem10})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(854, 221, 594, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckedComboBoxEditPovolenePC
        '
        Me.BCheckedComboBoxEditPovolenePC.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovolenePC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPovolenePC, "BCheckedComboBoxEditPovolenePC")
        Me.BCheckedComboBoxEditPovolenePC.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPovolenePC.Name = "BCheckedComboBoxEditPovolenePC"
        Me.BCheckedComboBoxEditPovolenePC.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovolenePC.NoUpAndDown = False
        Me.BCheckedComboBoxEditPovolenePC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPovolenePC.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPovolenePC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovolenePC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPovolenePC.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPovolenePC.StyleController = Me.BLayoutControl1
        '
        'BSpinEditSadzba
        '
        resources.ApplyResources(Me.BSpinEditSadzba, "BSpinEditSadzba")
        Me.BSpinEditSadzba.MenuManager = Me.BarManagerEdit
        Me.BSpinEditSadzba.Name = "BSpinEditSadzba"
        Me.BSpinEditSadzba.NoUpAndDown = True
        Me.BSpinEditSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditSadzba.StyleController = Me.BLayoutControl1
        '
        'BTextEditSMSport
        '
        Me.BTextEditSMSport.EnterIndex = 0
        Me.BTextEditSMSport.EnterStop = False
        Me.BTextEditSMSport.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSMSport, "BTextEditSMSport")
        Me.BTextEditSMSport.MenuManager = Me.BarManagerEdit
        Me.BTextEditSMSport.Name = "BTextEditSMSport"
        Me.BTextEditSMSport.NoUpAndDown = True
        Me.BTextEditSMSport.ReadOnlyKeepNormalColors = True
        Me.BTextEditSMSport.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAUTOPrih
        '
        Me.BSimpleButtonAUTOPrih.EnterIndex = 0
        Me.BSimpleButtonAUTOPrih.EnterMoveNextControl = False
        Me.BSimpleButtonAUTOPrih.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAUTOPrih, "BSimpleButtonAUTOPrih")
        Me.BSimpleButtonAUTOPrih.Name = "BSimpleButtonAUTOPrih"
        Me.BSimpleButtonAUTOPrih.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAUTOPrih.StyleController = Me.BLayoutControl1
        '
        'BCalcEditKlapka
        '
        Me.BCalcEditKlapka.EnterIndex = 0
        Me.BCalcEditKlapka.EnterMoveNextControl = True
        Me.BCalcEditKlapka.EnterStop = False
        Me.BCalcEditKlapka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKlapka, "BCalcEditKlapka")
        Me.BCalcEditKlapka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKlapka.Name = "BCalcEditKlapka"
        Me.BCalcEditKlapka.NemenitDisabledColor = False
        Me.BCalcEditKlapka.NezobrazovatKalkulacku = True
        Me.BCalcEditKlapka.NezobrazovatNulu = False
        Me.BCalcEditKlapka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKlapka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKlapka.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditKlapka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditKlapka.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditKlapka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditKlapka.Properties.Mask.EditMask = resources.GetString("BCalcEditKlapka.Properties.Mask.EditMask")
        Me.BCalcEditKlapka.Properties.Precision = 2
        Me.BCalcEditKlapka.StyleController = Me.BLayoutControl1
        Me.BCalcEditKlapka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloKarty
        '
        Me.BTextEditCisloKarty.EnterIndex = 0
        Me.BTextEditCisloKarty.EnterMoveNextControl = True
        Me.BTextEditCisloKarty.EnterStop = False
        Me.BTextEditCisloKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloKarty, "BTextEditCisloKarty")
        Me.BTextEditCisloKarty.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloKarty.Name = "BTextEditCisloKarty"
        Me.BTextEditCisloKarty.NoUpAndDown = True
        Me.BTextEditCisloKarty.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloKarty.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloKarty.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloKarty.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditStatusUziv
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditStatusUziv, "BEnumGridLookUpEditStatusUziv")
        Me.BEnumGridLookUpEditStatusUziv.EnterIndex = 0
        Me.BEnumGridLookUpEditStatusUziv.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditStatusUziv.EnterStop = False
        Me.BEnumGridLookUpEditStatusUziv.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditStatusUziv.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditStatusUziv.Name = "BEnumGridLookUpEditStatusUziv"
        Me.BEnumGridLookUpEditStatusUziv.NoUpAndDown = True
        Me.BEnumGridLookUpEditStatusUziv.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BEnumGridLookUpEditStatusUziv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BEnumGridLookUpEditStatusUziv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditStatusUziv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditStatusUziv.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditStatusUziv.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditStatusUziv.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditStatusUziv.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditStatusUziv.Properties.NullText = resources.GetString("BEnumGridLookUpEditStatusUziv.Properties.NullText")
        Me.BEnumGridLookUpEditStatusUziv.StyleController = Me.BLayoutControl1
        '
        'BTextEditID
        '
        Me.BTextEditID.EnterIndex = 0
        Me.BTextEditID.EnterMoveNextControl = True
        Me.BTextEditID.EnterStop = False
        Me.BTextEditID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID, "BTextEditID")
        Me.BTextEditID.MenuManager = Me.BarManagerEdit
        Me.BTextEditID.Name = "BTextEditID"
        Me.BTextEditID.NoUpAndDown = True
        Me.BTextEditID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditID.Properties.ReadOnly = True
        Me.BTextEditID.ReadOnlyKeepNormalColors = True
        Me.BTextEditID.StyleController = Me.BLayoutControl1
        Me.BTextEditID.TabStop = False
        '
        'BLangImage1
        '
        resources.ApplyResources(Me.BLangImage1, "BLangImage1")
        Me.BLangImage1.Name = "BLangImage1"
        Me.BLangImage1.oAplikaciaData = Nothing
        '
        'UpanelGridOpravneniaAgenda1
        '
        Me.UpanelGridOpravneniaAgenda1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravneniaAgenda1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravneniaAgenda1.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataObjectType = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataSource = Nothing
        Me.UpanelGridOpravneniaAgenda1.DataTypeCollection = Nothing
        Me.UpanelGridOpravneniaAgenda1.DC_Postfix = ""
        Me.UpanelGridOpravneniaAgenda1.ExportImport = False
        Me.UpanelGridOpravneniaAgenda1.filteringUIContext = Nothing
        Me.UpanelGridOpravneniaAgenda1.FormatColumnsDict = Nothing
        Me.UpanelGridOpravneniaAgenda1.GridID = Nothing
        Me.UpanelGridOpravneniaAgenda1.GridStatusBar = CType(0, Byte)
        Me.UpanelGridOpravneniaAgenda1.IsLinqDatasource = False
        Me.UpanelGridOpravneniaAgenda1.jePrezeraciMod = False
        Me.UpanelGridOpravneniaAgenda1.KontrolovatChybneSumare = False
        Me.UpanelGridOpravneniaAgenda1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravneniaAgenda1, "UpanelGridOpravneniaAgenda1")
        Me.UpanelGridOpravneniaAgenda1.MaSumary = False
        Me.UpanelGridOpravneniaAgenda1.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravneniaAgenda1.Name = "UpanelGridOpravneniaAgenda1"
        Me.UpanelGridOpravneniaAgenda1.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravneniaAgenda1.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravneniaAgenda1.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravneniaAgenda1.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravneniaAgenda1.NotSaveRestore = False
        Me.UpanelGridOpravneniaAgenda1.oAplikaciaData = Nothing
        Me.UpanelGridOpravneniaAgenda1.oAplikaciaWin = Nothing
        Me.UpanelGridOpravneniaAgenda1.ObdobiePanelu = Nothing
        Me.UpanelGridOpravneniaAgenda1.Oid = ""
        Me.UpanelGridOpravneniaAgenda1.oStlpceHelper = Nothing
        Me.UpanelGridOpravneniaAgenda1.ParentPanel = Nothing
        Me.UpanelGridOpravneniaAgenda1.PivotForm = Nothing
        Me.UpanelGridOpravneniaAgenda1.PomObjectType = Nothing
        Me.UpanelGridOpravneniaAgenda1.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravneniaAgenda1.PriamaTlac = False
        Me.UpanelGridOpravneniaAgenda1.QuickSearchEnabled = False
        Me.UpanelGridOpravneniaAgenda1.RiadkovaEditacia = False
        Me.UpanelGridOpravneniaAgenda1.RokVisible = False
        Me.UpanelGridOpravneniaAgenda1.SchovavatTooBar = False
        Me.UpanelGridOpravneniaAgenda1.SchovavatZalozku = False
        Me.UpanelGridOpravneniaAgenda1.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravneniaAgenda1.StlpcePostFix = Nothing
        Me.UpanelGridOpravneniaAgenda1.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravneniaAgenda1.Uow = Nothing
        Me.UpanelGridOpravneniaAgenda1.UseQuickSearch = True
        Me.UpanelGridOpravneniaAgenda1.ZakazKopia = False
        Me.UpanelGridOpravneniaAgenda1.ZobrazitBarNadpis = True
        '
        'BColorPickEditFarba
        '
        resources.ApplyResources(Me.BColorPickEditFarba, "BColorPickEditFarba")
        Me.BColorPickEditFarba.MenuManager = Me.BarManagerEdit
        Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
        Me.BColorPickEditFarba.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BColorPickEditFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BColorPickEditFarba.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupina
        '
        Me.BLookUpEditXnoSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupina.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoSkupina, "BLookUpEditXnoSkupina")
        Me.BLookUpEditXnoSkupina.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupina.EnterIndex = 0
        Me.BLookUpEditXnoSkupina.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupina.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupina.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupina.Name = "BLookUpEditXnoSkupina"
        Me.BLookUpEditXnoSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupina.NoUpAndDown = True
        Me.BLookUpEditXnoSkupina.ParentObject = Nothing
        Me.BLookUpEditXnoSkupina.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupina.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkupina.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupina.Properties.NullText = resources.GetString("BLookUpEditXnoSkupina.Properties.NullText")
        Me.BLookUpEditXnoSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupina.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupina.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupina.VypniNovy = False
        Me.BLookUpEditXnoSkupina.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoNadriadeny
        '
        Me.BLookUpEditXnoNadriadeny.DajLenPrezeranie = False
        Me.BLookUpEditXnoNadriadeny.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoNadriadeny, "BLookUpEditXnoNadriadeny")
        Me.BLookUpEditXnoNadriadeny.EditValueObject = Nothing
        Me.BLookUpEditXnoNadriadeny.EnterIndex = 0
        Me.BLookUpEditXnoNadriadeny.EnterMoveNextControl = True
        Me.BLookUpEditXnoNadriadeny.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoNadriadeny.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoNadriadeny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoNadriadeny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoNadriadeny.Name = "BLookUpEditXnoNadriadeny"
        Me.BLookUpEditXnoNadriadeny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoNadriadeny.NoUpAndDown = True
        Me.BLookUpEditXnoNadriadeny.ParentObject = Nothing
        Me.BLookUpEditXnoNadriadeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoNadriadeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoNadriadeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoNadriadeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoNadriadeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoNadriadeny.Properties.NullText = resources.GetString("BLookUpEditXnoNadriadeny.Properties.NullText")
        Me.BLookUpEditXnoNadriadeny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoNadriadeny.VypniEditTlacitka = False
        Me.BLookUpEditXnoNadriadeny.VypniGridTlacitko = False
        Me.BLookUpEditXnoNadriadeny.VypniNovy = False
        Me.BLookUpEditXnoNadriadeny.VypniTriBodkyTlacitka = False
        '
        'BTextEditTelefon
        '
        Me.BTextEditTelefon.EnterIndex = 0
        Me.BTextEditTelefon.EnterMoveNextControl = True
        Me.BTextEditTelefon.EnterStop = False
        Me.BTextEditTelefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTelefon, "BTextEditTelefon")
        Me.BTextEditTelefon.MenuManager = Me.BarManagerEdit
        Me.BTextEditTelefon.Name = "BTextEditTelefon"
        Me.BTextEditTelefon.NoUpAndDown = True
        Me.BTextEditTelefon.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTelefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTelefon.ReadOnlyKeepNormalColors = True
        Me.BTextEditTelefon.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeplatny
        '
        Me.BCheckEditNeplatny.EnterIndex = 0
        Me.BCheckEditNeplatny.EnterMoveNextControl = True
        Me.BCheckEditNeplatny.EnterStop = False
        Me.BCheckEditNeplatny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplatny, "BCheckEditNeplatny")
        Me.BCheckEditNeplatny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatny.Name = "BCheckEditNeplatny"
        Me.BCheckEditNeplatny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNeplatny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNeplatny.Properties.Caption = resources.GetString("BCheckEditNeplatny.Properties.Caption")
        Me.BCheckEditNeplatny.StyleController = Me.BLayoutControl1
        '
        'BTextEditEmail
        '
        Me.BTextEditEmail.EnterIndex = 0
        Me.BTextEditEmail.EnterMoveNextControl = True
        Me.BTextEditEmail.EnterStop = False
        Me.BTextEditEmail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEmail, "BTextEditEmail")
        Me.BTextEditEmail.MenuManager = Me.BarManagerEdit
        Me.BTextEditEmail.Name = "BTextEditEmail"
        Me.BTextEditEmail.NoUpAndDown = True
        Me.BTextEditEmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEmail.ReadOnlyKeepNormalColors = True
        Me.BTextEditEmail.StyleController = Me.BLayoutControl1
        '
        'UpanelGridOpravnenia1
        '
        Me.UpanelGridOpravnenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelGridOpravnenia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelGridOpravnenia1.ChangeColumnsDict = Nothing
        Me.UpanelGridOpravnenia1.DataObjectType = Nothing
        Me.UpanelGridOpravnenia1.DataSource = Nothing
        Me.UpanelGridOpravnenia1.DataTypeCollection = Nothing
        Me.UpanelGridOpravnenia1.DC_Postfix = ""
        Me.UpanelGridOpravnenia1.ExportImport = False
        Me.UpanelGridOpravnenia1.filteringUIContext = Nothing
        Me.UpanelGridOpravnenia1.FormatColumnsDict = Nothing
        Me.UpanelGridOpravnenia1.GridID = Nothing
        Me.UpanelGridOpravnenia1.GridStatusBar = CType(0, Byte)
        Me.UpanelGridOpravnenia1.IsLinqDatasource = False
        Me.UpanelGridOpravnenia1.jePrezeraciMod = False
        Me.UpanelGridOpravnenia1.KontrolovatChybneSumare = False
        Me.UpanelGridOpravnenia1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelGridOpravnenia1, "UpanelGridOpravnenia1")
        Me.UpanelGridOpravnenia1.MaSumary = False
        Me.UpanelGridOpravnenia1.NahradnyTypPreTlacak = Nothing
        Me.UpanelGridOpravnenia1.Name = "UpanelGridOpravnenia1"
        Me.UpanelGridOpravnenia1.NazovPracovnehoPrvku = Nothing
        Me.UpanelGridOpravnenia1.NechcemNacitavatPohlady = False
        Me.UpanelGridOpravnenia1.NechcemSpravuFiltrov = False
        Me.UpanelGridOpravnenia1.NedavatMesiacDoTextu = False
        Me.UpanelGridOpravnenia1.NotSaveRestore = False
        Me.UpanelGridOpravnenia1.oAplikaciaData = Nothing
        Me.UpanelGridOpravnenia1.oAplikaciaWin = Nothing
        Me.UpanelGridOpravnenia1.ObdobiePanelu = Nothing
        Me.UpanelGridOpravnenia1.Oid = ""
        Me.UpanelGridOpravnenia1.oStlpceHelper = Nothing
        Me.UpanelGridOpravnenia1.ParentPanel = Nothing
        Me.UpanelGridOpravnenia1.PivotForm = Nothing
        Me.UpanelGridOpravnenia1.PomObjectType = Nothing
        Me.UpanelGridOpravnenia1.PovolDragDropNaPaneli = False
        Me.UpanelGridOpravnenia1.PriamaTlac = False
        Me.UpanelGridOpravnenia1.QuickSearchEnabled = False
        Me.UpanelGridOpravnenia1.RiadkovaEditacia = False
        Me.UpanelGridOpravnenia1.RokVisible = False
        Me.UpanelGridOpravnenia1.SchovavatTooBar = False
        Me.UpanelGridOpravnenia1.SchovavatZalozku = False
        Me.UpanelGridOpravnenia1.SpravcaRozlozeni = Nothing
        Me.UpanelGridOpravnenia1.StlpcePostFix = Nothing
        Me.UpanelGridOpravnenia1.StlpcePostFixPivot = Nothing
        Me.UpanelGridOpravnenia1.Uow = Nothing
        Me.UpanelGridOpravnenia1.UseQuickSearch = True
        Me.UpanelGridOpravnenia1.ZakazKopia = False
        Me.UpanelGridOpravnenia1.ZobrazitBarNadpis = True
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.EnterStop = False
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezvisko.StyleController = Me.BLayoutControl1
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.StyleController = Me.BLayoutControl1
        '
        'BTextEditLoginMeno
        '
        Me.BTextEditLoginMeno.EnterIndex = 0
        Me.BTextEditLoginMeno.EnterMoveNextControl = True
        Me.BTextEditLoginMeno.EnterStop = False
        Me.BTextEditLoginMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLoginMeno, "BTextEditLoginMeno")
        Me.BTextEditLoginMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditLoginMeno.Name = "BTextEditLoginMeno"
        Me.BTextEditLoginMeno.NoUpAndDown = True
        Me.BTextEditLoginMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditLoginMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLoginMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditLoginMeno.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoZatupujuci
        '
        Me.BLookUpEditXnoZatupujuci.DajLenPrezeranie = False
        Me.BLookUpEditXnoZatupujuci.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditXnoZatupujuci, "BLookUpEditXnoZatupujuci")
        Me.BLookUpEditXnoZatupujuci.EditValueObject = Nothing
        Me.BLookUpEditXnoZatupujuci.EnterIndex = 0
        Me.BLookUpEditXnoZatupujuci.EnterMoveNextControl = True
        Me.BLookUpEditXnoZatupujuci.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoZatupujuci.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoZatupujuci.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZatupujuci.Name = "BLookUpEditXnoZatupujuci"
        Me.BLookUpEditXnoZatupujuci.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZatupujuci.NoUpAndDown = True
        Me.BLookUpEditXnoZatupujuci.ParentObject = Nothing
        Me.BLookUpEditXnoZatupujuci.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZatupujuci.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZatupujuci.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZatupujuci.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoZatupujuci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZatupujuci.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZatupujuci.Properties.NullText = resources.GetString("BLookUpEditXnoZatupujuci.Properties.NullText")
        Me.BLookUpEditXnoZatupujuci.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZatupujuci.VypniEditTlacitka = False
        Me.BLookUpEditXnoZatupujuci.VypniGridTlacitko = False
        Me.BLookUpEditXnoZatupujuci.VypniNovy = False
        Me.BLookUpEditXnoZatupujuci.VypniTriBodkyTlacitka = False
        '
        'BTextEditWinName
        '
        Me.BTextEditWinName.EnterIndex = 0
        Me.BTextEditWinName.EnterMoveNextControl = True
        Me.BTextEditWinName.EnterStop = False
        Me.BTextEditWinName.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWinName, "BTextEditWinName")
        Me.BTextEditWinName.Name = "BTextEditWinName"
        Me.BTextEditWinName.NoUpAndDown = True
        Me.BTextEditWinName.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditWinName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditWinName.Properties.ReadOnly = True
        Me.BTextEditWinName.ReadOnlyKeepNormalColors = True
        Me.BTextEditWinName.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypPouzivatela
        '
        Me.BTextEditTypPouzivatela.EnterIndex = 0
        Me.BTextEditTypPouzivatela.EnterMoveNextControl = True
        Me.BTextEditTypPouzivatela.EnterStop = False
        Me.BTextEditTypPouzivatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypPouzivatela, "BTextEditTypPouzivatela")
        Me.BTextEditTypPouzivatela.Name = "BTextEditTypPouzivatela"
        Me.BTextEditTypPouzivatela.NoUpAndDown = True
        Me.BTextEditTypPouzivatela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTypPouzivatela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypPouzivatela.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPouzivatela.StyleController = Me.BLayoutControl1
        '
        'BTextEditTitul
        '
        Me.BTextEditTitul.EnterIndex = 0
        Me.BTextEditTitul.EnterMoveNextControl = True
        Me.BTextEditTitul.EnterStop = False
        Me.BTextEditTitul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTitul, "BTextEditTitul")
        Me.BTextEditTitul.Name = "BTextEditTitul"
        Me.BTextEditTitul.NoUpAndDown = True
        Me.BTextEditTitul.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTitul.ReadOnlyKeepNormalColors = True
        Me.BTextEditTitul.StyleController = Me.BLayoutControl1
        '
        'BTextEditFunkcia
        '
        Me.BTextEditFunkcia.EnterIndex = 0
        Me.BTextEditFunkcia.EnterMoveNextControl = True
        Me.BTextEditFunkcia.EnterStop = False
        Me.BTextEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFunkcia, "BTextEditFunkcia")
        Me.BTextEditFunkcia.Name = "BTextEditFunkcia"
        Me.BTextEditFunkcia.NoUpAndDown = True
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditFunkcia.ReadOnlyKeepNormalColors = True
        Me.BTextEditFunkcia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTypPouzivatela
        '
        Me.LayoutControlItemTypPouzivatela.Control = Me.BTextEditTypPouzivatela
        resources.ApplyResources(Me.LayoutControlItemTypPouzivatela, "LayoutControlItemTypPouzivatela")
        Me.LayoutControlItemTypPouzivatela.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItemTypPouzivatela.Name = "LayoutControlItemTypPouzivatela"
        Me.LayoutControlItemTypPouzivatela.Size = New System.Drawing.Size(632, 30)
        Me.LayoutControlItemTypPouzivatela.TextSize = New System.Drawing.Size(61, 13)
        '
        'BLayoutControlItemSadzba
        '
        Me.BLayoutControlItemSadzba.Control = Me.BSpinEditSadzba
        Me.BLayoutControlItemSadzba.Location = New System.Drawing.Point(316, 212)
        Me.BLayoutControlItemSadzba.Name = "BLayoutControlItemSadzba"
        Me.BLayoutControlItemSadzba.Size = New System.Drawing.Size(158, 30)
        resources.ApplyResources(Me.BLayoutControlItemSadzba, "BLayoutControlItemSadzba")
        Me.BLayoutControlItemSadzba.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditTitul
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(198, 90)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(217, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BEnumGridLookUpEditStatusUziv
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(415, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(217, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.TabbedControlGroup1, Me.LayoutControlItemNadriadeny, Me.LayoutControlItemSkupina, Me.LayoutControlItem9, Me.LayoutControlItemEmail, Me.LayoutControlItem11, Me.LayoutControlItemTelefon, Me.LayoutControlItem13, Me.LayoutControlItem5, Me.LayoutControlItemEmail1, Me.LayoutControlItem17, Me.LayoutControlItemZastupujuci, Me.BLayoutControlItemSMSport, Me.LayoutControlItem15, Me.EmptySpaceItem1, Me.BLayoutControlItemPovolenePC, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(632, 469)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditLoginMeno
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(313, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 194)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(612, 255)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.BO_Rules
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(588, 205)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UpanelGridOpravnenia1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(588, 205)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(588, 205)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UpanelGridOpravneniaAgenda1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(588, 205)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItemNadriadeny
        '
        Me.LayoutControlItemNadriadeny.Control = Me.BLookUpEditXnoNadriadeny
        resources.ApplyResources(Me.LayoutControlItemNadriadeny, "LayoutControlItemNadriadeny")
        Me.LayoutControlItemNadriadeny.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemNadriadeny.Name = "LayoutControlItemNadriadeny"
        Me.LayoutControlItemNadriadeny.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemNadriadeny.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemSkupina
        '
        Me.LayoutControlItemSkupina.Control = Me.BLookUpEditXnoSkupina
        resources.ApplyResources(Me.LayoutControlItemSkupina, "LayoutControlItemSkupina")
        Me.LayoutControlItemSkupina.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemSkupina.Name = "LayoutControlItemSkupina"
        Me.LayoutControlItemSkupina.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemSkupina.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditID
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(313, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemEmail
        '
        Me.LayoutControlItemEmail.Control = Me.BTextEditEmail
        resources.ApplyResources(Me.LayoutControlItemEmail, "LayoutControlItemEmail")
        Me.LayoutControlItemEmail.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemEmail.Name = "LayoutControlItemEmail"
        Me.LayoutControlItemEmail.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemEmail.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditCisloKarty
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(313, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemTelefon
        '
        Me.LayoutControlItemTelefon.Control = Me.BTextEditTelefon
        resources.ApplyResources(Me.LayoutControlItemTelefon, "LayoutControlItemTelefon")
        Me.LayoutControlItemTelefon.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemTelefon.Name = "LayoutControlItemTelefon"
        Me.LayoutControlItemTelefon.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemTelefon.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditKlapka
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(313, 96)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BColorPickEditFarba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(313, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemEmail1
        '
        Me.LayoutControlItemEmail1.Control = Me.BTextEditWinName
        resources.ApplyResources(Me.LayoutControlItemEmail1, "LayoutControlItemEmail1")
        Me.LayoutControlItemEmail1.Location = New System.Drawing.Point(313, 144)
        Me.LayoutControlItemEmail1.Name = "LayoutControlItemEmail1"
        Me.LayoutControlItemEmail1.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItemEmail1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemEmail1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButtonAUTOPrih
        Me.LayoutControlItem17.Location = New System.Drawing.Point(473, 144)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(139, 26)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemZastupujuci
        '
        Me.LayoutControlItemZastupujuci.Control = Me.BLookUpEditXnoZatupujuci
        resources.ApplyResources(Me.LayoutControlItemZastupujuci, "LayoutControlItemZastupujuci")
        Me.LayoutControlItemZastupujuci.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemZastupujuci.Name = "LayoutControlItemZastupujuci"
        Me.LayoutControlItemZastupujuci.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItemZastupujuci.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemSMSport
        '
        Me.BLayoutControlItemSMSport.Control = Me.BTextEditSMSport
        Me.BLayoutControlItemSMSport.Location = New System.Drawing.Point(473, 96)
        Me.BLayoutControlItemSMSport.Name = "BLayoutControlItemSMSport"
        Me.BLayoutControlItemSMSport.Size = New System.Drawing.Size(139, 24)
        resources.ApplyResources(Me.BLayoutControlItemSMSport, "BLayoutControlItemSMSport")
        Me.BLayoutControlItemSMSport.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(313, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(303, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 194)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPovolenePC
        '
        Me.BLayoutControlItemPovolenePC.Control = Me.BCheckedComboBoxEditPovolenePC
        Me.BLayoutControlItemPovolenePC.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItemPovolenePC.Name = "BLayoutControlItemPovolenePC"
        Me.BLayoutControlItemPovolenePC.Size = New System.Drawing.Size(303, 26)
        resources.ApplyResources(Me.BLayoutControlItemPovolenePC, "BLayoutControlItemPovolenePC")
        Me.BLayoutControlItemPovolenePC.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditNeplatny
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(313, 170)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLangImage1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(473, 120)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(89, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(139, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditKlapka
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(311, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem3"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(109, 13)
        '
        'BCheckEditWebBlokovany
        '
        Me.BCheckEditWebBlokovany.EnterIndex = 0
        Me.BCheckEditWebBlokovany.EnterStop = False
        Me.BCheckEditWebBlokovany.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWebBlokovany, "BCheckEditWebBlokovany")
        Me.BCheckEditWebBlokovany.MenuManager = Me.BarManagerEdit
        Me.BCheckEditWebBlokovany.Name = "BCheckEditWebBlokovany"
        Me.BCheckEditWebBlokovany.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditWebBlokovany.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditWebBlokovany
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(473, 170)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditUzivatel
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUzivatel"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditPovolenePC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSMSport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKlapka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditStatusUziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoNadriadeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLoginMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZatupujuci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWinName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPouzivatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypPouzivatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadriadeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEmail1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZastupujuci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSMSport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPovolenePC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditWebBlokovany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditLoginMeno As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditPriezvisko As bTextEdit
    Friend WithEvents BTextEditMeno As bTextEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents UpanelGridOpravnenia1 As UpanelGridOpravnenia
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEditTelefon As bTextEdit
    Public WithEvents BCheckEditNeplatny As bCheckEdit
    Friend WithEvents BTextEditEmail As bTextEdit
    Friend WithEvents LayoutControlItemEmail As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItemTelefon As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoNadriadeny As bLookUpEditXno
    Friend WithEvents LayoutControlItemNadriadeny As bLayoutControlItem
    Public WithEvents BLookUpEditXnoSkupina As bLookUpEditXno
    Friend WithEvents LayoutControlItemSkupina As bLayoutControlItem
    Friend WithEvents BColorPickEditFarba As bColorPickEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents UpanelGridOpravneniaAgenda1 As UpanelGridOpravneniaAgenda
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLangImage1 As bLangImage
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BTextEditID As bTextEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditStatusUziv As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BTextEditCisloKarty As bTextEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BCalcEditKlapka As bCalcEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZatupujuci As bLookUpEditXno
    Friend WithEvents LayoutControlItemZastupujuci As bLayoutControlItem
    Friend WithEvents BSimpleButtonAUTOPrih As bSimpleButton
    Friend WithEvents BTextEditWinName As bTextEdit
    Friend WithEvents LayoutControlItemEmail1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BTextEditTypPouzivatela As bTextEdit
    Friend WithEvents LayoutControlItemTypPouzivatela As bLayoutControlItem
    Friend WithEvents BTextEditSMSport As bTextEdit
    Friend WithEvents BLayoutControlItemSMSport As bLayoutControlItem
    Friend WithEvents BSpinEditSadzba As bSpinEdit
    Friend WithEvents BLayoutControlItemSadzba As bLayoutControlItem
    Friend WithEvents BTextEditTitul As bTextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditFunkcia As bTextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditPovolenePC As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPovolenePC As bLayoutControlItem
    Friend WithEvents BCheckEditWebBlokovany As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem

End Class
