Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPamStravovanieFaktura
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamStravovanieFaktura))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditJednota = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridViewJednota = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditCisloFaktury = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditExterneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditSumaFaktury = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumDokladu = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutJednota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCisloFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutExterneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSumaFaktury = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDatumDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutStav = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditJednota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewJednota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditExterneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSumaFaktury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutJednota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCisloFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutExterneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSumaFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 316)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(661, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditJednota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExterneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaFaktury)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(661, 292)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRok.Location = New System.Drawing.Point(121, 12)
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 4
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMesiac.Location = New System.Drawing.Point(269, 12)
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.TabIndex = 5
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditJednota
        '
        Me.BSearchLookUpEditJednota.CriteriaIgnorovat = False
        Me.BSearchLookUpEditJednota.DajLenPrezeranie = False
        Me.BSearchLookUpEditJednota.DetailMember = Nothing
        Me.BSearchLookUpEditJednota.EditValueObject = Nothing
        Me.BSearchLookUpEditJednota.EnterIndex = 0
        Me.BSearchLookUpEditJednota.EnterMoveNextControl = True
        Me.BSearchLookUpEditJednota.EnterStop = False
        Me.BSearchLookUpEditJednota.Funkcie = Nothing
        Me.BSearchLookUpEditJednota.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditJednota.Location = New System.Drawing.Point(121, 36)
        Me.BSearchLookUpEditJednota.Name = "BSearchLookUpEditJednota"
        Me.BSearchLookUpEditJednota.NoUpAndDown = True
        Me.BSearchLookUpEditJednota.OknoZVonka = False
        Me.BSearchLookUpEditJednota.ParentObject = Nothing
        Me.BSearchLookUpEditJednota.Properties.PopupView = Me.GridViewJednota
        Me.BSearchLookUpEditJednota.Size = New System.Drawing.Size(528, 20)
        Me.BSearchLookUpEditJednota.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditJednota.TabIndex = 6
        Me.BSearchLookUpEditJednota.VypniEditTlacitka = False
        Me.BSearchLookUpEditJednota.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditJednota.ZapniPictureButtons = False
        '
        'GridViewJednota
        '
        Me.GridViewJednota.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewJednota.Name = "GridViewJednota"
        Me.GridViewJednota.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewJednota.OptionsView.ShowGroupPanel = False
        '
        'BTextEditCisloFaktury
        '
        Me.BTextEditCisloFaktury.EnterIndex = 0
        Me.BTextEditCisloFaktury.EnterStop = False
        Me.BTextEditCisloFaktury.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFaktury.Location = New System.Drawing.Point(121, 60)
        Me.BTextEditCisloFaktury.Name = "BTextEditCisloFaktury"
        Me.BTextEditCisloFaktury.NoUpAndDown = True
        Me.BTextEditCisloFaktury.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFaktury.Size = New System.Drawing.Size(149, 20)
        Me.BTextEditCisloFaktury.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFaktury.TabIndex = 7
        '
        'BTextEditExterneCislo
        '
        Me.BTextEditExterneCislo.EnterIndex = 0
        Me.BTextEditExterneCislo.EnterStop = False
        Me.BTextEditExterneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditExterneCislo.Location = New System.Drawing.Point(121, 84)
        Me.BTextEditExterneCislo.Name = "BTextEditExterneCislo"
        Me.BTextEditExterneCislo.NoUpAndDown = True
        Me.BTextEditExterneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExterneCislo.Size = New System.Drawing.Size(149, 20)
        Me.BTextEditExterneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditExterneCislo.TabIndex = 8
        '
        'BCalcEditSumaFaktury
        '
        Me.BCalcEditSumaFaktury.EnterIndex = 0
        Me.BCalcEditSumaFaktury.EnterStop = False
        Me.BCalcEditSumaFaktury.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSumaFaktury.Location = New System.Drawing.Point(121, 108)
        Me.BCalcEditSumaFaktury.Name = "BCalcEditSumaFaktury"
        Me.BCalcEditSumaFaktury.NemenitDisabledColor = False
        Me.BCalcEditSumaFaktury.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaFaktury.NezobrazovatNulu = False
        Me.BCalcEditSumaFaktury.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSumaFaktury.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSumaFaktury.Size = New System.Drawing.Size(149, 20)
        Me.BCalcEditSumaFaktury.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaFaktury.TabIndex = 9
        Me.BCalcEditSumaFaktury.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumDokladu
        '
        Me.BDateEditDatumDokladu.EditValue = New Date(2026, 9, 29, 0, 0, 0, 0)
        Me.BDateEditDatumDokladu.EnterIndex = 0
        Me.BDateEditDatumDokladu.EnterStop = False
        Me.BDateEditDatumDokladu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDokladu.Location = New System.Drawing.Point(383, 108)
        Me.BDateEditDatumDokladu.Name = "BDateEditDatumDokladu"
        Me.BDateEditDatumDokladu.NoUpAndDown = True
        Me.BDateEditDatumDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDokladu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDokladu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDokladu.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditDatumDokladu.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDokladu.TabIndex = 10
        '
        'BImageComboBoxEditStav
        '
        Me.BImageComboBoxEditStav.EnterIndex = 0
        Me.BImageComboBoxEditStav.EnterStop = False
        Me.BImageComboBoxEditStav.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditStav.Location = New System.Drawing.Point(121, 132)
        Me.BImageComboBoxEditStav.Name = "BImageComboBoxEditStav"
        Me.BImageComboBoxEditStav.NoUpAndDown = True
        Me.BImageComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditStav.Size = New System.Drawing.Size(149, 20)
        Me.BImageComboBoxEditStav.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditStav.TabIndex = 11
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(121, 156)
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(528, 124)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BMemoEditPoznamka.TabIndex = 12
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutRok, Me.LayoutMesiac, Me.LayoutJednota, Me.LayoutCisloFaktury, Me.LayoutSumaFaktury, Me.LayoutDatumDokladu, Me.LayoutStav, Me.LayoutPoznamka, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutExterneCislo, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(661, 292)
        Me.Root.TextVisible = False
        '
        'LayoutRok
        '
        Me.LayoutRok.Control = Me.BCalcEditRok
        Me.LayoutRok.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRok.Name = "LayoutBCalcEditRok"
        Me.LayoutRok.Size = New System.Drawing.Size(195, 24)
        Me.LayoutRok.Text = "Rok"
        Me.LayoutRok.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutMesiac
        '
        Me.LayoutMesiac.Control = Me.BCalcEditMesiac
        Me.LayoutMesiac.Location = New System.Drawing.Point(195, 0)
        Me.LayoutMesiac.Name = "LayoutBCalcEditMesiac"
        Me.LayoutMesiac.Size = New System.Drawing.Size(116, 24)
        Me.LayoutMesiac.Text = "Mesiac"
        Me.LayoutMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutMesiac.TextSize = New System.Drawing.Size(57, 13)
        Me.LayoutMesiac.TextToControlDistance = 5
        '
        'LayoutJednota
        '
        Me.LayoutJednota.Control = Me.BSearchLookUpEditJednota
        Me.LayoutJednota.Location = New System.Drawing.Point(0, 24)
        Me.LayoutJednota.Name = "LayoutBSearchLookUpEditJednota"
        Me.LayoutJednota.Size = New System.Drawing.Size(641, 24)
        Me.LayoutJednota.Text = "Stravovacia jednota"
        Me.LayoutJednota.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutCisloFaktury
        '
        Me.LayoutCisloFaktury.Control = Me.BTextEditCisloFaktury
        Me.LayoutCisloFaktury.Location = New System.Drawing.Point(0, 48)
        Me.LayoutCisloFaktury.Name = "LayoutBTextEditCisloFaktury"
        Me.LayoutCisloFaktury.Size = New System.Drawing.Size(262, 24)
        Me.LayoutCisloFaktury.Text = "Číslo faktúry"
        Me.LayoutCisloFaktury.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutExterneCislo
        '
        Me.LayoutExterneCislo.Control = Me.BTextEditExterneCislo
        Me.LayoutExterneCislo.Location = New System.Drawing.Point(0, 72)
        Me.LayoutExterneCislo.Name = "LayoutBTextEditExterneCislo"
        Me.LayoutExterneCislo.Size = New System.Drawing.Size(262, 24)
        Me.LayoutExterneCislo.Text = "Externé číslo"
        Me.LayoutExterneCislo.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutSumaFaktury
        '
        Me.LayoutSumaFaktury.Control = Me.BCalcEditSumaFaktury
        Me.LayoutSumaFaktury.Location = New System.Drawing.Point(0, 96)
        Me.LayoutSumaFaktury.Name = "LayoutBCalcEditSumaFaktury"
        Me.LayoutSumaFaktury.Size = New System.Drawing.Size(262, 24)
        Me.LayoutSumaFaktury.Text = "Suma faktúry"
        Me.LayoutSumaFaktury.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutDatumDokladu
        '
        Me.LayoutDatumDokladu.Control = Me.BDateEditDatumDokladu
        Me.LayoutDatumDokladu.Location = New System.Drawing.Point(262, 96)
        Me.LayoutDatumDokladu.Name = "LayoutBDateEditDatumDokladu"
        Me.LayoutDatumDokladu.Size = New System.Drawing.Size(215, 24)
        Me.LayoutDatumDokladu.Text = "Dátum dokladu"
        Me.LayoutDatumDokladu.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutStav
        '
        Me.LayoutStav.Control = Me.BImageComboBoxEditStav
        Me.LayoutStav.Location = New System.Drawing.Point(0, 120)
        Me.LayoutStav.Name = "LayoutBImageComboBoxEditStav"
        Me.LayoutStav.Size = New System.Drawing.Size(262, 24)
        Me.LayoutStav.Text = "Stav"
        Me.LayoutStav.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutPoznamka
        '
        Me.LayoutPoznamka.Control = Me.BMemoEditPoznamka
        Me.LayoutPoznamka.Location = New System.Drawing.Point(0, 144)
        Me.LayoutPoznamka.Name = "LayoutBMemoEditPoznamka"
        Me.LayoutPoznamka.Size = New System.Drawing.Size(641, 128)
        Me.LayoutPoznamka.Text = "Poznámka"
        Me.LayoutPoznamka.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(311, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(330, 24)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(262, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(379, 48)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(477, 96)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(164, 24)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(262, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(379, 24)
        '
        'EditPamStravovanieFaktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(661, 360)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamStravovanieFaktura"
        Me.Text = "Faktúra za stravovanie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditJednota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewJednota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditExterneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaFaktury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDokladu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutJednota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCisloFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutExterneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSumaFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSearchLookUpEditJednota As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridViewJednota As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditCisloFaktury As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditExterneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditSumaFaktury As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumDokladu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BImageComboBoxEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutJednota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCisloFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutExterneCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutSumaFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDatumDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
