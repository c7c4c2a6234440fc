Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
Partial Class EditMelvavelZbierka
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMelvavelZbierka))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditVyskaPlatby1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditVekovaHranica = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocPlatiacich1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditChybajuca = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVyctSpisu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditUzGeneroval = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPozadSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPoczaZaPlat = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocPlatiacich = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditTypPLatby = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditZaplatenaSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyskaPlatby = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPovinnaPLatba = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditZaRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatPovinnZaplat = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelGridFileEcoSun1 = New uPanelGridFileEcoSun()
        Me.BDateEditDatumPoslPlatby = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditDatVytvZbierky = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditHospodarskeStredisko = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZapisal = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumzapisu = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditKnaz = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditIDCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup15 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl2.SuspendLayout()
        CType(Me.BCalcEditVyskaPlatby1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVekovaHranica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocPlatiacich1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditChybajuca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUzGeneroval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPozadSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoczaZaPlat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocPlatiacich.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypPLatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaplatenaSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaPlatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPovinnaPLatba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZaRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatPovinnZaplat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatPovinnZaplat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoslPlatby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoslPlatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatVytvZbierky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatVytvZbierky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(935, 566)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl2
        '
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditVyskaPlatby1)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditVekovaHranica)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPocPlatiacich1)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditChybajuca)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl2.Controls.Add(Me.BSimpleButtonVyctSpisu)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditUzGeneroval)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditPozadSuma)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPoczaZaPlat)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPocPlatiacich)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl2.Controls.Add(Me.BEnumGridLookUpEditTypPLatby)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditZaplatenaSuma)
        Me.BLayoutControl2.Controls.Add(Me.BCalcEditVyskaPlatby)
        Me.BLayoutControl2.Controls.Add(Me.BCheckEditPovinnaPLatba)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditZaRok)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatPovinnZaplat)
        Me.BLayoutControl2.Controls.Add(Me.UPanelGridFileEcoSun1)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumPoslPlatby)
        Me.BLayoutControl2.Controls.Add(Me.bDateEditDatVytvZbierky)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditHospodarskeStredisko)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditZapisal)
        Me.BLayoutControl2.Controls.Add(Me.BDateEditDatumzapisu)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl2.Controls.Add(Me.BSearchLookUpEditKnaz)
        Me.BLayoutControl2.Controls.Add(Me.BTextEditIDCislo)
        Me.BLayoutControl2.Controls.Add(Me.BLookUpEditXpcCirkZbor)
        Me.BLayoutControl2.Controls.Add(Me.RtFpanelPoznamka)
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem1})
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1072, 522, 250, 350))
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup2
        '
        'BCalcEditVyskaPlatby1
        '
        Me.BCalcEditVyskaPlatby1.EnterMoveNextControl = True
        Me.BCalcEditVyskaPlatby1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyskaPlatby1, "BCalcEditVyskaPlatby1")
        Me.BCalcEditVyskaPlatby1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyskaPlatby1.Name = "BCalcEditVyskaPlatby1"
        Me.BCalcEditVyskaPlatby1.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaPlatby1.NezobrazovatNulu = False
        Me.BCalcEditVyskaPlatby1.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditVyskaPlatby1.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVyskaPlatby1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVyskaPlatby1.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BCalcEditVyskaPlatby1.Properties.Buttons8"), resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons9"), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Buttons11"), Boolean))})
        Me.BCalcEditVyskaPlatby1.Properties.Mask.EditMask = resources.GetString("BCalcEditVyskaPlatby1.Properties.Mask.EditMask")
        Me.BCalcEditVyskaPlatby1.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVyskaPlatby1.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVyskaPlatby1.Properties.Precision = 3
        Me.BCalcEditVyskaPlatby1.StyleController = Me.BLayoutControl2
        Me.BCalcEditVyskaPlatby1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVekovaHranica
        '
        Me.BTextEditVekovaHranica.EnterMoveNextControl = True
        Me.BTextEditVekovaHranica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVekovaHranica, "BTextEditVekovaHranica")
        Me.BTextEditVekovaHranica.MenuManager = Me.BarManagerEdit
        Me.BTextEditVekovaHranica.Name = "BTextEditVekovaHranica"
        Me.BTextEditVekovaHranica.NoUpAndDown = True
        Me.BTextEditVekovaHranica.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVekovaHranica.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVekovaHranica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVekovaHranica.Properties.MaxLength = 10
        Me.BTextEditVekovaHranica.StyleController = Me.BLayoutControl2
        '
        'BTextEditPocPlatiacich1
        '
        Me.BTextEditPocPlatiacich1.EnterMoveNextControl = True
        Me.BTextEditPocPlatiacich1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocPlatiacich1, "BTextEditPocPlatiacich1")
        Me.BTextEditPocPlatiacich1.MenuManager = Me.BarManagerEdit
        Me.BTextEditPocPlatiacich1.Name = "BTextEditPocPlatiacich1"
        Me.BTextEditPocPlatiacich1.NoUpAndDown = True
        Me.BTextEditPocPlatiacich1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPocPlatiacich1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPocPlatiacich1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocPlatiacich1.Properties.MaxLength = 10
        Me.BTextEditPocPlatiacich1.StyleController = Me.BLayoutControl2
        '
        'BCalcEditChybajuca
        '
        Me.BCalcEditChybajuca.EnterMoveNextControl = True
        Me.BCalcEditChybajuca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditChybajuca, "BCalcEditChybajuca")
        Me.BCalcEditChybajuca.MenuManager = Me.BarManagerEdit
        Me.BCalcEditChybajuca.Name = "BCalcEditChybajuca"
        Me.BCalcEditChybajuca.NezobrazovatKalkulacku = True
        Me.BCalcEditChybajuca.NezobrazovatNulu = False
        Me.BCalcEditChybajuca.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditChybajuca.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditChybajuca.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditChybajuca.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditChybajuca.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditChybajuca.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditChybajuca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditChybajuca.Properties.Buttons1"), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("BCalcEditChybajuca.Properties.Buttons8"), resources.GetObject("BCalcEditChybajuca.Properties.Buttons9"), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditChybajuca.Properties.Buttons11"), Boolean))})
        Me.BCalcEditChybajuca.Properties.Mask.EditMask = resources.GetString("BCalcEditChybajuca.Properties.Mask.EditMask")
        Me.BCalcEditChybajuca.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditChybajuca.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditChybajuca.Properties.Precision = 3
        Me.BCalcEditChybajuca.Properties.ReadOnly = True
        Me.BCalcEditChybajuca.StyleController = Me.BLayoutControl2
        Me.BCalcEditChybajuca.TabStop = False
        Me.BCalcEditChybajuca.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl2
        '
        'BSimpleButtonVyctSpisu
        '
        Me.BSimpleButtonVyctSpisu.EnterMoveNextControl = False
        resources.ApplyResources(Me.BSimpleButtonVyctSpisu, "BSimpleButtonVyctSpisu")
        Me.BSimpleButtonVyctSpisu.Name = "BSimpleButtonVyctSpisu"
        Me.BSimpleButtonVyctSpisu.StyleController = Me.BLayoutControl2
        '
        'BCheckEditUzGeneroval
        '
        Me.BCheckEditUzGeneroval.EnterMoveNextControl = True
        Me.BCheckEditUzGeneroval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUzGeneroval, "BCheckEditUzGeneroval")
        Me.BCheckEditUzGeneroval.Name = "BCheckEditUzGeneroval"
        Me.BCheckEditUzGeneroval.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditUzGeneroval.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUzGeneroval.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUzGeneroval.Properties.Caption = resources.GetString("BCheckEditUzGeneroval.Properties.Caption")
        Me.BCheckEditUzGeneroval.Properties.ReadOnly = True
        Me.BCheckEditUzGeneroval.StyleController = Me.BLayoutControl2
        '
        'BCalcEditPozadSuma
        '
        Me.BCalcEditPozadSuma.EnterMoveNextControl = True
        Me.BCalcEditPozadSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPozadSuma, "BCalcEditPozadSuma")
        Me.BCalcEditPozadSuma.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPozadSuma.Name = "BCalcEditPozadSuma"
        Me.BCalcEditPozadSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditPozadSuma.NezobrazovatNulu = False
        Me.BCalcEditPozadSuma.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditPozadSuma.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditPozadSuma.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditPozadSuma.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditPozadSuma.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPozadSuma.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditPozadSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPozadSuma.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BCalcEditPozadSuma.Properties.Buttons8"), resources.GetObject("BCalcEditPozadSuma.Properties.Buttons9"), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPozadSuma.Properties.Buttons11"), Boolean))})
        Me.BCalcEditPozadSuma.Properties.Mask.EditMask = resources.GetString("BCalcEditPozadSuma.Properties.Mask.EditMask")
        Me.BCalcEditPozadSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditPozadSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditPozadSuma.Properties.Precision = 3
        Me.BCalcEditPozadSuma.Properties.ReadOnly = True
        Me.BCalcEditPozadSuma.StyleController = Me.BLayoutControl2
        Me.BCalcEditPozadSuma.TabStop = False
        Me.BCalcEditPozadSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPoczaZaPlat
        '
        Me.BTextEditPoczaZaPlat.EnterMoveNextControl = True
        Me.BTextEditPoczaZaPlat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoczaZaPlat, "BTextEditPoczaZaPlat")
        Me.BTextEditPoczaZaPlat.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoczaZaPlat.Name = "BTextEditPoczaZaPlat"
        Me.BTextEditPoczaZaPlat.NoUpAndDown = True
        Me.BTextEditPoczaZaPlat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoczaZaPlat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoczaZaPlat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoczaZaPlat.Properties.MaxLength = 10
        Me.BTextEditPoczaZaPlat.Properties.ReadOnly = True
        Me.BTextEditPoczaZaPlat.StyleController = Me.BLayoutControl2
        Me.BTextEditPoczaZaPlat.TabStop = False
        '
        'BTextEditPocPlatiacich
        '
        Me.BTextEditPocPlatiacich.EnterMoveNextControl = True
        Me.BTextEditPocPlatiacich.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocPlatiacich, "BTextEditPocPlatiacich")
        Me.BTextEditPocPlatiacich.MenuManager = Me.BarManagerEdit
        Me.BTextEditPocPlatiacich.Name = "BTextEditPocPlatiacich"
        Me.BTextEditPocPlatiacich.NoUpAndDown = True
        Me.BTextEditPocPlatiacich.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPocPlatiacich.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPocPlatiacich.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocPlatiacich.Properties.MaxLength = 10
        Me.BTextEditPocPlatiacich.StyleController = Me.BLayoutControl2
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.MaxLength = 10
        Me.BTextEditPopis.StyleController = Me.BLayoutControl2
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.Properties.MaxLength = 10
        Me.BTextEditNazov.StyleController = Me.BLayoutControl2
        '
        'BEnumGridLookUpEditTypPLatby
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypPLatby, "BEnumGridLookUpEditTypPLatby")
        Me.BEnumGridLookUpEditTypPLatby.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypPLatby.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypPLatby.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypPLatby.Name = "BEnumGridLookUpEditTypPLatby"
        Me.BEnumGridLookUpEditTypPLatby.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypPLatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypPLatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypPLatby.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypPLatby.Properties.NullText")
        Me.BEnumGridLookUpEditTypPLatby.StyleController = Me.BLayoutControl2
        '
        'BCalcEditZaplatenaSuma
        '
        Me.BCalcEditZaplatenaSuma.EnterMoveNextControl = True
        Me.BCalcEditZaplatenaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZaplatenaSuma, "BCalcEditZaplatenaSuma")
        Me.BCalcEditZaplatenaSuma.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZaplatenaSuma.Name = "BCalcEditZaplatenaSuma"
        Me.BCalcEditZaplatenaSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditZaplatenaSuma.NezobrazovatNulu = False
        Me.BCalcEditZaplatenaSuma.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditZaplatenaSuma.Properties.Appearance.ForeColor = CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BCalcEditZaplatenaSuma.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditZaplatenaSuma.Properties.Appearance.Options.UseForeColor = True
        Me.BCalcEditZaplatenaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditZaplatenaSuma.Properties.Buttons1"), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, resources.GetString("BCalcEditZaplatenaSuma.Properties.Buttons8"), resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons9"), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Buttons11"), Boolean))})
        Me.BCalcEditZaplatenaSuma.Properties.Mask.EditMask = resources.GetString("BCalcEditZaplatenaSuma.Properties.Mask.EditMask")
        Me.BCalcEditZaplatenaSuma.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZaplatenaSuma.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZaplatenaSuma.Properties.Precision = 3
        Me.BCalcEditZaplatenaSuma.Properties.ReadOnly = True
        Me.BCalcEditZaplatenaSuma.StyleController = Me.BLayoutControl2
        Me.BCalcEditZaplatenaSuma.TabStop = False
        Me.BCalcEditZaplatenaSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyskaPlatby
        '
        Me.BCalcEditVyskaPlatby.EnterMoveNextControl = True
        Me.BCalcEditVyskaPlatby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyskaPlatby, "BCalcEditVyskaPlatby")
        Me.BCalcEditVyskaPlatby.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyskaPlatby.Name = "BCalcEditVyskaPlatby"
        Me.BCalcEditVyskaPlatby.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaPlatby.NezobrazovatNulu = False
        Me.BCalcEditVyskaPlatby.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditVyskaPlatby.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditVyskaPlatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVyskaPlatby.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, resources.GetString("BCalcEditVyskaPlatby.Properties.Buttons8"), resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons9"), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Buttons11"), Boolean))})
        Me.BCalcEditVyskaPlatby.Properties.Mask.EditMask = resources.GetString("BCalcEditVyskaPlatby.Properties.Mask.EditMask")
        Me.BCalcEditVyskaPlatby.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVyskaPlatby.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVyskaPlatby.Properties.Precision = 3
        Me.BCalcEditVyskaPlatby.StyleController = Me.BLayoutControl2
        Me.BCalcEditVyskaPlatby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPovinnaPLatba
        '
        Me.BCheckEditPovinnaPLatba.EnterMoveNextControl = True
        Me.BCheckEditPovinnaPLatba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovinnaPLatba, "BCheckEditPovinnaPLatba")
        Me.BCheckEditPovinnaPLatba.Name = "BCheckEditPovinnaPLatba"
        Me.BCheckEditPovinnaPLatba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditPovinnaPLatba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditPovinnaPLatba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPovinnaPLatba.Properties.Caption = resources.GetString("BCheckEditPovinnaPLatba.Properties.Caption")
        Me.BCheckEditPovinnaPLatba.StyleController = Me.BLayoutControl2
        '
        'BTextEditZaRok
        '
        Me.BTextEditZaRok.EnterMoveNextControl = True
        Me.BTextEditZaRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZaRok, "BTextEditZaRok")
        Me.BTextEditZaRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditZaRok.Name = "BTextEditZaRok"
        Me.BTextEditZaRok.NoUpAndDown = True
        Me.BTextEditZaRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditZaRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditZaRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZaRok.Properties.MaxLength = 10
        Me.BTextEditZaRok.StyleController = Me.BLayoutControl2
        '
        'BDateEditDatPovinnZaplat
        '
        resources.ApplyResources(Me.BDateEditDatPovinnZaplat, "BDateEditDatPovinnZaplat")
        Me.BDateEditDatPovinnZaplat.EnterMoveNextControl = True
        Me.BDateEditDatPovinnZaplat.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatPovinnZaplat.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatPovinnZaplat.Name = "BDateEditDatPovinnZaplat"
        Me.BDateEditDatPovinnZaplat.NoUpAndDown = True
        Me.BDateEditDatPovinnZaplat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatPovinnZaplat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatPovinnZaplat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatPovinnZaplat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatPovinnZaplat.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatPovinnZaplat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatPovinnZaplat.Properties.Mask.EditMask = resources.GetString("BDateEditDatPovinnZaplat.Properties.Mask.EditMask")
        Me.BDateEditDatPovinnZaplat.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatPovinnZaplat.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatPovinnZaplat.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatPovinnZaplat.Properties.ShowWeekNumbers = True
        Me.BDateEditDatPovinnZaplat.StyleController = Me.BLayoutControl2
        '
        'UPanelGridFileEcoSun1
        '
        Me.UPanelGridFileEcoSun1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSun1.DataSource = Nothing
        Me.UPanelGridFileEcoSun1.DC_Postfix = ""
        Me.UPanelGridFileEcoSun1.filteringUIContext = Nothing
        Me.UPanelGridFileEcoSun1.FormatColumnsDict = Nothing
        Me.UPanelGridFileEcoSun1.GridID = Nothing
        Me.UPanelGridFileEcoSun1.IsLinqDatasource = False
        Me.UPanelGridFileEcoSun1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSun1, "UPanelGridFileEcoSun1")
        Me.UPanelGridFileEcoSun1.MaSumary = False
        Me.UPanelGridFileEcoSun1.Name = "UPanelGridFileEcoSun1"
        Me.UPanelGridFileEcoSun1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSun1.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSun1.NechcemSpravuFiltrov = False
        Me.UPanelGridFileEcoSun1.NotSaveRestore = False
        Me.UPanelGridFileEcoSun1.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSun1.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSun1.ParentForm1 = Me
        Me.UPanelGridFileEcoSun1.PivotForm = Nothing
        Me.UPanelGridFileEcoSun1.PovolDragDropNaPaneli = False
        Me.UPanelGridFileEcoSun1.PriamaTlac = False
        Me.UPanelGridFileEcoSun1.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSun1.RiadkovaEditacia = False
        Me.UPanelGridFileEcoSun1.RokVisible = False
        Me.UPanelGridFileEcoSun1.SchovavatTooBar = False
        Me.UPanelGridFileEcoSun1.SchovavatZalozku = False
        Me.UPanelGridFileEcoSun1.Uow = Nothing
        '
        'BDateEditDatumPoslPlatby
        '
        resources.ApplyResources(Me.BDateEditDatumPoslPlatby, "BDateEditDatumPoslPlatby")
        Me.BDateEditDatumPoslPlatby.EnterMoveNextControl = True
        Me.BDateEditDatumPoslPlatby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPoslPlatby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPoslPlatby.Name = "BDateEditDatumPoslPlatby"
        Me.BDateEditDatumPoslPlatby.NoUpAndDown = True
        Me.BDateEditDatumPoslPlatby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPoslPlatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoslPlatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoslPlatby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPoslPlatby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPoslPlatby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPoslPlatby.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPoslPlatby.Properties.Mask.EditMask")
        Me.BDateEditDatumPoslPlatby.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPoslPlatby.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPoslPlatby.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumPoslPlatby.Properties.ReadOnly = True
        Me.BDateEditDatumPoslPlatby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPoslPlatby.StyleController = Me.BLayoutControl2
        '
        'bDateEditDatVytvZbierky
        '
        resources.ApplyResources(Me.bDateEditDatVytvZbierky, "bDateEditDatVytvZbierky")
        Me.bDateEditDatVytvZbierky.EnterMoveNextControl = True
        Me.bDateEditDatVytvZbierky.HodnotaAutomatickyPamatat = False
        Me.bDateEditDatVytvZbierky.MenuManager = Me.BarManagerEdit
        Me.bDateEditDatVytvZbierky.Name = "bDateEditDatVytvZbierky"
        Me.bDateEditDatVytvZbierky.NoUpAndDown = True
        Me.bDateEditDatVytvZbierky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDatVytvZbierky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatVytvZbierky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDatVytvZbierky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatVytvZbierky.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDatVytvZbierky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDatVytvZbierky.Properties.Mask.EditMask = resources.GetString("bDateEditDatVytvZbierky.Properties.Mask.EditMask")
        Me.bDateEditDatVytvZbierky.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatVytvZbierky.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatVytvZbierky.Properties.NullDate = New Date(CType(0, Long))
        Me.bDateEditDatVytvZbierky.Properties.ReadOnly = True
        Me.bDateEditDatVytvZbierky.Properties.ShowWeekNumbers = True
        Me.bDateEditDatVytvZbierky.StyleController = Me.BLayoutControl2
        Me.bDateEditDatVytvZbierky.TabStop = False
        '
        'BLookUpEditHospodarskeStredisko
        '
        Me.BLookUpEditHospodarskeStredisko.EditValueObject = Nothing
        Me.BLookUpEditHospodarskeStredisko.EnterMoveNextControl = True
        Me.BLookUpEditHospodarskeStredisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHospodarskeStredisko, "BLookUpEditHospodarskeStredisko")
        Me.BLookUpEditHospodarskeStredisko.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHospodarskeStredisko.Name = "BLookUpEditHospodarskeStredisko"
        Me.BLookUpEditHospodarskeStredisko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHospodarskeStredisko.NoUpAndDown = True
        Me.BLookUpEditHospodarskeStredisko.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditHospodarskeStredisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHospodarskeStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHospodarskeStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHospodarskeStredisko.Properties.NullText = resources.GetString("BLookUpEditHospodarskeStredisko.Properties.NullText")
        Me.BLookUpEditHospodarskeStredisko.StyleController = Me.BLayoutControl2
        Me.BLookUpEditHospodarskeStredisko.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZapisal
        '
        Me.BSearchLookUpEditZapisal.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZapisal.DetailMember = Nothing
        Me.BSearchLookUpEditZapisal.EditValueObject = Nothing
        Me.BSearchLookUpEditZapisal.EnterMoveNextControl = True
        Me.BSearchLookUpEditZapisal.Funkcie = Nothing
        Me.BSearchLookUpEditZapisal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditZapisal, "BSearchLookUpEditZapisal")
        Me.BSearchLookUpEditZapisal.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZapisal.Name = "BSearchLookUpEditZapisal"
        Me.BSearchLookUpEditZapisal.NoUpAndDown = True
        Me.BSearchLookUpEditZapisal.ParentObject = Nothing
        Me.BSearchLookUpEditZapisal.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditZapisal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZapisal.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZapisal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZapisal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZapisal.Properties.NullText = resources.GetString("BSearchLookUpEditZapisal.Properties.NullText")
        Me.BSearchLookUpEditZapisal.Properties.View = Me.GridView8
        Me.BSearchLookUpEditZapisal.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditZapisal.VypniEditTlacitka = False
        Me.BSearchLookUpEditZapisal.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZapisal.ZapniPictureButtons = False
        '
        'GridView8
        '
        Me.GridView8.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView8.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumzapisu
        '
        resources.ApplyResources(Me.BDateEditDatumzapisu, "BDateEditDatumzapisu")
        Me.BDateEditDatumzapisu.EnterMoveNextControl = True
        Me.BDateEditDatumzapisu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumzapisu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumzapisu.Name = "BDateEditDatumzapisu"
        Me.BDateEditDatumzapisu.NoUpAndDown = True
        Me.BDateEditDatumzapisu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumzapisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumzapisu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumzapisu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumzapisu.Properties.Mask.EditMask = resources.GetString("BDateEditDatumzapisu.Properties.Mask.EditMask")
        Me.BDateEditDatumzapisu.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumzapisu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumzapisu.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumzapisu.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumzapisu.StyleController = Me.BLayoutControl2
        '
        'BTextEditRok
        '
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.Properties.MaxLength = 10
        Me.BTextEditRok.Properties.ReadOnly = True
        Me.BTextEditRok.StyleController = Me.BLayoutControl2
        Me.BTextEditRok.TabStop = False
        '
        'BSearchLookUpEditKnaz
        '
        Me.BSearchLookUpEditKnaz.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKnaz.DetailMember = Nothing
        Me.BSearchLookUpEditKnaz.EditValueObject = Nothing
        Me.BSearchLookUpEditKnaz.EnterMoveNextControl = True
        Me.BSearchLookUpEditKnaz.Funkcie = Nothing
        Me.BSearchLookUpEditKnaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditKnaz, "BSearchLookUpEditKnaz")
        Me.BSearchLookUpEditKnaz.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKnaz.Name = "BSearchLookUpEditKnaz"
        Me.BSearchLookUpEditKnaz.NoUpAndDown = True
        Me.BSearchLookUpEditKnaz.ParentObject = Nothing
        Me.BSearchLookUpEditKnaz.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditKnaz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKnaz.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKnaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKnaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKnaz.Properties.NullText = resources.GetString("BSearchLookUpEditKnaz.Properties.NullText")
        Me.BSearchLookUpEditKnaz.Properties.View = Me.GridView7
        Me.BSearchLookUpEditKnaz.StyleController = Me.BLayoutControl2
        Me.BSearchLookUpEditKnaz.VypniEditTlacitka = True
        Me.BSearchLookUpEditKnaz.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditKnaz.ZapniPictureButtons = False
        '
        'GridView7
        '
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'BTextEditIDCislo
        '
        Me.BTextEditIDCislo.EnterMoveNextControl = True
        Me.BTextEditIDCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIDCislo, "BTextEditIDCislo")
        Me.BTextEditIDCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditIDCislo.Name = "BTextEditIDCislo"
        Me.BTextEditIDCislo.NoUpAndDown = True
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIDCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIDCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIDCislo.Properties.MaxLength = 10
        Me.BTextEditIDCislo.StyleController = Me.BLayoutControl2
        '
        'BLookUpEditXpcCirkZbor
        '
        Me.BLookUpEditXpcCirkZbor.EditValueObject = Nothing
        Me.BLookUpEditXpcCirkZbor.EnterMoveNextControl = True
        Me.BLookUpEditXpcCirkZbor.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcCirkZbor, "BLookUpEditXpcCirkZbor")
        Me.BLookUpEditXpcCirkZbor.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcCirkZbor.Name = "BLookUpEditXpcCirkZbor"
        Me.BLookUpEditXpcCirkZbor.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcCirkZbor.NoUpAndDown = True
        Me.BLookUpEditXpcCirkZbor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcCirkZbor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcCirkZbor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcCirkZbor.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcCirkZbor.Properties.NullText = resources.GetString("BLookUpEditXpcCirkZbor.Properties.NullText")
        Me.BLookUpEditXpcCirkZbor.StyleController = Me.BLayoutControl2
        Me.BLookUpEditXpcCirkZbor.VypniTriBodkyTlacitka = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpEditHospodarskeStredisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(244, 90)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(254, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.SplitterItem1, Me.TabbedControlGroup2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(935, 522)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 307)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup5
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(935, 215)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.LayoutControlGroup() {Me.LayoutControlGroup5, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.BO_Note
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(927, 182)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(927, 182)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.Paper_Clip
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(927, 182)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UPanelGridFileEcoSun1
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(927, 182)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 302)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(935, 5)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup15
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(935, 302)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.LayoutControlGroup() {Me.LayoutControlGroup15})
        '
        'LayoutControlGroup15
        '
        resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem8, Me.LayoutControlItem24, Me.LayoutControlItem10, Me.LayoutControlItem20, Me.LayoutControlItem26, Me.LayoutControlItem15, Me.LayoutControlItem21, Me.LayoutControlItem16, Me.EmptySpaceItem4, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItem17, Me.LayoutControlItem22, Me.LayoutControlItem25, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem27, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem8, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.EmptySpaceItem7, Me.LayoutControlItem4})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(927, 272)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BTextEditIDCislo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(285, 32)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(285, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(172, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditVyskaPlatby
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.bDateEditDatVytvZbierky
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditZaRok
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(285, 62)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(172, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditZaplatenaSuma
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BDateEditDatPovinnZaplat
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(285, 92)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditPovinnaPLatba
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(740, 92)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BDateEditDatumPoslPlatby
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(285, 152)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(457, 62)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(96, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditXpcCirkZbor
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSearchLookUpEditZapisal
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(285, 242)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BDateEditDatumzapisu
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 242)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKnaz
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(285, 212)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditTypPLatby
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(553, 62)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(374, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(285, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(642, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(853, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(74, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditUzGeneroval
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(457, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(96, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BSimpleButtonVyctSpisu
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(553, 30)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(753, 30)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPozadSuma
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPocPlatiacich
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(285, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BCalcEditChybajuca
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditPoczaZaPlat
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(285, 182)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(553, 182)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(374, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(553, 152)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(374, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditPocPlatiacich1
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(553, 122)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BTextEditVekovaHranica
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(740, 122)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCalcEditVyskaPlatby1
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(553, 92)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(603, 182)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(326, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(459, 62)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(80, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(553, 212)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(374, 60)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditMelvavelZbierka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMelvavelZbierka"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BCalcEditVyskaPlatby1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVekovaHranica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocPlatiacich1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditChybajuca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUzGeneroval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPozadSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoczaZaPlat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocPlatiacich.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypPLatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaplatenaSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaPlatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPovinnaPLatba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatPovinnZaplat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatPovinnZaplat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoslPlatby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoslPlatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatVytvZbierky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatVytvZbierky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZapisal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumzapisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKnaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIDCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcCirkZbor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
