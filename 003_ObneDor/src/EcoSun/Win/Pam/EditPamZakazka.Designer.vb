Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamZakazka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamZakazka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoZakazka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPercent = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetHodin = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lcPocetHodin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPercent = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lcZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcZakazka = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPocetHodin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 209)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(406, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercent)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetHodin)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1040, 213, 450, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(406, 178)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditXnoZakazka
        '
        Me.BSearchLookUpEditXnoZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZakazka.EnterIndex = 0
        Me.BSearchLookUpEditXnoZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZakazka.EnterStop = False
        Me.BSearchLookUpEditXnoZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZakazka.Location = New System.Drawing.Point(79, 36)
        Me.BSearchLookUpEditXnoZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZakazka.Name = "BSearchLookUpEditXnoZakazka"
        Me.BSearchLookUpEditXnoZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZakazka.OknoZVonka = False
        Me.BSearchLookUpEditXnoZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZakazka.Properties.View = Me.BSearchLookUpEditXno2View
        Me.BSearchLookUpEditXnoZakazka.Size = New System.Drawing.Size(315, 20)
        Me.BSearchLookUpEditXnoZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZakazka.TabIndex = 9
        Me.BSearchLookUpEditXnoZakazka.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZakazka.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno2View
        '
        Me.BSearchLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno2View.Name = "BSearchLookUpEditXno2View"
        Me.BSearchLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BSearchLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnanec.EnterStop = False
        Me.BSearchLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZamestnanec.Location = New System.Drawing.Point(79, 12)
        Me.BSearchLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnanec.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoZamestnanec.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZamestnanec.Properties.View = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoZamestnanec.Size = New System.Drawing.Size(315, 20)
        Me.BSearchLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZamestnanec.TabIndex = 8
        Me.BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPercent
        '
        Me.BCalcEditPercent.EnterIndex = 0
        Me.BCalcEditPercent.EnterStop = False
        Me.BCalcEditPercent.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercent.Location = New System.Drawing.Point(259, 60)
        Me.BCalcEditPercent.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercent.Name = "BCalcEditPercent"
        Me.BCalcEditPercent.NemenitDisabledColor = False
        Me.BCalcEditPercent.NezobrazovatKalkulacku = True
        Me.BCalcEditPercent.NezobrazovatNulu = False
        Me.BCalcEditPercent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPercent.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditPercent.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercent.TabIndex = 7
        Me.BCalcEditPercent.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetHodin
        '
        Me.BCalcEditPocetHodin.EnterIndex = 0
        Me.BCalcEditPocetHodin.EnterStop = False
        Me.BCalcEditPocetHodin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetHodin.Location = New System.Drawing.Point(79, 60)
        Me.BCalcEditPocetHodin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetHodin.Name = "BCalcEditPocetHodin"
        Me.BCalcEditPocetHodin.NemenitDisabledColor = False
        Me.BCalcEditPocetHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetHodin.NezobrazovatNulu = False
        Me.BCalcEditPocetHodin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetHodin.Size = New System.Drawing.Size(99, 20)
        Me.BCalcEditPocetHodin.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetHodin.TabIndex = 6
        Me.BCalcEditPocetHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcPocetHodin, Me.lcPercent, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lcZamestnanec, Me.lcZakazka})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(406, 178)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcPocetHodin
        '
        Me.lcPocetHodin.Control = Me.BCalcEditPocetHodin
        Me.lcPocetHodin.Location = New System.Drawing.Point(0, 48)
        Me.lcPocetHodin.Name = "lcPocetHodin"
        Me.lcPocetHodin.Size = New System.Drawing.Size(170, 24)
        Me.lcPocetHodin.Text = "Počte hodín"
        Me.lcPocetHodin.TextSize = New System.Drawing.Size(64, 13)
        '
        'lcPercent
        '
        Me.lcPercent.Control = Me.BCalcEditPercent
        Me.lcPercent.Location = New System.Drawing.Point(180, 48)
        Me.lcPercent.Name = "lcPercent"
        Me.lcPercent.Size = New System.Drawing.Size(206, 24)
        Me.lcPercent.Text = "Percent"
        Me.lcPercent.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(386, 86)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(170, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcZamestnanec
        '
        Me.lcZamestnanec.Control = Me.BSearchLookUpEditXnoZamestnanec
        Me.lcZamestnanec.Location = New System.Drawing.Point(0, 0)
        Me.lcZamestnanec.Name = "lcZamestnanec"
        Me.lcZamestnanec.Size = New System.Drawing.Size(386, 24)
        Me.lcZamestnanec.Text = "Zamestnanec"
        Me.lcZamestnanec.TextSize = New System.Drawing.Size(64, 13)
        '
        'lcZakazka
        '
        Me.lcZakazka.Control = Me.BSearchLookUpEditXnoZakazka
        Me.lcZakazka.Location = New System.Drawing.Point(0, 24)
        Me.lcZakazka.Name = "lcZakazka"
        Me.lcZakazka.Size = New System.Drawing.Size(386, 24)
        Me.lcZakazka.Text = "Zákazka"
        Me.lcZakazka.TextSize = New System.Drawing.Size(64, 13)
        '
        'EditPamZakazka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(406, 253)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPamZakazka"
        Me.RokVisible = True
        Me.Text = "Zákazka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPocetHodin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPercent As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetHodin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lcPocetHodin As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcPercent As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoZakazka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lcZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcZakazka As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
