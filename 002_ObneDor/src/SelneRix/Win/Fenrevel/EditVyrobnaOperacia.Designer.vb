Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyrobnaOperacia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyrobnaOperacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNahravatCisloPanelu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNahravatSerioveCislo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPoznamkaPriSkenovani = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPocetBoxov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetPanelov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckedComboBoxEditPodmienkaOperaciePred = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCalcEditKoeficient = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoEura = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoMinuty = New ObneDor.Fw.Win.bCalcEdit()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditZadavatRezy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoTrieda = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNormoMinuty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNormoEura = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPocetBoxov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPocetPanelov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPoznamkaPriSkenovani = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemRallevikInfo1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPodmienkaOperaciePred = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemRallevikInfo3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layNahravatSerioveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNahravatCisloPanelu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNahravatCisloPanelu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNahravatSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoznamkaPriSkenovani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetBoxov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetPanelov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPodmienkaOperaciePred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZadavatRezy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNormoMinuty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNormoEura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocetBoxov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocetPanelov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoznamkaPriSkenovani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemRallevikInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPodmienkaOperaciePred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemRallevikInfo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNahravatSerioveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNahravatCisloPanelu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 353)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(443, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahravatCisloPanelu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahravatSerioveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoznamkaPriSkenovani)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetBoxov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetPanelov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPodmienkaOperaciePred)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKoeficient)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoEura)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMinuty)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZadavatRezy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTrieda)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(491, 105, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(443, 373)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNahravatCisloPanelu
        '
        Me.BCheckEditNahravatCisloPanelu.EnterIndex = 0
        Me.BCheckEditNahravatCisloPanelu.EnterStop = False
        Me.BCheckEditNahravatCisloPanelu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahravatCisloPanelu.Location = New System.Drawing.Point(12, 211)
        Me.BCheckEditNahravatCisloPanelu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNahravatCisloPanelu.Name = "BCheckEditNahravatCisloPanelu"
        Me.BCheckEditNahravatCisloPanelu.Properties.Caption = "Nahrávať číslo panelu"
        Me.BCheckEditNahravatCisloPanelu.Size = New System.Drawing.Size(207, 20)
        Me.BCheckEditNahravatCisloPanelu.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahravatCisloPanelu.TabIndex = 31
        '
        'BCheckEditNahravatSerioveCislo
        '
        Me.BCheckEditNahravatSerioveCislo.EnterIndex = 0
        Me.BCheckEditNahravatSerioveCislo.EnterStop = False
        Me.BCheckEditNahravatSerioveCislo.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahravatSerioveCislo.Location = New System.Drawing.Point(12, 163)
        Me.BCheckEditNahravatSerioveCislo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNahravatSerioveCislo.Name = "BCheckEditNahravatSerioveCislo"
        Me.BCheckEditNahravatSerioveCislo.Properties.Caption = "Nahrávať sériové číslo"
        Me.BCheckEditNahravatSerioveCislo.Size = New System.Drawing.Size(419, 20)
        Me.BCheckEditNahravatSerioveCislo.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahravatSerioveCislo.TabIndex = 30
        '
        'BCheckEditPoznamkaPriSkenovani
        '
        Me.BCheckEditPoznamkaPriSkenovani.EnterIndex = 0
        Me.BCheckEditPoznamkaPriSkenovani.EnterStop = False
        Me.BCheckEditPoznamkaPriSkenovani.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPoznamkaPriSkenovani.Location = New System.Drawing.Point(12, 235)
        Me.BCheckEditPoznamkaPriSkenovani.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoznamkaPriSkenovani.Name = "BCheckEditPoznamkaPriSkenovani"
        Me.BCheckEditPoznamkaPriSkenovani.Properties.Caption = "Poznámka pri skenovaní"
        Me.BCheckEditPoznamkaPriSkenovani.Size = New System.Drawing.Size(419, 20)
        Me.BCheckEditPoznamkaPriSkenovani.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoznamkaPriSkenovani.TabIndex = 29
        '
        'BCalcEditPocetBoxov
        '
        Me.BCalcEditPocetBoxov.EnterIndex = 0
        Me.BCalcEditPocetBoxov.EnterStop = False
        Me.BCalcEditPocetBoxov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetBoxov.Location = New System.Drawing.Point(103, 187)
        Me.BCalcEditPocetBoxov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetBoxov.Name = "BCalcEditPocetBoxov"
        Me.BCalcEditPocetBoxov.NemenitDisabledColor = False
        Me.BCalcEditPocetBoxov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetBoxov.NezobrazovatNulu = False
        Me.BCalcEditPocetBoxov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetBoxov.Properties.Mask.EditMask = "n0"
        Me.BCalcEditPocetBoxov.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditPocetBoxov.Size = New System.Drawing.Size(116, 20)
        Me.BCalcEditPocetBoxov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetBoxov.TabIndex = 25
        Me.BCalcEditPocetBoxov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetPanelov
        '
        Me.BCalcEditPocetPanelov.EnterIndex = 0
        Me.BCalcEditPocetPanelov.EnterStop = False
        Me.BCalcEditPocetPanelov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetPanelov.Location = New System.Drawing.Point(314, 211)
        Me.BCalcEditPocetPanelov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetPanelov.Name = "BCalcEditPocetPanelov"
        Me.BCalcEditPocetPanelov.NemenitDisabledColor = False
        Me.BCalcEditPocetPanelov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetPanelov.NezobrazovatNulu = False
        Me.BCalcEditPocetPanelov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetPanelov.Properties.Mask.EditMask = "n0"
        Me.BCalcEditPocetPanelov.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditPocetPanelov.Size = New System.Drawing.Size(117, 20)
        Me.BCalcEditPocetPanelov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetPanelov.TabIndex = 26
        Me.BCalcEditPocetPanelov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckedComboBoxEditPodmienkaOperaciePred
        '
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.Location = New System.Drawing.Point(103, 259)
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.Name = "BCheckedComboBoxEditPodmienkaOperaciePred"
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.NoUpAndDown = False
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.Properties.NullText = "Bez podmienky"
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.Size = New System.Drawing.Size(328, 20)
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPodmienkaOperaciePred.TabIndex = 28
        '
        'BCalcEditKoeficient
        '
        Me.BCalcEditKoeficient.EnterIndex = 0
        Me.BCalcEditKoeficient.EnterStop = False
        Me.BCalcEditKoeficient.HodnotaAutomatickyPamatat = True
        Me.BCalcEditKoeficient.Location = New System.Drawing.Point(83, 142)
        Me.BCalcEditKoeficient.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKoeficient.Name = "BCalcEditKoeficient"
        Me.BCalcEditKoeficient.NemenitDisabledColor = False
        Me.BCalcEditKoeficient.NezobrazovatKalkulacku = True
        Me.BCalcEditKoeficient.NezobrazovatNulu = False
        Me.BCalcEditKoeficient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKoeficient.Size = New System.Drawing.Size(348, 20)
        Me.BCalcEditKoeficient.StyleController = Me.BLayoutControl1
        Me.BCalcEditKoeficient.TabIndex = 12
        Me.BCalcEditKoeficient.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoEura
        '
        Me.BCalcEditNormoEura.EnterIndex = 0
        Me.BCalcEditNormoEura.EnterStop = False
        Me.BCalcEditNormoEura.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoEura.Location = New System.Drawing.Point(323, 60)
        Me.BCalcEditNormoEura.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoEura.Name = "BCalcEditNormoEura"
        Me.BCalcEditNormoEura.NemenitDisabledColor = False
        Me.BCalcEditNormoEura.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoEura.NezobrazovatNulu = False
        Me.BCalcEditNormoEura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoEura.Size = New System.Drawing.Size(108, 20)
        Me.BCalcEditNormoEura.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoEura.TabIndex = 11
        Me.BCalcEditNormoEura.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoMinuty
        '
        Me.BCalcEditNormoMinuty.EnterIndex = 0
        Me.BCalcEditNormoMinuty.EnterStop = False
        Me.BCalcEditNormoMinuty.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMinuty.Location = New System.Drawing.Point(103, 60)
        Me.BCalcEditNormoMinuty.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMinuty.Name = "BCalcEditNormoMinuty"
        Me.BCalcEditNormoMinuty.NemenitDisabledColor = False
        Me.BCalcEditNormoMinuty.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMinuty.NezobrazovatNulu = False
        Me.BCalcEditNormoMinuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNormoMinuty.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditNormoMinuty.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMinuty.TabIndex = 10
        Me.BCalcEditNormoMinuty.ZobrazovatNulyZaDesCiarkou = False
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(103, 84)
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(328, 31)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopis.TabIndex = 8
        '
        'BCheckEditZadavatRezy
        '
        Me.BCheckEditZadavatRezy.EnterIndex = 0
        Me.BCheckEditZadavatRezy.EnterStop = False
        Me.BCheckEditZadavatRezy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZadavatRezy.Location = New System.Drawing.Point(12, 129)
        Me.BCheckEditZadavatRezy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZadavatRezy.Name = "BCheckEditZadavatRezy"
        Me.BCheckEditZadavatRezy.Properties.Caption = "Zadávať rezy"
        Me.BCheckEditZadavatRezy.Size = New System.Drawing.Size(419, 20)
        Me.BCheckEditZadavatRezy.StyleController = Me.BLayoutControl1
        Me.BCheckEditZadavatRezy.TabIndex = 7
        '
        'BLookUpEditXnoTrieda
        '
        Me.BLookUpEditXnoTrieda.DajLenPrezeranie = False
        Me.BLookUpEditXnoTrieda.DetailMember = Nothing
        Me.BLookUpEditXnoTrieda.EditValueObject = Nothing
        Me.BLookUpEditXnoTrieda.EnterIndex = 0
        Me.BLookUpEditXnoTrieda.EnterStop = False
        Me.BLookUpEditXnoTrieda.Funkcie = Nothing
        Me.BLookUpEditXnoTrieda.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTrieda.Location = New System.Drawing.Point(324, 12)
        Me.BLookUpEditXnoTrieda.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTrieda.Name = "BLookUpEditXnoTrieda"
        Me.BLookUpEditXnoTrieda.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTrieda.NoUpAndDown = True
        Me.BLookUpEditXnoTrieda.ParentObject = Nothing
        Me.BLookUpEditXnoTrieda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTrieda.Size = New System.Drawing.Size(107, 20)
        Me.BLookUpEditXnoTrieda.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTrieda.TabIndex = 6
        Me.BLookUpEditXnoTrieda.VypniEditTlacitka = False
        Me.BLookUpEditXnoTrieda.VypniGridTlacitko = False
        Me.BLookUpEditXnoTrieda.VypniNovy = False
        Me.BLookUpEditXnoTrieda.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(103, 36)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(328, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 5
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(103, 12)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(115, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        Me.BTextEditKod.TabIndex = 4
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditKoeficient
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(423, 24)
        Me.BLayoutControlItem2.Text = "Koeficient"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.BLayoutControlItemNormoMinuty, Me.BLayoutControlItemNormoEura, Me.BLayoutControlItemPopis, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.layPocetBoxov, Me.layPoznamkaPriSkenovani, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.SimpleLabelItemRallevikInfo1, Me.BEmptySpaceItem3, Me.layPodmienkaOperaciePred, Me.SimpleLabelItemRallevikInfo3, Me.layNahravatSerioveCislo, Me.layNahravatCisloPanelu, Me.layPocetPanelov})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(443, 373)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(423, 24)
        Me.LayoutControlItem2.Text = "Názov"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKod
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem1.Text = "Kód"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZadavatRezy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 117)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(423, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemNormoMinuty
        '
        Me.BLayoutControlItemNormoMinuty.Control = Me.BCalcEditNormoMinuty
        Me.BLayoutControlItemNormoMinuty.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemNormoMinuty.Name = "BLayoutControlItemNormoMinuty"
        Me.BLayoutControlItemNormoMinuty.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemNormoMinuty.Text = "Normo minúty"
        Me.BLayoutControlItemNormoMinuty.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemNormoEura
        '
        Me.BLayoutControlItemNormoEura.Control = Me.BCalcEditNormoEura
        Me.BLayoutControlItemNormoEura.Location = New System.Drawing.Point(220, 48)
        Me.BLayoutControlItemNormoEura.Name = "BLayoutControlItemNormoEura"
        Me.BLayoutControlItemNormoEura.Size = New System.Drawing.Size(203, 24)
        Me.BLayoutControlItemNormoEura.Text = "Normo eurá"
        Me.BLayoutControlItemNormoEura.TextSize = New System.Drawing.Size(86, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BMemoEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(423, 35)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoTrieda
        Me.LayoutControlItem3.Location = New System.Drawing.Point(221, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(202, 24)
        Me.LayoutControlItem3.Text = "Trieda"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(210, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(210, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 107)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(423, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layPocetBoxov
        '
        Me.layPocetBoxov.Control = Me.BCalcEditPocetBoxov
        Me.layPocetBoxov.Location = New System.Drawing.Point(0, 175)
        Me.layPocetBoxov.Name = "layPocetBoxov"
        Me.layPocetBoxov.Size = New System.Drawing.Size(211, 24)
        Me.layPocetBoxov.Text = "Max počet v boxe"
        Me.layPocetBoxov.TextSize = New System.Drawing.Size(86, 13)
        '
        'layPocetPanelov
        '
        Me.layPocetPanelov.Control = Me.BCalcEditPocetPanelov
        Me.layPocetPanelov.Location = New System.Drawing.Point(211, 199)
        Me.layPocetPanelov.Name = "layPocetPanelov"
        Me.layPocetPanelov.Size = New System.Drawing.Size(212, 24)
        Me.layPocetPanelov.Text = "Počet na panel"
        Me.layPocetPanelov.TextSize = New System.Drawing.Size(86, 13)
        '
        'layPoznamkaPriSkenovani
        '
        Me.layPoznamkaPriSkenovani.Control = Me.BCheckEditPoznamkaPriSkenovani
        Me.layPoznamkaPriSkenovani.Location = New System.Drawing.Point(0, 223)
        Me.layPoznamkaPriSkenovani.Name = "layPoznamkaPriSkenovani"
        Me.layPoznamkaPriSkenovani.Size = New System.Drawing.Size(423, 24)
        Me.layPoznamkaPriSkenovani.Text = "Poznámka pri skenovaní"
        Me.layPoznamkaPriSkenovani.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 317)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(423, 36)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 141)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(423, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'SimpleLabelItemRallevikInfo1
        '
        Me.SimpleLabelItemRallevikInfo1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.SimpleLabelItemRallevikInfo1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemRallevikInfo1.Location = New System.Drawing.Point(211, 175)
        Me.SimpleLabelItemRallevikInfo1.Name = "SimpleLabelItemRallevikInfo1"
        Me.SimpleLabelItemRallevikInfo1.Size = New System.Drawing.Size(212, 24)
        Me.SimpleLabelItemRallevikInfo1.Text = "0 = vypnuté/operácia nerieši balenie"
        Me.SimpleLabelItemRallevikInfo1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemRallevikInfo1.TextSize = New System.Drawing.Size(177, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 288)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(423, 29)
        '
        'layPodmienkaOperaciePred
        '
        Me.layPodmienkaOperaciePred.Control = Me.BCheckedComboBoxEditPodmienkaOperaciePred
        Me.layPodmienkaOperaciePred.Location = New System.Drawing.Point(0, 247)
        Me.layPodmienkaOperaciePred.Name = "layPodmienkaOperaciePred"
        Me.layPodmienkaOperaciePred.Size = New System.Drawing.Size(423, 24)
        Me.layPodmienkaOperaciePred.Text = "Podmienka"
        Me.layPodmienkaOperaciePred.TextSize = New System.Drawing.Size(86, 13)
        '
        'SimpleLabelItemRallevikInfo3
        '
        Me.SimpleLabelItemRallevikInfo3.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.SimpleLabelItemRallevikInfo3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemRallevikInfo3.Location = New System.Drawing.Point(0, 271)
        Me.SimpleLabelItemRallevikInfo3.Name = "SimpleLabelItemRallevikInfo3"
        Me.SimpleLabelItemRallevikInfo3.Size = New System.Drawing.Size(423, 17)
        Me.SimpleLabelItemRallevikInfo3.Text = "Ktoré operácie musia byť naskenované pred touto"
        Me.SimpleLabelItemRallevikInfo3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemRallevikInfo3.TextSize = New System.Drawing.Size(242, 13)
        '
        'layNahravatSerioveCislo
        '
        Me.layNahravatSerioveCislo.Control = Me.BCheckEditNahravatSerioveCislo
        Me.layNahravatSerioveCislo.Location = New System.Drawing.Point(0, 151)
        Me.layNahravatSerioveCislo.Name = "layNahravatSerioveCislo"
        Me.layNahravatSerioveCislo.Size = New System.Drawing.Size(423, 24)
        Me.layNahravatSerioveCislo.Text = "Nahrávať sériové číslo"
        Me.layNahravatSerioveCislo.TextVisible = False
        '
        'layNahravatCisloPanelu
        '
        Me.layNahravatCisloPanelu.Control = Me.BCheckEditNahravatCisloPanelu
        Me.layNahravatCisloPanelu.Location = New System.Drawing.Point(0, 199)
        Me.layNahravatCisloPanelu.Name = "layNahravatCisloPanelu"
        Me.layNahravatCisloPanelu.Size = New System.Drawing.Size(211, 24)
        Me.layNahravatCisloPanelu.Text = "Nahrávať číslo panelu"
        Me.layNahravatCisloPanelu.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(423, 159)
        '
        'EditVyrobnaOperacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(443, 397)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyrobnaOperacia"
        Me.Text = "Výrobná operácia"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNahravatCisloPanelu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNahravatSerioveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoznamkaPriSkenovani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetBoxov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetPanelov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPodmienkaOperaciePred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKoeficient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoEura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMinuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadavatRezy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNormoMinuty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNormoEura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocetBoxov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocetPanelov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoznamkaPriSkenovani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemRallevikInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPodmienkaOperaciePred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemRallevikInfo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNahravatSerioveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNahravatCisloPanelu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTrieda As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZadavatRezy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoEura As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNormoMinuty As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemNormoMinuty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNormoEura As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditKoeficient As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetBoxov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetPanelov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckedComboBoxEditPodmienkaOperaciePred As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layPocetBoxov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPocetPanelov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPodmienkaOperaciePred As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoznamkaPriSkenovani As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItemRallevikInfo1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layPoznamkaPriSkenovani As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemRallevikInfo3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNahravatSerioveCislo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNahravatSerioveCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNahravatCisloPanelu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNahravatCisloPanelu As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
