Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajZalohaPridat
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajZalohaPridat))
        Me.bLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditSuma = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSuma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.layKod = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSuma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlMain
        '
        Me.bLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.bLayoutControlMain.Controls.Add(Me.BCalcEditSuma)
        Me.bLayoutControlMain.Controls.Add(Me.BSearchLookUpEditXnoOrganizacia)
        Me.bLayoutControlMain.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControlMain.Controls.Add(Me.cmdOK)
        Me.bLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layKod})
        Me.bLayoutControlMain.LayoutVersion = "3"
        Me.bLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlMain.Name = "bLayoutControlMain"
        Me.bLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 250, 350)
        Me.bLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlMain.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlMain.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlMain.Root = Me.Root
        Me.bLayoutControlMain.Size = New System.Drawing.Size(450, 126)
        Me.bLayoutControlMain.TabIndex = 0
        Me.bLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditSuma
        '
        Me.BCalcEditSuma.EnterIndex = 0
        Me.BCalcEditSuma.EnterStop = False
        Me.BCalcEditSuma.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSuma.Location = New System.Drawing.Point(288, 36)
        Me.BCalcEditSuma.Name = "BCalcEditSuma"
        Me.BCalcEditSuma.NemenitDisabledColor = False
        Me.BCalcEditSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditSuma.NezobrazovatNulu = False
        Me.BCalcEditSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSuma.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditSuma.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSuma.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSuma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSuma.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditSuma.Size = New System.Drawing.Size(150, 20)
        Me.BCalcEditSuma.StyleController = Me.bLayoutControlMain
        Me.BCalcEditSuma.TabIndex = 5
        Me.BCalcEditSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditXnoOrganizacia
        '
        Me.BSearchLookUpEditXnoOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOrganizacia.EnterStop = False
        Me.BSearchLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(73, 12)
        Me.BSearchLookUpEditXnoOrganizacia.Name = "BSearchLookUpEditXnoOrganizacia"
        Me.BSearchLookUpEditXnoOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoOrganizacia.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(365, 20)
        Me.BSearchLookUpEditXnoOrganizacia.StyleController = Me.bLayoutControlMain
        Me.BSearchLookUpEditXnoOrganizacia.TabIndex = 1
        Me.BSearchLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'cmdZrusit
        '
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(328, 92)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.Size = New System.Drawing.Size(110, 22)
        Me.cmdZrusit.StyleController = Me.bLayoutControlMain
        Me.cmdZrusit.TabIndex = 4
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(179, 92)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.Size = New System.Drawing.Size(145, 22)
        Me.cmdOK.StyleController = Me.bLayoutControlMain
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemOK, Me.LayoutControlItemZrusit, Me.EmptySpaceItem2, Me.BLayoutControlItemOrganizacia, Me.BLayoutControlItemSuma, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(450, 126)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(430, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemOK
        '
        Me.LayoutControlItemOK.Control = Me.cmdOK
        Me.LayoutControlItemOK.Location = New System.Drawing.Point(167, 80)
        Me.LayoutControlItemOK.Name = "LayoutControlItemOK"
        Me.LayoutControlItemOK.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOK.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.cmdZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(316, 80)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(114, 26)
        Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(167, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOrganizacia
        '
        Me.BLayoutControlItemOrganizacia.Control = Me.BSearchLookUpEditXnoOrganizacia
        Me.BLayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemOrganizacia.Name = "BLayoutControlItemOrganizacia"
        Me.BLayoutControlItemOrganizacia.Size = New System.Drawing.Size(430, 24)
        Me.BLayoutControlItemOrganizacia.Text = "Organizácia"
        Me.BLayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItemSuma
        '
        Me.BLayoutControlItemSuma.Control = Me.BCalcEditSuma
        Me.BLayoutControlItemSuma.Location = New System.Drawing.Point(215, 24)
        Me.BLayoutControlItemSuma.Name = "BLayoutControlItemSuma"
        Me.BLayoutControlItemSuma.Size = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItemSuma.Text = "Suma"
        Me.BLayoutControlItemSuma.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(215, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(73, 36)
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(103, 20)
        Me.BTextEditKod.StyleController = Me.bLayoutControlMain
        Me.BTextEditKod.TabIndex = 6
        '
        'layKod
        '
        Me.layKod.Control = Me.BTextEditKod
        Me.layKod.Location = New System.Drawing.Point(0, 24)
        Me.layKod.Name = "layKod"
        Me.layKod.Size = New System.Drawing.Size(168, 24)
        Me.layKod.Text = "Kód"
        Me.layKod.TextSize = New System.Drawing.Size(50, 20)
        '
        'ShopPredajZalohaPridat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 126)
        Me.Controls.Add(Me.bLayoutControlMain)
        Me.Name = "ShopPredajZalohaPridat"
        Me.Text = "Prijatie zálohy"
        CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditSuma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSuma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSearchLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemSuma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layKod As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
