Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPokladnicnyDokladCMold
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPokladnicnyDokladCMold))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditVydajDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemDPH = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.UcPolozkyTlacitka1 = New ObneDor.Fw.Win.ucPolozkyTlacitka()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditVydajZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijemZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVydaj = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrijem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditDphSadzba = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcProtiUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSpinEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcPokladna = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSpinEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditCM = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDL1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem31 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditVydajDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydajZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijemZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydajZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijemZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVydaj)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDphSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcProtiUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCM)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(676, 148, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditVydajDPH
        '
        Me.BCalcEditVydajDPH.EnterMoveNextControl = True
        Me.BCalcEditVydajDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajDPH, "BCalcEditVydajDPH")
        Me.BCalcEditVydajDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajDPH.Name = "BCalcEditVydajDPH"
        Me.BCalcEditVydajDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajDPH.NezobrazovatNulu = False
        Me.BCalcEditVydajDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVydajDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BCalcEditVydajDPH.Properties.Buttons8"), resources.GetObject("BCalcEditVydajDPH.Properties.Buttons9"), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVydajDPH.Properties.Buttons11"), Boolean))})
        Me.BCalcEditVydajDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemDPH
        '
        Me.BCalcEditPrijemDPH.EnterMoveNextControl = True
        Me.BCalcEditPrijemDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemDPH, "BCalcEditPrijemDPH")
        Me.BCalcEditPrijemDPH.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemDPH.Name = "BCalcEditPrijemDPH"
        Me.BCalcEditPrijemDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemDPH.NezobrazovatNulu = False
        Me.BCalcEditPrijemDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrijemDPH.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("BCalcEditPrijemDPH.Properties.Buttons8"), resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons9"), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrijemDPH.Properties.Buttons11"), Boolean))})
        Me.BCalcEditPrijemDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditMena.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BCalcEditVydajZaklad
        '
        Me.BCalcEditVydajZaklad.EnterMoveNextControl = True
        Me.BCalcEditVydajZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydajZaklad, "BCalcEditVydajZaklad")
        Me.BCalcEditVydajZaklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydajZaklad.Name = "BCalcEditVydajZaklad"
        Me.BCalcEditVydajZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditVydajZaklad.NezobrazovatNulu = False
        Me.BCalcEditVydajZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVydajZaklad.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BCalcEditVydajZaklad.Properties.Buttons8"), resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons9"), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVydajZaklad.Properties.Buttons11"), Boolean))})
        Me.BCalcEditVydajZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemZaklad
        '
        Me.BCalcEditPrijemZaklad.EnterMoveNextControl = True
        Me.BCalcEditPrijemZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemZaklad, "BCalcEditPrijemZaklad")
        Me.BCalcEditPrijemZaklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemZaklad.Name = "BCalcEditPrijemZaklad"
        Me.BCalcEditPrijemZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemZaklad.NezobrazovatNulu = False
        Me.BCalcEditPrijemZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrijemZaklad.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, resources.GetString("BCalcEditPrijemZaklad.Properties.Buttons8"), resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons9"), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrijemZaklad.Properties.Buttons11"), Boolean))})
        Me.BCalcEditPrijemZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVydaj
        '
        Me.BCalcEditVydaj.EnterMoveNextControl = True
        Me.BCalcEditVydaj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVydaj, "BCalcEditVydaj")
        Me.BCalcEditVydaj.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVydaj.Name = "BCalcEditVydaj"
        Me.BCalcEditVydaj.NezobrazovatKalkulacku = True
        Me.BCalcEditVydaj.NezobrazovatNulu = False
        Me.BCalcEditVydaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditVydaj.Properties.Buttons1"), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, resources.GetString("BCalcEditVydaj.Properties.Buttons8"), resources.GetObject("BCalcEditVydaj.Properties.Buttons9"), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditVydaj.Properties.Buttons11"), Boolean))})
        Me.BCalcEditVydaj.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydaj.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijem
        '
        Me.BCalcEditPrijem.EnterMoveNextControl = True
        Me.BCalcEditPrijem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijem, "BCalcEditPrijem")
        Me.BCalcEditPrijem.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijem.Name = "BCalcEditPrijem"
        Me.BCalcEditPrijem.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijem.NezobrazovatNulu = False
        Me.BCalcEditPrijem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrijem.Properties.Buttons1"), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, resources.GetString("BCalcEditPrijem.Properties.Buttons8"), resources.GetObject("BCalcEditPrijem.Properties.Buttons9"), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrijem.Properties.Buttons11"), Boolean))})
        Me.BCalcEditPrijem.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDphSadzba
        '
        Me.BLookUpEditDphSadzba.EditValueObject = Nothing
        Me.BLookUpEditDphSadzba.EnterMoveNextControl = True
        Me.BLookUpEditDphSadzba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzba, "BLookUpEditDphSadzba")
        Me.BLookUpEditDphSadzba.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphSadzba.Name = "BLookUpEditDphSadzba"
        Me.BLookUpEditDphSadzba.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzba.NoUpAndDown = True
        Me.BLookUpEditDphSadzba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDphSadzba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditDphSadzba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDphSadzba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzba.Properties.NullText = resources.GetString("BLookUpEditDphSadzba.Properties.NullText")
        Me.BLookUpEditDphSadzba.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzba.VypniTriBodkyTlacitka = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcProtiUcet
        '
        Me.BLookUpEditXpcProtiUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcProtiUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcProtiUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProtiUcet, "BLookUpEditXpcProtiUcet")
        Me.BLookUpEditXpcProtiUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProtiUcet.Name = "BLookUpEditXpcProtiUcet"
        Me.BLookUpEditXpcProtiUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProtiUcet.NoUpAndDown = True
        Me.BLookUpEditXpcProtiUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcProtiUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcProtiUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProtiUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProtiUcet.Properties.NullText = resources.GetString("BLookUpEditXpcProtiUcet.Properties.NullText")
        Me.BLookUpEditXpcProtiUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcProtiUcet.VypniTriBodkyTlacitka = False
        '
        'BSpinEditPolozka
        '
        resources.ApplyResources(Me.BSpinEditPolozka, "BSpinEditPolozka")
        Me.BSpinEditPolozka.EnterMoveNextControl = True
        Me.BSpinEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPolozka.Name = "BSpinEditPolozka"
        Me.BSpinEditPolozka.NezobrazovatKalkulacku = True
        Me.BSpinEditPolozka.NezobrazovatNulu = False
        Me.BSpinEditPolozka.StyleController = Me.BLayoutControl1
        Me.BSpinEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.NullDate = New Date(0L)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcPokladna
        '
        Me.BLookUpEditXpcPokladna.EditValueObject = Nothing
        Me.BLookUpEditXpcPokladna.EnterMoveNextControl = True
        Me.BLookUpEditXpcPokladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPokladna, "BLookUpEditXpcPokladna")
        Me.BLookUpEditXpcPokladna.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPokladna.Name = "BLookUpEditXpcPokladna"
        Me.BLookUpEditXpcPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPokladna.NoUpAndDown = True
        Me.BLookUpEditXpcPokladna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPokladna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcPokladna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcPokladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPokladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPokladna.Properties.NullText = resources.GetString("BLookUpEditXpcPokladna.Properties.NullText")
        Me.BLookUpEditXpcPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPokladna.VypniTriBodkyTlacitka = False
        '
        'BSpinEditCislo
        '
        resources.ApplyResources(Me.BSpinEditCislo, "BSpinEditCislo")
        Me.BSpinEditCislo.EnterMoveNextControl = True
        Me.BSpinEditCislo.HodnotaAutomatickyPamatat = False
        Me.BSpinEditCislo.MenuManager = Me.BarManagerEdit
        Me.BSpinEditCislo.Name = "BSpinEditCislo"
        Me.BSpinEditCislo.NezobrazovatKalkulacku = True
        Me.BSpinEditCislo.NezobrazovatNulu = False
        Me.BSpinEditCislo.StyleController = Me.BLayoutControl1
        Me.BSpinEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEdit1
        '
        Me.BCalcEdit1.EnterMoveNextControl = True
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit1, "BCalcEdit1")
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEdit1.Properties.Buttons1"), CType(resources.GetObject("BCalcEdit1.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEdit1.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEdit1.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEdit1.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEdit1.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEdit1.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, resources.GetString("BCalcEdit1.Properties.Buttons8"), resources.GetObject("BCalcEdit1.Properties.Buttons9"), CType(resources.GetObject("BCalcEdit1.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEdit1.Properties.Buttons11"), Boolean))})
        Me.BCalcEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit2
        '
        Me.BCalcEdit2.EnterMoveNextControl = True
        Me.BCalcEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit2, "BCalcEdit2")
        Me.BCalcEdit2.Name = "BCalcEdit2"
        Me.BCalcEdit2.NezobrazovatKalkulacku = True
        Me.BCalcEdit2.NezobrazovatNulu = False
        Me.BCalcEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEdit2.Properties.Buttons1"), CType(resources.GetObject("BCalcEdit2.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEdit2.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEdit2.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEdit2.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEdit2.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BCalcEdit2.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, resources.GetString("BCalcEdit2.Properties.Buttons8"), resources.GetObject("BCalcEdit2.Properties.Buttons9"), CType(resources.GetObject("BCalcEdit2.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEdit2.Properties.Buttons11"), Boolean))})
        Me.BCalcEdit2.StyleController = Me.BLayoutControl1
        Me.BCalcEdit2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditCM
        '
        Me.BCheckEditCM.EnterMoveNextControl = True
        Me.BCheckEditCM.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditCM, "BCheckEditCM")
        Me.BCheckEditCM.Name = "BCheckEditCM"
        Me.BCheckEditCM.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditCM.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditCM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCM.Properties.Caption = resources.GetString("BCheckEditCM.Properties.Caption")
        Me.BCheckEditCM.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(543, 460)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutDL1, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem20, Me.LayoutControlItem29, Me.EmptySpaceItem3, Me.LayoutControlItem23})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(543, 114)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcPokladna
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(152, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutDL1
        '
        Me.LayoutDL1.Control = Me.BCheckEditCM
        resources.ApplyResources(Me.LayoutDL1, "LayoutDL1")
        Me.LayoutDL1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutDL1.Name = "LayoutDL1"
        Me.LayoutDL1.Size = New System.Drawing.Size(96, 30)
        Me.LayoutDL1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutDL1.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditMena
        Me.LayoutControlItem30.Location = New System.Drawing.Point(96, 30)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(71, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.ButtonEditKurz
        Me.LayoutControlItem31.Location = New System.Drawing.Point(167, 30)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(94, 30)
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(21, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEdit1
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEdit2
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(207, 60)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(330, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(261, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(276, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BLookUpTypDokladu
        Me.LayoutControlItem23.Location = New System.Drawing.Point(152, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(385, 30)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem18, Me.LayoutControlItem6, Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.LayoutControlItem7, Me.LayoutControlItem24, Me.LayoutControlItem10, Me.LayoutControlItem26, Me.SimpleLabelItem4, Me.LayoutControlItem5, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.SimpleLabelItem5, Me.EmptySpaceItem4, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(543, 346)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 311)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(537, 11)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 173)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(537, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UcPolozkyTlacitka1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(537, 108)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(109, 23)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(109, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(127, 23)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(48, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(236, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(124, 23)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(48, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 23)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(109, 30)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditPrijemZaklad
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(109, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(127, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditPrijem
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(109, 83)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(127, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditVydajZaklad
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(236, 23)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditVydaj
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(236, 83)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 53)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(31, 30)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditDphSadzba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(31, 53)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(78, 30)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(11, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditPrijemDPH
        Me.LayoutControlItem12.Location = New System.Drawing.Point(109, 53)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(127, 30)
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditVydajDPH
        Me.LayoutControlItem13.Location = New System.Drawing.Point(236, 53)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(124, 30)
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 83)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(109, 30)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(360, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(177, 113)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSpinEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(135, 113)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(128, 30)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPolozka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(263, 113)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(117, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(380, 113)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcProtiUcet
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(135, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(135, 143)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(128, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(263, 143)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(274, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 113)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(135, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EditPokladnicnyDokladCMold
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPokladnicnyDokladCMold"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditVydajDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProtiUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcProtiUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSpinEditPolozka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXpcPokladna As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDphSadzba As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditVydaj As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVydajZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEdit1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEdit2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCM As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutDL1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ButtonEditKurz As ObneDor.EcoSun.Win.bButtonEditKurz
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UcPolozkyTlacitka1 As ObneDor.Fw.Win.ucPolozkyTlacitka
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPrijemDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVydajDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
