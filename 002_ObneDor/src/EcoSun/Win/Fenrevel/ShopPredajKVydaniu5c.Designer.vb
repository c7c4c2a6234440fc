Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopPredajKVydaniu5c
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajKVydaniu5c))
        Me.bLayoutControlHlavne = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdQrKod = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdHotovost = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdKupon = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdPoukazka = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdGastroListok = New ObneDor.Fw.Win.bSimpleButton()
        Me.bGridControlBezhotovost = New ObneDor.Fw.Win.bGridControl()
        Me.bGridViewBezhotovost = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnPoradie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlatidloDruh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlatidloNazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlatidloKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCiastka = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdPlatobnaKarta = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSpinEditPlatba = New ObneDor.Fw.Win.bSpinEdit()
        Me.ShopMincovka = New ObneDor.EcoSun.Win.Fenrevel.ShopMincovka()
        Me.bSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.bSimpleButtonUhradit = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtZostava = New ObneDor.Fw.Win.bTextEdit()
        Me.txtUhradit = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUhradit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZostava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPlatba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layQrKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerPrvkyZapnut = New ObneDor.Fw.Win.bTimer()
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlHlavne.SuspendLayout()
        CType(Me.bGridControlBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGridViewBezhotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bSpinEditPlatba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZostava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUhradit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUhradit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZostava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPlatba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQrKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlHlavne
        '
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdQrKod)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdHotovost)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdKupon)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdPoukazka)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdGastroListok)
        Me.bLayoutControlHlavne.Controls.Add(Me.bGridControlBezhotovost)
        Me.bLayoutControlHlavne.Controls.Add(Me.cmdPlatobnaKarta)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSpinEditPlatba)
        Me.bLayoutControlHlavne.Controls.Add(Me.ShopMincovka)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonZrusit)
        Me.bLayoutControlHlavne.Controls.Add(Me.bSimpleButtonUhradit)
        Me.bLayoutControlHlavne.Controls.Add(Me.txtZostava)
        Me.bLayoutControlHlavne.Controls.Add(Me.txtUhradit)
        Me.bLayoutControlHlavne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlHlavne.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlHlavne.Name = "bLayoutControlHlavne"
        Me.bLayoutControlHlavne.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1316, 228, 420, 485)
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlHlavne.OptionsFocus.EnableAutoTabOrder = False
        Me.bLayoutControlHlavne.OptionsView.UseSkinIndents = False
        Me.bLayoutControlHlavne.Root = Me.Root
        Me.bLayoutControlHlavne.Size = New System.Drawing.Size(891, 495)
        Me.bLayoutControlHlavne.TabIndex = 0
        Me.bLayoutControlHlavne.Text = "BLayoutControl1"
        Me.bLayoutControlHlavne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'cmdQrKod
        '
        Me.cmdQrKod.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdQrKod.Appearance.Options.UseTextOptions = True
        Me.cmdQrKod.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdQrKod.EnterIndex = 0
        Me.cmdQrKod.EnterMoveNextControl = False
        Me.cmdQrKod.EnterStop = False
        Me.cmdQrKod.Location = New System.Drawing.Point(594, 86)
        Me.cmdQrKod.Name = "cmdQrKod"
        Me.cmdQrKod.PaintDisabledAsEnabled = False
        Me.cmdQrKod.Size = New System.Drawing.Size(69, 70)
        Me.cmdQrKod.StyleController = Me.bLayoutControlHlavne
        Me.cmdQrKod.TabIndex = 15
        Me.cmdQrKod.Text = "QR kód" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F3</b>"
        '
        'cmdHotovost
        '
        Me.cmdHotovost.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdHotovost.Appearance.Options.UseTextOptions = True
        Me.cmdHotovost.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdHotovost.EnterIndex = 0
        Me.cmdHotovost.EnterMoveNextControl = False
        Me.cmdHotovost.EnterStop = False
        Me.cmdHotovost.Location = New System.Drawing.Point(444, 86)
        Me.cmdHotovost.Name = "cmdHotovost"
        Me.cmdHotovost.PaintDisabledAsEnabled = False
        Me.cmdHotovost.Size = New System.Drawing.Size(69, 70)
        Me.cmdHotovost.StyleController = Me.bLayoutControlHlavne
        Me.cmdHotovost.TabIndex = 14
        Me.cmdHotovost.Text = "Hotovosť" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F1</b>"
        '
        'cmdKupon
        '
        Me.cmdKupon.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdKupon.Appearance.Options.UseTextOptions = True
        Me.cmdKupon.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdKupon.EnterIndex = 0
        Me.cmdKupon.EnterMoveNextControl = False
        Me.cmdKupon.EnterStop = False
        Me.cmdKupon.Location = New System.Drawing.Point(744, 86)
        Me.cmdKupon.Name = "cmdKupon"
        Me.cmdKupon.PaintDisabledAsEnabled = False
        Me.cmdKupon.Size = New System.Drawing.Size(69, 70)
        Me.cmdKupon.StyleController = Me.bLayoutControlHlavne
        Me.cmdKupon.TabIndex = 8
        Me.cmdKupon.Text = "Kupón" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F5</b>"
        '
        'cmdPoukazka
        '
        Me.cmdPoukazka.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdPoukazka.Appearance.Options.UseTextOptions = True
        Me.cmdPoukazka.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdPoukazka.EnterIndex = 0
        Me.cmdPoukazka.EnterMoveNextControl = False
        Me.cmdPoukazka.EnterStop = False
        Me.cmdPoukazka.Location = New System.Drawing.Point(669, 86)
        Me.cmdPoukazka.Name = "cmdPoukazka"
        Me.cmdPoukazka.PaintDisabledAsEnabled = False
        Me.cmdPoukazka.Size = New System.Drawing.Size(69, 70)
        Me.cmdPoukazka.StyleController = Me.bLayoutControlHlavne
        Me.cmdPoukazka.TabIndex = 7
        Me.cmdPoukazka.Text = "Poukážka" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F4</b>"
        '
        'cmdGastroListok
        '
        Me.cmdGastroListok.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdGastroListok.Appearance.Options.UseTextOptions = True
        Me.cmdGastroListok.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGastroListok.EnterIndex = 0
        Me.cmdGastroListok.EnterMoveNextControl = False
        Me.cmdGastroListok.EnterStop = False
        Me.cmdGastroListok.Location = New System.Drawing.Point(819, 86)
        Me.cmdGastroListok.Name = "cmdGastroListok"
        Me.cmdGastroListok.PaintDisabledAsEnabled = False
        Me.cmdGastroListok.Size = New System.Drawing.Size(69, 70)
        Me.cmdGastroListok.StyleController = Me.bLayoutControlHlavne
        Me.cmdGastroListok.TabIndex = 6
        Me.cmdGastroListok.Text = "Gastro lístok" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F6</b>"
        '
        'bGridControlBezhotovost
        '
        Me.bGridControlBezhotovost.Location = New System.Drawing.Point(5, 177)
        Me.bGridControlBezhotovost.MainView = Me.bGridViewBezhotovost
        Me.bGridControlBezhotovost.Name = "bGridControlBezhotovost"
        Me.bGridControlBezhotovost.ShowOnlyPredefinedDetails = True
        Me.bGridControlBezhotovost.Size = New System.Drawing.Size(419, 267)
        Me.bGridControlBezhotovost.TabIndex = 13
        Me.bGridControlBezhotovost.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.bGridViewBezhotovost})
        '
        'bGridViewBezhotovost
        '
        Me.bGridViewBezhotovost.CallingControl = Nothing
        Me.bGridViewBezhotovost.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPoradie, Me.GridColumnPlatidloDruh, Me.GridColumnPlatidloNazov, Me.GridColumnPlatidloKod, Me.GridColumnCiastka})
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
        Me.bGridViewBezhotovost.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Jeden
        '
        'GridColumnPoradie
        '
        Me.GridColumnPoradie.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPoradie.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPoradie.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPoradie.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPoradie.Caption = "..."
        Me.GridColumnPoradie.FieldName = "Poradie"
        Me.GridColumnPoradie.Name = "GridColumnPoradie"
        Me.GridColumnPoradie.Visible = True
        Me.GridColumnPoradie.VisibleIndex = 0
        Me.GridColumnPoradie.Width = 25
        '
        'GridColumnPlatidloDruh
        '
        Me.GridColumnPlatidloDruh.Caption = "Druh"
        Me.GridColumnPlatidloDruh.FieldName = "Platidlo.DruhPlatidla"
        Me.GridColumnPlatidloDruh.Name = "GridColumnPlatidloDruh"
        Me.GridColumnPlatidloDruh.Visible = True
        Me.GridColumnPlatidloDruh.VisibleIndex = 1
        Me.GridColumnPlatidloDruh.Width = 80
        '
        'GridColumnPlatidloNazov
        '
        Me.GridColumnPlatidloNazov.Caption = "Názov"
        Me.GridColumnPlatidloNazov.FieldName = "Platidlo.Nazov"
        Me.GridColumnPlatidloNazov.Name = "GridColumnPlatidloNazov"
        Me.GridColumnPlatidloNazov.Visible = True
        Me.GridColumnPlatidloNazov.VisibleIndex = 2
        Me.GridColumnPlatidloNazov.Width = 165
        '
        'GridColumnPlatidloKod
        '
        Me.GridColumnPlatidloKod.Caption = "Kód"
        Me.GridColumnPlatidloKod.FieldName = "Platidlo.Kod"
        Me.GridColumnPlatidloKod.Name = "GridColumnPlatidloKod"
        Me.GridColumnPlatidloKod.Visible = True
        Me.GridColumnPlatidloKod.VisibleIndex = 3
        Me.GridColumnPlatidloKod.Width = 45
        '
        'GridColumnCiastka
        '
        Me.GridColumnCiastka.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnCiastka.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnCiastka.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnCiastka.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnCiastka.Caption = "Čiastka"
        Me.GridColumnCiastka.DisplayFormat.FormatString = "c2"
        Me.GridColumnCiastka.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnCiastka.FieldName = "Ciastka5c"
        Me.GridColumnCiastka.Name = "GridColumnCiastka"
        Me.GridColumnCiastka.Visible = True
        Me.GridColumnCiastka.VisibleIndex = 4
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
        Me.cmdPlatobnaKarta.Location = New System.Drawing.Point(519, 86)
        Me.cmdPlatobnaKarta.Name = "cmdPlatobnaKarta"
        Me.cmdPlatobnaKarta.PaintDisabledAsEnabled = False
        Me.cmdPlatobnaKarta.Size = New System.Drawing.Size(69, 70)
        Me.cmdPlatobnaKarta.StyleController = Me.bLayoutControlHlavne
        Me.cmdPlatobnaKarta.TabIndex = 5
        Me.cmdPlatobnaKarta.Text = "Karta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>F2</b>"
        '
        'bSpinEditPlatba
        '
        Me.bSpinEditPlatba.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.bSpinEditPlatba.EnterMoveNextControl = True
        Me.bSpinEditPlatba.Location = New System.Drawing.Point(83, 86)
        Me.bSpinEditPlatba.Name = "bSpinEditPlatba"
        Me.bSpinEditPlatba.NoUpAndDown = True
        Me.bSpinEditPlatba.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold)
        Me.bSpinEditPlatba.Properties.Appearance.Options.UseFont = True
        Me.bSpinEditPlatba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bSpinEditPlatba.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.bSpinEditPlatba.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.bSpinEditPlatba.Properties.MaskSettings.Set("mask", "c2")
        Me.bSpinEditPlatba.Properties.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.bSpinEditPlatba.Properties.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147352576})
        Me.bSpinEditPlatba.Size = New System.Drawing.Size(341, 70)
        Me.bSpinEditPlatba.StyleController = Me.bLayoutControlHlavne
        Me.bSpinEditPlatba.TabIndex = 4
        '
        'ShopMincovka
        '
        Me.ShopMincovka.Location = New System.Drawing.Point(434, 177)
        Me.ShopMincovka.Name = "ShopMincovka"
        Me.ShopMincovka.Size = New System.Drawing.Size(452, 267)
        Me.ShopMincovka.TabIndex = 3
        Me.ShopMincovka.TabStop = False
        '
        'bSimpleButtonZrusit
        '
        Me.bSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bSimpleButtonZrusit.EnterIndex = 0
        Me.bSimpleButtonZrusit.EnterMoveNextControl = False
        Me.bSimpleButtonZrusit.EnterStop = False
        Me.bSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("bSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.bSimpleButtonZrusit.Location = New System.Drawing.Point(707, 454)
        Me.bSimpleButtonZrusit.Name = "bSimpleButtonZrusit"
        Me.bSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonZrusit.Size = New System.Drawing.Size(179, 36)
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
        Me.bSimpleButtonUhradit.Location = New System.Drawing.Point(5, 454)
        Me.bSimpleButtonUhradit.Name = "bSimpleButtonUhradit"
        Me.bSimpleButtonUhradit.PaintDisabledAsEnabled = False
        Me.bSimpleButtonUhradit.Size = New System.Drawing.Size(692, 36)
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
        Me.txtZostava.Location = New System.Drawing.Point(512, 5)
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
        Me.txtZostava.Size = New System.Drawing.Size(374, 70)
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
        Me.txtUhradit.Size = New System.Drawing.Size(341, 70)
        Me.txtUhradit.StyleController = Me.bLayoutControlHlavne
        Me.txtUhradit.TabIndex = 0
        Me.txtUhradit.TabStop = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItemUhradit, Me.LayoutControlItemZostava, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItemPlatba, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.layQrKod, Me.LayoutControlItem9})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(891, 495)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bSimpleButtonUhradit
        Me.LayoutControlItem4.CustomizationFormText = "Uzatvoriť"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 449)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(702, 46)
        Me.LayoutControlItem4.Text = "Uzatvoriť"
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bSimpleButtonZrusit
        Me.LayoutControlItem5.CustomizationFormText = "Zrušiť"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(702, 449)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 46)
        Me.LayoutControlItem5.Text = "Zrušiť"
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemUhradit
        '
        Me.LayoutControlItemUhradit.AppearanceItemCaption.FontSizeDelta = 4
        Me.LayoutControlItemUhradit.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemUhradit.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemUhradit.Control = Me.txtUhradit
        Me.LayoutControlItemUhradit.CustomizationFormText = "K úhrade"
        Me.LayoutControlItemUhradit.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemUhradit.Name = "LayoutControlItemUhradit"
        Me.LayoutControlItemUhradit.Size = New System.Drawing.Size(429, 80)
        Me.LayoutControlItemUhradit.Text = "K úhrade"
        Me.LayoutControlItemUhradit.TextSize = New System.Drawing.Size(73, 19)
        '
        'LayoutControlItemZostava
        '
        Me.LayoutControlItemZostava.AppearanceItemCaption.FontSizeDelta = 4
        Me.LayoutControlItemZostava.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemZostava.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemZostava.Control = Me.txtZostava
        Me.LayoutControlItemZostava.CustomizationFormText = "Zostáva uhradiť"
        Me.LayoutControlItemZostava.Location = New System.Drawing.Point(429, 0)
        Me.LayoutControlItemZostava.Name = "LayoutControlItemZostava"
        Me.LayoutControlItemZostava.Size = New System.Drawing.Size(462, 80)
        Me.LayoutControlItemZostava.Text = "Zostáva"
        Me.LayoutControlItemZostava.TextSize = New System.Drawing.Size(73, 19)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.bGridControlBezhotovost
        Me.LayoutControlItem8.CustomizationFormText = "Platby kartou"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(429, 277)
        Me.LayoutControlItem8.Text = "Platby kartou"
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ShopMincovka
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(429, 172)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(11, 11)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(462, 277)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(429, 81)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(12, 80)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdPlatobnaKarta
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(516, 81)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(38, 53)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(75, 80)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdPoukazka
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(666, 81)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(57, 53)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(75, 80)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmdKupon
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(741, 81)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(42, 53)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(75, 80)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItemPlatba
        '
        Me.LayoutControlItemPlatba.AppearanceItemCaption.FontSizeDelta = 4
        Me.LayoutControlItemPlatba.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemPlatba.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemPlatba.Control = Me.bSpinEditPlatba
        Me.LayoutControlItemPlatba.CustomizationFormText = "Uhradené bezhotovostne"
        Me.LayoutControlItemPlatba.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItemPlatba.Name = "LayoutControlItemPlatba"
        Me.LayoutControlItemPlatba.Size = New System.Drawing.Size(429, 80)
        Me.LayoutControlItemPlatba.Text = "Platba"
        Me.LayoutControlItemPlatba.TextSize = New System.Drawing.Size(73, 19)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 161)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(891, 1)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 80)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(891, 1)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.cmdHotovost
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(441, 81)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(58, 53)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(75, 80)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 162)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(891, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layQrKod
        '
        Me.layQrKod.Control = Me.cmdQrKod
        Me.layQrKod.Location = New System.Drawing.Point(591, 81)
        Me.layQrKod.MinSize = New System.Drawing.Size(1, 1)
        Me.layQrKod.Name = "layQrKod"
        Me.layQrKod.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.layQrKod.Size = New System.Drawing.Size(75, 80)
        Me.layQrKod.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layQrKod.Text = "Qr kód"
        Me.layQrKod.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmdGastroListok
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(816, 81)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(71, 53)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 5, 5)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(75, 80)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextVisible = False
        '
        'BTimerPrvkyZapnut
        '
        Me.BTimerPrvkyZapnut.Interval = 250
        '
        'ShopPredajKVydaniu5c
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 495)
        Me.Controls.Add(Me.bLayoutControlHlavne)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(881, 449)
        Me.Name = "ShopPredajKVydaniu5c"
        Me.Text = "Zaplatiť a k vydaniu"
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlHlavne.ResumeLayout(False)
        CType(Me.bGridControlBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGridViewBezhotovost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bSpinEditPlatba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZostava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUhradit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUhradit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZostava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlatba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQrKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControlHlavne As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents bSimpleButtonUhradit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents txtZostava As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtUhradit As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZostava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUhradit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ShopMincovka As ShopMincovka
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents cmdPlatobnaKarta As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents bSpinEditPlatba As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bGridControlBezhotovost As ObneDor.Fw.Win.bGridControl
    Friend WithEvents bGridViewBezhotovost As ObneDor.Fw.Win.bGridView
    Friend WithEvents cmdPoukazka As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdGastroListok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents GridColumnPlatidloNazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPlatidloDruh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCiastka As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPlatidloKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdKupon As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPlatba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents cmdHotovost As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumnPoradie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BTimerPrvkyZapnut As ObneDor.Fw.Win.bTimer
    Friend WithEvents cmdQrKod As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layQrKod As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
