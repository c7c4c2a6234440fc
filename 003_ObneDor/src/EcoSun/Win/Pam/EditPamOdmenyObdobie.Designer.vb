Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamOdmenyObdobie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamOdmenyObdobie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditPremie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCalcEditHodnota2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCalcEditPlneniePlanu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercentoOdmeny = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditAjPremie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditTypGenerOdmeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRadioGroupZaokruhlenie = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditAjNadcas = New ObneDor.Fw.Win.bCheckEdit()
        Me.BComboBoxEditMesiacOD = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditMesiacDO = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSearchLookUpEditXnoOdchylka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLabelPercento = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BComboBoxEditRokDO = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditRokOD = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLControlItemRokDO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLControlItemRokOD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLControlItemObdobie = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.BLControlItemMesiacOD = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLControlItemMesiacDO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLControlItemOdchylka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLControlItemPopis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPocitatMzduNadcas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcTypGenerovanejOdmeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditPremie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlneniePlanu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercentoOdmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjPremie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypGenerOdmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupZaokruhlenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAjNadcas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditMesiacOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditMesiacDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOdchylka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditRokDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditRokOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemRokDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemRokOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemMesiacOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemMesiacDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemOdchylka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPocitatMzduNadcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcTypGenerovanejOdmeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 320)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(667, 44)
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
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPremie)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlneniePlanu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoOdmeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjPremie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypGenerOdmeny)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZaokruhlenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAjNadcas)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditMesiacOD)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditMesiacDO)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOdchylka)
        Me.BLayoutControl1.Controls.Add(Me.BLabelPercento)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditRokDO)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditRokOD)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLControlItemRokDO, Me.BLControlItemRokOD, Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(986, 13, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(667, 296)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxEditPremie
        '
        Me.BCheckedComboBoxEditPremie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPremie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPremie.Location = New System.Drawing.Point(394, 201)
        Me.BCheckedComboBoxEditPremie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPremie.Name = "BCheckedComboBoxEditPremie"
        Me.BCheckedComboBoxEditPremie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPremie.NoUpAndDown = False
        Me.BCheckedComboBoxEditPremie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPremie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPremie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPremie.Size = New System.Drawing.Size(233, 20)
        Me.BCheckedComboBoxEditPremie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPremie.TabIndex = 22
        '
        'BCalcEditHodnota2
        '
        Me.BCalcEditHodnota2.EnterIndex = 0
        Me.BCalcEditHodnota2.EnterStop = False
        Me.BCalcEditHodnota2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnota2.Location = New System.Drawing.Point(472, 153)
        Me.BCalcEditHodnota2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota2.Name = "BCalcEditHodnota2"
        Me.BCalcEditHodnota2.NemenitDisabledColor = False
        Me.BCalcEditHodnota2.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnota2.NezobrazovatNulu = False
        Me.BCalcEditHodnota2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnota2.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditHodnota2.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnota2.TabIndex = 21
        Me.BCalcEditHodnota2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(278, 201)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(75, 20)
        Me.BLabel1.TabIndex = 20
        Me.BLabel1.Text = "%"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BCalcEditPlneniePlanu
        '
        Me.BCalcEditPlneniePlanu.EnterIndex = 0
        Me.BCalcEditPlneniePlanu.EnterStop = False
        Me.BCalcEditPlneniePlanu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlneniePlanu.Location = New System.Drawing.Point(138, 177)
        Me.BCalcEditPlneniePlanu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlneniePlanu.Name = "BCalcEditPlneniePlanu"
        Me.BCalcEditPlneniePlanu.NemenitDisabledColor = False
        Me.BCalcEditPlneniePlanu.NezobrazovatKalkulacku = True
        Me.BCalcEditPlneniePlanu.NezobrazovatNulu = False
        Me.BCalcEditPlneniePlanu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlneniePlanu.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPlneniePlanu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlneniePlanu.TabIndex = 19
        Me.BCalcEditPlneniePlanu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercentoOdmeny
        '
        Me.BCalcEditPercentoOdmeny.EnterIndex = 0
        Me.BCalcEditPercentoOdmeny.EnterStop = False
        Me.BCalcEditPercentoOdmeny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercentoOdmeny.Location = New System.Drawing.Point(138, 201)
        Me.BCalcEditPercentoOdmeny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoOdmeny.Name = "BCalcEditPercentoOdmeny"
        Me.BCalcEditPercentoOdmeny.NemenitDisabledColor = False
        Me.BCalcEditPercentoOdmeny.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoOdmeny.NezobrazovatNulu = False
        Me.BCalcEditPercentoOdmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPercentoOdmeny.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPercentoOdmeny.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercentoOdmeny.TabIndex = 18
        Me.BCalcEditPercentoOdmeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditAjPremie
        '
        Me.BCheckEditAjPremie.EnterIndex = 0
        Me.BCheckEditAjPremie.EnterStop = False
        Me.BCheckEditAjPremie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAjPremie.Location = New System.Drawing.Point(357, 201)
        Me.BCheckEditAjPremie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAjPremie.Name = "BCheckEditAjPremie"
        Me.BCheckEditAjPremie.Properties.Caption = "Do výpočtu započítať aj prémie"
        Me.BCheckEditAjPremie.Size = New System.Drawing.Size(178, 20)
        Me.BCheckEditAjPremie.StyleController = Me.BLayoutControl1
        Me.BCheckEditAjPremie.TabIndex = 16
        '
        'BImageComboBoxEditTypGenerOdmeny
        '
        Me.BImageComboBoxEditTypGenerOdmeny.EnterIndex = 0
        Me.BImageComboBoxEditTypGenerOdmeny.EnterStop = False
        Me.BImageComboBoxEditTypGenerOdmeny.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypGenerOdmeny.Location = New System.Drawing.Point(138, 12)
        Me.BImageComboBoxEditTypGenerOdmeny.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypGenerOdmeny.Name = "BImageComboBoxEditTypGenerOdmeny"
        Me.BImageComboBoxEditTypGenerOdmeny.NoUpAndDown = True
        Me.BImageComboBoxEditTypGenerOdmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypGenerOdmeny.Size = New System.Drawing.Size(517, 20)
        Me.BImageComboBoxEditTypGenerOdmeny.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypGenerOdmeny.TabIndex = 15
        '
        'BRadioGroupZaokruhlenie
        '
        Me.BRadioGroupZaokruhlenie.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupZaokruhlenie.Location = New System.Drawing.Point(23, 241)
        Me.BRadioGroupZaokruhlenie.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupZaokruhlenie.Name = "BRadioGroupZaokruhlenie"
        Me.BRadioGroupZaokruhlenie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupZaokruhlenie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZaokruhlenie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZaokruhlenie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Celé číslo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Desatiny"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Stotiny")})
        Me.BRadioGroupZaokruhlenie.Size = New System.Drawing.Size(251, 32)
        Me.BRadioGroupZaokruhlenie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupZaokruhlenie.TabIndex = 14
        '
        'BCheckEditAjNadcas
        '
        Me.BCheckEditAjNadcas.EnterIndex = 0
        Me.BCheckEditAjNadcas.EnterStop = False
        Me.BCheckEditAjNadcas.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAjNadcas.Location = New System.Drawing.Point(357, 177)
        Me.BCheckEditAjNadcas.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAjNadcas.Name = "BCheckEditAjNadcas"
        Me.BCheckEditAjNadcas.Properties.Caption = "Do výpočtu započítať mzdu za nadčas"
        Me.BCheckEditAjNadcas.Size = New System.Drawing.Size(205, 20)
        Me.BCheckEditAjNadcas.StyleController = Me.BLayoutControl1
        Me.BCheckEditAjNadcas.TabIndex = 13
        '
        'BComboBoxEditMesiacOD
        '
        Me.BComboBoxEditMesiacOD.EnterIndex = 0
        Me.BComboBoxEditMesiacOD.EnterStop = False
        Me.BComboBoxEditMesiacOD.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditMesiacOD.Location = New System.Drawing.Point(139, 93)
        Me.BComboBoxEditMesiacOD.Name = "BComboBoxEditMesiacOD"
        Me.BComboBoxEditMesiacOD.NoUpAndDown = False
        Me.BComboBoxEditMesiacOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditMesiacOD.Size = New System.Drawing.Size(123, 20)
        Me.BComboBoxEditMesiacOD.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditMesiacOD.TabIndex = 4
        '
        'BComboBoxEditMesiacDO
        '
        Me.BComboBoxEditMesiacDO.EnterIndex = 0
        Me.BComboBoxEditMesiacDO.EnterStop = False
        Me.BComboBoxEditMesiacDO.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditMesiacDO.Location = New System.Drawing.Point(139, 117)
        Me.BComboBoxEditMesiacDO.Name = "BComboBoxEditMesiacDO"
        Me.BComboBoxEditMesiacDO.NoUpAndDown = False
        Me.BComboBoxEditMesiacDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditMesiacDO.Size = New System.Drawing.Size(123, 20)
        Me.BComboBoxEditMesiacDO.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditMesiacDO.TabIndex = 5
        '
        'BSearchLookUpEditXnoOdchylka
        '
        Me.BSearchLookUpEditXnoOdchylka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOdchylka.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOdchylka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOdchylka.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOdchylka.EnterIndex = 0
        Me.BSearchLookUpEditXnoOdchylka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOdchylka.EnterStop = False
        Me.BSearchLookUpEditXnoOdchylka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOdchylka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoOdchylka.Location = New System.Drawing.Point(138, 153)
        Me.BSearchLookUpEditXnoOdchylka.Name = "BSearchLookUpEditXnoOdchylka"
        Me.BSearchLookUpEditXnoOdchylka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOdchylka.OknoZVonka = False
        Me.BSearchLookUpEditXnoOdchylka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOdchylka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoOdchylka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOdchylka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOdchylka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOdchylka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOdchylka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoOdchylka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoOdchylka.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoOdchylka.Size = New System.Drawing.Size(215, 20)
        Me.BSearchLookUpEditXnoOdchylka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOdchylka.TabIndex = 8
        Me.BSearchLookUpEditXnoOdchylka.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoOdchylka.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditXnoOdchylka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLabelPercento
        '
        Me.BLabelPercento.Location = New System.Drawing.Point(278, 177)
        Me.BLabelPercento.Name = "BLabelPercento"
        Me.BLabelPercento.Size = New System.Drawing.Size(75, 20)
        Me.BLabelPercento.TabIndex = 11
        Me.BLabelPercento.Text = "%"
        Me.BLabelPercento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(138, 36)
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(517, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 12
        '
        'BComboBoxEditRokDO
        '
        Me.BComboBoxEditRokDO.EnterIndex = 0
        Me.BComboBoxEditRokDO.EnterStop = False
        Me.BComboBoxEditRokDO.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditRokDO.Location = New System.Drawing.Point(363, 36)
        Me.BComboBoxEditRokDO.Name = "BComboBoxEditRokDO"
        Me.BComboBoxEditRokDO.NoUpAndDown = False
        Me.BComboBoxEditRokDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditRokDO.Size = New System.Drawing.Size(90, 20)
        Me.BComboBoxEditRokDO.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditRokDO.TabIndex = 7
        '
        'BComboBoxEditRokOD
        '
        Me.BComboBoxEditRokOD.EnterIndex = 0
        Me.BComboBoxEditRokOD.EnterStop = False
        Me.BComboBoxEditRokOD.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditRokOD.Location = New System.Drawing.Point(363, 36)
        Me.BComboBoxEditRokOD.Name = "BComboBoxEditRokOD"
        Me.BComboBoxEditRokOD.NoUpAndDown = False
        Me.BComboBoxEditRokOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditRokOD.Size = New System.Drawing.Size(292, 20)
        Me.BComboBoxEditRokOD.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditRokOD.TabIndex = 6
        '
        'BLControlItemRokDO
        '
        Me.BLControlItemRokDO.Control = Me.BComboBoxEditRokDO
        Me.BLControlItemRokDO.CustomizationFormText = "Rok DO"
        Me.BLControlItemRokDO.Location = New System.Drawing.Point(244, 24)
        Me.BLControlItemRokDO.Name = "BLControlItemRokDO"
        Me.BLControlItemRokDO.Size = New System.Drawing.Size(201, 90)
        Me.BLControlItemRokDO.Text = "Rok DO"
        Me.BLControlItemRokDO.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLControlItemRokOD
        '
        Me.BLControlItemRokOD.Control = Me.BComboBoxEditRokOD
        Me.BLControlItemRokOD.CustomizationFormText = "Rok OD"
        Me.BLControlItemRokOD.Location = New System.Drawing.Point(244, 24)
        Me.BLControlItemRokOD.Name = "BLControlItemRokOD"
        Me.BLControlItemRokOD.Size = New System.Drawing.Size(403, 90)
        Me.BLControlItemRokOD.Text = "Rok OD"
        Me.BLControlItemRokOD.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditAjPremie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(345, 189)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLControlItemObdobie, Me.BLControlItemOdchylka, Me.BLayoutControlItem1, Me.BLControlItemPopis, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItemPocitatMzduNadcas, Me.BLayoutControlItem3, Me.EmptySpaceItem4, Me.lcTypGenerovanejOdmeny, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItem5, Me.BLayoutControlItem4, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(667, 296)
        Me.Root.TextVisible = False
        '
        'BLControlItemObdobie
        '
        Me.BLControlItemObdobie.CustomizationFormText = "Rozhodné obdobie"
        Me.BLControlItemObdobie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLControlItemMesiacOD, Me.BLControlItemMesiacDO})
        Me.BLControlItemObdobie.Location = New System.Drawing.Point(0, 48)
        Me.BLControlItemObdobie.Name = "BLControlItemObdobie"
        Me.BLControlItemObdobie.Size = New System.Drawing.Size(266, 93)
        Me.BLControlItemObdobie.Text = "Rozhodné obdobie"
        '
        'BLControlItemMesiacOD
        '
        Me.BLControlItemMesiacOD.Control = Me.BComboBoxEditMesiacOD
        Me.BLControlItemMesiacOD.CustomizationFormText = "Mesiac OD"
        Me.BLControlItemMesiacOD.Location = New System.Drawing.Point(0, 0)
        Me.BLControlItemMesiacOD.Name = "BLControlItemMesiacOD"
        Me.BLControlItemMesiacOD.Size = New System.Drawing.Size(242, 24)
        Me.BLControlItemMesiacOD.Text = "Mesiac OD"
        Me.BLControlItemMesiacOD.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLControlItemMesiacDO
        '
        Me.BLControlItemMesiacDO.Control = Me.BComboBoxEditMesiacDO
        Me.BLControlItemMesiacDO.CustomizationFormText = "Mesiac DO"
        Me.BLControlItemMesiacDO.Location = New System.Drawing.Point(0, 24)
        Me.BLControlItemMesiacDO.Name = "BLControlItemMesiacDO"
        Me.BLControlItemMesiacDO.Size = New System.Drawing.Size(242, 24)
        Me.BLControlItemMesiacDO.Text = "Mesiac DO"
        Me.BLControlItemMesiacDO.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLControlItemOdchylka
        '
        Me.BLControlItemOdchylka.Control = Me.BSearchLookUpEditXnoOdchylka
        Me.BLControlItemOdchylka.CustomizationFormText = "Odchýlka"
        Me.BLControlItemOdchylka.Location = New System.Drawing.Point(0, 141)
        Me.BLControlItemOdchylka.Name = "BLControlItemOdchylka"
        Me.BLControlItemOdchylka.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.BLControlItemOdchylka.Size = New System.Drawing.Size(345, 24)
        Me.BLControlItemOdchylka.Text = "Odchýlka"
        Me.BLControlItemOdchylka.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabelPercento
        Me.BLayoutControlItem1.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(266, 165)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(79, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLControlItemPopis
        '
        Me.BLControlItemPopis.Control = Me.BTextEditPopis
        Me.BLControlItemPopis.CustomizationFormText = "Popis"
        Me.BLControlItemPopis.Location = New System.Drawing.Point(0, 24)
        Me.BLControlItemPopis.Name = "BLControlItemPopis"
        Me.BLControlItemPopis.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.BLControlItemPopis.Size = New System.Drawing.Size(647, 24)
        Me.BLControlItemPopis.Text = "Popis"
        Me.BLControlItemPopis.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(266, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(381, 93)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(266, 213)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(381, 52)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(514, 141)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(133, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPocitatMzduNadcas
        '
        Me.BLayoutControlItemPocitatMzduNadcas.Control = Me.BCheckEditAjNadcas
        Me.BLayoutControlItemPocitatMzduNadcas.Location = New System.Drawing.Point(345, 165)
        Me.BLayoutControlItemPocitatMzduNadcas.Name = "BLayoutControlItemPocitatMzduNadcas"
        Me.BLayoutControlItemPocitatMzduNadcas.Size = New System.Drawing.Size(209, 24)
        Me.BLayoutControlItemPocitatMzduNadcas.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPocitatMzduNadcas.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BRadioGroupZaokruhlenie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 213)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(266, 52)
        Me.BLayoutControlItem3.Text = "Zaokrúhlenie odmeny"
        Me.BLayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 265)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(647, 11)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcTypGenerovanejOdmeny
        '
        Me.lcTypGenerovanejOdmeny.Control = Me.BImageComboBoxEditTypGenerOdmeny
        Me.lcTypGenerovanejOdmeny.Location = New System.Drawing.Point(0, 0)
        Me.lcTypGenerovanejOdmeny.Name = "lcTypGenerovanejOdmeny"
        Me.lcTypGenerovanejOdmeny.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.lcTypGenerovanejOdmeny.Size = New System.Drawing.Size(647, 24)
        Me.lcTypGenerovanejOdmeny.Text = "Typ gen. odmeny"
        Me.lcTypGenerovanejOdmeny.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(619, 189)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(28, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(554, 165)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(93, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPercentoOdmeny
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 189)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(266, 24)
        Me.BLayoutControlItem5.Text = "Percento odmeny"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPlneniePlanu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 165)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(13, 2, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(266, 24)
        Me.BLayoutControlItem4.Text = "Plnenie plánu"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLabel1
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(266, 189)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(79, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditHodnota2
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(345, 141)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(169, 24)
        Me.BLayoutControlItem7.Text = "Hodnota 2 (odchýlky)"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckedComboBoxEditPremie
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(345, 189)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(274, 24)
        Me.BLayoutControlItem8.Text = "Premie"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(32, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'EditPamOdmenyObdobie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(667, 364)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamOdmenyObdobie"
        Me.Text = "Parametre pre odmeny"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlneniePlanu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercentoOdmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypGenerOdmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupZaokruhlenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAjNadcas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditMesiacOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditMesiacDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOdchylka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditRokDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditRokOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemRokDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemRokOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemMesiacOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemMesiacDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemOdchylka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPocitatMzduNadcas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcTypGenerovanejOdmeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BComboBoxEditMesiacOD As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BComboBoxEditMesiacDO As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BSearchLookUpEditXnoOdchylka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLabelPercento As ObneDor.Fw.Win.bLabel
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BComboBoxEditRokDO As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BComboBoxEditRokOD As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BLControlItemRokDO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLControlItemRokOD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLControlItemObdobie As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BLControlItemMesiacOD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLControlItemMesiacDO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLControlItemOdchylka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLControlItemPopis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditAjNadcas As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPocitatMzduNadcas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupZaokruhlenie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypGenerOdmeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lcTypGenerovanejOdmeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAjPremie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercentoOdmeny As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPlneniePlanu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnota2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPremie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
