Imports System.ComponentModel
Imports DevExpress.XtraEditors.Mask
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Partial Class EditNezaradene
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNezaradene))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.UPanelGridZoznamDokumetnacie1 = New ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie()
        Me.UPanelGridDefiniciaPrehliadky = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.BSimpleButtonDefiniciaPrehliadok = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkupinaDruh = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPolozkyZariadeniaNezaradene = New ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditUmiestnenieText = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditVyhovujeStavu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditPopisStavu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoStav = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.UPanelGridPrehliadkyNezaradene = New ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky()
        Me.RtFpanelPoznamkaNezaradene = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridFileObrazky = New ObneDor.Fw.Win.uPanelGridFile()
        Me.UPanelGridFilePrilohy = New ObneDor.Fw.Win.uPanelGridFile()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPiatyParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditStvrtyParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTretiParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDruhyParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrvyParameter = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDokumentacia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoTypZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditEvidencneCislo = New ObneDor.Fw.Win.bTextEditEAN()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPrvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTreti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemStvrty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPiaty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup8 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSkupinaDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDefiniciaPrehliadok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.GroupPodrobnosti = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyhovujeStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPiatyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStvrtyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTretiParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrvyParameter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDokumentacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTreti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStvrty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPiaty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(888, 56)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZoznamDokumetnacie1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDefiniciaPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDefiniciaPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaDruh)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozkyZariadeniaNezaradene)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUmiestnenieText)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyhovujeStavu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisStavu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrehliadkyNezaradene)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelPoznamkaNezaradene)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFileObrazky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPiatyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStvrtyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTretiParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrvyParameter)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDokumentacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1375, 133, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        '
        'UPanelGridDefiniciaPrehliadky
        '
        Me.UPanelGridDefiniciaPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadky.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadky, "UPanelGridDefiniciaPrehliadky")
        Me.UPanelGridDefiniciaPrehliadky.Name = "UPanelGridDefiniciaPrehliadky"
        Me.UPanelGridDefiniciaPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadky.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadky.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadky.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadky.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadky.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadky.Uow = Nothing
        '
        'BSimpleButtonDefiniciaPrehliadok
        '
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        '
        'UPanelGridPolozkyZariadeniaNezaradene
        '
        Me.UPanelGridPolozkyZariadeniaNezaradene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadeniaNezaradene.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadeniaNezaradene, "UPanelGridPolozkyZariadeniaNezaradene")
        Me.UPanelGridPolozkyZariadeniaNezaradene.Name = "UPanelGridPolozkyZariadeniaNezaradene"
        Me.UPanelGridPolozkyZariadeniaNezaradene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadeniaNezaradene.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadeniaNezaradene.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadeniaNezaradene.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadeniaNezaradene.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadeniaNezaradene.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadeniaNezaradene.RokVisible = False
        Me.UPanelGridPolozkyZariadeniaNezaradene.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadeniaNezaradene.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadeniaNezaradene.Uow = Nothing
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditUmiestnenieText
        '
        Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
        Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyhovujeStavu
        '
        Me.BCheckEditVyhovujeStavu.EnterMoveNextControl = True
        Me.BCheckEditVyhovujeStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhovujeStavu, "BCheckEditVyhovujeStavu")
        Me.BCheckEditVyhovujeStavu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujeStavu.Name = "BCheckEditVyhovujeStavu"
        Me.BCheckEditVyhovujeStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVyhovujeStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVyhovujeStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujeStavu.Properties.Caption = resources.GetString("BCheckEditVyhovujeStavu.Properties.Caption")
        Me.BCheckEditVyhovujeStavu.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisStavu, "BTextEditPopisStavu")
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie4
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        '
        'UPanelGridPrehliadkyNezaradene
        '
        Me.UPanelGridPrehliadkyNezaradene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadkyNezaradene.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadkyNezaradene, "UPanelGridPrehliadkyNezaradene")
        Me.UPanelGridPrehliadkyNezaradene.Name = "UPanelGridPrehliadkyNezaradene"
        Me.UPanelGridPrehliadkyNezaradene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadkyNezaradene.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadkyNezaradene.NotSaveRestore = False
        Me.UPanelGridPrehliadkyNezaradene.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadkyNezaradene.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadkyNezaradene.PivotForm = Nothing
        Me.UPanelGridPrehliadkyNezaradene.RokVisible = False
        Me.UPanelGridPrehliadkyNezaradene.SchovavatTooBar = False
        Me.UPanelGridPrehliadkyNezaradene.SchovavatZalozku = True
        Me.UPanelGridPrehliadkyNezaradene.Uow = Nothing
        '
        'RtFpanelPoznamkaNezaradene
        '
        resources.ApplyResources(Me.RtFpanelPoznamkaNezaradene, "RtFpanelPoznamkaNezaradene")
        Me.RtFpanelPoznamkaNezaradene.Name = "RtFpanelPoznamkaNezaradene"
        '
        'UPanelGridFileObrazky
        '
        Me.UPanelGridFileObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileObrazky.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileObrazky, "UPanelGridFileObrazky")
        Me.UPanelGridFileObrazky.Name = "UPanelGridFileObrazky"
        Me.UPanelGridFileObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridFileObrazky.NotSaveRestore = False
        Me.UPanelGridFileObrazky.oAplikaciaData = Nothing
        Me.UPanelGridFileObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridFileObrazky.ParentForm1 = Me
        Me.UPanelGridFileObrazky.PivotForm = Nothing
        Me.UPanelGridFileObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileObrazky.RokVisible = False
        Me.UPanelGridFileObrazky.SchovavatTooBar = False
        Me.UPanelGridFileObrazky.SchovavatZalozku = False
        Me.UPanelGridFileObrazky.Uow = Nothing
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterMoveNextControl = True
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypoveOznacenie, "BTextEditTypoveOznacenie")
        Me.BTextEditTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditPiatyParameter
        '
        Me.BTextEditPiatyParameter.EnterMoveNextControl = True
        Me.BTextEditPiatyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPiatyParameter, "BTextEditPiatyParameter")
        Me.BTextEditPiatyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditPiatyParameter.Name = "BTextEditPiatyParameter"
        Me.BTextEditPiatyParameter.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPiatyParameter.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPiatyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPiatyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditStvrtyParameter
        '
        Me.BTextEditStvrtyParameter.EnterMoveNextControl = True
        Me.BTextEditStvrtyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditStvrtyParameter, "BTextEditStvrtyParameter")
        Me.BTextEditStvrtyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditStvrtyParameter.Name = "BTextEditStvrtyParameter"
        Me.BTextEditStvrtyParameter.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditStvrtyParameter.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditStvrtyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditStvrtyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditTretiParameter
        '
        Me.BTextEditTretiParameter.EnterMoveNextControl = True
        Me.BTextEditTretiParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTretiParameter, "BTextEditTretiParameter")
        Me.BTextEditTretiParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditTretiParameter.Name = "BTextEditTretiParameter"
        Me.BTextEditTretiParameter.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTretiParameter.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTretiParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTretiParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhyParameter
        '
        Me.BTextEditDruhyParameter.EnterMoveNextControl = True
        Me.BTextEditDruhyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhyParameter, "BTextEditDruhyParameter")
        Me.BTextEditDruhyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhyParameter.Name = "BTextEditDruhyParameter"
        Me.BTextEditDruhyParameter.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruhyParameter.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruhyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrvyParameter
        '
        Me.BTextEditPrvyParameter.EnterMoveNextControl = True
        Me.BTextEditPrvyParameter.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrvyParameter, "BTextEditPrvyParameter")
        Me.BTextEditPrvyParameter.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrvyParameter.Name = "BTextEditPrvyParameter"
        Me.BTextEditPrvyParameter.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPrvyParameter.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPrvyParameter.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrvyParameter.StyleController = Me.BLayoutControl1
        '
        'BTextEditDokumentacia
        '
        Me.BTextEditDokumentacia.EnterMoveNextControl = True
        Me.BTextEditDokumentacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDokumentacia, "BTextEditDokumentacia")
        Me.BTextEditDokumentacia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDokumentacia.Name = "BTextEditDokumentacia"
        Me.BTextEditDokumentacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDokumentacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDokumentacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDokumentacia.StyleController = Me.BLayoutControl1
        '
        'BTextEditRokVyroby
        '
        Me.BTextEditRokVyroby.EnterMoveNextControl = True
        Me.BTextEditRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokVyroby, "BTextEditRokVyroby")
        Me.BTextEditRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokVyroby.Name = "BTextEditRokVyroby"
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokVyroby.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoTypZariadenia
        '
        Me.BLookUpEditXnoTypZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypZariadenia.EnterMoveNextControl = True
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoTypZariadenia.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoTypZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTypZariadenia, "BLookUpEditXnoTypZariadenia")
        Me.BLookUpEditXnoTypZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypZariadenia.Name = "BLookUpEditXnoTypZariadenia"
        Me.BLookUpEditXnoTypZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTypZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoTypZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoTypZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTypZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTypZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoTypZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoTypZariadenia.Properties.NullText")
        Me.BLookUpEditXnoTypZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoTypZariadenia.VypniGridTlacitko = False
        '
        'BTextEditEvidencneCislo
        '
        Me.BTextEditEvidencneCislo.EnterMoveNextControl = True
        Me.BTextEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidencneCislo, "BTextEditEvidencneCislo")
        Me.BTextEditEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidencneCislo.Name = "BTextEditEvidencneCislo"
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidencneCislo.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie7
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(426, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(428, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(860, 545)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 328)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(860, 217)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup8, Me.LayoutControlGroup10, Me.LayoutControlGroup5, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup9})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPrvy, Me.LayoutControlItemDruhy, Me.LayoutControlItemTreti, Me.LayoutControlItemStvrty, Me.LayoutControlItemPiaty, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItemPrvy
        '
        Me.LayoutControlItemPrvy.Control = Me.BTextEditPrvyParameter
        resources.ApplyResources(Me.LayoutControlItemPrvy, "LayoutControlItemPrvy")
        Me.LayoutControlItemPrvy.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPrvy.Name = "LayoutControlItemPrvy"
        Me.LayoutControlItemPrvy.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemPrvy.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPrvy.TextToControlDistance = 5
        '
        'LayoutControlItemDruhy
        '
        Me.LayoutControlItemDruhy.Control = Me.BTextEditDruhyParameter
        resources.ApplyResources(Me.LayoutControlItemDruhy, "LayoutControlItemDruhy")
        Me.LayoutControlItemDruhy.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhy.Name = "LayoutControlItemDruhy"
        Me.LayoutControlItemDruhy.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemDruhy.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemDruhy.TextToControlDistance = 5
        '
        'LayoutControlItemTreti
        '
        Me.LayoutControlItemTreti.Control = Me.BTextEditTretiParameter
        resources.ApplyResources(Me.LayoutControlItemTreti, "LayoutControlItemTreti")
        Me.LayoutControlItemTreti.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemTreti.Name = "LayoutControlItemTreti"
        Me.LayoutControlItemTreti.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemTreti.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemTreti.TextToControlDistance = 5
        '
        'LayoutControlItemStvrty
        '
        Me.LayoutControlItemStvrty.Control = Me.BTextEditStvrtyParameter
        resources.ApplyResources(Me.LayoutControlItemStvrty, "LayoutControlItemStvrty")
        Me.LayoutControlItemStvrty.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemStvrty.Name = "LayoutControlItemStvrty"
        Me.LayoutControlItemStvrty.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemStvrty.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemStvrty.TextToControlDistance = 5
        '
        'LayoutControlItemPiaty
        '
        Me.LayoutControlItemPiaty.Control = Me.BTextEditPiatyParameter
        resources.ApplyResources(Me.LayoutControlItemPiaty, "LayoutControlItemPiaty")
        Me.LayoutControlItemPiaty.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemPiaty.Name = "LayoutControlItemPiaty"
        Me.LayoutControlItemPiaty.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItemPiaty.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPiaty.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(255, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(597, 150)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(852, 34)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.UPanelGridPrehliadkyNezaradene
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UPanelGridFileObrazky
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.RtFpanelPoznamkaNezaradene
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.UPanelGridDefiniciaPrehliadky
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridPolozkyZariadeniaNezaradene
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = CType(resources.GetObject("LayoutControlGroup9.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(852, 184)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(852, 184)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'GroupHlavny
        '
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem22, Me.LayoutControlItemSkupinaDruh, Me.LayoutControlItemDefiniciaPrehliadok, Me.EmptySpaceItem6, Me.LayoutControlItem26})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(860, 183)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(427, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItemPrevadzka
        '
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(427, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(427, 32)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemPrevadzka.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(427, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(658, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(427, 62)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'LayoutControlItemSkupinaDruh
        '
        Me.LayoutControlItemSkupinaDruh.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItemSkupinaDruh, "LayoutControlItemSkupinaDruh")
        Me.LayoutControlItemSkupinaDruh.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItemSkupinaDruh.Name = "LayoutControlItemSkupinaDruh"
        Me.LayoutControlItemSkupinaDruh.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItemSkupinaDruh.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemSkupinaDruh.TextToControlDistance = 5
        '
        'LayoutControlItemDefiniciaPrehliadok
        '
        Me.LayoutControlItemDefiniciaPrehliadok.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        Me.LayoutControlItemDefiniciaPrehliadok.Location = New System.Drawing.Point(645, 92)
        Me.LayoutControlItemDefiniciaPrehliadok.Name = "LayoutControlItemDefiniciaPrehliadok"
        Me.LayoutControlItemDefiniciaPrehliadok.Size = New System.Drawing.Size(209, 60)
        Me.LayoutControlItemDefiniciaPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDefiniciaPrehliadok.TextToControlDistance = 0
        Me.LayoutControlItemDefiniciaPrehliadok.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(427, 92)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(218, 60)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItemZodpovedny})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 183)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(860, 145)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(426, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(256, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoTypZariadenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(426, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(492, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(362, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDokumentacia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(426, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(428, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(304, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(304, 90)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(334, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditVyhovujeStavu
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(638, 90)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(216, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(256, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(426, 60)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(428, 30)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItemZodpovedny.TextToControlDistance = 5
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterMoveNextControl = True
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhMerania.Funkcie = LookUpEditFunkcie8
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhMerania, "BLookUpEditXnoDruhMerania")
        Me.BLookUpEditXnoDruhMerania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem24.Name = "LayoutControlItem13"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(427, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'EditNezaradene
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditNezaradene"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujeStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPiatyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStvrtyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTretiParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrvyParameter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDokumentacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTreti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStvrty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPiaty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
