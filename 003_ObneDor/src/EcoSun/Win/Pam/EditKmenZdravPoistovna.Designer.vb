Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKmenZdravPoistovna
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmenZdravPoistovna))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditZdravotnaPoistovna = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditPoistenyDO = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPoistenyOD = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoistenyDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoistenyDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoistenyOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoistenyOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZdravotnaPoistovna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoistenyDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoistenyOD)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(290, 214, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditZdravotnaPoistovna
        '
        Me.BLookUpEditZdravotnaPoistovna.EnterMoveNextControl = True
        Me.BLookUpEditZdravotnaPoistovna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZdravotnaPoistovna, "BLookUpEditZdravotnaPoistovna")
        Me.BLookUpEditZdravotnaPoistovna.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZdravotnaPoistovna.Name = "BLookUpEditZdravotnaPoistovna"
        Me.BLookUpEditZdravotnaPoistovna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditZdravotnaPoistovna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZdravotnaPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZdravotnaPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZdravotnaPoistovna.Properties.NullText = resources.GetString("BLookUpEditZdravotnaPoistovna.Properties.NullText")
        Me.BLookUpEditZdravotnaPoistovna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZdravotnaPoistovna.VypniTriBodkyTlacitka = False
        '
        'BDateEditPoistenyDO
        '
        resources.ApplyResources(Me.BDateEditPoistenyDO, "BDateEditPoistenyDO")
        Me.BDateEditPoistenyDO.EnterMoveNextControl = True
        Me.BDateEditPoistenyDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoistenyDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditPoistenyDO.Name = "BDateEditPoistenyDO"
        Me.BDateEditPoistenyDO.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPoistenyDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPoistenyDO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPoistenyDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPoistenyDO.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPoistenyDO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPoistenyDO.Properties.Mask.EditMask = resources.GetString("BDateEditPoistenyDO.Properties.Mask.EditMask")
        Me.BDateEditPoistenyDO.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPoistenyDO.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPoistenyDO.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditPoistenyDO.Properties.ShowWeekNumbers = True
        Me.BDateEditPoistenyDO.StyleController = Me.BLayoutControl1
        '
        'BDateEditPoistenyOD
        '
        resources.ApplyResources(Me.BDateEditPoistenyOD, "BDateEditPoistenyOD")
        Me.BDateEditPoistenyOD.EnterMoveNextControl = True
        Me.BDateEditPoistenyOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoistenyOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPoistenyOD.Name = "BDateEditPoistenyOD"
        Me.BDateEditPoistenyOD.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPoistenyOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPoistenyOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPoistenyOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditPoistenyOD.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPoistenyOD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPoistenyOD.Properties.Mask.EditMask = resources.GetString("BDateEditPoistenyOD.Properties.Mask.EditMask")
        Me.BDateEditPoistenyOD.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditPoistenyOD.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditPoistenyOD.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditPoistenyOD.Properties.ShowWeekNumbers = True
        Me.BDateEditPoistenyOD.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(480, 106)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditPoistenyOD
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditPoistenyDO
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(240, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditZdravotnaPoistovna
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(480, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(480, 46)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditKmenZdravPoistovna
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditKmenZdravPoistovna"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoistenyDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoistenyDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoistenyOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoistenyOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditPoistenyOD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPoistenyDO As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZdravotnaPoistovna As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
