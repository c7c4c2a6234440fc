Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNahradaVozidla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNahradaVozidla))
        Dim LookUpEditFunkcie1 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoDruh = New Fw.Win.bLookUpEditXno()
        Me.BTextEditVyska = New Fw.Win.bTextEdit()
        Me.bDateEditDatum = New Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyska.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruh)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyska)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(852, 183, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoDruh
        '
        Me.BLookUpEditXnoDruh.DetailMember = Nothing
        Me.BLookUpEditXnoDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruh.Funkcie = LookUpEditFunkcie1
        resources.ApplyResources(Me.BLookUpEditXnoDruh, "BLookUpEditXnoDruh")
        Me.BLookUpEditXnoDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruh.Name = "BLookUpEditXnoDruh"
        Me.BLookUpEditXnoDruh.ParentObject = Nothing
        Me.BLookUpEditXnoDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruh.Properties.NullText = resources.GetString("BLookUpEditXnoDruh.Properties.NullText")
        Me.BLookUpEditXnoDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruh.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruh.VypniGridTlacitko = False
        '
        'BTextEditVyska
        '
        Me.BTextEditVyska.EnterMoveNextControl = True
        Me.BTextEditVyska.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyska, "BTextEditVyska")
        Me.BTextEditVyska.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyska.Name = "BTextEditVyska"
        Me.BTextEditVyska.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVyska.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyska.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyska.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyska.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyska.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVyska.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditVyska.Properties.DisplayFormat.FormatString = "n3"
        Me.BTextEditVyska.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyska.Properties.EditFormat.FormatString = "n3"
        Me.BTextEditVyska.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVyska.Properties.Mask.EditMask = resources.GetString("BTextEditVyska.Properties.Mask.EditMask")
        Me.BTextEditVyska.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyska.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyska.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditVyska.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditVyska.StyleController = Me.BLayoutControl1
        '
        'bDateEditDatum
        '
        resources.ApplyResources(Me.bDateEditDatum, "bDateEditDatum")
        Me.bDateEditDatum.EnterMoveNextControl = True
        Me.bDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.bDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.bDateEditDatum.Name = "bDateEditDatum"
        Me.bDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.bDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.bDateEditDatum.Properties.Mask.EditMask = resources.GetString("bDateEditDatum.Properties.Mask.EditMask")
        Me.bDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatum.Properties.NullDate = New Date(CType(0, Long))
        Me.bDateEditDatum.Properties.ShowWeekNumbers = True
        Me.bDateEditDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(493, 115)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.bDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVyska
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 92)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(493, 23)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(493, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(268, 32)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(225, 60)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditNahradaVozidla
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditNahradaVozidla"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditVyska As Fw.Win.bTextEdit
    Friend WithEvents bDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruh As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
