Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Obsolete("Od 2022 túto triedu nahradilo ShopPredajKVydaniu5c.vb")>
Partial Class ShopPredajKVydaniu
    Inherits Fw.Win.bXtraForm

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
        Dim GridViewMoveHistory1 As Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajKVydaniu))
        Me.bLayoutControlHlavne = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdKupon = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPoukazka = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGastroListok = New ObneDor.Fw.Win.bSimpleButton()
        Me.bGridControlBezhotovost = New ObneDor.Fw.Win.bGridControl()
        Me.bGridViewBezhotovost = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnPlatidloDruh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlatidloNazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlatidloKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCiastka = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdPlatobnaKarta = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSpinEditBezhotovost = New ObneDor.Fw.Win.bSpinEdit()
        Me.ShopMincovka = New ObneDor.EcoSun.Win.Fenrevel.ShopMincovka()
        Me.bSpinEditHotovost = New ObneDor.Fw.Win.bSpinEdit()
        Me.bSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonUhradit = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtZostava = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUhradit = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroupSposobUhrady = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupHotovost = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupHotovostInner = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupBezhotovost = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupBezhotovostInner = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZostava = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlHlavne.SuspendLayout()
        CType(Me.bGridControlBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGridViewBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditBezhotovost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditHotovost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZostava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUhradit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupSposobUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupHotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupHotovostInner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupBezhotovostInner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZostava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlHlavne
        '
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdKupon)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdPoukazka)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdGastroListok)
        Me.bLayoutControlHlavne.Controls.Add(Me.bGridControlBezhotovost)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdPlatobnaKarta)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditBezhotovost)
        Me.bLayoutControlHlavne.Controls.Add(Me.ShopMincovka)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditHotovost)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonZrusit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonUhradit)
        Me.bLayoutControlHlavne.Controls.Add(Me.txtZostava)
        Me.bLayoutControlHlavne.Controls.Add(Me.txtUhradit)
        Me.bLayoutControlHlavne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlHlavne.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlHlavne.Name = "bLayoutControlHlavne"
        Me.bLayoutControlHlavne.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1090, 236, 420, 485)
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.EnableAutoTabOrder = False
        Me.bLayoutControlHlavne.OptionsView.UseSkinIndents = False
        Me.bLayoutControlHlavne.Root = Me.Root
        Me.bLayoutControlHlavne.Size = New System.Drawing.Size(879, 417)
        Me.bLayoutControlHlavne.TabIndex = 0
        Me.bLayoutControlHlavne.Text = "BLayoutControl1"
        '
        'cmdKupon
        '
        Me.cmdKupon.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdKupon.Appearance.Options.UseTextOptions = True
        Me.cmdKupon.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdKupon.EnterIndex = 0
        Me.cmdKupon.EnterMoveNextControl = False
        Me.cmdKupon.EnterStop = False
        Me.cmdKupon.Location = New System.Drawing.Point(785, 170)
        Me.cmdKupon.Name = "cmdKupon"
        Me.cmdKupon.PaintDisabledAsEnabled = False
        Me.cmdKupon.Size = New System.Drawing.Size(80, 60)
        Me.cmdKupon.StyleController = Me.bLayoutControlHlavne
        Me.cmdKupon.TabIndex = 8
        Me.cmdKupon.Text = "Kupónom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F4</b>"
        '
        'cmdPoukazka
        '
        Me.cmdPoukazka.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdPoukazka.Appearance.Options.UseTextOptions = True
        Me.cmdPoukazka.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdPoukazka.EnterIndex = 0
        Me.cmdPoukazka.EnterMoveNextControl = False
        Me.cmdPoukazka.EnterStop = False
        Me.cmdPoukazka.Location = New System.Drawing.Point(695, 170)
        Me.cmdPoukazka.Name = "cmdPoukazka"
        Me.cmdPoukazka.PaintDisabledAsEnabled = False
        Me.cmdPoukazka.Size = New System.Drawing.Size(80, 60)
        Me.cmdPoukazka.StyleController = Me.bLayoutControlHlavne
        Me.cmdPoukazka.TabIndex = 7
        Me.cmdPoukazka.Text = "Poukážkou" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F3</b>"
        '
        'cmdGastroListok
        '
        Me.cmdGastroListok.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdGastroListok.Appearance.Options.UseTextOptions = True
        Me.cmdGastroListok.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGastroListok.EnterIndex = 0
        Me.cmdGastroListok.EnterMoveNextControl = False
        Me.cmdGastroListok.EnterStop = False
        Me.cmdGastroListok.Location = New System.Drawing.Point(605, 170)
        Me.cmdGastroListok.Name = "cmdGastroListok"
        Me.cmdGastroListok.PaintDisabledAsEnabled = False
        Me.cmdGastroListok.Size = New System.Drawing.Size(80, 60)
        Me.cmdGastroListok.StyleController = Me.bLayoutControlHlavne
        Me.cmdGastroListok.TabIndex = 6
        Me.cmdGastroListok.Text = "Gastro lístkom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F2</b>"
        '
        'bGridControlBezhotovost
        '
        Me.bGridControlBezhotovost.Location = New System.Drawing.Point(10, 90)
        Me.bGridControlBezhotovost.MainView = Me.bGridViewBezhotovost
        Me.bGridControlBezhotovost.Name = "bGridControlBezhotovost"
        Me.bGridControlBezhotovost.ShowOnlyPredefinedDetails = True
        Me.bGridControlBezhotovost.Size = New System.Drawing.Size(418, 224)
        Me.bGridControlBezhotovost.TabIndex = 13
        Me.bGridControlBezhotovost.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.bGridViewBezhotovost})
        '
        'bGridViewBezhotovost
        '
        Me.bGridViewBezhotovost.CallingControl = Nothing
        Me.bGridViewBezhotovost.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPlatidloDruh, Me.GridColumnPlatidloNazov, Me.GridColumnPlatidloKod, Me.GridColumnCiastka})
        Me.bGridViewBezhotovost.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.bGridViewBezhotovost.GridControl = Me.bGridControlBezhotovost
        Me.bGridViewBezhotovost.MoveHistory = GridViewMoveHistory1
        Me.bGridViewBezhotovost.Name = "bGridViewBezhotovost"
        Me.bGridViewBezhotovost.Nastavovac = False
        Me.bGridViewBezhotovost.OptionsBehavior.AllowIncrementalSearch = True
        Me.bGridViewBezhotovost.OptionsBehavior.Editable = False
        Me.bGridViewBezhotovost.OptionsMenu.ShowConditionalFormattingItem = True
        Me.bGridViewBezhotovost.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.bGridViewBezhotovost.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.bGridViewBezhotovost.OptionsSelection.EnableAppearanceHideSelection = False
        Me.bGridViewBezhotovost.OptionsView.ColumnAutoWidth = False
        Me.bGridViewBezhotovost.OptionsView.ShowGroupPanel = False
        Me.bGridViewBezhotovost.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.bGridViewBezhotovost.OptionsView.ShowIndicator = False
        Me.bGridViewBezhotovost.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.bGridViewBezhotovost.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Script
        '
        'GridColumnPlatidloDruh
        '
        Me.GridColumnPlatidloDruh.Caption = "Druh"
        Me.GridColumnPlatidloDruh.FieldName = "Platidlo.DruhPlatidla"
        Me.GridColumnPlatidloDruh.Name = "GridColumnPlatidloDruh"
        Me.GridColumnPlatidloDruh.Visible = True
        Me.GridColumnPlatidloDruh.VisibleIndex = 0
        Me.GridColumnPlatidloDruh.Width = 91
        '
        'GridColumnPlatidloNazov
        '
        Me.GridColumnPlatidloNazov.Caption = "Názov"
        Me.GridColumnPlatidloNazov.FieldName = "Platidlo.Nazov"
        Me.GridColumnPlatidloNazov.Name = "GridColumnPlatidloNazov"
        Me.GridColumnPlatidloNazov.Visible = True
        Me.GridColumnPlatidloNazov.VisibleIndex = 1
        Me.GridColumnPlatidloNazov.Width = 169
        '
        'GridColumnPlatidloKod
        '
        Me.GridColumnPlatidloKod.Caption = "Kód"
        Me.GridColumnPlatidloKod.FieldName = "Platidlo.Kod"
        Me.GridColumnPlatidloKod.Name = "GridColumnPlatidloKod"
        Me.GridColumnPlatidloKod.Visible = True
        Me.GridColumnPlatidloKod.VisibleIndex = 2
        Me.GridColumnPlatidloKod.Width = 45
        '
        'GridColumnCiastka
        '
        Me.GridColumnCiastka.Caption = "Čiastka"
        Me.GridColumnCiastka.DisplayFormat.FormatString = "c2"
        Me.GridColumnCiastka.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnCiastka.FieldName = "Ciastka"
        Me.GridColumnCiastka.Name = "GridColumnCiastka"
        Me.GridColumnCiastka.Visible = True
        Me.GridColumnCiastka.VisibleIndex = 3
        Me.GridColumnCiastka.Width = 90
        '
        'cmdPlatobnaKarta
        '
        Me.cmdPlatobnaKarta.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdPlatobnaKarta.Appearance.Options.UseTextOptions = True
        Me.cmdPlatobnaKarta.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdPlatobnaKarta.EnterIndex = 0
        Me.cmdPlatobnaKarta.EnterMoveNextControl = False
        Me.cmdPlatobnaKarta.EnterStop = False
        Me.cmdPlatobnaKarta.Location = New System.Drawing.Point(515, 170)
        Me.cmdPlatobnaKarta.Name = "cmdPlatobnaKarta"
        Me.cmdPlatobnaKarta.PaintDisabledAsEnabled = False
        Me.cmdPlatobnaKarta.Size = New System.Drawing.Size(80, 60)
        Me.cmdPlatobnaKarta.StyleController = Me.bLayoutControlHlavne
        Me.cmdPlatobnaKarta.TabIndex = 5
        Me.cmdPlatobnaKarta.Text = "Platobnou kartou" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F1</b>"
        '
        'bSpinEditBezhotovost
        '
        Me.bSpinEditBezhotovost.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditBezhotovost.EnterMoveNextControl = True
        Me.bSpinEditBezhotovost.Location = New System.Drawing.Point(516, 90)
        Me.bSpinEditBezhotovost.Name = "bSpinEditBezhotovost"
        Me.bSpinEditBezhotovost.NoUpAndDown = True
        Me.bSpinEditBezhotovost.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold)
        Me.bSpinEditBezhotovost.Properties.Appearance.Options.UseFont = True
        Me.bSpinEditBezhotovost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditBezhotovost.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.bSpinEditBezhotovost.Properties.Mask.EditMask = "c2"
        Me.bSpinEditBezhotovost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditBezhotovost.Properties.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.bSpinEditBezhotovost.Properties.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147352576})
        Me.bSpinEditBezhotovost.Size = New System.Drawing.Size(349, 70)
        Me.bSpinEditBezhotovost.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditBezhotovost.TabIndex = 4
        '
        'ShopMincovka
        '
        Me.ShopMincovka.Location = New System.Drawing.Point(438, 90)
        Me.ShopMincovka.Name = "ShopMincovka"
        Me.ShopMincovka.Size = New System.Drawing.Size(427, 224)
        Me.ShopMincovka.TabIndex = 3
        Me.ShopMincovka.TabStop = False
        '
        'bSpinEditHotovost
        '
        Me.bSpinEditHotovost.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditHotovost.EnterMoveNextControl = True
        Me.bSpinEditHotovost.Location = New System.Drawing.Point(88, 90)
        Me.bSpinEditHotovost.Name = "bSpinEditHotovost"
        Me.bSpinEditHotovost.NoUpAndDown = True
        Me.bSpinEditHotovost.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold)
        Me.bSpinEditHotovost.Properties.Appearance.Options.UseFont = True
        Me.bSpinEditHotovost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditHotovost.Properties.Mask.EditMask = "c2"
        Me.bSpinEditHotovost.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditHotovost.Properties.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.bSpinEditHotovost.Properties.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147352576})
        Me.bSpinEditHotovost.Size = New System.Drawing.Size(340, 70)
        Me.bSpinEditHotovost.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditHotovost.TabIndex = 2
        '
        'bSimpleButtonZrusit
        '
        Me.bSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bSimpleButtonZrusit.EnterIndex = 0
        Me.bSimpleButtonZrusit.EnterMoveNextControl = False
        Me.bSimpleButtonZrusit.EnterStop = False
        Me.bSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonZrusit.Location = New System.Drawing.Point(676, 374)
        Me.bSimpleButtonZrusit.Name = "bSimpleButtonZrusit"
        Me.bSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonZrusit.Size = New System.Drawing.Size(198, 38)
        Me.bSimpleButtonZrusit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonZrusit.TabIndex = 10
        Me.bSimpleButtonZrusit.Text = "Zrušiť"
        '
        'bSimpleButtonUhradit
        '
        Me.bSimpleButtonUhradit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bSimpleButtonUhradit.Appearance.Options.UseFont = True
        Me.bSimpleButtonUhradit.EnterIndex = 0
        Me.bSimpleButtonUhradit.EnterMoveNextControl = False
        Me.bSimpleButtonUhradit.EnterStop = False
        Me.bSimpleButtonUhradit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonUhradit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonUhradit.Location = New System.Drawing.Point(5, 374)
        Me.bSimpleButtonUhradit.Name = "bSimpleButtonUhradit"
        Me.bSimpleButtonUhradit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonUhradit.Size = New System.Drawing.Size(661, 38)
        Me.bSimpleButtonUhradit.StyleController = Me.bLayoutControlHlavne
        Me.bSimpleButtonUhradit.TabIndex = 9
        Me.bSimpleButtonUhradit.Text = "Uzatvoriť a vytlačiť"
        '
        'txtZostava
        '
        Me.txtZostava.EditValue = "0,00 €"
        Me.txtZostava.EnterIndex = 0
        Me.txtZostava.EnterMoveNextControl = True
        Me.txtZostava.EnterStop = False
        Me.txtZostava.HodnotaAutomatickyPamatat = False
        Me.txtZostava.Location = New System.Drawing.Point(516, 5)
        Me.txtZostava.Name = "txtZostava"
        Me.txtZostava.NoUpAndDown = True
        Me.txtZostava.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold)
        Me.txtZostava.Properties.Appearance.Options.UseFont = True
        Me.txtZostava.Properties.Appearance.Options.UseTextOptions = True
        Me.txtZostava.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtZostava.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtZostava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtZostava.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtZostava.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtZostava.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtZostava.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtZostava.Properties.DisplayFormat.FormatString = "c2"
        Me.txtZostava.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtZostava.Properties.EditFormat.FormatString = "c2"
        Me.txtZostava.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtZostava.Properties.ReadOnly = True
        Me.txtZostava.ReadOnlyKeepNormalColors = True
        Me.txtZostava.Size = New System.Drawing.Size(358, 70)
        Me.txtZostava.StyleController = Me.bLayoutControlHlavne
        Me.txtZostava.TabIndex = 1
        Me.txtZostava.TabStop = False
        '
        'txtUhradit
        '
        Me.txtUhradit.EditValue = "0,00 €"
        Me.txtUhradit.EnterIndex = 0
        Me.txtUhradit.EnterMoveNextControl = True
        Me.txtUhradit.EnterStop = False
        Me.txtUhradit.HodnotaAutomatickyPamatat = False
        Me.txtUhradit.Location = New System.Drawing.Point(83, 5)
        Me.txtUhradit.Name = "txtUhradit"
        Me.txtUhradit.NoUpAndDown = True
        Me.txtUhradit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold)
        Me.txtUhradit.Properties.Appearance.Options.UseFont = True
        Me.txtUhradit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUhradit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUhradit.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txtUhradit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtUhradit.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.txtUhradit.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtUhradit.Properties.DisplayFormat.FormatString = "c2"
        Me.txtUhradit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtUhradit.Properties.EditFormat.FormatString = "c2"
        Me.txtUhradit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtUhradit.Properties.ReadOnly = True
        Me.txtUhradit.ReadOnlyKeepNormalColors = True
        Me.txtUhradit.Size = New System.Drawing.Size(345, 70)
        Me.txtUhradit.StyleController = Me.bLayoutControlHlavne
        Me.txtUhradit.TabIndex = 0
        Me.txtUhradit.TabStop = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroupSposobUhrady, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItemZostava})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(879, 417)
        Me.Root.TextVisible = False
        '
        'TabbedControlGroupSposobUhrady
        '
        Me.TabbedControlGroupSposobUhrady.CustomizationFormText = "Spôsoby úhrady"
        Me.TabbedControlGroupSposobUhrady.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroupSposobUhrady.Location = New System.Drawing.Point(0, 80)
        Me.TabbedControlGroupSposobUhrady.Name = "TabbedControlGroupSposobUhrady"
        Me.TabbedControlGroupSposobUhrady.SelectedTabPage = Me.LayoutControlGroupHotovost
        Me.TabbedControlGroupSposobUhrady.Size = New System.Drawing.Size(879, 289)
        Me.TabbedControlGroupSposobUhrady.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupHotovost, Me.LayoutControlGroupBezhotovost})
        Me.TabbedControlGroupSposobUhrady.Text = "Spôsoby úhrady"
        Me.TabbedControlGroupSposobUhrady.TextLocation = DevExpress.Utils.Locations.Default
        '
        'LayoutControlGroupHotovost
        '
        Me.LayoutControlGroupHotovost.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupHotovost.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroupHotovost.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupHotovost.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.LayoutControlGroupHotovost.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroupHotovost.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroupHotovost.CustomizationFormText = "Hotovosť"
        Me.LayoutControlGroupHotovost.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupHotovostInner})
        Me.LayoutControlGroupHotovost.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupHotovost.Name = "LayoutControlGroupHotovost"
        Me.LayoutControlGroupHotovost.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupHotovost.Size = New System.Drawing.Size(871, 240)
        Me.LayoutControlGroupHotovost.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroupHotovost.Text = "Hotovostná platba (0,00 €)"
        '
        'LayoutControlGroupHotovostInner
        '
        Me.LayoutControlGroupHotovostInner.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem3, Me.LayoutControlItem2})
        Me.LayoutControlGroupHotovostInner.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupHotovostInner.Name = "LayoutControlGroupHotovostInner"
        Me.LayoutControlGroupHotovostInner.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupHotovostInner.Size = New System.Drawing.Size(871, 240)
        Me.LayoutControlGroupHotovostInner.Text = "Hotovosť inner"
        Me.LayoutControlGroupHotovostInner.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bSpinEditHotovost
        Me.LayoutControlItem6.CustomizationFormText = "Uhradené hotovosťou"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(428, 80)
        Me.LayoutControlItem6.Text = "Hotovosťou"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(428, 154)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ShopMincovka
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(428, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(11, 11)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(437, 234)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroupBezhotovost
        '
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LayoutControlGroupBezhotovost.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.LayoutControlGroupBezhotovost.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroupBezhotovost.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroupBezhotovost.CustomizationFormText = "Bezhotovostné platby"
        Me.LayoutControlGroupBezhotovost.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupBezhotovostInner})
        Me.LayoutControlGroupBezhotovost.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupBezhotovost.Name = "LayoutControlGroupBezhotovost"
        Me.LayoutControlGroupBezhotovost.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupBezhotovost.Size = New System.Drawing.Size(871, 240)
        Me.LayoutControlGroupBezhotovost.Text = "Bezhotovostné platby (0,00 €)"
        '
        'LayoutControlGroupBezhotovostInner
        '
        Me.LayoutControlGroupBezhotovostInner.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem8})
        Me.LayoutControlGroupBezhotovostInner.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupBezhotovostInner.Name = "LayoutControlGroupBezhotovostInner"
        Me.LayoutControlGroupBezhotovostInner.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupBezhotovostInner.Size = New System.Drawing.Size(871, 240)
        Me.LayoutControlGroupBezhotovostInner.Text = "Bezhotovosť - inner"
        Me.LayoutControlGroupBezhotovostInner.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bSpinEditBezhotovost
        Me.LayoutControlItem3.CustomizationFormText = "Uhradené bezhotovostne"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(428, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(437, 80)
        Me.LayoutControlItem3.Text = "Pridať platbu"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(428, 80)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(77, 70)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdPlatobnaKarta
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(505, 80)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmdGastroListok
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(595, 80)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdPoukazka
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(685, 80)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmdKupon
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(775, 80)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(90, 70)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(428, 150)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(437, 84)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.bGridControlBezhotovost
        Me.LayoutControlItem8.CustomizationFormText = "Platby kartou"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(428, 234)
        Me.LayoutControlItem8.Text = "Platby kartou"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bSimpleButtonUhradit
        Me.LayoutControlItem4.CustomizationFormText = "Uzatvoriť"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 369)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(671, 48)
        Me.LayoutControlItem4.Text = "Uzatvoriť"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bSimpleButtonZrusit
        Me.LayoutControlItem5.CustomizationFormText = "Zrušiť"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(671, 369)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(208, 48)
        Me.LayoutControlItem5.Text = "Zrušiť"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtUhradit
        Me.LayoutControlItem1.CustomizationFormText = "K úhrade"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(433, 80)
        Me.LayoutControlItem1.Text = "K úhrade"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(73, 19)
        '
        'LayoutControlItemZostava
        '
        Me.LayoutControlItemZostava.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItemZostava.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemZostava.Control = Me.txtZostava
        Me.LayoutControlItemZostava.CustomizationFormText = "Zostáva uhradiť"
        Me.LayoutControlItemZostava.Location = New System.Drawing.Point(433, 0)
        Me.LayoutControlItemZostava.Name = "LayoutControlItemZostava"
        Me.LayoutControlItemZostava.Size = New System.Drawing.Size(446, 80)
        Me.LayoutControlItemZostava.Text = "Zostáva"
        Me.LayoutControlItemZostava.TextSize = New System.Drawing.Size(73, 19)
        '
        'ShopPredajKVydaniu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 417)
        Me.Controls.Add(Me.bLayoutControlHlavne)
        Me.LayNewPouzit = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(895, 455)
        Me.Name = "ShopPredajKVydaniu"
        Me.Text = "Zaplatiť a k vydaniu"
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlHlavne.ResumeLayout(False)
        CType(Me.bGridControlBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGridViewBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditBezhotovost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditHotovost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZostava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUhradit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupSposobUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupHotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupHotovostInner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupBezhotovostInner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZostava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControlHlavne As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroupSposobUhrady As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupHotovost As Fw.Win.bLayoutControlGroup
    Friend WithEvents bSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents bSimpleButtonUhradit As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroupBezhotovost As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents bSpinEditHotovost As Fw.Win.bSpinEdit
    Friend WithEvents txtZostava As Fw.Win.bTextEdit
    Friend WithEvents txtUhradit As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZostava As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents ShopMincovka As ShopMincovka
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents cmdPlatobnaKarta As Fw.Win.bSimpleButton
    Friend WithEvents bSpinEditBezhotovost As Fw.Win.bSpinEdit
    Friend WithEvents bGridControlBezhotovost As Fw.Win.bGridControl
    Friend WithEvents bGridViewBezhotovost As Fw.Win.bGridView
    Friend WithEvents cmdPoukazka As Fw.Win.bSimpleButton
    Friend WithEvents cmdGastroListok As Fw.Win.bSimpleButton
    Friend WithEvents GridColumnPlatidloNazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPlatidloDruh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCiastka As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPlatidloKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdKupon As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroupHotovostInner As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupBezhotovostInner As Fw.Win.bLayoutControlGroup
End Class
End Namespace
