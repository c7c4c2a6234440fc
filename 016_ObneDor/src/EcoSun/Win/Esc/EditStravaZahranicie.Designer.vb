Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditStravaZahranicie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditStravaZahranicie))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoMena = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoStat = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditDieta = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemStat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMena = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDieta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMena, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDieta)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(747, 167, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EnterMoveNextControl = True
        Me.BLookUpEditXnoMena.Funkcie = LookUpEditFunkcie1
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMena.Properties.NullText = resources.GetString("BLookUpEditXnoMena.Properties.NullText")
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = True
        Me.BLookUpEditXnoMena.VypniGridTlacitko = False
        '
        'BLookUpEditXnoStat
        '
        Me.BLookUpEditXnoStat.DetailMember = Nothing
        Me.BLookUpEditXnoStat.EnterMoveNextControl = True
        Me.BLookUpEditXnoStat.Funkcie = LookUpEditFunkcie2
        resources.ApplyResources(Me.BLookUpEditXnoStat, "BLookUpEditXnoStat")
        Me.BLookUpEditXnoStat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStat.Name = "BLookUpEditXnoStat"
        Me.BLookUpEditXnoStat.ParentObject = Nothing
        Me.BLookUpEditXnoStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoStat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStat.Properties.NullText = resources.GetString("BLookUpEditXnoStat.Properties.NullText")
        Me.BLookUpEditXnoStat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStat.VypniEditTlacitka = True
        Me.BLookUpEditXnoStat.VypniGridTlacitko = False
        '
        'BTextEditDieta
        '
        Me.BTextEditDieta.EnterMoveNextControl = True
        Me.BTextEditDieta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDieta, "BTextEditDieta")
        Me.BTextEditDieta.MenuManager = Me.BarManagerEdit
        Me.BTextEditDieta.Name = "BTextEditDieta"
        Me.BTextEditDieta.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDieta.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDieta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDieta.Properties.Mask.EditMask = resources.GetString("BTextEditDieta.Properties.Mask.EditMask")
        Me.BTextEditDieta.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDieta.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDieta.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDieta.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDieta.StyleController = Me.BLayoutControl1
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
        Me.bDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDatum.Properties.Mask.EditMask = resources.GetString("bDateEditDatum.Properties.Mask.EditMask")
        Me.bDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatum.Properties.NullDate = New Date(0)
        Me.bDateEditDatum.Properties.ShowWeekNumbers = True
        Me.bDateEditDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItemStat, Me.LayoutControlItemMena})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 151)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditDieta
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(432, 31)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(213, 90)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(219, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(218, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(214, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemStat
        '
        Me.LayoutControlItemStat.Control = Me.BLookUpEditXnoStat
        resources.ApplyResources(Me.LayoutControlItemStat, "LayoutControlItemStat")
        Me.LayoutControlItemStat.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemStat.Name = "LayoutControlItemStat"
        Me.LayoutControlItemStat.Size = New System.Drawing.Size(432, 30)
        Me.LayoutControlItemStat.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItemStat.TextToControlDistance = 5
        '
        'LayoutControlItemMena
        '
        Me.LayoutControlItemMena.Control = Me.BLookUpEditXnoMena
        resources.ApplyResources(Me.LayoutControlItemMena, "LayoutControlItemMena")
        Me.LayoutControlItemMena.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemMena.Name = "LayoutControlItemMena"
        Me.LayoutControlItemMena.Size = New System.Drawing.Size(432, 30)
        Me.LayoutControlItemMena.TextSize = New System.Drawing.Size(67, 13)
        Me.LayoutControlItemMena.TextToControlDistance = 5
        '
        'EditStravaZahranicie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditStravaZahranicie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDieta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents bDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDieta As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoMena As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoStat As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemStat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMena As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
