Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditAnalyzaOdmenovania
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAnalyzaOdmenovania))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditHodnotaDO_4 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaOD_4 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaDO_3 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaOD_3 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaDO_2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaOD_2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditQ4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditQ3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditQ2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditHodnotaDO_1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnotaOD_1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditQ1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditTypAnalyzy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckedComboBoxEditMesiac = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CheckedComboBoxEditStredisko = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutStredisko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgKvartil = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditHodnotaDO_4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaOD_4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaDO_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaOD_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaDO_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaOD_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditQ4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditQ3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditQ2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaDO_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnotaOD_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditQ1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypAnalyzy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgKvartil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 285)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(455, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType((System.Drawing.FontStyle.Regular Or System.Drawing.FontStyle.Bold), System.Drawing.FontStyle)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaDO_4)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaOD_4)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaDO_3)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaOD_3)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaDO_2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaOD_2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditQ4)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditQ3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditQ2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaDO_1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnotaOD_1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditQ1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypAnalyzy)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditStredisko)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutStredisko})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(844, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(455, 261)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditHodnotaDO_4
        '
        Me.BCalcEditHodnotaDO_4.EnterIndex = 0
        Me.BCalcEditHodnotaDO_4.EnterStop = False
        Me.BCalcEditHodnotaDO_4.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaDO_4.Location = New System.Drawing.Point(363, 189)
        Me.BCalcEditHodnotaDO_4.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaDO_4.Name = "BCalcEditHodnotaDO_4"
        Me.BCalcEditHodnotaDO_4.NemenitDisabledColor = False
        Me.BCalcEditHodnotaDO_4.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaDO_4.NezobrazovatNulu = False
        Me.BCalcEditHodnotaDO_4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaDO_4.Size = New System.Drawing.Size(68, 20)
        Me.BCalcEditHodnotaDO_4.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaDO_4.TabIndex = 134
        Me.BCalcEditHodnotaDO_4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaOD_4
        '
        Me.BCalcEditHodnotaOD_4.EnterIndex = 0
        Me.BCalcEditHodnotaOD_4.EnterStop = False
        Me.BCalcEditHodnotaOD_4.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaOD_4.Location = New System.Drawing.Point(216, 189)
        Me.BCalcEditHodnotaOD_4.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaOD_4.Name = "BCalcEditHodnotaOD_4"
        Me.BCalcEditHodnotaOD_4.NemenitDisabledColor = False
        Me.BCalcEditHodnotaOD_4.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaOD_4.NezobrazovatNulu = False
        Me.BCalcEditHodnotaOD_4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaOD_4.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditHodnotaOD_4.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaOD_4.TabIndex = 133
        Me.BCalcEditHodnotaOD_4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaDO_3
        '
        Me.BCalcEditHodnotaDO_3.EnterIndex = 0
        Me.BCalcEditHodnotaDO_3.EnterStop = False
        Me.BCalcEditHodnotaDO_3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaDO_3.Location = New System.Drawing.Point(363, 165)
        Me.BCalcEditHodnotaDO_3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaDO_3.Name = "BCalcEditHodnotaDO_3"
        Me.BCalcEditHodnotaDO_3.NemenitDisabledColor = False
        Me.BCalcEditHodnotaDO_3.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaDO_3.NezobrazovatNulu = False
        Me.BCalcEditHodnotaDO_3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaDO_3.Size = New System.Drawing.Size(68, 20)
        Me.BCalcEditHodnotaDO_3.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaDO_3.TabIndex = 132
        Me.BCalcEditHodnotaDO_3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaOD_3
        '
        Me.BCalcEditHodnotaOD_3.EnterIndex = 0
        Me.BCalcEditHodnotaOD_3.EnterStop = False
        Me.BCalcEditHodnotaOD_3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaOD_3.Location = New System.Drawing.Point(216, 165)
        Me.BCalcEditHodnotaOD_3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaOD_3.Name = "BCalcEditHodnotaOD_3"
        Me.BCalcEditHodnotaOD_3.NemenitDisabledColor = False
        Me.BCalcEditHodnotaOD_3.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaOD_3.NezobrazovatNulu = False
        Me.BCalcEditHodnotaOD_3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaOD_3.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditHodnotaOD_3.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaOD_3.TabIndex = 131
        Me.BCalcEditHodnotaOD_3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaDO_2
        '
        Me.BCalcEditHodnotaDO_2.EnterIndex = 0
        Me.BCalcEditHodnotaDO_2.EnterStop = False
        Me.BCalcEditHodnotaDO_2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaDO_2.Location = New System.Drawing.Point(363, 141)
        Me.BCalcEditHodnotaDO_2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaDO_2.Name = "BCalcEditHodnotaDO_2"
        Me.BCalcEditHodnotaDO_2.NemenitDisabledColor = False
        Me.BCalcEditHodnotaDO_2.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaDO_2.NezobrazovatNulu = False
        Me.BCalcEditHodnotaDO_2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaDO_2.Size = New System.Drawing.Size(68, 20)
        Me.BCalcEditHodnotaDO_2.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaDO_2.TabIndex = 130
        Me.BCalcEditHodnotaDO_2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaOD_2
        '
        Me.BCalcEditHodnotaOD_2.EnterIndex = 0
        Me.BCalcEditHodnotaOD_2.EnterStop = False
        Me.BCalcEditHodnotaOD_2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaOD_2.Location = New System.Drawing.Point(216, 141)
        Me.BCalcEditHodnotaOD_2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaOD_2.Name = "BCalcEditHodnotaOD_2"
        Me.BCalcEditHodnotaOD_2.NemenitDisabledColor = False
        Me.BCalcEditHodnotaOD_2.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaOD_2.NezobrazovatNulu = False
        Me.BCalcEditHodnotaOD_2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaOD_2.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditHodnotaOD_2.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaOD_2.TabIndex = 129
        Me.BCalcEditHodnotaOD_2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditQ4
        '
        Me.BCheckEditQ4.EnterIndex = 0
        Me.BCheckEditQ4.EnterStop = False
        Me.BCheckEditQ4.HodnotaAutomatickyPamatat = False
        Me.BCheckEditQ4.Location = New System.Drawing.Point(24, 189)
        Me.BCheckEditQ4.MenuManager = Me.BarManagerEdit
        Me.BCheckEditQ4.Name = "BCheckEditQ4"
        Me.BCheckEditQ4.Properties.Caption = "4. Kvartil (Q4)"
        Me.BCheckEditQ4.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditQ4.StyleController = Me.BLayoutControl1
        Me.BCheckEditQ4.TabIndex = 128
        '
        'BCheckEditQ3
        '
        Me.BCheckEditQ3.EnterIndex = 0
        Me.BCheckEditQ3.EnterStop = False
        Me.BCheckEditQ3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditQ3.Location = New System.Drawing.Point(24, 165)
        Me.BCheckEditQ3.MenuManager = Me.BarManagerEdit
        Me.BCheckEditQ3.Name = "BCheckEditQ3"
        Me.BCheckEditQ3.Properties.Caption = "3. Kvartil (Q3)"
        Me.BCheckEditQ3.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditQ3.StyleController = Me.BLayoutControl1
        Me.BCheckEditQ3.TabIndex = 127
        '
        'BCheckEditQ2
        '
        Me.BCheckEditQ2.EnterIndex = 0
        Me.BCheckEditQ2.EnterStop = False
        Me.BCheckEditQ2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditQ2.Location = New System.Drawing.Point(24, 141)
        Me.BCheckEditQ2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditQ2.Name = "BCheckEditQ2"
        Me.BCheckEditQ2.Properties.Caption = "2. Kvartil (Q2)"
        Me.BCheckEditQ2.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditQ2.StyleController = Me.BLayoutControl1
        Me.BCheckEditQ2.TabIndex = 126
        '
        'BCalcEditHodnotaDO_1
        '
        Me.BCalcEditHodnotaDO_1.EnterIndex = 0
        Me.BCalcEditHodnotaDO_1.EnterStop = False
        Me.BCalcEditHodnotaDO_1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaDO_1.Location = New System.Drawing.Point(363, 117)
        Me.BCalcEditHodnotaDO_1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaDO_1.Name = "BCalcEditHodnotaDO_1"
        Me.BCalcEditHodnotaDO_1.NemenitDisabledColor = False
        Me.BCalcEditHodnotaDO_1.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaDO_1.NezobrazovatNulu = False
        Me.BCalcEditHodnotaDO_1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaDO_1.Size = New System.Drawing.Size(68, 20)
        Me.BCalcEditHodnotaDO_1.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaDO_1.TabIndex = 125
        Me.BCalcEditHodnotaDO_1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodnotaOD_1
        '
        Me.BCalcEditHodnotaOD_1.EnterIndex = 0
        Me.BCalcEditHodnotaOD_1.EnterStop = False
        Me.BCalcEditHodnotaOD_1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnotaOD_1.Location = New System.Drawing.Point(216, 117)
        Me.BCalcEditHodnotaOD_1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnotaOD_1.Name = "BCalcEditHodnotaOD_1"
        Me.BCalcEditHodnotaOD_1.NemenitDisabledColor = False
        Me.BCalcEditHodnotaOD_1.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnotaOD_1.NezobrazovatNulu = False
        Me.BCalcEditHodnotaOD_1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnotaOD_1.Size = New System.Drawing.Size(72, 20)
        Me.BCalcEditHodnotaOD_1.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnotaOD_1.TabIndex = 124
        Me.BCalcEditHodnotaOD_1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditQ1
        '
        Me.BCheckEditQ1.EnterIndex = 0
        Me.BCheckEditQ1.EnterStop = False
        Me.BCheckEditQ1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditQ1.Location = New System.Drawing.Point(24, 117)
        Me.BCheckEditQ1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditQ1.Name = "BCheckEditQ1"
        Me.BCheckEditQ1.Properties.Caption = "1. Kvartil (Q1)"
        Me.BCheckEditQ1.Size = New System.Drawing.Size(117, 20)
        Me.BCheckEditQ1.StyleController = Me.BLayoutControl1
        Me.BCheckEditQ1.TabIndex = 123
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRok.Location = New System.Drawing.Point(83, 36)
        Me.BCalcEditRok.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRok.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 5
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditTypAnalyzy
        '
        Me.BImageComboBoxEditTypAnalyzy.EnterIndex = 0
        Me.BImageComboBoxEditTypAnalyzy.EnterStop = False
        Me.BImageComboBoxEditTypAnalyzy.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypAnalyzy.Location = New System.Drawing.Point(83, 12)
        Me.BImageComboBoxEditTypAnalyzy.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypAnalyzy.Name = "BImageComboBoxEditTypAnalyzy"
        Me.BImageComboBoxEditTypAnalyzy.NoUpAndDown = True
        Me.BImageComboBoxEditTypAnalyzy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypAnalyzy.Size = New System.Drawing.Size(225, 20)
        Me.BImageComboBoxEditTypAnalyzy.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypAnalyzy.TabIndex = 4
        '
        'CheckedComboBoxEditMesiac
        '
        Me.CheckedComboBoxEditMesiac.EditValue = ""
        Me.CheckedComboBoxEditMesiac.Location = New System.Drawing.Point(83, 60)
        Me.CheckedComboBoxEditMesiac.Name = "CheckedComboBoxEditMesiac"
        Me.CheckedComboBoxEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditMesiac.Size = New System.Drawing.Size(225, 20)
        Me.CheckedComboBoxEditMesiac.StyleController = Me.BLayoutControl1
        Me.CheckedComboBoxEditMesiac.TabIndex = 122
        '
        'CheckedComboBoxEditStredisko
        '
        Me.CheckedComboBoxEditStredisko.EditValue = ""
        Me.CheckedComboBoxEditStredisko.Location = New System.Drawing.Point(82, 91)
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditStredisko.Properties.ShowPopupCloseButton = False
        Me.CheckedComboBoxEditStredisko.Size = New System.Drawing.Size(587, 20)
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        Me.CheckedComboBoxEditStredisko.TabIndex = 119
        '
        'LayoutStredisko
        '
        Me.LayoutStredisko.Control = Me.CheckedComboBoxEditStredisko
        Me.LayoutStredisko.CustomizationFormText = "Stredisko"
        Me.LayoutStredisko.Location = New System.Drawing.Point(0, 79)
        Me.LayoutStredisko.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutStredisko.MinSize = New System.Drawing.Size(240, 24)
        Me.LayoutStredisko.Name = "LayoutStredisko"
        Me.LayoutStredisko.Size = New System.Drawing.Size(661, 31)
        Me.LayoutStredisko.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutStredisko.Text = "Stredisko"
        Me.LayoutStredisko.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.LayoutMesiac, Me.lcgKvartil})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(455, 261)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditTypAnalyzy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Typ analýzy"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(59, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 213)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(435, 28)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRok
        Me.BLayoutControlItem2.Enabled = False
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(150, 24)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(124, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(435, 24)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.Text = "Rok"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayoutMesiac
        '
        Me.LayoutMesiac.Control = Me.CheckedComboBoxEditMesiac
        Me.LayoutMesiac.CustomizationFormText = "Mesiac"
        Me.LayoutMesiac.Location = New System.Drawing.Point(0, 48)
        Me.LayoutMesiac.MaxSize = New System.Drawing.Size(300, 31)
        Me.LayoutMesiac.MinSize = New System.Drawing.Size(147, 24)
        Me.LayoutMesiac.Name = "LayoutMesiac"
        Me.LayoutMesiac.Size = New System.Drawing.Size(435, 24)
        Me.LayoutMesiac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutMesiac.Text = "Obdobie"
        Me.LayoutMesiac.TextSize = New System.Drawing.Size(59, 13)
        '
        'lcgKvartil
        '
        Me.lcgKvartil.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem8, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem9, Me.BLayoutControlItem11, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem12, Me.BLayoutControlItem10, Me.BLayoutControlItem5})
        Me.lcgKvartil.Location = New System.Drawing.Point(0, 72)
        Me.lcgKvartil.Name = "lcgKvartil"
        Me.lcgKvartil.Size = New System.Drawing.Size(435, 141)
        Me.lcgKvartil.Text = "Kvartilové pásma odmeny"
        Me.lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditQ4
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditQ2
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditQ3
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditQ1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditHodnotaOD_1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(121, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem4.Text = "Hodnota OD"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditHodnotaOD_2
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(121, 24)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem9.Text = "Hodnota OD"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditHodnotaOD_3
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(121, 48)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem11.Text = "Hodnota OD"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditHodnotaOD_4
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(121, 72)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem13.Text = "Hodnota OD"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditHodnotaDO_4
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(268, 72)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(143, 24)
        Me.BLayoutControlItem14.Text = "Hodnota DO"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditHodnotaDO_3
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(268, 48)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(143, 24)
        Me.BLayoutControlItem12.Text = "Hodnota DO"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditHodnotaDO_2
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(268, 24)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(143, 24)
        Me.BLayoutControlItem10.Text = "Hodnota DO"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(59, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditHodnotaDO_1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(268, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(143, 24)
        Me.BLayoutControlItem5.Text = "Hodnota DO"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(59, 13)
        '
        'EditAnalyzaOdmenovania
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(455, 329)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditAnalyzaOdmenovania"
        Me.Text = "Analýza odmeňovania"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditHodnotaDO_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaOD_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaDO_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaOD_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaDO_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaOD_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditQ4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditQ3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditQ2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaDO_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnotaOD_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditQ1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypAnalyzy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgKvartil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditTypAnalyzy As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditMesiac As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboBoxEditStredisko As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutStredisko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnotaDO_4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaOD_4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaDO_3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaOD_3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaDO_2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaOD_2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditQ4 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditQ3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditQ2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditHodnotaDO_1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnotaOD_1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditQ1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcgKvartil As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
