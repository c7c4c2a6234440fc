Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCenaPhl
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCenaPhl))
    Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BLookUpEditXnoPalivo = New ObneDor.Fw.Win.bLookUpEditXno()
    Me.BTextEditCena = New ObneDor.Fw.Win.bTextEdit()
    Me.bDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BLookUpEditXnoPalivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPalivo)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditCena)
    Me.BLayoutControl1.Controls.Add(Me.bDateEditDatum)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(744, 172, 250, 350))
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'BLookUpEditXnoPalivo
    '
    Me.BLookUpEditXnoPalivo.DetailMember = Nothing
    Me.BLookUpEditXnoPalivo.EnterMoveNextControl = True
    Me.BLookUpEditXnoPalivo.Funkcie = LookUpEditFunkcie1
    resources.ApplyResources(Me.BLookUpEditXnoPalivo, "BLookUpEditXnoPalivo")
    Me.BLookUpEditXnoPalivo.MenuManager = Me.BarManagerEdit
    Me.BLookUpEditXnoPalivo.Name = "BLookUpEditXnoPalivo"
    Me.BLookUpEditXnoPalivo.ParentObject = Nothing
    Me.BLookUpEditXnoPalivo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLookUpEditXnoPalivo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPalivo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BLookUpEditXnoPalivo.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BLookUpEditXnoPalivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPalivo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BLookUpEditXnoPalivo.Properties.NullText = resources.GetString("BLookUpEditXnoPalivo.Properties.NullText")
    Me.BLookUpEditXnoPalivo.StyleController = Me.BLayoutControl1
    Me.BLookUpEditXnoPalivo.VypniEditTlacitka = False
    Me.BLookUpEditXnoPalivo.VypniGridTlacitko = False
    '
    'BTextEditCena
    '
    Me.BTextEditCena.EnterMoveNextControl = True
    Me.BTextEditCena.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditCena, "BTextEditCena")
    Me.BTextEditCena.MenuManager = Me.BarManagerEdit
    Me.BTextEditCena.Name = "BTextEditCena"
    Me.BTextEditCena.Properties.Appearance.Options.UseTextOptions = True
    Me.BTextEditCena.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.BTextEditCena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCena.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditCena.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditCena.Properties.AppearanceDisabled.Options.UseTextOptions = True
    Me.BTextEditCena.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.BTextEditCena.Properties.DisplayFormat.FormatString = "n3"
    Me.BTextEditCena.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.BTextEditCena.Properties.EditFormat.FormatString = "n3"
    Me.BTextEditCena.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.BTextEditCena.Properties.Mask.EditMask = resources.GetString("BTextEditCena.Properties.Mask.EditMask")
    Me.BTextEditCena.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditCena.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
    Me.BTextEditCena.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCena.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
    Me.BTextEditCena.StyleController = Me.BLayoutControl1
    '
    'bDateEditDatum
    '
    resources.ApplyResources(Me.bDateEditDatum, "bDateEditDatum")
    Me.bDateEditDatum.EnterMoveNextControl = True
    Me.bDateEditDatum.HodnotaAutomatickyPamatat = False
    Me.bDateEditDatum.MenuManager = Me.BarManagerEdit
    Me.bDateEditDatum.Name = "bDateEditDatum"
    Me.bDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.bDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.bDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.bDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.bDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
    Me.bDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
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
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem4})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 123)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.bDateEditDatum
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 32)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(297, 30)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
    Me.LayoutControlItem2.TextToControlDistance = 5
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BTextEditCena
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(241, 30)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(66, 13)
    Me.LayoutControlItem3.TextToControlDistance = 5
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 92)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(440, 31)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(241, 62)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(199, 30)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(297, 32)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(143, 30)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BLookUpEditXnoPalivo
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(440, 32)
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(66, 13)
    Me.LayoutControlItem4.TextToControlDistance = 5
    '
    'EditCenaPhl
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "EditCenaPhl"
    Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
    Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
    CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BLookUpEditXnoPalivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents bDateEditDatum As ObneDor.Fw.Win.bDateEdit
  Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BTextEditCena As ObneDor.Fw.Win.bTextEdit
  Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditXnoPalivo As ObneDor.Fw.Win.bLookUpEditXno
  Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
