Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamStravovaniePolozka
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form ovveride dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamStravovaniePolozka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditPracovnyPomer = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridViewPracovnyPomer = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditSadzba = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridViewSadzba = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumPoskytnutia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocetJedal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaJedla = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSocFond = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditZamokSadzby = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZamestnavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSocFond = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZamok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoskytnutia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoskytnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetJedal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaJedla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZamokSadzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZamestnavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSocFond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZamok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(625, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPoskytnutia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetJedal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaJedla)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSocFond)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZamokSadzby)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(898, 123, 650, 400))
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(625, 292)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSearchLookUpEditPracovnyPomer
        '
        Me.BSearchLookUpEditPracovnyPomer.CriteriaIgnorovat = False
        Me.BSearchLookUpEditPracovnyPomer.DajLenPrezeranie = False
        Me.BSearchLookUpEditPracovnyPomer.DetailMember = Nothing
        Me.BSearchLookUpEditPracovnyPomer.EditValueObject = Nothing
        Me.BSearchLookUpEditPracovnyPomer.EnterIndex = 0
        Me.BSearchLookUpEditPracovnyPomer.EnterMoveNextControl = True
        Me.BSearchLookUpEditPracovnyPomer.EnterStop = False
        Me.BSearchLookUpEditPracovnyPomer.Funkcie = Nothing
        Me.BSearchLookUpEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditPracovnyPomer.Location = New System.Drawing.Point(125, 12)
        Me.BSearchLookUpEditPracovnyPomer.Name = "BSearchLookUpEditPracovnyPomer"
        Me.BSearchLookUpEditPracovnyPomer.NoUpAndDown = True
        Me.BSearchLookUpEditPracovnyPomer.OknoZVonka = False
        Me.BSearchLookUpEditPracovnyPomer.ParentObject = Nothing
        Me.BSearchLookUpEditPracovnyPomer.Properties.PopupView = Me.GridViewPracovnyPomer
        Me.BSearchLookUpEditPracovnyPomer.Size = New System.Drawing.Size(488, 20)
        Me.BSearchLookUpEditPracovnyPomer.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditPracovnyPomer.TabIndex = 4
        Me.BSearchLookUpEditPracovnyPomer.VypniEditTlacitka = False
        Me.BSearchLookUpEditPracovnyPomer.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditPracovnyPomer.ZapniPictureButtons = False
        '
        'GridViewPracovnyPomer
        '
        Me.GridViewPracovnyPomer.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GridViewPracovnyPomer.Name = "GridViewPracovnyPomer"
        Me.GridViewPracovnyPomer.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewPracovnyPomer.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditSadzba
        '
        Me.BSearchLookUpEditSadzba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditSadzba.DajLenPrezeranie = False
        Me.BSearchLookUpEditSadzba.DetailMember = Nothing
        Me.BSearchLookUpEditSadzba.EditValueObject = Nothing
        Me.BSearchLookUpEditSadzba.EnterIndex = 0
        Me.BSearchLookUpEditSadzba.EnterMoveNextControl = True
        Me.BSearchLookUpEditSadzba.EnterStop = False
        Me.BSearchLookUpEditSadzba.Funkcie = Nothing
        Me.BSearchLookUpEditSadzba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditSadzba.Location = New System.Drawing.Point(125, 36)
        Me.BSearchLookUpEditSadzba.Name = "BSearchLookUpEditSadzba"
        Me.BSearchLookUpEditSadzba.NoUpAndDown = True
        Me.BSearchLookUpEditSadzba.OknoZVonka = False
        Me.BSearchLookUpEditSadzba.ParentObject = Nothing
        Me.BSearchLookUpEditSadzba.Properties.PopupView = Me.GridViewSadzba
        Me.BSearchLookUpEditSadzba.Size = New System.Drawing.Size(488, 20)
        Me.BSearchLookUpEditSadzba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditSadzba.TabIndex = 5
        Me.BSearchLookUpEditSadzba.VypniEditTlacitka = False
        Me.BSearchLookUpEditSadzba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditSadzba.ZapniPictureButtons = False
        '
        'GridViewSadzba
        '
        Me.GridViewSadzba.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.GridViewSadzba.Name = "GridViewSadzba"
        Me.GridViewSadzba.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSadzba.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumPoskytnutia
        '
        Me.BDateEditDatumPoskytnutia.EditValue = New Date(2026, 9, 29, 0, 0, 0, 0)
        Me.BDateEditDatumPoskytnutia.EnterIndex = 0
        Me.BDateEditDatumPoskytnutia.EnterStop = False
        Me.BDateEditDatumPoskytnutia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPoskytnutia.Location = New System.Drawing.Point(125, 60)
        Me.BDateEditDatumPoskytnutia.Name = "BDateEditDatumPoskytnutia"
        Me.BDateEditDatumPoskytnutia.NoUpAndDown = True
        Me.BDateEditDatumPoskytnutia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPoskytnutia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPoskytnutia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPoskytnutia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPoskytnutia.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditDatumPoskytnutia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumPoskytnutia.TabIndex = 6
        '
        'BCalcEditPocetJedal
        '
        Me.BCalcEditPocetJedal.EnterIndex = 0
        Me.BCalcEditPocetJedal.EnterStop = False
        Me.BCalcEditPocetJedal.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetJedal.Location = New System.Drawing.Point(125, 84)
        Me.BCalcEditPocetJedal.Name = "BCalcEditPocetJedal"
        Me.BCalcEditPocetJedal.NemenitDisabledColor = False
        Me.BCalcEditPocetJedal.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetJedal.NezobrazovatNulu = False
        Me.BCalcEditPocetJedal.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditPocetJedal.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetJedal.TabIndex = 7
        Me.BCalcEditPocetJedal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaJedla
        '
        Me.BCalcEditCenaJedla.EnterIndex = 0
        Me.BCalcEditCenaJedla.EnterStop = False
        Me.BCalcEditCenaJedla.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaJedla.Location = New System.Drawing.Point(125, 108)
        Me.BCalcEditCenaJedla.Name = "BCalcEditCenaJedla"
        Me.BCalcEditCenaJedla.NemenitDisabledColor = False
        Me.BCalcEditCenaJedla.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaJedla.NezobrazovatNulu = False
        Me.BCalcEditCenaJedla.Properties.ReadOnly = True
        Me.BCalcEditCenaJedla.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditCenaJedla.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaJedla.TabIndex = 8
        Me.BCalcEditCenaJedla.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnavatel
        '
        Me.BCalcEditZamestnavatel.EnterIndex = 0
        Me.BCalcEditZamestnavatel.EnterStop = False
        Me.BCalcEditZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnavatel.Location = New System.Drawing.Point(125, 132)
        Me.BCalcEditZamestnavatel.Name = "BCalcEditZamestnavatel"
        Me.BCalcEditZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditZamestnavatel.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnavatel.TabIndex = 9
        Me.BCalcEditZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSocFond
        '
        Me.BCalcEditSocFond.EnterIndex = 0
        Me.BCalcEditSocFond.EnterStop = False
        Me.BCalcEditSocFond.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSocFond.Location = New System.Drawing.Point(125, 156)
        Me.BCalcEditSocFond.Name = "BCalcEditSocFond"
        Me.BCalcEditSocFond.NemenitDisabledColor = False
        Me.BCalcEditSocFond.NezobrazovatKalkulacku = True
        Me.BCalcEditSocFond.NezobrazovatNulu = False
        Me.BCalcEditSocFond.Properties.ReadOnly = True
        Me.BCalcEditSocFond.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditSocFond.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocFond.TabIndex = 10
        Me.BCalcEditSocFond.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZamestnanec
        '
        Me.BCalcEditZamestnanec.EnterIndex = 0
        Me.BCalcEditZamestnanec.EnterStop = False
        Me.BCalcEditZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZamestnanec.Location = New System.Drawing.Point(125, 180)
        Me.BCalcEditZamestnanec.Name = "BCalcEditZamestnanec"
        Me.BCalcEditZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditZamestnanec.Properties.ReadOnly = True
        Me.BCalcEditZamestnanec.Size = New System.Drawing.Size(93, 20)
        Me.BCalcEditZamestnanec.StyleController = Me.BLayoutControl1
        Me.BCalcEditZamestnanec.TabIndex = 11
        Me.BCalcEditZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZamokSadzby
        '
        Me.BCheckEditZamokSadzby.EnterIndex = 0
        Me.BCheckEditZamokSadzby.EnterStop = False
        Me.BCheckEditZamokSadzby.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZamokSadzby.Location = New System.Drawing.Point(12, 204)
        Me.BCheckEditZamokSadzby.Name = "BCheckEditZamokSadzby"
        Me.BCheckEditZamokSadzby.Properties.Caption = "Uzamknúť sadzbu"
        Me.BCheckEditZamokSadzby.Size = New System.Drawing.Size(108, 20)
        Me.BCheckEditZamokSadzby.StyleController = Me.BLayoutControl1
        Me.BCheckEditZamokSadzby.TabIndex = 12
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPracovnyPomer, Me.LayoutSadzba, Me.LayoutDatum, Me.LayoutZamok, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutPocet, Me.LayoutCena, Me.LayoutZamestnavatel, Me.LayoutSocFond, Me.LayoutZamestnanec, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(625, 292)
        Me.Root.TextVisible = False
        '
        'LayoutPracovnyPomer
        '
        Me.LayoutPracovnyPomer.Control = Me.BSearchLookUpEditPracovnyPomer
        Me.LayoutPracovnyPomer.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPracovnyPomer.Name = "LayoutBSearchLookUpEditPracovnyPomer"
        Me.LayoutPracovnyPomer.Size = New System.Drawing.Size(605, 24)
        Me.LayoutPracovnyPomer.Text = "Pracovný pomer"
        Me.LayoutPracovnyPomer.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutSadzba
        '
        Me.LayoutSadzba.Control = Me.BSearchLookUpEditSadzba
        Me.LayoutSadzba.Location = New System.Drawing.Point(0, 24)
        Me.LayoutSadzba.Name = "LayoutBSearchLookUpEditSadzba"
        Me.LayoutSadzba.Size = New System.Drawing.Size(605, 24)
        Me.LayoutSadzba.Text = "Sadzba"
        Me.LayoutSadzba.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutDatum
        '
        Me.LayoutDatum.Control = Me.BDateEditDatumPoskytnutia
        Me.LayoutDatum.Location = New System.Drawing.Point(0, 48)
        Me.LayoutDatum.Name = "LayoutBDateEditDatumPoskytnutia"
        Me.LayoutDatum.Size = New System.Drawing.Size(210, 24)
        Me.LayoutDatum.Text = "Dátum jedla"
        Me.LayoutDatum.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutPocet
        '
        Me.LayoutPocet.Control = Me.BCalcEditPocetJedal
        Me.LayoutPocet.Location = New System.Drawing.Point(0, 72)
        Me.LayoutPocet.Name = "LayoutBCalcEditPocetJedal"
        Me.LayoutPocet.Size = New System.Drawing.Size(210, 24)
        Me.LayoutPocet.Text = "Počet jedál"
        Me.LayoutPocet.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutCena
        '
        Me.LayoutCena.Control = Me.BCalcEditCenaJedla
        Me.LayoutCena.Location = New System.Drawing.Point(0, 96)
        Me.LayoutCena.Name = "LayoutBCalcEditCenaJedla"
        Me.LayoutCena.Size = New System.Drawing.Size(210, 24)
        Me.LayoutCena.Text = "Cena jedla / ks"
        Me.LayoutCena.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutZamestnavatel
        '
        Me.LayoutZamestnavatel.Control = Me.BCalcEditZamestnavatel
        Me.LayoutZamestnavatel.Location = New System.Drawing.Point(0, 120)
        Me.LayoutZamestnavatel.Name = "LayoutBCalcEditZamestnavatel"
        Me.LayoutZamestnavatel.Size = New System.Drawing.Size(210, 24)
        Me.LayoutZamestnavatel.Text = "Zamestnávateľ spolu"
        Me.LayoutZamestnavatel.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutSocFond
        '
        Me.LayoutSocFond.Control = Me.BCalcEditSocFond
        Me.LayoutSocFond.Location = New System.Drawing.Point(0, 144)
        Me.LayoutSocFond.Name = "LayoutBCalcEditSocFond"
        Me.LayoutSocFond.Size = New System.Drawing.Size(210, 24)
        Me.LayoutSocFond.Text = "Sociálny fond spolu"
        Me.LayoutSocFond.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutZamestnanec
        '
        Me.LayoutZamestnanec.Control = Me.BCalcEditZamestnanec
        Me.LayoutZamestnanec.Location = New System.Drawing.Point(0, 168)
        Me.LayoutZamestnanec.Name = "LayoutBCalcEditZamestnanec"
        Me.LayoutZamestnanec.Size = New System.Drawing.Size(210, 24)
        Me.LayoutZamestnanec.Text = "Zamestnanec spolu"
        Me.LayoutZamestnanec.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutZamok
        '
        Me.LayoutZamok.Control = Me.BCheckEditZamokSadzby
        Me.LayoutZamok.Location = New System.Drawing.Point(0, 192)
        Me.LayoutZamok.Name = "LayoutZamok"
        Me.LayoutZamok.Size = New System.Drawing.Size(112, 24)
        Me.LayoutZamok.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(605, 56)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(210, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(395, 144)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(112, 192)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(493, 24)
        '
        'EditPamStravovaniePolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(625, 360)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamStravovaniePolozka"
        Me.Text = "Položka stravovania"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoskytnutia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoskytnutia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetJedal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaJedla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZamokSadzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZamestnavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSocFond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZamok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSearchLookUpEditPracovnyPomer As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridViewPracovnyPomer As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditSadzba As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridViewSadzba As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumPoskytnutia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditPocetJedal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaJedla As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSocFond As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamestnanec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditZamokSadzby As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutPracovnyPomer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPocet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZamestnavatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutSocFond As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZamok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
