Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKomponentAlternativa
    Inherits Fw.Win._frmEditDetail

    'Requires, that all UC EditControlBase (BTextEdit aj.) has functionality in Dispose Method


    'Form overrides dispose to clean up the component list.'
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer'
    'It can be modified using the Windows Form Designer.  '
    'Do not modify it using the code editor.'
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKomponentAlternativa))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.pbLookUpEditXpcSklad = New Fw.Win.bLookUpEditXpc()
        Me.pbSearchLookUpEditAlternativa = New bSearchLookUpEditKarta()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditKomponent = New Fw.Win.bTextEdit()
        Me.LayoutControlGroupMain = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRodic = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSearchLookUpEditAlternativa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKomponent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRodic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 205)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(444, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.pbLookUpEditXpcSklad)
        Me.BLayoutControlMain.Controls.Add(Me.pbSearchLookUpEditAlternativa)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKomponent)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "7"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(932, 222, 496, 536)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(444, 181)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'pbLookUpEditXpcSklad
        '
        Me.pbLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.pbLookUpEditXpcSklad.EditValueObject = Nothing
        Me.pbLookUpEditXpcSklad.EnterIndex = 0
        Me.pbLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.pbLookUpEditXpcSklad.EnterStop = False
        Me.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        Me.pbLookUpEditXpcSklad.Location = New System.Drawing.Point(71, 36)
        Me.pbLookUpEditXpcSklad.Name = "pbLookUpEditXpcSklad"
        Me.pbLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.pbLookUpEditXpcSklad.NoUpAndDown = True
        Me.pbLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pbLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pbLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pbLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.pbLookUpEditXpcSklad.Properties.NullText = "-"
        Me.pbLookUpEditXpcSklad.Size = New System.Drawing.Size(118, 20)
        Me.pbLookUpEditXpcSklad.StyleController = Me.BLayoutControlMain
        Me.pbLookUpEditXpcSklad.TabIndex = 9
        Me.pbLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'pbSearchLookUpEditAlternativa
        '
        Me.pbSearchLookUpEditAlternativa.CriteriaIgnorovat = False
        Me.pbSearchLookUpEditAlternativa.DajLenPrezeranie = False
        Me.pbSearchLookUpEditAlternativa.DetailMember = Nothing
        Me.pbSearchLookUpEditAlternativa.EditValueObject = Nothing
        Me.pbSearchLookUpEditAlternativa.EnterIndex = 0
        Me.pbSearchLookUpEditAlternativa.EnterMoveNextControl = True
        Me.pbSearchLookUpEditAlternativa.EnterStop = False
        Me.pbSearchLookUpEditAlternativa.Funkcie = Nothing
        Me.pbSearchLookUpEditAlternativa.HodnotaAutomatickyPamatat = False
        Me.pbSearchLookUpEditAlternativa.LinqIFSource = Nothing
        Me.pbSearchLookUpEditAlternativa.Location = New System.Drawing.Point(71, 60)
        Me.pbSearchLookUpEditAlternativa.Name = "pbSearchLookUpEditAlternativa"
        Me.pbSearchLookUpEditAlternativa.NoUpAndDown = True
        Me.pbSearchLookUpEditAlternativa.OknoZVonka = False
        Me.pbSearchLookUpEditAlternativa.ParentObject = Nothing
        Me.pbSearchLookUpEditAlternativa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.pbSearchLookUpEditAlternativa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pbSearchLookUpEditAlternativa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pbSearchLookUpEditAlternativa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.pbSearchLookUpEditAlternativa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pbSearchLookUpEditAlternativa.Properties.NullText = ""
        Me.pbSearchLookUpEditAlternativa.Properties.PopupView = Me.GridView1
        Me.pbSearchLookUpEditAlternativa.Size = New System.Drawing.Size(361, 20)
        Me.pbSearchLookUpEditAlternativa.StyleController = Me.BLayoutControlMain
        Me.pbSearchLookUpEditAlternativa.TabIndex = 144
        Me.pbSearchLookUpEditAlternativa.View = Nothing
        Me.pbSearchLookUpEditAlternativa.VypniEditTlacitka = False
        Me.pbSearchLookUpEditAlternativa.VypniTriBodkyTlacitka = False
        Me.pbSearchLookUpEditAlternativa.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BTextEditKomponent
        '
        Me.BTextEditKomponent.EnterIndex = 0
        Me.BTextEditKomponent.EnterMoveNextControl = True
        Me.BTextEditKomponent.EnterStop = False
        Me.BTextEditKomponent.HodnotaAutomatickyPamatat = False
        Me.BTextEditKomponent.Location = New System.Drawing.Point(71, 12)
        Me.BTextEditKomponent.Name = "BTextEditKomponent"
        Me.BTextEditKomponent.NoUpAndDown = True
        Me.BTextEditKomponent.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKomponent.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKomponent.Properties.ReadOnly = True
        Me.BTextEditKomponent.ReadOnlyKeepNormalColors = True
        Me.BTextEditKomponent.Size = New System.Drawing.Size(361, 20)
        Me.BTextEditKomponent.StyleController = Me.BLayoutControlMain
        Me.BTextEditKomponent.TabIndex = 134
        Me.BTextEditKomponent.TabStop = False
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRodic, Me.EmptySpaceItem11, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(444, 181)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemRodic
        '
        Me.LayoutControlItemRodic.Control = Me.BTextEditKomponent
        Me.LayoutControlItemRodic.CustomizationFormText = "Názov"
        Me.LayoutControlItemRodic.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemRodic.Name = "LayoutControlItemRodic"
        Me.LayoutControlItemRodic.Size = New System.Drawing.Size(424, 24)
        Me.LayoutControlItemRodic.Text = "Komponent"
        Me.LayoutControlItemRodic.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(424, 89)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pbLookUpEditXpcSklad
        Me.LayoutControlItem4.CustomizationFormText = "Sklad"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(181, 24)
        Me.LayoutControlItem4.Text = "Sklad mat."
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pbSearchLookUpEditAlternativa
        Me.LayoutControlItem6.CustomizationFormText = "Karta"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(424, 24)
        Me.LayoutControlItem6.Text = "Alternatíva"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(181, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(243, 24)
        '
        'EditKomponentAlternativa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 249)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditKomponentAlternativa"
        Me.Text = "Komponent"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.pbLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSearchLookUpEditAlternativa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKomponent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRodic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents pbLookUpEditXpcSklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents pbSearchLookUpEditAlternativa As bSearchLookUpEditKarta
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditKomponent As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemRodic As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
