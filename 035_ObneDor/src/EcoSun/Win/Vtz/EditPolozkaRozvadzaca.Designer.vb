Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPolozkaRozvadzaca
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolozkaRozvadzaca))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditPocetMeraniIzolacnehoOdporu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSpinEditPoradie = New ObneDor.Fw.Win.bSpinEdit()
        Me.BLookUpEditXnoIstenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKabel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetMeraniIzolacnehoOdporu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoIstenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 187)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(440, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPolozkyRozvadzaca)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetMeraniIzolacnehoOdporu)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoIstenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKabel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(440, 156)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoDruhPolozkyRozvadzaca
        '
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.EnterIndex = 0
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.EnterStop = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Location = New System.Drawing.Point(82, 35)
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Name = "BLookUpEditXnoDruhPolozkyRozvadzaca"
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.NoUpAndDown = True
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Size = New System.Drawing.Size(353, 20)
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.TabIndex = 14
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.VypniNovy = False
        Me.BLookUpEditXnoDruhPolozkyRozvadzaca.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPocetMeraniIzolacnehoOdporu
        '
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.EnterIndex = 0
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.EnterStop = False
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.HodnotaAutomatickyPamatat = True
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.Location = New System.Drawing.Point(162, 125)
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.Name = "BCalcEditPocetMeraniIzolacnehoOdporu"
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.NemenitDisabledColor = False
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.NezobrazovatNulu = False
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.Size = New System.Drawing.Size(59, 20)
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.TabIndex = 13
        Me.BCalcEditPocetMeraniIzolacnehoOdporu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSpinEditPoradie
        '
        Me.BSpinEditPoradie.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPoradie.Location = New System.Drawing.Point(333, 5)
        Me.BSpinEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPoradie.Name = "BSpinEditPoradie"
        Me.BSpinEditPoradie.NoUpAndDown = True
        Me.BSpinEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPoradie.Size = New System.Drawing.Size(102, 20)
        Me.BSpinEditPoradie.StyleController = Me.BLayoutControl1
        Me.BSpinEditPoradie.TabIndex = 11
        '
        'BLookUpEditXnoIstenie
        '
        Me.BLookUpEditXnoIstenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoIstenie.DetailMember = Nothing
        Me.BLookUpEditXnoIstenie.EditValueObject = Nothing
        Me.BLookUpEditXnoIstenie.EnterIndex = 0
        Me.BLookUpEditXnoIstenie.EnterStop = False
        Me.BLookUpEditXnoIstenie.Funkcie = Nothing
        Me.BLookUpEditXnoIstenie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoIstenie.Location = New System.Drawing.Point(308, 95)
        Me.BLookUpEditXnoIstenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoIstenie.Name = "BLookUpEditXnoIstenie"
        Me.BLookUpEditXnoIstenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoIstenie.NoUpAndDown = True
        Me.BLookUpEditXnoIstenie.ParentObject = Nothing
        Me.BLookUpEditXnoIstenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoIstenie.Size = New System.Drawing.Size(127, 20)
        Me.BLookUpEditXnoIstenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoIstenie.TabIndex = 8
        Me.BLookUpEditXnoIstenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoIstenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoIstenie.VypniNovy = False
        Me.BLookUpEditXnoIstenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKabel
        '
        Me.BLookUpEditXnoKabel.DajLenPrezeranie = False
        Me.BLookUpEditXnoKabel.DetailMember = Nothing
        Me.BLookUpEditXnoKabel.EditValueObject = Nothing
        Me.BLookUpEditXnoKabel.EnterIndex = 0
        Me.BLookUpEditXnoKabel.EnterStop = False
        Me.BLookUpEditXnoKabel.Funkcie = Nothing
        Me.BLookUpEditXnoKabel.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoKabel.Location = New System.Drawing.Point(82, 95)
        Me.BLookUpEditXnoKabel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKabel.Name = "BLookUpEditXnoKabel"
        Me.BLookUpEditXnoKabel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKabel.NoUpAndDown = True
        Me.BLookUpEditXnoKabel.ParentObject = Nothing
        Me.BLookUpEditXnoKabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKabel.Size = New System.Drawing.Size(139, 20)
        Me.BLookUpEditXnoKabel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKabel.TabIndex = 7
        Me.BLookUpEditXnoKabel.VypniEditTlacitka = False
        Me.BLookUpEditXnoKabel.VypniGridTlacitko = False
        Me.BLookUpEditXnoKabel.VypniNovy = False
        Me.BLookUpEditXnoKabel.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(82, 65)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(353, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 6
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = True
        Me.BTextEditCislo.Location = New System.Drawing.Point(82, 5)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(132, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 156)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem1.Text = "Číslo položky"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem3.Text = "Názov / Obvod"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoKabel
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(226, 30)
        Me.LayoutControlItem4.Text = "Vodič / Kábel"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoIstenie
        Me.LayoutControlItem5.Location = New System.Drawing.Point(226, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(214, 30)
        Me.LayoutControlItem5.Text = "Istenie"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSpinEditPoradie
        Me.LayoutControlItem8.Location = New System.Drawing.Point(219, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(221, 30)
        Me.LayoutControlItem8.Text = "Poradie v rev. správe"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(104, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditPocetMeraniIzolacnehoOdporu
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(226, 36)
        Me.LayoutControlItem6.Text = "Počet meraní izolačného odporu"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(152, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(226, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(214, 36)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoDruhPolozkyRozvadzaca
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(440, 30)
        Me.BLayoutControlItem1.Text = "Druh položky"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'EditPolozkaRozvadzaca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(440, 231)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditPolozkaRozvadzaca"
        Me.Text = "Položky rozvádzača"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruhPolozkyRozvadzaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMeraniIzolacnehoOdporu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoIstenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoIstenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoKabel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPoradie As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetMeraniIzolacnehoOdporu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhPolozkyRozvadzaca As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
