<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelReklamacieDodavatel
    Inherits ObneDor.Fw.Win.ContainerGridov

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelReklamacieDodavatel))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupZadarmoPredat = New ObneDor.Fw.Win.bRadioGroup()
        Me.BDateEditDatumVratenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditPocetVratenychKusov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaFakturacna = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCisloDobropisu = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCenaFakturacna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupZadarmoPredat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVratenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVratenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetVratenychKusov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaFakturacna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDobropisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCenaFakturacna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZadarmoPredat)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVratenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetVratenychKusov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaFakturacna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDobropisu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(556, 110)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BRadioGroupZadarmoPredat
        '
        Me.BRadioGroupZadarmoPredat.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupZadarmoPredat.Location = New System.Drawing.Point(283, 65)
        Me.BRadioGroupZadarmoPredat.Name = "BRadioGroupZadarmoPredat"
        Me.BRadioGroupZadarmoPredat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupZadarmoPredat.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZadarmoPredat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZadarmoPredat.Properties.Columns = 3
        Me.BRadioGroupZadarmoPredat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0S, Short), "Faktúrovať"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "Kusy zadarmo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "Predať")})
        Me.BRadioGroupZadarmoPredat.Size = New System.Drawing.Size(268, 23)
        Me.BRadioGroupZadarmoPredat.StyleController = Me.BLayoutControl1
        Me.BRadioGroupZadarmoPredat.TabIndex = 8
        '
        'BDateEditDatumVratenia
        '
        Me.BDateEditDatumVratenia.EditValue = Nothing
        Me.BDateEditDatumVratenia.EnterMoveNextControl = True
        Me.BDateEditDatumVratenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVratenia.Location = New System.Drawing.Point(398, 5)
        Me.BDateEditDatumVratenia.Name = "BDateEditDatumVratenia"
        Me.BDateEditDatumVratenia.NoUpAndDown = True
        Me.BDateEditDatumVratenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVratenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVratenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVratenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVratenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVratenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVratenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVratenia.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVratenia.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumVratenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumVratenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVratenia.Size = New System.Drawing.Size(153, 20)
        Me.BDateEditDatumVratenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVratenia.TabIndex = 7
        '
        'BCalcEditPocetVratenychKusov
        '
        Me.BCalcEditPocetVratenychKusov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetVratenychKusov.Location = New System.Drawing.Point(120, 5)
        Me.BCalcEditPocetVratenychKusov.Name = "BCalcEditPocetVratenychKusov"
        Me.BCalcEditPocetVratenychKusov.NezobrazovatNulu = False
        Me.BCalcEditPocetVratenychKusov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetVratenychKusov.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditPocetVratenychKusov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetVratenychKusov.TabIndex = 6
        Me.BCalcEditPocetVratenychKusov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaFakturacna
        '
        Me.BCalcEditCenaFakturacna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaFakturacna.Location = New System.Drawing.Point(398, 35)
        Me.BCalcEditCenaFakturacna.Name = "BCalcEditCenaFakturacna"
        Me.BCalcEditCenaFakturacna.NezobrazovatNulu = False
        Me.BCalcEditCenaFakturacna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCenaFakturacna.Size = New System.Drawing.Size(153, 20)
        Me.BCalcEditCenaFakturacna.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaFakturacna.TabIndex = 5
        Me.BCalcEditCenaFakturacna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCisloDobropisu
        '
        Me.BTextEditCisloDobropisu.EnterMoveNextControl = True
        Me.BTextEditCisloDobropisu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDobropisu.Location = New System.Drawing.Point(120, 35)
        Me.BTextEditCisloDobropisu.Name = "BTextEditCisloDobropisu"
        Me.BTextEditCisloDobropisu.NoUpAndDown = True
        Me.BTextEditCisloDobropisu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloDobropisu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloDobropisu.Size = New System.Drawing.Size(153, 20)
        Me.BTextEditCisloDobropisu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDobropisu.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemCenaFakturacna, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(556, 110)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloDobropisu
        Me.LayoutControlItem1.CustomizationFormText = "Číslo dobropisu"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(278, 63)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItemCenaFakturacna
        '
        Me.LayoutControlItemCenaFakturacna.Control = Me.BCalcEditCenaFakturacna
        Me.LayoutControlItemCenaFakturacna.CustomizationFormText = "Cena fakturačná"
        Me.LayoutControlItemCenaFakturacna.Location = New System.Drawing.Point(278, 30)
        Me.LayoutControlItemCenaFakturacna.Name = "LayoutControlItemCenaFakturacna"
        Me.LayoutControlItemCenaFakturacna.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItemCenaFakturacna.Text = resources.GetString("LayoutControlItemCenaFakturacna.Text")
        Me.LayoutControlItemCenaFakturacna.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditPocetVratenychKusov
        Me.LayoutControlItem3.CustomizationFormText = "Počet vrátených dielov"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumVratenia
        Me.LayoutControlItem4.CustomizationFormText = "Dátum vrátenia"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(278, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BRadioGroupZadarmoPredat
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(278, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(278, 33)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 93)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(556, 17)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'PanelReklamacieDodavatel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "PanelReklamacieDodavatel"
        Me.Size = New System.Drawing.Size(556, 110)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupZadarmoPredat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVratenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVratenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetVratenychKusov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaFakturacna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDobropisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCenaFakturacna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCalcEditCenaFakturacna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditCisloDobropisu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCenaFakturacna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupZadarmoPredat As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BDateEditDatumVratenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditPocetVratenychKusov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
