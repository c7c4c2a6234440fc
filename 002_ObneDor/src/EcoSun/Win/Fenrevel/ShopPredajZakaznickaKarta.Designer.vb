Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajZakaznickaKarta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajZakaznickaKarta))
        Me.bLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSearchLookUpEditXnoZakaznickaKarta = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditZakaznik = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZakaznik = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlMain.SuspendLayout()
        CType(Me.BSearchLookUpEditXnoZakaznickaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZakaznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZakaznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlMain
        '
        Me.bLayoutControlMain.Controls.Add(Me.BSearchLookUpEditXnoZakaznickaKarta)
        Me.bLayoutControlMain.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControlMain.Controls.Add(Me.cmdOK)
        Me.bLayoutControlMain.Controls.Add(Me.BTextEditZakaznik)
        Me.bLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.bLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlMain.LayoutVersion = "3"
        Me.bLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlMain.Name = "bLayoutControlMain"
        Me.bLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 250, 350)
        Me.bLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControlMain.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlMain.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.bLayoutControlMain.Root = Me.Root
        Me.bLayoutControlMain.Size = New System.Drawing.Size(441, 143)
        Me.bLayoutControlMain.TabIndex = 0
        Me.bLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSearchLookUpEditXnoZakaznickaKarta
        '
        Me.BSearchLookUpEditXnoZakaznickaKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZakaznickaKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZakaznickaKarta.EnterIndex = 0
        Me.BSearchLookUpEditXnoZakaznickaKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZakaznickaKarta.EnterStop = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZakaznickaKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.Location = New System.Drawing.Point(90, 36)
        Me.BSearchLookUpEditXnoZakaznickaKarta.Name = "BSearchLookUpEditXnoZakaznickaKarta"
        Me.BSearchLookUpEditXnoZakaznickaKarta.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZakaznickaKarta.OknoZVonka = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoZakaznickaKarta.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoZakaznickaKarta.Size = New System.Drawing.Size(339, 20)
        Me.BSearchLookUpEditXnoZakaznickaKarta.StyleController = Me.bLayoutControlMain
        Me.BSearchLookUpEditXnoZakaznickaKarta.TabIndex = 1
        Me.BSearchLookUpEditXnoZakaznickaKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZakaznickaKarta.ZapniPictureButtons = False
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
        Me.cmdZrusit.Location = New System.Drawing.Point(322, 109)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.Size = New System.Drawing.Size(107, 22)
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
        Me.cmdOK.Location = New System.Drawing.Point(176, 109)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.Size = New System.Drawing.Size(142, 22)
        Me.cmdOK.StyleController = Me.bLayoutControlMain
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        '
        'BTextEditZakaznik
        '
        Me.BTextEditZakaznik.EnterIndex = 0
        Me.BTextEditZakaznik.EnterStop = False
        Me.BTextEditZakaznik.HodnotaAutomatickyPamatat = False
        Me.BTextEditZakaznik.Location = New System.Drawing.Point(90, 60)
        Me.BTextEditZakaznik.Name = "BTextEditZakaznik"
        Me.BTextEditZakaznik.NoUpAndDown = True
        Me.BTextEditZakaznik.Properties.ReadOnly = True
        Me.BTextEditZakaznik.ReadOnlyKeepNormalColors = True
        Me.BTextEditZakaznik.Size = New System.Drawing.Size(339, 20)
        Me.BTextEditZakaznik.StyleController = Me.bLayoutControlMain
        Me.BTextEditZakaznik.TabIndex = 2
        Me.BTextEditZakaznik.TabStop = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(90, 12)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(339, 20)
        Me.BTextEditCislo.StyleController = Me.bLayoutControlMain
        Me.BTextEditCislo.TabIndex = 0
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCislo, Me.EmptySpaceItem1, Me.LayoutControlItemZakaznik, Me.LayoutControlItemOK, Me.LayoutControlItemZrusit, Me.EmptySpaceItem2, Me.BLayoutControlItemKarta})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(441, 143)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItemCislo.Text = "Vyhľadať kartu"
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(421, 25)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZakaznik
        '
        Me.LayoutControlItemZakaznik.Control = Me.BTextEditZakaznik
        Me.LayoutControlItemZakaznik.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemZakaznik.Name = "LayoutControlItemZakaznik"
        Me.LayoutControlItemZakaznik.Size = New System.Drawing.Size(421, 24)
        Me.LayoutControlItemZakaznik.Text = "Zákazník"
        Me.LayoutControlItemZakaznik.TextSize = New System.Drawing.Size(73, 13)
        '
        'LayoutControlItemOK
        '
        Me.LayoutControlItemOK.Control = Me.cmdOK
        Me.LayoutControlItemOK.Location = New System.Drawing.Point(164, 97)
        Me.LayoutControlItemOK.Name = "LayoutControlItemOK"
        Me.LayoutControlItemOK.Size = New System.Drawing.Size(146, 26)
        Me.LayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOK.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.cmdZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(310, 97)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 97)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(164, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemKarta
        '
        Me.BLayoutControlItemKarta.Control = Me.BSearchLookUpEditXnoZakaznickaKarta
        Me.BLayoutControlItemKarta.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKarta.Name = "BLayoutControlItemKarta"
        Me.BLayoutControlItemKarta.Size = New System.Drawing.Size(421, 24)
        Me.BLayoutControlItemKarta.Text = "Výber karty"
        Me.BLayoutControlItemKarta.TextSize = New System.Drawing.Size(73, 13)
        '
        'ShopPredajZakaznickaKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 143)
        Me.Controls.Add(Me.bLayoutControlMain)
        Me.Name = "ShopPredajZakaznickaKarta"
        Me.Text = "Výber zákazníckej karty"
        CType(Me.bLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlMain.ResumeLayout(False)
        CType(Me.BSearchLookUpEditXnoZakaznickaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZakaznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZakaznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditZakaznik As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemZakaznik As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents cmdOK As Fw.Win.bSimpleButton
    Friend WithEvents cmdZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSearchLookUpEditXnoZakaznickaKarta As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKarta As Fw.Win.bLayoutControlItem
End Class
End Namespace
