Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOdmenovanie
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdmenovanie))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BCalcEditPraxRoky = New Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoPlatovaKategoria = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditPlatiDO = New Fw.Win.bDateEdit()
        Me.BDateEditPlatiOD = New Fw.Win.bDateEdit()
        Me.Root = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCalcEditBody = New Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.BMemoEditPoznamka = New Fw.Win.bMemoEdit()
        Me.BLayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPraxRoky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPlatovaKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditBody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 245)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(526, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditBody)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPraxRoky)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPlatovaKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiOD)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(799, 8, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(526, 221)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPraxRoky
        '
        Me.BCalcEditPraxRoky.EnterIndex = 0
        Me.BCalcEditPraxRoky.EnterStop = False
        Me.BCalcEditPraxRoky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPraxRoky.Location = New System.Drawing.Point(108, 60)
        Me.BCalcEditPraxRoky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPraxRoky.Name = "BCalcEditPraxRoky"
        Me.BCalcEditPraxRoky.NemenitDisabledColor = False
        Me.BCalcEditPraxRoky.NezobrazovatKalkulacku = True
        Me.BCalcEditPraxRoky.NezobrazovatNulu = False
        Me.BCalcEditPraxRoky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPraxRoky.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditPraxRoky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPraxRoky.TabIndex = 8
        Me.BCalcEditPraxRoky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditXnoPlatovaKategoria
        '
        Me.BGridLookUpEditXnoPlatovaKategoria.DetailMember = Nothing
        Me.BGridLookUpEditXnoPlatovaKategoria.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPlatovaKategoria.EnterIndex = 0
        Me.BGridLookUpEditXnoPlatovaKategoria.EnterStop = False
        Me.BGridLookUpEditXnoPlatovaKategoria.Funkcie = Nothing
        Me.BGridLookUpEditXnoPlatovaKategoria.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPlatovaKategoria.Location = New System.Drawing.Point(108, 12)
        Me.BGridLookUpEditXnoPlatovaKategoria.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPlatovaKategoria.Name = "BGridLookUpEditXnoPlatovaKategoria"
        Me.BGridLookUpEditXnoPlatovaKategoria.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPlatovaKategoria.NoUpAndDown = False
        Me.BGridLookUpEditXnoPlatovaKategoria.ParentObject = Nothing
        Me.BGridLookUpEditXnoPlatovaKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPlatovaKategoria.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPlatovaKategoria.Size = New System.Drawing.Size(406, 20)
        Me.BGridLookUpEditXnoPlatovaKategoria.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPlatovaKategoria.TabIndex = 6
        Me.BGridLookUpEditXnoPlatovaKategoria.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPlatovaKategoria.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPlatovaKategoria.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditPlatiDO
        '
        Me.BDateEditPlatiDO.EditValue = Nothing
        Me.BDateEditPlatiDO.EnterIndex = 0
        Me.BDateEditPlatiDO.EnterStop = False
        Me.BDateEditPlatiDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiDO.Location = New System.Drawing.Point(382, 36)
        Me.BDateEditPlatiDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiDO.Name = "BDateEditPlatiDO"
        Me.BDateEditPlatiDO.NoUpAndDown = True
        Me.BDateEditPlatiDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiDO.Size = New System.Drawing.Size(132, 20)
        Me.BDateEditPlatiDO.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiDO.TabIndex = 5
        '
        'BDateEditPlatiOD
        '
        Me.BDateEditPlatiOD.EditValue = Nothing
        Me.BDateEditPlatiOD.EnterIndex = 0
        Me.BDateEditPlatiOD.EnterStop = False
        Me.BDateEditPlatiOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiOD.Location = New System.Drawing.Point(108, 36)
        Me.BDateEditPlatiOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiOD.Name = "BDateEditPlatiOD"
        Me.BDateEditPlatiOD.NoUpAndDown = True
        Me.BDateEditPlatiOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiOD.Size = New System.Drawing.Size(132, 20)
        Me.BDateEditPlatiOD.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiOD.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem5, Me.EmptySpaceItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(526, 221)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditPlatiOD
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem1.Text = "Platí OD"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 148)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(506, 53)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditPlatiDO
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(274, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem2.Text = "Platí DO"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BGridLookUpEditXnoPlatovaKategoria
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(506, 24)
        Me.BLayoutControlItem3.Text = "Platová kategória"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPraxRoky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem5.Text = "Roky praxe"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(84, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(174, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(332, 48)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(232, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(42, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(42, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(42, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCalcEditBody
        '
        Me.BCalcEditBody.EnterIndex = 0
        Me.BCalcEditBody.EnterStop = False
        Me.BCalcEditBody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditBody.Location = New System.Drawing.Point(108, 84)
        Me.BCalcEditBody.MenuManager = Me.BarManagerEdit
        Me.BCalcEditBody.Name = "BCalcEditBody"
        Me.BCalcEditBody.NemenitDisabledColor = False
        Me.BCalcEditBody.NezobrazovatKalkulacku = True
        Me.BCalcEditBody.NezobrazovatNulu = False
        Me.BCalcEditBody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditBody.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditBody.StyleController = Me.BLayoutControl1
        Me.BCalcEditBody.TabIndex = 9
        Me.BCalcEditBody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditBody
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(174, 24)
        Me.BLayoutControlItem4.Text = "Body"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(84, 13)
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(108, 108)
        Me.BMemoEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(406, 48)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BMemoEditPoznamka.TabIndex = 10
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BMemoEditPoznamka
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(506, 52)
        Me.BLayoutControlItem6.Text = "Poznamka"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(84, 13)
        '
        'EditOdmenovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(526, 289)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditOdmenovanie"
        Me.Text = "Odmeňovanie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPraxRoky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPlatovaKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditPlatiDO As Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatiOD As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPraxRoky As Fw.Win.bCalcEdit
    Friend WithEvents BGridLookUpEditXnoPlatovaKategoria As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditBody As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPoznamka As Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
End Namespace
