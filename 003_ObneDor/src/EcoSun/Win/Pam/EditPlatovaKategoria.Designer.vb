Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPlatovaKategoria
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlatovaKategoria))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditBodyDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditBodyOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarocnostDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZodpovednostDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZlozitostDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNarocnostOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZodpovednostOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZlozitostOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracPormDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracPormOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdmenaDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdmenaOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluBodyDO = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSpoluBodyOD = New ObneDor.Fw.Win.bCalcEdit()
        Me.RtFpanelMzdoveNaroky = New ObneDor.Fw.Win.RTFpanel()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditBodyDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBodyOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarocnostDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZodpovednostDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlozitostDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNarocnostOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZodpovednostOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlozitostOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracPormDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracPormOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdmenaDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdmenaOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluBodyDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpoluBodyOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 402)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(525, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBodyDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBodyOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarocnostDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZodpovednostDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlozitostDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNarocnostOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZodpovednostOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlozitostOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPracPormDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPracPormOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdmenaDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdmenaOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluBodyDO)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpoluBodyOD)
        Me.BLayoutControl1.Controls.Add(Me.RtFpanelMzdoveNaroky)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(754, 23, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(525, 378)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditBodyDO
        '
        Me.BCalcEditBodyDO.EnterIndex = 0
        Me.BCalcEditBodyDO.EnterStop = False
        Me.BCalcEditBodyDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBodyDO.Location = New System.Drawing.Point(364, 152)
        Me.BCalcEditBodyDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBodyDO.Name = "BCalcEditBodyDO"
        Me.BCalcEditBodyDO.NemenitDisabledColor = False
        Me.BCalcEditBodyDO.NezobrazovatKalkulacku = True
        Me.BCalcEditBodyDO.NezobrazovatNulu = False
        Me.BCalcEditBodyDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBodyDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditBodyDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditBodyDO.TabIndex = 28
        Me.BCalcEditBodyDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditBodyOD
        '
        Me.BCalcEditBodyOD.EnterIndex = 0
        Me.BCalcEditBodyOD.EnterStop = False
        Me.BCalcEditBodyOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBodyOD.Location = New System.Drawing.Point(136, 152)
        Me.BCalcEditBodyOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBodyOD.Name = "BCalcEditBodyOD"
        Me.BCalcEditBodyOD.NemenitDisabledColor = False
        Me.BCalcEditBodyOD.NezobrazovatKalkulacku = True
        Me.BCalcEditBodyOD.NezobrazovatNulu = False
        Me.BCalcEditBodyOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBodyOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditBodyOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditBodyOD.TabIndex = 27
        Me.BCalcEditBodyOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarocnostDO
        '
        Me.BCalcEditNarocnostDO.EnterIndex = 0
        Me.BCalcEditNarocnostDO.EnterStop = False
        Me.BCalcEditNarocnostDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarocnostDO.Location = New System.Drawing.Point(364, 234)
        Me.BCalcEditNarocnostDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarocnostDO.Name = "BCalcEditNarocnostDO"
        Me.BCalcEditNarocnostDO.NemenitDisabledColor = False
        Me.BCalcEditNarocnostDO.NezobrazovatKalkulacku = True
        Me.BCalcEditNarocnostDO.NezobrazovatNulu = False
        Me.BCalcEditNarocnostDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarocnostDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditNarocnostDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarocnostDO.TabIndex = 26
        Me.BCalcEditNarocnostDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZodpovednostDO
        '
        Me.BCalcEditZodpovednostDO.EnterIndex = 0
        Me.BCalcEditZodpovednostDO.EnterStop = False
        Me.BCalcEditZodpovednostDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZodpovednostDO.Location = New System.Drawing.Point(364, 210)
        Me.BCalcEditZodpovednostDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZodpovednostDO.Name = "BCalcEditZodpovednostDO"
        Me.BCalcEditZodpovednostDO.NemenitDisabledColor = False
        Me.BCalcEditZodpovednostDO.NezobrazovatKalkulacku = True
        Me.BCalcEditZodpovednostDO.NezobrazovatNulu = False
        Me.BCalcEditZodpovednostDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZodpovednostDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditZodpovednostDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditZodpovednostDO.TabIndex = 25
        Me.BCalcEditZodpovednostDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZlozitostDO
        '
        Me.BCalcEditZlozitostDO.EnterIndex = 0
        Me.BCalcEditZlozitostDO.EnterStop = False
        Me.BCalcEditZlozitostDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZlozitostDO.Location = New System.Drawing.Point(364, 186)
        Me.BCalcEditZlozitostDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlozitostDO.Name = "BCalcEditZlozitostDO"
        Me.BCalcEditZlozitostDO.NemenitDisabledColor = False
        Me.BCalcEditZlozitostDO.NezobrazovatKalkulacku = True
        Me.BCalcEditZlozitostDO.NezobrazovatNulu = False
        Me.BCalcEditZlozitostDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlozitostDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditZlozitostDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlozitostDO.TabIndex = 24
        Me.BCalcEditZlozitostDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNarocnostOD
        '
        Me.BCalcEditNarocnostOD.EnterIndex = 0
        Me.BCalcEditNarocnostOD.EnterStop = False
        Me.BCalcEditNarocnostOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNarocnostOD.Location = New System.Drawing.Point(136, 234)
        Me.BCalcEditNarocnostOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNarocnostOD.Name = "BCalcEditNarocnostOD"
        Me.BCalcEditNarocnostOD.NemenitDisabledColor = False
        Me.BCalcEditNarocnostOD.NezobrazovatKalkulacku = True
        Me.BCalcEditNarocnostOD.NezobrazovatNulu = False
        Me.BCalcEditNarocnostOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNarocnostOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditNarocnostOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditNarocnostOD.TabIndex = 23
        Me.BCalcEditNarocnostOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZodpovednostOD
        '
        Me.BCalcEditZodpovednostOD.EnterIndex = 0
        Me.BCalcEditZodpovednostOD.EnterStop = False
        Me.BCalcEditZodpovednostOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZodpovednostOD.Location = New System.Drawing.Point(136, 210)
        Me.BCalcEditZodpovednostOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZodpovednostOD.Name = "BCalcEditZodpovednostOD"
        Me.BCalcEditZodpovednostOD.NemenitDisabledColor = False
        Me.BCalcEditZodpovednostOD.NezobrazovatKalkulacku = True
        Me.BCalcEditZodpovednostOD.NezobrazovatNulu = False
        Me.BCalcEditZodpovednostOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZodpovednostOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditZodpovednostOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditZodpovednostOD.TabIndex = 22
        Me.BCalcEditZodpovednostOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZlozitostOD
        '
        Me.BCalcEditZlozitostOD.EnterIndex = 0
        Me.BCalcEditZlozitostOD.EnterStop = False
        Me.BCalcEditZlozitostOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZlozitostOD.Location = New System.Drawing.Point(136, 186)
        Me.BCalcEditZlozitostOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlozitostOD.Name = "BCalcEditZlozitostOD"
        Me.BCalcEditZlozitostOD.NemenitDisabledColor = False
        Me.BCalcEditZlozitostOD.NezobrazovatKalkulacku = True
        Me.BCalcEditZlozitostOD.NezobrazovatNulu = False
        Me.BCalcEditZlozitostOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlozitostOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditZlozitostOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlozitostOD.TabIndex = 21
        Me.BCalcEditZlozitostOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracPormDO
        '
        Me.BCalcEditPracPormDO.EnterIndex = 0
        Me.BCalcEditPracPormDO.EnterStop = False
        Me.BCalcEditPracPormDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracPormDO.Location = New System.Drawing.Point(364, 258)
        Me.BCalcEditPracPormDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPracPormDO.Name = "BCalcEditPracPormDO"
        Me.BCalcEditPracPormDO.NemenitDisabledColor = False
        Me.BCalcEditPracPormDO.NezobrazovatKalkulacku = True
        Me.BCalcEditPracPormDO.NezobrazovatNulu = False
        Me.BCalcEditPracPormDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracPormDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditPracPormDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditPracPormDO.TabIndex = 20
        Me.BCalcEditPracPormDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracPormOD
        '
        Me.BCalcEditPracPormOD.EnterIndex = 0
        Me.BCalcEditPracPormOD.EnterStop = False
        Me.BCalcEditPracPormOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracPormOD.Location = New System.Drawing.Point(136, 258)
        Me.BCalcEditPracPormOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPracPormOD.Name = "BCalcEditPracPormOD"
        Me.BCalcEditPracPormOD.NemenitDisabledColor = False
        Me.BCalcEditPracPormOD.NezobrazovatKalkulacku = True
        Me.BCalcEditPracPormOD.NezobrazovatNulu = False
        Me.BCalcEditPracPormOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPracPormOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditPracPormOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditPracPormOD.TabIndex = 19
        Me.BCalcEditPracPormOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdmenaDO
        '
        Me.BCalcEditOdmenaDO.EnterIndex = 0
        Me.BCalcEditOdmenaDO.EnterStop = False
        Me.BCalcEditOdmenaDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdmenaDO.Location = New System.Drawing.Point(364, 95)
        Me.BCalcEditOdmenaDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdmenaDO.Name = "BCalcEditOdmenaDO"
        Me.BCalcEditOdmenaDO.NemenitDisabledColor = False
        Me.BCalcEditOdmenaDO.NezobrazovatKalkulacku = True
        Me.BCalcEditOdmenaDO.NezobrazovatNulu = False
        Me.BCalcEditOdmenaDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOdmenaDO.Size = New System.Drawing.Size(137, 20)
        Me.BCalcEditOdmenaDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdmenaDO.TabIndex = 18
        Me.BCalcEditOdmenaDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdmenaOD
        '
        Me.BCalcEditOdmenaOD.EnterIndex = 0
        Me.BCalcEditOdmenaOD.EnterStop = False
        Me.BCalcEditOdmenaOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditOdmenaOD.Location = New System.Drawing.Point(124, 95)
        Me.BCalcEditOdmenaOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdmenaOD.Name = "BCalcEditOdmenaOD"
        Me.BCalcEditOdmenaOD.NemenitDisabledColor = False
        Me.BCalcEditOdmenaOD.NezobrazovatKalkulacku = True
        Me.BCalcEditOdmenaOD.NezobrazovatNulu = False
        Me.BCalcEditOdmenaOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOdmenaOD.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditOdmenaOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdmenaOD.TabIndex = 17
        Me.BCalcEditOdmenaOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluBodyDO
        '
        Me.BCalcEditSpoluBodyDO.EnterIndex = 0
        Me.BCalcEditSpoluBodyDO.EnterStop = False
        Me.BCalcEditSpoluBodyDO.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpoluBodyDO.Location = New System.Drawing.Point(364, 282)
        Me.BCalcEditSpoluBodyDO.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpoluBodyDO.Name = "BCalcEditSpoluBodyDO"
        Me.BCalcEditSpoluBodyDO.NemenitDisabledColor = False
        Me.BCalcEditSpoluBodyDO.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluBodyDO.NezobrazovatNulu = False
        Me.BCalcEditSpoluBodyDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSpoluBodyDO.Size = New System.Drawing.Size(125, 20)
        Me.BCalcEditSpoluBodyDO.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluBodyDO.TabIndex = 16
        Me.BCalcEditSpoluBodyDO.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluBodyOD
        '
        Me.BCalcEditSpoluBodyOD.EnterIndex = 0
        Me.BCalcEditSpoluBodyOD.EnterStop = False
        Me.BCalcEditSpoluBodyOD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpoluBodyOD.Location = New System.Drawing.Point(136, 282)
        Me.BCalcEditSpoluBodyOD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpoluBodyOD.Name = "BCalcEditSpoluBodyOD"
        Me.BCalcEditSpoluBodyOD.NemenitDisabledColor = False
        Me.BCalcEditSpoluBodyOD.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluBodyOD.NezobrazovatNulu = False
        Me.BCalcEditSpoluBodyOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSpoluBodyOD.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditSpoluBodyOD.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluBodyOD.TabIndex = 15
        Me.BCalcEditSpoluBodyOD.ZobrazovatNulyZaDesCiarkou = False
        '
        'RtFpanelMzdoveNaroky
        '
        Me.RtFpanelMzdoveNaroky.Location = New System.Drawing.Point(24, 47)
        Me.RtFpanelMzdoveNaroky.Name = "RtFpanelMzdoveNaroky"
        Me.RtFpanelMzdoveNaroky.ParentPanel = Nothing
        Me.RtFpanelMzdoveNaroky.SablonaKluc = Nothing
        Me.RtFpanelMzdoveNaroky.Size = New System.Drawing.Size(477, 307)
        Me.RtFpanelMzdoveNaroky.TabIndex = 14
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(124, 318)
        Me.BMemoEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(377, 36)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BMemoEditPoznamka.TabIndex = 10
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(124, 71)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(377, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 5
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(124, 47)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(136, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        Me.BTextEditKod.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(525, 378)
        Me.Root.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(505, 358)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.EmptySpaceItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlGroup3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(481, 311)
        Me.BLayoutControlGroup1.Text = "Platová kategória"
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditNazov
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(481, 24)
        Me.BLayoutControlItem2.Text = "Názov kategórie"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditKod
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.BLayoutControlItem1.Text = "Kód kategŕie"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BMemoEditPoznamka
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 271)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(481, 40)
        Me.BLayoutControlItem7.Text = "Charakteristika"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(241, 24)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditOdmenaOD
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        Me.BLayoutControlItem5.Text = "Odmena OD"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditOdmenaDO
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(240, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(241, 24)
        Me.BLayoutControlItem6.Text = "Odmena DO"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlGroup3
        '
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem8, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem16, Me.BLayoutControlItem15, Me.BLayoutControlItem14, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.EmptySpaceItem2})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(481, 199)
        Me.BLayoutControlGroup3.Text = "Kritéria bodovania"
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditZlozitostOD
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem11.Text = "Zložitosť OD"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditZodpovednostOD
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem12.Text = "Zodpovednosť OD"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditNarocnostOD
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem13.Text = "Náročnosť OD"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditPracPormOD
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem8.Text = "Prac. podm. OD"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditSpoluBodyOD
        Me.BLayoutControlItem3.Enabled = False
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem3.Text = "Spolu body OD"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditSpoluBodyDO
        Me.BLayoutControlItem4.Enabled = False
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(228, 130)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem4.Text = "Spolu body DO"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditPracPormDO
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(228, 106)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem9.Text = "Prac. podm. DO"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditNarocnostDO
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(228, 82)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem16.Text = "Náročnosť DO"
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditZodpovednostDO
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(228, 58)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem15.Text = "Zodpovednosť DO"
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditZlozitostDO
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(228, 34)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem14.Text = "Zložitosť DO"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCalcEditBodyOD
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(228, 24)
        Me.BLayoutControlItem17.Text = "Body OD"
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(88, 13)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditBodyDO
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(228, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItem18.Text = "Body DO"
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(457, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem10})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(481, 311)
        Me.BLayoutControlGroup2.Text = "Mzdové nároky"
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.RtFpanelMzdoveNaroky
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(481, 311)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'EditPlatovaKategoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(525, 446)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPlatovaKategoria"
        Me.Text = "Platová kategória"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditBodyDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBodyOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarocnostDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZodpovednostDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlozitostDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarocnostOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZodpovednostOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlozitostOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracPormDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracPormOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdmenaDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdmenaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluBodyDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluBodyOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RtFpanelMzdoveNaroky As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdmenaDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdmenaOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpoluBodyDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpoluBodyOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNarocnostDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZodpovednostDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlozitostDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNarocnostOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZodpovednostOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlozitostOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPracPormDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPracPormOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditBodyDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditBodyOD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
