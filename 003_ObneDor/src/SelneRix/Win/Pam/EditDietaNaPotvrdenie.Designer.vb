Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDietaNaPotvrdenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDietaNaPotvrdenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditMesPot12 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot11 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot09 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot08 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot07 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot06 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot05 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot04 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot03 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot02 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMesPot01 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditMes12 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes11 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes10 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes09 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes08 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes07 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes06 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes05 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes04 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes03 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes02 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditMes01 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UdajePreRZD = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciMeno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciPriezvisko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciRodneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDatumNarodenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UdajePrePotvrdenie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditMesPot12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMesPot01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMes01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdajePreRZD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPriezvisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRodneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDatumNarodenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UdajePrePotvrdenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 444)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(2)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 30)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(432, 30)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot12)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot11)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot10)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot09)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot08)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot07)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot06)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot05)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot04)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot03)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot02)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMesPot01)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes12)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes11)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes10)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes09)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes08)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes07)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes06)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes05)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes04)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes03)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes02)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMes01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1216, 196, 975, 600)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(432, 420)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditMesPot12
        '
        Me.BCheckEditMesPot12.EnterIndex = 0
        Me.BCheckEditMesPot12.EnterStop = False
        Me.BCheckEditMesPot12.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot12.Location = New System.Drawing.Point(288, 144)
        Me.BCheckEditMesPot12.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot12.Name = "BCheckEditMesPot12"
        Me.BCheckEditMesPot12.Properties.Caption = "December"
        Me.BCheckEditMesPot12.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot12.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot12.Size = New System.Drawing.Size(120, 20)
        Me.BCheckEditMesPot12.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot12.TabIndex = 35
        '
        'BCheckEditMesPot11
        '
        Me.BCheckEditMesPot11.EnterIndex = 0
        Me.BCheckEditMesPot11.EnterStop = False
        Me.BCheckEditMesPot11.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot11.Location = New System.Drawing.Point(288, 120)
        Me.BCheckEditMesPot11.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot11.Name = "BCheckEditMesPot11"
        Me.BCheckEditMesPot11.Properties.Caption = "November"
        Me.BCheckEditMesPot11.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot11.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot11.Size = New System.Drawing.Size(120, 20)
        Me.BCheckEditMesPot11.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot11.TabIndex = 34
        '
        'BCheckEditMesPot10
        '
        Me.BCheckEditMesPot10.EditValue = CType(0, Short)
        Me.BCheckEditMesPot10.EnterIndex = 0
        Me.BCheckEditMesPot10.EnterStop = False
        Me.BCheckEditMesPot10.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot10.Location = New System.Drawing.Point(288, 96)
        Me.BCheckEditMesPot10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot10.Name = "BCheckEditMesPot10"
        Me.BCheckEditMesPot10.Properties.Caption = "Október"
        Me.BCheckEditMesPot10.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot10.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot10.Size = New System.Drawing.Size(120, 20)
        Me.BCheckEditMesPot10.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot10.TabIndex = 33
        '
        'BCheckEditMesPot09
        '
        Me.BCheckEditMesPot09.EditValue = CType(0, Short)
        Me.BCheckEditMesPot09.EnterIndex = 0
        Me.BCheckEditMesPot09.EnterStop = False
        Me.BCheckEditMesPot09.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot09.Location = New System.Drawing.Point(288, 72)
        Me.BCheckEditMesPot09.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot09.Name = "BCheckEditMesPot09"
        Me.BCheckEditMesPot09.Properties.Caption = "September"
        Me.BCheckEditMesPot09.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot09.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot09.Size = New System.Drawing.Size(120, 20)
        Me.BCheckEditMesPot09.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot09.TabIndex = 32
        '
        'BCheckEditMesPot08
        '
        Me.BCheckEditMesPot08.EnterIndex = 0
        Me.BCheckEditMesPot08.EnterStop = False
        Me.BCheckEditMesPot08.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot08.Location = New System.Drawing.Point(155, 144)
        Me.BCheckEditMesPot08.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot08.Name = "BCheckEditMesPot08"
        Me.BCheckEditMesPot08.Properties.Caption = "August"
        Me.BCheckEditMesPot08.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot08.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot08.Size = New System.Drawing.Size(129, 20)
        Me.BCheckEditMesPot08.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot08.TabIndex = 31
        '
        'BCheckEditMesPot07
        '
        Me.BCheckEditMesPot07.EnterIndex = 0
        Me.BCheckEditMesPot07.EnterStop = False
        Me.BCheckEditMesPot07.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot07.Location = New System.Drawing.Point(155, 120)
        Me.BCheckEditMesPot07.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot07.Name = "BCheckEditMesPot07"
        Me.BCheckEditMesPot07.Properties.Caption = "Júl"
        Me.BCheckEditMesPot07.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot07.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot07.Size = New System.Drawing.Size(129, 20)
        Me.BCheckEditMesPot07.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot07.TabIndex = 30
        '
        'BCheckEditMesPot06
        '
        Me.BCheckEditMesPot06.EnterIndex = 0
        Me.BCheckEditMesPot06.EnterStop = False
        Me.BCheckEditMesPot06.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot06.Location = New System.Drawing.Point(155, 96)
        Me.BCheckEditMesPot06.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot06.Name = "BCheckEditMesPot06"
        Me.BCheckEditMesPot06.Properties.Caption = "Jún"
        Me.BCheckEditMesPot06.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot06.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot06.Size = New System.Drawing.Size(129, 20)
        Me.BCheckEditMesPot06.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot06.TabIndex = 29
        '
        'BCheckEditMesPot05
        '
        Me.BCheckEditMesPot05.EditValue = CType(0, Short)
        Me.BCheckEditMesPot05.EnterIndex = 0
        Me.BCheckEditMesPot05.EnterStop = False
        Me.BCheckEditMesPot05.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot05.Location = New System.Drawing.Point(155, 72)
        Me.BCheckEditMesPot05.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot05.Name = "BCheckEditMesPot05"
        Me.BCheckEditMesPot05.Properties.Caption = "Máj"
        Me.BCheckEditMesPot05.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot05.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot05.Size = New System.Drawing.Size(129, 20)
        Me.BCheckEditMesPot05.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot05.TabIndex = 28
        '
        'BCheckEditMesPot04
        '
        Me.BCheckEditMesPot04.EnterIndex = 0
        Me.BCheckEditMesPot04.EnterStop = False
        Me.BCheckEditMesPot04.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot04.Location = New System.Drawing.Point(24, 144)
        Me.BCheckEditMesPot04.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot04.Name = "BCheckEditMesPot04"
        Me.BCheckEditMesPot04.Properties.Caption = "Apríl"
        Me.BCheckEditMesPot04.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot04.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot04.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMesPot04.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot04.TabIndex = 27
        '
        'BCheckEditMesPot03
        '
        Me.BCheckEditMesPot03.EnterIndex = 0
        Me.BCheckEditMesPot03.EnterStop = False
        Me.BCheckEditMesPot03.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot03.Location = New System.Drawing.Point(24, 120)
        Me.BCheckEditMesPot03.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot03.Name = "BCheckEditMesPot03"
        Me.BCheckEditMesPot03.Properties.Caption = "Marec"
        Me.BCheckEditMesPot03.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot03.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot03.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMesPot03.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot03.TabIndex = 26
        '
        'BCheckEditMesPot02
        '
        Me.BCheckEditMesPot02.EnterIndex = 0
        Me.BCheckEditMesPot02.EnterStop = False
        Me.BCheckEditMesPot02.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot02.Location = New System.Drawing.Point(24, 96)
        Me.BCheckEditMesPot02.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot02.Name = "BCheckEditMesPot02"
        Me.BCheckEditMesPot02.Properties.Caption = "Február"
        Me.BCheckEditMesPot02.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot02.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot02.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMesPot02.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot02.TabIndex = 25
        '
        'BCheckEditMesPot01
        '
        Me.BCheckEditMesPot01.EditValue = CType(0, Short)
        Me.BCheckEditMesPot01.EnterIndex = 0
        Me.BCheckEditMesPot01.EnterStop = False
        Me.BCheckEditMesPot01.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMesPot01.Location = New System.Drawing.Point(24, 72)
        Me.BCheckEditMesPot01.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMesPot01.Name = "BCheckEditMesPot01"
        Me.BCheckEditMesPot01.Properties.Caption = "Január"
        Me.BCheckEditMesPot01.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.BCheckEditMesPot01.Properties.DisplayFormat.FormatString = "n1"
        Me.BCheckEditMesPot01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCheckEditMesPot01.Properties.DisplayValueChecked = "1"
        Me.BCheckEditMesPot01.Properties.DisplayValueUnchecked = "0"
        Me.BCheckEditMesPot01.Properties.EditFormat.FormatString = "n1"
        Me.BCheckEditMesPot01.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCheckEditMesPot01.Properties.ValueChecked = CType(1, Short)
        Me.BCheckEditMesPot01.Properties.ValueGrayed = CType(0, Short)
        Me.BCheckEditMesPot01.Properties.ValueUnchecked = CType(0, Short)
        Me.BCheckEditMesPot01.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMesPot01.StyleController = Me.BLayoutControl1
        Me.BCheckEditMesPot01.TabIndex = 24
        '
        'BDateEditDatumNarodenia
        '
        Me.BDateEditDatumNarodenia.EditValue = Nothing
        Me.BDateEditDatumNarodenia.EnterIndex = 0
        Me.BDateEditDatumNarodenia.EnterStop = False
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.Location = New System.Drawing.Point(151, 240)
        Me.BDateEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = True
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Calculator)})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Calculator)})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNarodenia.Size = New System.Drawing.Size(257, 20)
        Me.BDateEditDatumNarodenia.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumNarodenia.TabIndex = 23
        '
        'BTextEditRodneCislo
        '
        Me.BTextEditRodneCislo.EnterIndex = 0
        Me.BTextEditRodneCislo.EnterStop = False
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditRodneCislo.Location = New System.Drawing.Point(151, 264)
        Me.BTextEditRodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = True
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCislo.Size = New System.Drawing.Size(257, 20)
        Me.BTextEditRodneCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditRodneCislo.TabIndex = 22
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterStop = False
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        Me.BTextEditPriezvisko.Location = New System.Drawing.Point(151, 216)
        Me.BTextEditPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezvisko.Size = New System.Drawing.Size(257, 20)
        Me.BTextEditPriezvisko.StyleController = Me.BLayoutControl1
        Me.BTextEditPriezvisko.TabIndex = 20
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        Me.BTextEditMeno.Location = New System.Drawing.Point(151, 192)
        Me.BTextEditMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.Size = New System.Drawing.Size(257, 20)
        Me.BTextEditMeno.StyleController = Me.BLayoutControl1
        Me.BTextEditMeno.TabIndex = 19
        '
        'BCheckEditMes12
        '
        Me.BCheckEditMes12.EnterIndex = 0
        Me.BCheckEditMes12.EnterStop = False
        Me.BCheckEditMes12.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes12.Location = New System.Drawing.Point(283, 360)
        Me.BCheckEditMes12.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes12.Name = "BCheckEditMes12"
        Me.BCheckEditMes12.Properties.Caption = "December"
        Me.BCheckEditMes12.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditMes12.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes12.TabIndex = 18
        '
        'BCheckEditMes11
        '
        Me.BCheckEditMes11.EnterIndex = 0
        Me.BCheckEditMes11.EnterStop = False
        Me.BCheckEditMes11.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes11.Location = New System.Drawing.Point(283, 336)
        Me.BCheckEditMes11.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes11.Name = "BCheckEditMes11"
        Me.BCheckEditMes11.Properties.Caption = "November"
        Me.BCheckEditMes11.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditMes11.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes11.TabIndex = 17
        '
        'BCheckEditMes10
        '
        Me.BCheckEditMes10.EnterIndex = 0
        Me.BCheckEditMes10.EnterStop = False
        Me.BCheckEditMes10.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes10.Location = New System.Drawing.Point(283, 312)
        Me.BCheckEditMes10.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes10.Name = "BCheckEditMes10"
        Me.BCheckEditMes10.Properties.Caption = "Október"
        Me.BCheckEditMes10.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditMes10.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes10.TabIndex = 16
        '
        'BCheckEditMes09
        '
        Me.BCheckEditMes09.EnterIndex = 0
        Me.BCheckEditMes09.EnterStop = False
        Me.BCheckEditMes09.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes09.Location = New System.Drawing.Point(283, 288)
        Me.BCheckEditMes09.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes09.Name = "BCheckEditMes09"
        Me.BCheckEditMes09.Properties.Caption = "September"
        Me.BCheckEditMes09.Size = New System.Drawing.Size(125, 20)
        Me.BCheckEditMes09.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes09.TabIndex = 15
        '
        'BCheckEditMes08
        '
        Me.BCheckEditMes08.EnterIndex = 0
        Me.BCheckEditMes08.EnterStop = False
        Me.BCheckEditMes08.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes08.Location = New System.Drawing.Point(155, 360)
        Me.BCheckEditMes08.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes08.Name = "BCheckEditMes08"
        Me.BCheckEditMes08.Properties.Caption = "August"
        Me.BCheckEditMes08.Size = New System.Drawing.Size(124, 20)
        Me.BCheckEditMes08.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes08.TabIndex = 14
        '
        'BCheckEditMes07
        '
        Me.BCheckEditMes07.EnterIndex = 0
        Me.BCheckEditMes07.EnterStop = False
        Me.BCheckEditMes07.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes07.Location = New System.Drawing.Point(155, 336)
        Me.BCheckEditMes07.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes07.Name = "BCheckEditMes07"
        Me.BCheckEditMes07.Properties.Caption = "Júl"
        Me.BCheckEditMes07.Size = New System.Drawing.Size(124, 20)
        Me.BCheckEditMes07.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes07.TabIndex = 13
        '
        'BCheckEditMes06
        '
        Me.BCheckEditMes06.EnterIndex = 0
        Me.BCheckEditMes06.EnterStop = False
        Me.BCheckEditMes06.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes06.Location = New System.Drawing.Point(155, 312)
        Me.BCheckEditMes06.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes06.Name = "BCheckEditMes06"
        Me.BCheckEditMes06.Properties.Caption = "Jún"
        Me.BCheckEditMes06.Size = New System.Drawing.Size(124, 20)
        Me.BCheckEditMes06.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes06.TabIndex = 12
        '
        'BCheckEditMes05
        '
        Me.BCheckEditMes05.EnterIndex = 0
        Me.BCheckEditMes05.EnterStop = False
        Me.BCheckEditMes05.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes05.Location = New System.Drawing.Point(155, 288)
        Me.BCheckEditMes05.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes05.Name = "BCheckEditMes05"
        Me.BCheckEditMes05.Properties.Caption = "Máj"
        Me.BCheckEditMes05.Size = New System.Drawing.Size(124, 20)
        Me.BCheckEditMes05.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes05.TabIndex = 11
        '
        'BCheckEditMes04
        '
        Me.BCheckEditMes04.EnterIndex = 0
        Me.BCheckEditMes04.EnterStop = False
        Me.BCheckEditMes04.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes04.Location = New System.Drawing.Point(24, 360)
        Me.BCheckEditMes04.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes04.Name = "BCheckEditMes04"
        Me.BCheckEditMes04.Properties.Caption = "Apríl"
        Me.BCheckEditMes04.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMes04.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes04.TabIndex = 10
        '
        'BCheckEditMes03
        '
        Me.BCheckEditMes03.EnterIndex = 0
        Me.BCheckEditMes03.EnterStop = False
        Me.BCheckEditMes03.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes03.Location = New System.Drawing.Point(24, 336)
        Me.BCheckEditMes03.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes03.Name = "BCheckEditMes03"
        Me.BCheckEditMes03.Properties.Caption = "Marec"
        Me.BCheckEditMes03.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMes03.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes03.TabIndex = 9
        '
        'BCheckEditMes02
        '
        Me.BCheckEditMes02.EnterIndex = 0
        Me.BCheckEditMes02.EnterStop = False
        Me.BCheckEditMes02.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes02.Location = New System.Drawing.Point(24, 312)
        Me.BCheckEditMes02.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes02.Name = "BCheckEditMes02"
        Me.BCheckEditMes02.Properties.Caption = "Február"
        Me.BCheckEditMes02.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMes02.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes02.TabIndex = 8
        '
        'BCheckEditMes01
        '
        Me.BCheckEditMes01.EnterIndex = 0
        Me.BCheckEditMes01.EnterStop = False
        Me.BCheckEditMes01.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMes01.Location = New System.Drawing.Point(24, 288)
        Me.BCheckEditMes01.MenuManager = Me.BarManagerEdit
        Me.BCheckEditMes01.Name = "BCheckEditMes01"
        Me.BCheckEditMes01.Properties.Caption = "Január"
        Me.BCheckEditMes01.Size = New System.Drawing.Size(127, 20)
        Me.BCheckEditMes01.StyleController = Me.BLayoutControl1
        Me.BCheckEditMes01.TabIndex = 7
        '
        'BCalcEdit1
        '
        Me.BCalcEdit1.EnterIndex = 0
        Me.BCalcEdit1.EnterStop = False
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit1.Location = New System.Drawing.Point(151, 48)
        Me.BCalcEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEdit1.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NemenitDisabledColor = False
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Calculator)})
        Me.BCalcEdit1.Size = New System.Drawing.Size(133, 20)
        Me.BCalcEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1.TabIndex = 6
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        Me.BTextEdit2.Location = New System.Drawing.Point(151, 48)
        Me.BTextEdit2.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEdit2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.Size = New System.Drawing.Size(121, 20)
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabIndex = 5
        '
        'BTextEdit1
        '
        Me.BTextEdit1.Enabled = False
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.Location = New System.Drawing.Point(139, 12)
        Me.BTextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.Size = New System.Drawing.Size(281, 20)
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabIndex = 4
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEdit2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItem2.Text = "Kalendárne mesiace"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(115, 13)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.UdajePreRZD, Me.UdajePrePotvrdenie, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(432, 420)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEdit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(412, 24)
        Me.BLayoutControlItem1.Text = "Meno dieťaťa"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(115, 13)
        '
        'UdajePreRZD
        '
        Me.UdajePreRZD.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.lciMeno, Me.lciPriezvisko, Me.lciRodneCislo, Me.lciDatumNarodenia})
        Me.UdajePreRZD.Location = New System.Drawing.Point(0, 168)
        Me.UdajePreRZD.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirectionGroup.Column
        Me.UdajePreRZD.Name = "UdajePreRZD"
        Me.UdajePreRZD.Size = New System.Drawing.Size(412, 216)
        Me.UdajePreRZD.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditMes01
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditMes02
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditMes03
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditMes04
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditMes05
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(131, 96)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(128, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditMes06
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(131, 120)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(128, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditMes07
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(131, 144)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(128, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditMes08
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(131, 168)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(128, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCheckEditMes09
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(259, 96)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem12.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditMes10
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(259, 120)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCheckEditMes11
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(259, 144)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem14.TextVisible = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCheckEditMes12
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(259, 168)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'lciMeno
        '
        Me.lciMeno.Control = Me.BTextEditMeno
        Me.lciMeno.Location = New System.Drawing.Point(0, 0)
        Me.lciMeno.Name = "lciMeno"
        Me.lciMeno.Size = New System.Drawing.Size(388, 24)
        Me.lciMeno.Text = "Meno"
        Me.lciMeno.TextSize = New System.Drawing.Size(115, 13)
        '
        'lciPriezvisko
        '
        Me.lciPriezvisko.Control = Me.BTextEditPriezvisko
        Me.lciPriezvisko.Location = New System.Drawing.Point(0, 24)
        Me.lciPriezvisko.Name = "lciPriezvisko"
        Me.lciPriezvisko.Size = New System.Drawing.Size(388, 24)
        Me.lciPriezvisko.Text = "Priezvisko"
        Me.lciPriezvisko.TextSize = New System.Drawing.Size(115, 13)
        '
        'lciRodneCislo
        '
        Me.lciRodneCislo.Control = Me.BTextEditRodneCislo
        Me.lciRodneCislo.Location = New System.Drawing.Point(0, 72)
        Me.lciRodneCislo.Name = "lciRodneCislo"
        Me.lciRodneCislo.Size = New System.Drawing.Size(388, 24)
        Me.lciRodneCislo.Text = "Rodné číslo"
        Me.lciRodneCislo.TextSize = New System.Drawing.Size(115, 13)
        '
        'lciDatumNarodenia
        '
        Me.lciDatumNarodenia.Control = Me.BDateEditDatumNarodenia
        Me.lciDatumNarodenia.Location = New System.Drawing.Point(0, 48)
        Me.lciDatumNarodenia.Name = "lciDatumNarodenia"
        Me.lciDatumNarodenia.Size = New System.Drawing.Size(388, 24)
        Me.lciDatumNarodenia.Text = "Dátum narodenia"
        Me.lciDatumNarodenia.TextSize = New System.Drawing.Size(115, 13)
        '
        'UdajePrePotvrdenie
        '
        Me.UdajePrePotvrdenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3, Me.EmptySpaceItem2, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BLayoutControlItem26, Me.BLayoutControlItem27})
        Me.UdajePrePotvrdenie.Location = New System.Drawing.Point(0, 24)
        Me.UdajePrePotvrdenie.Name = "UdajePrePotvrdenie"
        Me.UdajePrePotvrdenie.Size = New System.Drawing.Size(412, 144)
        Me.UdajePrePotvrdenie.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEdit1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(264, 24)
        Me.BLayoutControlItem3.Text = "Suma daňového bonusu"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(115, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(264, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(124, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditMesPot01
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCheckEditMesPot02
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCheckEditMesPot03
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditMesPot04
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCheckEditMesPot05
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(131, 24)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BCheckEditMesPot06
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(131, 48)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BCheckEditMesPot07
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(131, 72)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BCheckEditMesPot08
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(131, 96)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(133, 24)
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCheckEditMesPot09
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(264, 24)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BCheckEditMesPot10
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(264, 48)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BCheckEditMesPot11
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(264, 72)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem26.TextVisible = False
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BCheckEditMesPot12
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(264, 96)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem27.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 384)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(412, 16)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDietaNaPotvrdenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(432, 474)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "EditDietaNaPotvrdenie"
        Me.Text = "Dieťa pre nárok na DB"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditMesPot12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMesPot01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMes01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdajePreRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPriezvisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRodneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDatumNarodenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UdajePrePotvrdenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BCalcEdit1 As Fw.Win.bCalcEdit
    Friend WithEvents BTextEdit2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UdajePreRZD As Fw.Win.bLayoutControlGroup
    Friend WithEvents UdajePrePotvrdenie As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditMes12 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes11 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes10 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes09 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes08 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes07 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes06 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes05 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes04 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes03 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes02 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMes01 As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRodneCislo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPriezvisko As Fw.Win.bTextEdit
    Friend WithEvents BTextEditMeno As Fw.Win.bTextEdit
    Friend WithEvents lciMeno As Fw.Win.bLayoutControlItem
    Friend WithEvents lciPriezvisko As Fw.Win.bLayoutControlItem
    Friend WithEvents lciRodneCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumNarodenia As Fw.Win.bDateEdit
    Friend WithEvents lciDatumNarodenia As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditMesPot12 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot11 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot10 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot09 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot08 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot07 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot06 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot05 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot04 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot03 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot02 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMesPot01 As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem27 As Fw.Win.bLayoutControlItem
End Class
End Namespace
