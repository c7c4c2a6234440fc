Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDruhSkoleniaOsoba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDruhSkoleniaOsoba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelText = New ObneDor.Fw.Win.bLabel()
        Me.BDateEditDatumPoslednehoSkolenia = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumNasledujucehoSkolenia = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatumPoslednehoSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoslednehoSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNasledujucehoSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNasledujucehoSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNasledujucehoSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BLabelText)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPoslednehoSkolenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1192, 169, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabelText
        '
        resources.ApplyResources(Me.BLabelText, "BLabelText")
        Me.BLabelText.Name = "BLabelText"
        '
        'BDateEditDatumPoslednehoSkolenia
        '
        resources.ApplyResources(Me.BDateEditDatumPoslednehoSkolenia, "BDateEditDatumPoslednehoSkolenia")
        Me.BDateEditDatumPoslednehoSkolenia.EnterMoveNextControl = True
        Me.BDateEditDatumPoslednehoSkolenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPoslednehoSkolenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPoslednehoSkolenia.Name = "BDateEditDatumPoslednehoSkolenia"
        Me.BDateEditDatumPoslednehoSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPoslednehoSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumPoslednehoSkolenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumPoslednehoSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPoslednehoSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoslednehoSkolenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoslednehoSkolenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoslednehoSkolenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoslednehoSkolenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPoslednehoSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPoslednehoSkolenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPoslednehoSkolenia.Properties.Mask.EditMask")
        Me.BDateEditDatumPoslednehoSkolenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPoslednehoSkolenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPoslednehoSkolenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumPoslednehoSkolenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPoslednehoSkolenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LControlItemDatum, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(564, 70)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LControlItemDatum
        '
        Me.LControlItemDatum.Control = Me.BDateEditDatumPoslednehoSkolenia
        resources.ApplyResources(Me.LControlItemDatum, "LControlItemDatum")
        Me.LControlItemDatum.Location = New System.Drawing.Point(0, 30)
        Me.LControlItemDatum.Name = "LControlItemDatum"
        Me.LControlItemDatum.Size = New System.Drawing.Size(282, 30)
        Me.LControlItemDatum.TextSize = New System.Drawing.Size(144, 13)
        Me.LControlItemDatum.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLabelText
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(564, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'BDateEditDatumNasledujucehoSkolenia
        '
        resources.ApplyResources(Me.BDateEditDatumNasledujucehoSkolenia, "BDateEditDatumNasledujucehoSkolenia")
        Me.BDateEditDatumNasledujucehoSkolenia.EnterMoveNextControl = True
        Me.BDateEditDatumNasledujucehoSkolenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNasledujucehoSkolenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNasledujucehoSkolenia.Name = "BDateEditDatumNasledujucehoSkolenia"
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEdit1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.Mask.EditMask = resources.GetString("BDateEdit1.Properties.Mask.EditMask")
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit1.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumNasledujucehoSkolenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNasledujucehoSkolenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumNasledujucehoSkolenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem2.Name = "LControlItemDatum"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(564, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumNasledujucehoSkolenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(282, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(144, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDruhSkoleniaOsoba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDruhSkoleniaOsoba"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumPoslednehoSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoslednehoSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNasledujucehoSkolenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNasledujucehoSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumPoslednehoSkolenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelText As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumNasledujucehoSkolenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
