Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisKategoriaReviznejSpravy
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ho Návrhár formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná Návrhárom formulárov systému Windows.
    'Môže sa upravovať v Návrhárovi formulárov systému Windows.  
    'Neupravovávajte ju v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisKategoriaReviznejSpravy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BTextEditKategoriaReviznejSpravy = New ObneDor.Fw.Win.bTextEdit
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit
        Me.BEnumGridLookUpEditDruhVTZ = New ObneDor.Fw.Win.bImageComboBoxEdit
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKategoriaReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhVTZ)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(345, 213, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditKategoriaReviznejSpravy
        '
        Me.BTextEditKategoriaReviznejSpravy.EnterMoveNextControl = True
        Me.BTextEditKategoriaReviznejSpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKategoriaReviznejSpravy, "BTextEditKategoriaReviznejSpravy")
        Me.BTextEditKategoriaReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BTextEditKategoriaReviznejSpravy.Name = "BTextEditKategoriaReviznejSpravy"
        Me.BTextEditKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKategoriaReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKategoriaReviznejSpravy.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditTypElektrickehoZariadenia
        '
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EnterMoveNextControl = True
        resources.ApplyResources(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, "BEnumGridLookUpEditTypElektrickehoZariadenia")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Name = "BEnumGridLookUpEditTypElektrickehoZariadenia"
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypElektrickehoZariadenia.Properties.NullText")
        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditDruhVTZ
        '
        Me.BEnumGridLookUpEditDruhVTZ.EnterMoveNextControl = True
        resources.ApplyResources(Me.BEnumGridLookUpEditDruhVTZ, "BEnumGridLookUpEditDruhVTZ")
        Me.BEnumGridLookUpEditDruhVTZ.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhVTZ.Name = "BEnumGridLookUpEditDruhVTZ"
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BEnumGridLookUpEditDruhVTZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditDruhVTZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditDruhVTZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhVTZ.Properties.ImmediatePopup = True
        Me.BEnumGridLookUpEditDruhVTZ.Properties.NullText = resources.GetString("BEnumGridLookUpEditDruhVTZ.Properties.NullText")
        Me.BEnumGridLookUpEditDruhVTZ.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(568, 155)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDruhVTZ
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(568, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditTypElektrickehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(568, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditKategoriaReviznejSpravy
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(568, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(568, 65)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditCisKategoriaReviznejSpravy
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisKategoriaReviznejSpravy"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditTypElektrickehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditDruhVTZ As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKategoriaReviznejSpravy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
