Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMeranieRozvadzac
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMeranieRozvadzac))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCasVypnutia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVypinaciPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoPolozkaRozvadzaca = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditImpedanciaVypSlucky = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditIzolacnyOdpor = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCasVypnutia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVypinaciPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPolozkaRozvadzaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditImpedanciaVypSlucky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditIzolacnyOdpor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 212)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(493, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCasVypnutia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVypinaciPrud)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPolozkaRozvadzaca)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditImpedanciaVypSlucky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditIzolacnyOdpor)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(922, 26, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(493, 181)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditCasVypnutia
        '
        Me.BCalcEditCasVypnutia.EnterIndex = 0
        Me.BCalcEditCasVypnutia.EnterStop = False
        Me.BCalcEditCasVypnutia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCasVypnutia.Location = New System.Drawing.Point(368, 110)
        Me.BCalcEditCasVypnutia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCasVypnutia.Name = "BCalcEditCasVypnutia"
        Me.BCalcEditCasVypnutia.NemenitDisabledColor = False
        Me.BCalcEditCasVypnutia.NezobrazovatKalkulacku = True
        Me.BCalcEditCasVypnutia.NezobrazovatNulu = False
        Me.BCalcEditCasVypnutia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCasVypnutia.Size = New System.Drawing.Size(117, 20)
        Me.BCalcEditCasVypnutia.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasVypnutia.TabIndex = 8
        Me.BCalcEditCasVypnutia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVypinaciPrud
        '
        Me.BCalcEditVypinaciPrud.EnterIndex = 0
        Me.BCalcEditVypinaciPrud.EnterStop = False
        Me.BCalcEditVypinaciPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVypinaciPrud.Location = New System.Drawing.Point(125, 110)
        Me.BCalcEditVypinaciPrud.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVypinaciPrud.Name = "BCalcEditVypinaciPrud"
        Me.BCalcEditVypinaciPrud.NemenitDisabledColor = False
        Me.BCalcEditVypinaciPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditVypinaciPrud.NezobrazovatNulu = False
        Me.BCalcEditVypinaciPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVypinaciPrud.Size = New System.Drawing.Size(116, 20)
        Me.BCalcEditVypinaciPrud.StyleController = Me.BLayoutControl1
        Me.BCalcEditVypinaciPrud.TabIndex = 7
        Me.BCalcEditVypinaciPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoPolozkaRozvadzaca
        '
        Me.BLookUpEditXnoPolozkaRozvadzaca.DajLenPrezeranie = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.DetailMember = Nothing
        Me.BLookUpEditXnoPolozkaRozvadzaca.EditValueObject = Nothing
        Me.BLookUpEditXnoPolozkaRozvadzaca.EnterIndex = 0
        Me.BLookUpEditXnoPolozkaRozvadzaca.EnterStop = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.Funkcie = Nothing
        Me.BLookUpEditXnoPolozkaRozvadzaca.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.Location = New System.Drawing.Point(122, 5)
        Me.BLookUpEditXnoPolozkaRozvadzaca.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPolozkaRozvadzaca.Name = "BLookUpEditXnoPolozkaRozvadzaca"
        Me.BLookUpEditXnoPolozkaRozvadzaca.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.NoUpAndDown = True
        Me.BLookUpEditXnoPolozkaRozvadzaca.ParentObject = Nothing
        Me.BLookUpEditXnoPolozkaRozvadzaca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPolozkaRozvadzaca.Size = New System.Drawing.Size(366, 20)
        Me.BLookUpEditXnoPolozkaRozvadzaca.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPolozkaRozvadzaca.TabIndex = 6
        Me.BLookUpEditXnoPolozkaRozvadzaca.VypniEditTlacitka = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.VypniGridTlacitko = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.VypniNovy = False
        Me.BLookUpEditXnoPolozkaRozvadzaca.VypniTriBodkyTlacitka = False
        '
        'BCalcEditImpedanciaVypSlucky
        '
        Me.BCalcEditImpedanciaVypSlucky.EnterIndex = 0
        Me.BCalcEditImpedanciaVypSlucky.EnterStop = False
        Me.BCalcEditImpedanciaVypSlucky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditImpedanciaVypSlucky.Location = New System.Drawing.Point(425, 56)
        Me.BCalcEditImpedanciaVypSlucky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditImpedanciaVypSlucky.Name = "BCalcEditImpedanciaVypSlucky"
        Me.BCalcEditImpedanciaVypSlucky.NemenitDisabledColor = False
        Me.BCalcEditImpedanciaVypSlucky.NezobrazovatKalkulacku = True
        Me.BCalcEditImpedanciaVypSlucky.NezobrazovatNulu = False
        Me.BCalcEditImpedanciaVypSlucky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditImpedanciaVypSlucky.Size = New System.Drawing.Size(60, 20)
        Me.BCalcEditImpedanciaVypSlucky.StyleController = Me.BLayoutControl1
        Me.BCalcEditImpedanciaVypSlucky.TabIndex = 5
        Me.BCalcEditImpedanciaVypSlucky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIzolacnyOdpor
        '
        Me.BCalcEditIzolacnyOdpor.EnterIndex = 0
        Me.BCalcEditIzolacnyOdpor.EnterStop = False
        Me.BCalcEditIzolacnyOdpor.HodnotaAutomatickyPamatat = False
        Me.BCalcEditIzolacnyOdpor.Location = New System.Drawing.Point(125, 56)
        Me.BCalcEditIzolacnyOdpor.MenuManager = Me.BarManagerEdit
        Me.BCalcEditIzolacnyOdpor.Name = "BCalcEditIzolacnyOdpor"
        Me.BCalcEditIzolacnyOdpor.NemenitDisabledColor = False
        Me.BCalcEditIzolacnyOdpor.NezobrazovatKalkulacku = True
        Me.BCalcEditIzolacnyOdpor.NezobrazovatNulu = False
        Me.BCalcEditIzolacnyOdpor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditIzolacnyOdpor.Size = New System.Drawing.Size(116, 20)
        Me.BCalcEditIzolacnyOdpor.StyleController = Me.BLayoutControl1
        Me.BCalcEditIzolacnyOdpor.TabIndex = 4
        Me.BCalcEditIzolacnyOdpor.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(493, 181)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoPolozkaRozvadzaca
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(493, 30)
        Me.LayoutControlItem3.Text = "Položka rozvádzača č."
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(493, 54)
        Me.LayoutControlGroup2.Text = "Merania ističa"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditIzolacnyOdpor
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem1.Text = "Izolačný odpor (MOhm)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditImpedanciaVypSlucky
        Me.LayoutControlItem2.Location = New System.Drawing.Point(243, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem2.Text = "Impedancia vypínacej slučky (Ohm)"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(169, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(493, 97)
        Me.LayoutControlGroup3.Text = "Merania prúdového chrániča"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditVypinaciPrud
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem4.Text = "Vypínací prúd (mA)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCasVypnutia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(243, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem5.Text = "Čas vypnutia (ms)"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(112, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 13)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 13)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(487, 13)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(125, 153)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(360, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 9
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 43)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(487, 30)
        Me.BLayoutControlItem1.Text = "Poznámka"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'EditMeranieRozvadzac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(493, 256)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMeranieRozvadzac"
        Me.Text = "Merania na rozvádzači"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCasVypnutia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVypinaciPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPolozkaRozvadzaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditImpedanciaVypSlucky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIzolacnyOdpor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BCalcEditIzolacnyOdpor As bCalcEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCalcEditImpedanciaVypSlucky As bCalcEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPolozkaRozvadzaca As bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditVypinaciPrud As bCalcEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCalcEditCasVypnutia As bCalcEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents BTextEditPoznamka As bTextEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
