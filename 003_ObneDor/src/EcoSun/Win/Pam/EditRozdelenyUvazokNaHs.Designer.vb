Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRozdelenyUvazokNaHs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRozdelenyUvazokNaHs))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPercent = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPlatiOD = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPlatiDO = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 143)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(570, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiOD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercent)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(570, 119)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditPercent
        '
        Me.BCalcEditPercent.EnterIndex = 0
        Me.BCalcEditPercent.EnterStop = False
        Me.BCalcEditPercent.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercent.Location = New System.Drawing.Point(422, 60)
        Me.BCalcEditPercent.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercent.Name = "BCalcEditPercent"
        Me.BCalcEditPercent.NemenitDisabledColor = False
        Me.BCalcEditPercent.NezobrazovatKalkulacku = True
        Me.BCalcEditPercent.NezobrazovatNulu = False
        Me.BCalcEditPercent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPercent.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPercent.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditPercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPercent.Properties.MaskSettings.Set("mask", "n3")
        Me.BCalcEditPercent.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditPercent.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercent.TabIndex = 6
        Me.BCalcEditPercent.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHodin
        '
        Me.BCalcEditHodin.EnterIndex = 0
        Me.BCalcEditHodin.EnterStop = False
        Me.BCalcEditHodin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodin.Location = New System.Drawing.Point(139, 60)
        Me.BCalcEditHodin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodin.Name = "BCalcEditHodin"
        Me.BCalcEditHodin.NemenitDisabledColor = False
        Me.BCalcEditHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditHodin.NezobrazovatNulu = False
        Me.BCalcEditHodin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodin.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditHodin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodin.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditHodin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodin.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditHodin.Size = New System.Drawing.Size(144, 20)
        Me.BCalcEditHodin.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodin.TabIndex = 5
        Me.BCalcEditHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoHS
        '
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterStop = False
        Me.BLookUpEditXnoHS.Funkcie = Nothing
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoHS.Location = New System.Drawing.Point(139, 36)
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoHS.Size = New System.Drawing.Size(419, 20)
        Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoHS.TabIndex = 4
        Me.BLookUpEditXnoHS.VypniEditTlacitka = False
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = False
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(570, 119)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoHS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(550, 24)
        Me.BLayoutControlItem1.Text = "Hospodárske stredisko"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(115, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(550, 27)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditHodin
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(275, 24)
        Me.BLayoutControlItem2.Text = "Týždenný úväzok na HS"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(115, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditPercent
        Me.BLayoutControlItem3.Enabled = False
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(275, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(275, 24)
        Me.BLayoutControlItem3.Text = "Úväzok v % na HS"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(115, 13)
        '
        'BDateEditPlatiOD
        '
        Me.BDateEditPlatiOD.EditValue = Nothing
        Me.BDateEditPlatiOD.EnterIndex = 0
        Me.BDateEditPlatiOD.EnterStop = False
        Me.BDateEditPlatiOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiOD.Location = New System.Drawing.Point(139, 12)
        Me.BDateEditPlatiOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiOD.Name = "BDateEditPlatiOD"
        Me.BDateEditPlatiOD.NoUpAndDown = True
        Me.BDateEditPlatiOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatiOD.Size = New System.Drawing.Size(144, 20)
        Me.BDateEditPlatiOD.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiOD.TabIndex = 7
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEditPlatiOD
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(275, 24)
        Me.BLayoutControlItem4.Text = "Úväzok na HS začiatok"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(115, 13)
        '
        'BDateEditPlatiDO
        '
        Me.BDateEditPlatiDO.EditValue = Nothing
        Me.BDateEditPlatiDO.EnterIndex = 0
        Me.BDateEditPlatiDO.EnterStop = False
        Me.BDateEditPlatiDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiDO.Location = New System.Drawing.Point(422, 12)
        Me.BDateEditPlatiDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiDO.Name = "BDateEditPlatiDO"
        Me.BDateEditPlatiDO.NoUpAndDown = True
        Me.BDateEditPlatiDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatiDO.Size = New System.Drawing.Size(136, 20)
        Me.BDateEditPlatiDO.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiDO.TabIndex = 8
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditPlatiDO
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(275, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(275, 24)
        Me.BLayoutControlItem5.Text = "Úväzok na HS koniec"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(115, 13)
        '
        'EditRozdelenyUvazokNaHs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(570, 187)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditRozdelenyUvazokNaHs"
        Me.Text = "Priradenie HS k pracovnému pomeru"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPercent As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXnoHS As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPlatiDO As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatiOD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
