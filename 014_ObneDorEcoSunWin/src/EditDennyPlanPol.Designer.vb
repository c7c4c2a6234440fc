<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDennyPlanPol
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDennyPlanPol))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTimeSpanEditNPlanovanyCas = New ObneDor.Fw.Win.bTimeSpanEditN()
        Me.BCheckedComboBoxEditPracovnici = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPodKategoria = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodKategoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPracovnici = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlanovanyCas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTimeSpanEditNPlanovanyCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovnici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPodKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPracovnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlanovanyCas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 261)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(518, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoZariadenie)
        Me.BLayoutControlMain.Controls.Add(Me.BTimeSpanEditNPlanovanyCas)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditPracovnici)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditPodKategoria)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoKategoria)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(877, 0, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(518, 230)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTimeSpanEditNPlanovanyCas
        '
        Me.BTimeSpanEditNPlanovanyCas.EditValue = System.TimeSpan.Parse("00:00:00")
        Me.BTimeSpanEditNPlanovanyCas.EditValueHours = 0R
        Me.BTimeSpanEditNPlanovanyCas.EnterIndex = 0
        Me.BTimeSpanEditNPlanovanyCas.EnterStop = False
        Me.BTimeSpanEditNPlanovanyCas.HodnotaAutomatickyPamatat = False
        Me.BTimeSpanEditNPlanovanyCas.Location = New System.Drawing.Point(84, 84)
        Me.BTimeSpanEditNPlanovanyCas.MenuManager = Me.BarManagerEdit
        Me.BTimeSpanEditNPlanovanyCas.Name = "BTimeSpanEditNPlanovanyCas"
        Me.BTimeSpanEditNPlanovanyCas.NoUpAndDown = True
        Me.BTimeSpanEditNPlanovanyCas.Properties.AllowEditDays = False
        Me.BTimeSpanEditNPlanovanyCas.Properties.AllowEditSeconds = False
        Me.BTimeSpanEditNPlanovanyCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTimeSpanEditNPlanovanyCas.Properties.Mask.EditMask = "t"
        Me.BTimeSpanEditNPlanovanyCas.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BTimeSpanEditNPlanovanyCas.ReadOnlyKeepNormalColors = True
        Me.BTimeSpanEditNPlanovanyCas.Size = New System.Drawing.Size(173, 20)
        Me.BTimeSpanEditNPlanovanyCas.StyleController = Me.BLayoutControlMain
        Me.BTimeSpanEditNPlanovanyCas.TabIndex = 11
        '
        'BCheckedComboBoxEditPracovnici
        '
        Me.BCheckedComboBoxEditPracovnici.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovnici.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovnici.Location = New System.Drawing.Point(84, 60)
        Me.BCheckedComboBoxEditPracovnici.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPracovnici.Name = "BCheckedComboBoxEditPracovnici"
        Me.BCheckedComboBoxEditPracovnici.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovnici.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovnici.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPracovnici.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPracovnici.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovnici.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPracovnici.Size = New System.Drawing.Size(422, 20)
        Me.BCheckedComboBoxEditPracovnici.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditPracovnici.TabIndex = 8
        '
        'BCheckedComboBoxEditPodKategoria
        '
        Me.BCheckedComboBoxEditPodKategoria.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPodKategoria.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPodKategoria.Location = New System.Drawing.Point(84, 36)
        Me.BCheckedComboBoxEditPodKategoria.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditPodKategoria.Name = "BCheckedComboBoxEditPodKategoria"
        Me.BCheckedComboBoxEditPodKategoria.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPodKategoria.NoUpAndDown = False
        Me.BCheckedComboBoxEditPodKategoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPodKategoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPodKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPodKategoria.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPodKategoria.Size = New System.Drawing.Size(422, 20)
        Me.BCheckedComboBoxEditPodKategoria.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditPodKategoria.TabIndex = 6
        '
        'BLookUpEditXnoKategoria
        '
        Me.BLookUpEditXnoKategoria.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoria.DetailMember = Nothing
        Me.BLookUpEditXnoKategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoria.EnterIndex = 0
        Me.BLookUpEditXnoKategoria.EnterStop = False
        Me.BLookUpEditXnoKategoria.Funkcie = Nothing
        Me.BLookUpEditXnoKategoria.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoKategoria.Location = New System.Drawing.Point(84, 12)
        Me.BLookUpEditXnoKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategoria.Size = New System.Drawing.Size(173, 20)
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoKategoria.TabIndex = 5
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniNovy = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
        '
        'BMemoEditPoznamka
        '
        Me.BMemoEditPoznamka.Location = New System.Drawing.Point(84, 108)
        Me.BMemoEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.Size = New System.Drawing.Size(422, 110)
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControlMain
        Me.BMemoEditPoznamka.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPoznamka, Me.BLayoutControlItemPodKategoria, Me.BLayoutControlItemKategoria, Me.BLayoutControlItemPracovnici, Me.BLayoutControlItemPlanovanyCas, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemZariadenie})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(518, 230)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemPoznamka
        '
        Me.BLayoutControlItemPoznamka.Control = Me.BMemoEditPoznamka
        Me.BLayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemPoznamka.Name = "BLayoutControlItemPoznamka"
        Me.BLayoutControlItemPoznamka.Size = New System.Drawing.Size(498, 114)
        Me.BLayoutControlItemPoznamka.Text = resources.GetString("BLayoutControlItemPoznamka.Text")
        Me.BLayoutControlItemPoznamka.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemPodKategoria
        '
        Me.BLayoutControlItemPodKategoria.Control = Me.BCheckedComboBoxEditPodKategoria
        Me.BLayoutControlItemPodKategoria.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemPodKategoria.Name = "BLayoutControlItemPodKategoria"
        Me.BLayoutControlItemPodKategoria.Size = New System.Drawing.Size(498, 24)
        Me.BLayoutControlItemPodKategoria.Text = resources.GetString("BLayoutControlItemPodKategoria.Text")
        Me.BLayoutControlItemPodKategoria.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemKategoria
        '
        Me.BLayoutControlItemKategoria.Control = Me.BLookUpEditXnoKategoria
        Me.BLayoutControlItemKategoria.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKategoria.Name = "BLayoutControlItemKategoria"
        Me.BLayoutControlItemKategoria.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItemKategoria.Text = resources.GetString("BLayoutControlItemKategoria.Text")
        Me.BLayoutControlItemKategoria.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemPracovnici
        '
        Me.BLayoutControlItemPracovnici.Control = Me.BCheckedComboBoxEditPracovnici
        Me.BLayoutControlItemPracovnici.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemPracovnici.Name = "BLayoutControlItemPracovnici"
        Me.BLayoutControlItemPracovnici.Size = New System.Drawing.Size(498, 24)
        Me.BLayoutControlItemPracovnici.Text = resources.GetString("BLayoutControlItemPracovnici.Text")
        Me.BLayoutControlItemPracovnici.TextSize = New System.Drawing.Size(69, 13)
        '
        'BLayoutControlItemPlanovanyCas
        '
        Me.BLayoutControlItemPlanovanyCas.Control = Me.BTimeSpanEditNPlanovanyCas
        Me.BLayoutControlItemPlanovanyCas.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPlanovanyCas.Name = "BLayoutControlItemPlanovanyCas"
        Me.BLayoutControlItemPlanovanyCas.Size = New System.Drawing.Size(249, 24)
        Me.BLayoutControlItemPlanovanyCas.Text = resources.GetString("BLayoutControlItemPlanovanyCas.Text")
        Me.BLayoutControlItemPlanovanyCas.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(249, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(249, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(249, 72)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLookUpEditXnoZariadenie
        '
        Me.BLookUpEditXnoZariadenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BLookUpEditXnoZariadenie.EditValueObject = Nothing
        Me.BLookUpEditXnoZariadenie.EnterIndex = 0
        Me.BLookUpEditXnoZariadenie.EnterStop = False
        Me.BLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZariadenie.Location = New System.Drawing.Point(343, 84)
        Me.BLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZariadenie.Name = "BLookUpEditXnoZariadenie"
        Me.BLookUpEditXnoZariadenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZariadenie.NoUpAndDown = True
        Me.BLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoZariadenie.Size = New System.Drawing.Size(163, 20)
        Me.BLookUpEditXnoZariadenie.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoZariadenie.TabIndex = 12
        Me.BLookUpEditXnoZariadenie.VypniEditTlacitka = False
        Me.BLookUpEditXnoZariadenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoZariadenie.VypniNovy = False
        Me.BLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemZariadenie
        '
        Me.BLayoutControlItemZariadenie.Control = Me.BLookUpEditXnoZariadenie
        Me.BLayoutControlItemZariadenie.Location = New System.Drawing.Point(259, 72)
        Me.BLayoutControlItemZariadenie.Name = "BLayoutControlItemZariadenie"
        Me.BLayoutControlItemZariadenie.Size = New System.Drawing.Size(239, 24)
        Me.BLayoutControlItemZariadenie.Text = resources.GetString("BLayoutControlItemZariadenie.Text")
        Me.BLayoutControlItemZariadenie.TextSize = New System.Drawing.Size(69, 13)
        '
        'EditDennyPlanPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 305)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditDennyPlanPol"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTimeSpanEditNPlanovanyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovnici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPodKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPracovnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlanovanyCas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BMemoEditPoznamka As Fw.Win.bMemoEdit
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemPoznamka As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategoria As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemKategoria As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPodKategoria As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPodKategoria As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditPracovnici As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemPracovnici As Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeSpanEditNPlanovanyCas As Fw.Win.bTimeSpanEditN
    Friend WithEvents BLayoutControlItemPlanovanyCas As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoZariadenie As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemZariadenie As Fw.Win.bLayoutControlItem
End Class
