Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakProvizie
    Inherits TlacakSelneRix

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditOdDoklad = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateOdDoklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEditDoDoklad = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateDoDoklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLookUpEditOrgJed = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItemSkupinaHS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava0 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditZlava5_10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava5_10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava10_20 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava10_20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava20_29 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava20_29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava30_31 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava30_31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava32_34 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava32_34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava35_36 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava35_36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava37_39 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava37_39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZlava40_99 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava40_99 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditZaplateneVsplatnosti = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZaplateneVsplatnosti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEditOdUhrada = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateOdUhrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEditDoUhrada = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateDoUhrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.CheckEditFajkaDL = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItemFajkaDL = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDoklad.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOdDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDoDoklad.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDoDoklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDoDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditOrgJed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSkupinaHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava5_10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava5_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava10_20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava10_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava20_29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava20_29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava30_31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava30_31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava32_34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava32_34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava35_36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava35_36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava37_39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava37_39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZlava40_99.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava40_99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaplateneVsplatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZaplateneVsplatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdUhrada.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdUhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOdUhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDoUhrada.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDoUhrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDoUhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditFajkaDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava0)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDoDoklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditOrgJed)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava5_10)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava10_20)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava20_29)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava30_31)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava32_34)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava35_36)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava37_39)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlava40_99)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaplateneVsplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdUhrada)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDoUhrada)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditFajkaDL)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(623, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 463)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSkupinaHS, Me.LayoutControlItemDateOdDoklad, Me.LayoutControlItemDateDoDoklad, Me.BLayoutControlItemZlava0, Me.BLayoutControlItemZlava5_10, Me.BLayoutControlItemZlava10_20, Me.BLayoutControlItemZlava20_29, Me.BLayoutControlItemZlava30_31, Me.BLayoutControlItemZlava32_34, Me.BLayoutControlItemZlava35_36, Me.BLayoutControlItemZlava37_39, Me.BLayoutControlItemZlava40_99, Me.BLayoutControlItemZaplateneVsplatnosti, Me.LayoutControlItemDateOdUhrada, Me.LayoutControlItemDateDoUhrada, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.LayoutControlItemFajkaDL})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 463)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 420)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 43)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditOdDoklad
        '
        Me.BDateEditOdDoklad.EditValue = Nothing
        Me.BDateEditOdDoklad.EnterIndex = 0
        Me.BDateEditOdDoklad.EnterStop = False
        Me.BDateEditOdDoklad.HodnotaAutomatickyPamatat = True
        Me.BDateEditOdDoklad.Location = New System.Drawing.Point(79, 35)
        Me.BDateEditOdDoklad.Name = "BDateEditOdDoklad"
        Me.BDateEditOdDoklad.NoUpAndDown = True
        Me.BDateEditOdDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDoklad.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDoklad.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditOdDoklad.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditOdDoklad.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdDoklad.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdDoklad.Size = New System.Drawing.Size(111, 20)
        Me.BDateEditOdDoklad.StyleController = Me.BLayoutControl1
        Me.BDateEditOdDoklad.TabIndex = 7
        '
        'LayoutControlItemDateOdDoklad
        '
        Me.LayoutControlItemDateOdDoklad.Control = Me.BDateEditOdDoklad
        Me.LayoutControlItemDateOdDoklad.CustomizationFormText = "Od"
        Me.LayoutControlItemDateOdDoklad.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDateOdDoklad.MinSize = New System.Drawing.Size(105, 30)
        Me.LayoutControlItemDateOdDoklad.Name = "LayoutControlItemDateOdDoklad"
        Me.LayoutControlItemDateOdDoklad.Size = New System.Drawing.Size(195, 30)
        Me.LayoutControlItemDateOdDoklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDateOdDoklad.Text = "Doklady od"
        Me.LayoutControlItemDateOdDoklad.TextSize = New System.Drawing.Size(69, 13)
        '
        'BDateEditDoDoklad
        '
        Me.BDateEditDoDoklad.EditValue = Nothing
        Me.BDateEditDoDoklad.EnterIndex = 0
        Me.BDateEditDoDoklad.EnterStop = False
        Me.BDateEditDoDoklad.HodnotaAutomatickyPamatat = True
        Me.BDateEditDoDoklad.Location = New System.Drawing.Point(274, 35)
        Me.BDateEditDoDoklad.Name = "BDateEditDoDoklad"
        Me.BDateEditDoDoklad.NoUpAndDown = True
        Me.BDateEditDoDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDoDoklad.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDoDoklad.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDoDoklad.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDoDoklad.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDoDoklad.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDoDoklad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDoDoklad.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDoDoklad.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditDoDoklad.StyleController = Me.BLayoutControl1
        Me.BDateEditDoDoklad.TabIndex = 8
        '
        'LayoutControlItemDateDoDoklad
        '
        Me.LayoutControlItemDateDoDoklad.Control = Me.BDateEditDoDoklad
        Me.LayoutControlItemDateDoDoklad.CustomizationFormText = "Do"
        Me.LayoutControlItemDateDoDoklad.Location = New System.Drawing.Point(195, 30)
        Me.LayoutControlItemDateDoDoklad.Name = "LayoutControlItemDateDoDoklad"
        Me.LayoutControlItemDateDoDoklad.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItemDateDoDoklad.Text = "do dátumu"
        Me.LayoutControlItemDateDoDoklad.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLookUpEditOrgJed
        '
        Me.BLookUpEditOrgJed.DajLenPrezeranie = False
        Me.BLookUpEditOrgJed.DetailMember = Nothing
        Me.BLookUpEditOrgJed.EditValueObject = Nothing
        Me.BLookUpEditOrgJed.EnterIndex = 0
        Me.BLookUpEditOrgJed.EnterStop = False
        Me.BLookUpEditOrgJed.Funkcie = Nothing
        Me.BLookUpEditOrgJed.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditOrgJed.Location = New System.Drawing.Point(79, 5)
        Me.BLookUpEditOrgJed.Name = "BLookUpEditOrgJed"
        Me.BLookUpEditOrgJed.NoCriteriaAutoHodnota = False
        Me.BLookUpEditOrgJed.NoUpAndDown = True
        Me.BLookUpEditOrgJed.ParentObject = Nothing
        Me.BLookUpEditOrgJed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditOrgJed.Size = New System.Drawing.Size(312, 20)
        Me.BLookUpEditOrgJed.StyleController = Me.BLayoutControl1
        Me.BLookUpEditOrgJed.TabIndex = 28
        Me.BLookUpEditOrgJed.VypniEditTlacitka = False
        Me.BLookUpEditOrgJed.VypniGridTlacitko = False
        Me.BLookUpEditOrgJed.VypniNovy = False
        Me.BLookUpEditOrgJed.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemSkupinaHS
        '
        Me.LayoutControlItemSkupinaHS.Control = Me.BLookUpEditOrgJed
        Me.LayoutControlItemSkupinaHS.CustomizationFormText = "Skupina HS"
        Me.LayoutControlItemSkupinaHS.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSkupinaHS.Name = "LayoutControlItemSkupinaHS"
        Me.LayoutControlItemSkupinaHS.Size = New System.Drawing.Size(396, 30)
        Me.LayoutControlItemSkupinaHS.Text = "Org.jed."
        Me.LayoutControlItemSkupinaHS.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava0
        '
        Me.BCalcEditZlava0.EnterIndex = 0
        Me.BCalcEditZlava0.EnterStop = False
        Me.BCalcEditZlava0.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava0.Location = New System.Drawing.Point(79, 95)
        Me.BCalcEditZlava0.Name = "BCalcEditZlava0"
        Me.BCalcEditZlava0.NemenitDisabledColor = False
        Me.BCalcEditZlava0.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava0.NezobrazovatNulu = False
        Me.BCalcEditZlava0.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava0.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava0.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava0.TabIndex = 29
        Me.BCalcEditZlava0.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava0
        '
        Me.BLayoutControlItemZlava0.Control = Me.BCalcEditZlava0
        Me.BLayoutControlItemZlava0.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemZlava0.Name = "BLayoutControlItemZlava0"
        Me.BLayoutControlItemZlava0.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava0.Text = "Zľava 0-4,9%"
        Me.BLayoutControlItemZlava0.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava5_10
        '
        Me.BCalcEditZlava5_10.EnterIndex = 0
        Me.BCalcEditZlava5_10.EnterStop = False
        Me.BCalcEditZlava5_10.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava5_10.Location = New System.Drawing.Point(79, 125)
        Me.BCalcEditZlava5_10.Name = "BCalcEditZlava5_10"
        Me.BCalcEditZlava5_10.NemenitDisabledColor = False
        Me.BCalcEditZlava5_10.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava5_10.NezobrazovatNulu = False
        Me.BCalcEditZlava5_10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava5_10.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava5_10.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava5_10.TabIndex = 29
        Me.BCalcEditZlava5_10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava5_10
        '
        Me.BLayoutControlItemZlava5_10.Control = Me.BCalcEditZlava5_10
        Me.BLayoutControlItemZlava5_10.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava5_10.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemZlava5_10.Name = "BLayoutControlItemZlava5_10"
        Me.BLayoutControlItemZlava5_10.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava5_10.Text = "5,0-10,0%"
        Me.BLayoutControlItemZlava5_10.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava10_20
        '
        Me.BCalcEditZlava10_20.EnterIndex = 0
        Me.BCalcEditZlava10_20.EnterStop = False
        Me.BCalcEditZlava10_20.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava10_20.Location = New System.Drawing.Point(79, 155)
        Me.BCalcEditZlava10_20.Name = "BCalcEditZlava10_20"
        Me.BCalcEditZlava10_20.NemenitDisabledColor = False
        Me.BCalcEditZlava10_20.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava10_20.NezobrazovatNulu = False
        Me.BCalcEditZlava10_20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava10_20.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava10_20.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava10_20.TabIndex = 29
        Me.BCalcEditZlava10_20.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava10_20
        '
        Me.BLayoutControlItemZlava10_20.Control = Me.BCalcEditZlava10_20
        Me.BLayoutControlItemZlava10_20.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava10_20.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItemZlava10_20.Name = "BLayoutControlItemZlava10_20"
        Me.BLayoutControlItemZlava10_20.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava10_20.Text = "10,1-20,0%"
        Me.BLayoutControlItemZlava10_20.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava20_29
        '
        Me.BCalcEditZlava20_29.EnterIndex = 0
        Me.BCalcEditZlava20_29.EnterStop = False
        Me.BCalcEditZlava20_29.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava20_29.Location = New System.Drawing.Point(79, 185)
        Me.BCalcEditZlava20_29.Name = "BCalcEditZlava20_29"
        Me.BCalcEditZlava20_29.NemenitDisabledColor = False
        Me.BCalcEditZlava20_29.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava20_29.NezobrazovatNulu = False
        Me.BCalcEditZlava20_29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava20_29.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava20_29.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava20_29.TabIndex = 29
        Me.BCalcEditZlava20_29.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava20_29
        '
        Me.BLayoutControlItemZlava20_29.Control = Me.BCalcEditZlava20_29
        Me.BLayoutControlItemZlava20_29.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava20_29.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItemZlava20_29.Name = "BLayoutControlItemZlava20_29"
        Me.BLayoutControlItemZlava20_29.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava20_29.Text = "20,1-29,9%"
        Me.BLayoutControlItemZlava20_29.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava30_31
        '
        Me.BCalcEditZlava30_31.EnterIndex = 0
        Me.BCalcEditZlava30_31.EnterStop = False
        Me.BCalcEditZlava30_31.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava30_31.Location = New System.Drawing.Point(79, 215)
        Me.BCalcEditZlava30_31.Name = "BCalcEditZlava30_31"
        Me.BCalcEditZlava30_31.NemenitDisabledColor = False
        Me.BCalcEditZlava30_31.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava30_31.NezobrazovatNulu = False
        Me.BCalcEditZlava30_31.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava30_31.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava30_31.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava30_31.TabIndex = 29
        Me.BCalcEditZlava30_31.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava30_31
        '
        Me.BLayoutControlItemZlava30_31.Control = Me.BCalcEditZlava30_31
        Me.BLayoutControlItemZlava30_31.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava30_31.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItemZlava30_31.Name = "BLayoutControlItemZlava30_31"
        Me.BLayoutControlItemZlava30_31.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava30_31.Text = "30,0-31,9%"
        Me.BLayoutControlItemZlava30_31.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava32_34
        '
        Me.BCalcEditZlava32_34.EnterIndex = 0
        Me.BCalcEditZlava32_34.EnterStop = False
        Me.BCalcEditZlava32_34.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava32_34.Location = New System.Drawing.Point(79, 245)
        Me.BCalcEditZlava32_34.Name = "BCalcEditZlava32_34"
        Me.BCalcEditZlava32_34.NemenitDisabledColor = False
        Me.BCalcEditZlava32_34.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava32_34.NezobrazovatNulu = False
        Me.BCalcEditZlava32_34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava32_34.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava32_34.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava32_34.TabIndex = 29
        Me.BCalcEditZlava32_34.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava32_34
        '
        Me.BLayoutControlItemZlava32_34.Control = Me.BCalcEditZlava32_34
        Me.BLayoutControlItemZlava32_34.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava32_34.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItemZlava32_34.Name = "BLayoutControlItemZlava32_34"
        Me.BLayoutControlItemZlava32_34.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava32_34.Text = "32,0-34,9%"
        Me.BLayoutControlItemZlava32_34.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava35_36
        '
        Me.BCalcEditZlava35_36.EnterIndex = 0
        Me.BCalcEditZlava35_36.EnterStop = False
        Me.BCalcEditZlava35_36.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava35_36.Location = New System.Drawing.Point(79, 275)
        Me.BCalcEditZlava35_36.Name = "BCalcEditZlava35_36"
        Me.BCalcEditZlava35_36.NemenitDisabledColor = False
        Me.BCalcEditZlava35_36.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava35_36.NezobrazovatNulu = False
        Me.BCalcEditZlava35_36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava35_36.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava35_36.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava35_36.TabIndex = 29
        Me.BCalcEditZlava35_36.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava35_36
        '
        Me.BLayoutControlItemZlava35_36.Control = Me.BCalcEditZlava35_36
        Me.BLayoutControlItemZlava35_36.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava35_36.Location = New System.Drawing.Point(0, 270)
        Me.BLayoutControlItemZlava35_36.Name = "BLayoutControlItemZlava35_36"
        Me.BLayoutControlItemZlava35_36.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava35_36.Text = "35,0-36,9%"
        Me.BLayoutControlItemZlava35_36.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava37_39
        '
        Me.BCalcEditZlava37_39.EnterIndex = 0
        Me.BCalcEditZlava37_39.EnterStop = False
        Me.BCalcEditZlava37_39.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava37_39.Location = New System.Drawing.Point(79, 305)
        Me.BCalcEditZlava37_39.Name = "BCalcEditZlava37_39"
        Me.BCalcEditZlava37_39.NemenitDisabledColor = False
        Me.BCalcEditZlava37_39.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava37_39.NezobrazovatNulu = False
        Me.BCalcEditZlava37_39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava37_39.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava37_39.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava37_39.TabIndex = 29
        Me.BCalcEditZlava37_39.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava37_39
        '
        Me.BLayoutControlItemZlava37_39.Control = Me.BCalcEditZlava37_39
        Me.BLayoutControlItemZlava37_39.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava37_39.Location = New System.Drawing.Point(0, 300)
        Me.BLayoutControlItemZlava37_39.Name = "BLayoutControlItemZlava37_39"
        Me.BLayoutControlItemZlava37_39.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava37_39.Text = "37,0-39,9%"
        Me.BLayoutControlItemZlava37_39.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZlava40_99
        '
        Me.BCalcEditZlava40_99.EnterIndex = 0
        Me.BCalcEditZlava40_99.EnterStop = False
        Me.BCalcEditZlava40_99.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZlava40_99.Location = New System.Drawing.Point(79, 335)
        Me.BCalcEditZlava40_99.Name = "BCalcEditZlava40_99"
        Me.BCalcEditZlava40_99.NemenitDisabledColor = False
        Me.BCalcEditZlava40_99.NezobrazovatKalkulacku = True
        Me.BCalcEditZlava40_99.NezobrazovatNulu = False
        Me.BCalcEditZlava40_99.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZlava40_99.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZlava40_99.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlava40_99.TabIndex = 29
        Me.BCalcEditZlava40_99.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava40_99
        '
        Me.BLayoutControlItemZlava40_99.Control = Me.BCalcEditZlava40_99
        Me.BLayoutControlItemZlava40_99.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZlava40_99.Location = New System.Drawing.Point(0, 330)
        Me.BLayoutControlItemZlava40_99.Name = "BLayoutControlItemZlava40_99"
        Me.BLayoutControlItemZlava40_99.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZlava40_99.Text = "40,0-99,9%"
        Me.BLayoutControlItemZlava40_99.TextSize = New System.Drawing.Size(69, 13)
        '
        'BCalcEditZaplateneVsplatnosti
        '
        Me.BCalcEditZaplateneVsplatnosti.EnterIndex = 0
        Me.BCalcEditZaplateneVsplatnosti.EnterStop = False
        Me.BCalcEditZaplateneVsplatnosti.HodnotaAutomatickyPamatat = True
        Me.BCalcEditZaplateneVsplatnosti.Location = New System.Drawing.Point(79, 365)
        Me.BCalcEditZaplateneVsplatnosti.Name = "BCalcEditZaplateneVsplatnosti"
        Me.BCalcEditZaplateneVsplatnosti.NemenitDisabledColor = False
        Me.BCalcEditZaplateneVsplatnosti.NezobrazovatKalkulacku = True
        Me.BCalcEditZaplateneVsplatnosti.NezobrazovatNulu = False
        Me.BCalcEditZaplateneVsplatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZaplateneVsplatnosti.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditZaplateneVsplatnosti.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaplateneVsplatnosti.TabIndex = 29
        Me.BCalcEditZaplateneVsplatnosti.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZaplateneVsplatnosti
        '
        Me.BLayoutControlItemZaplateneVsplatnosti.Control = Me.BCalcEditZaplateneVsplatnosti
        Me.BLayoutControlItemZaplateneVsplatnosti.CustomizationFormText = "0-1"
        Me.BLayoutControlItemZaplateneVsplatnosti.Location = New System.Drawing.Point(0, 360)
        Me.BLayoutControlItemZaplateneVsplatnosti.Name = "BLayoutControlItemZaplateneVsplatnosti"
        Me.BLayoutControlItemZaplateneVsplatnosti.Size = New System.Drawing.Size(134, 30)
        Me.BLayoutControlItemZaplateneVsplatnosti.Text = "V splatnosti %"
        Me.BLayoutControlItemZaplateneVsplatnosti.TextSize = New System.Drawing.Size(69, 13)
        '
        'BDateEditOdUhrada
        '
        Me.BDateEditOdUhrada.EditValue = Nothing
        Me.BDateEditOdUhrada.EnterIndex = 0
        Me.BDateEditOdUhrada.EnterStop = False
        Me.BDateEditOdUhrada.HodnotaAutomatickyPamatat = True
        Me.BDateEditOdUhrada.Location = New System.Drawing.Point(79, 65)
        Me.BDateEditOdUhrada.Name = "BDateEditOdUhrada"
        Me.BDateEditOdUhrada.NoUpAndDown = True
        Me.BDateEditOdUhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdUhrada.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdUhrada.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditOdUhrada.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditOdUhrada.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdUhrada.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdUhrada.Size = New System.Drawing.Size(111, 20)
        Me.BDateEditOdUhrada.StyleController = Me.BLayoutControl1
        Me.BDateEditOdUhrada.TabIndex = 7
        '
        'LayoutControlItemDateOdUhrada
        '
        Me.LayoutControlItemDateOdUhrada.Control = Me.BDateEditOdUhrada
        Me.LayoutControlItemDateOdUhrada.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemDateOdUhrada.CustomizationFormText = "Od"
        Me.LayoutControlItemDateOdUhrada.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemDateOdUhrada.MinSize = New System.Drawing.Size(105, 30)
        Me.LayoutControlItemDateOdUhrada.Name = "LayoutControlItemDateOdUhrada"
        Me.LayoutControlItemDateOdUhrada.Size = New System.Drawing.Size(195, 30)
        Me.LayoutControlItemDateOdUhrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDateOdUhrada.Text = "Úhrady od"
        Me.LayoutControlItemDateOdUhrada.TextSize = New System.Drawing.Size(69, 13)
        '
        'BDateEditDoUhrada
        '
        Me.BDateEditDoUhrada.EditValue = Nothing
        Me.BDateEditDoUhrada.EnterIndex = 0
        Me.BDateEditDoUhrada.EnterStop = False
        Me.BDateEditDoUhrada.HodnotaAutomatickyPamatat = True
        Me.BDateEditDoUhrada.Location = New System.Drawing.Point(274, 65)
        Me.BDateEditDoUhrada.Name = "BDateEditDoUhrada"
        Me.BDateEditDoUhrada.NoUpAndDown = True
        Me.BDateEditDoUhrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDoUhrada.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDoUhrada.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDoUhrada.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDoUhrada.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDoUhrada.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDoUhrada.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDoUhrada.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDoUhrada.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditDoUhrada.StyleController = Me.BLayoutControl1
        Me.BDateEditDoUhrada.TabIndex = 8
        '
        'LayoutControlItemDateDoUhrada
        '
        Me.LayoutControlItemDateDoUhrada.Control = Me.BDateEditDoUhrada
        Me.LayoutControlItemDateDoUhrada.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemDateDoUhrada.CustomizationFormText = "Do"
        Me.LayoutControlItemDateDoUhrada.Location = New System.Drawing.Point(195, 60)
        Me.LayoutControlItemDateDoUhrada.Name = "LayoutControlItemDateDoUhrada"
        Me.LayoutControlItemDateDoUhrada.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItemDateDoUhrada.Text = "do dátumu"
        Me.LayoutControlItemDateDoUhrada.TextSize = New System.Drawing.Size(69, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(396, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(205, 390)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(134, 90)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(262, 300)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'CheckEditFajkaDL
        '
        Me.CheckEditFajkaDL.Location = New System.Drawing.Point(5, 395)
        Me.CheckEditFajkaDL.Name = "CheckEditFajkaDL"
        Me.CheckEditFajkaDL.Properties.Caption = "Organizačné jednotky z prevádzky, ak je vyplnená. Inak z organizácie."
        Me.CheckEditFajkaDL.Size = New System.Drawing.Size(591, 20)
        Me.CheckEditFajkaDL.StyleController = Me.BLayoutControl1
        Me.CheckEditFajkaDL.TabIndex = 6
        '
        'LayoutControlItemFajkaDL
        '
        Me.LayoutControlItemFajkaDL.Control = Me.CheckEditFajkaDL
        Me.LayoutControlItemFajkaDL.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaDL.CustomizationFormText = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItemFajkaDL.Name = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemFajkaDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaDL.TextVisible = False
        '
        'TlacakProvizie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakProvizie"
        Me.Size = New System.Drawing.Size(601, 463)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDoklad.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOdDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoDoklad.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDoDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditOrgJed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkupinaHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava5_10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava5_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava10_20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava10_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava20_29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava20_29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava30_31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava30_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava32_34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava32_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava35_36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava35_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava37_39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava37_39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlava40_99.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava40_99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaplateneVsplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZaplateneVsplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdUhrada.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdUhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOdUhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoUhrada.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDoUhrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDoUhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditFajkaDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditOdDoklad As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateOdDoklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDoDoklad As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateDoDoklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZlava0 As Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditOrgJed As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemSkupinaHS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava0 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZlava5_10 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava10_20 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava20_29 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava30_31 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava32_34 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava35_36 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava37_39 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZlava40_99 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZaplateneVsplatnosti As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemZlava5_10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava10_20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava20_29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava30_31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava32_34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava35_36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava37_39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZlava40_99 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemZaplateneVsplatnosti As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditOdUhrada As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateOdUhrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDoUhrada As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateDoUhrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditFajkaDL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaDL As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
