<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parCmms
    Inherits _parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parCmms))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditZodpovedni = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditSmennost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditZacPracDna = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObdobie = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZacPracDna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSmennost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSmennost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZacPracDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZacPracDna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmennost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditZodpovedni)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSmennost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZacPracDna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObdobie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(994, 178, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckedComboBoxEditZodpovedni
        '
        Me.BCheckedComboBoxEditZodpovedni.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZodpovedni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditZodpovedni, "BCheckedComboBoxEditZodpovedni")
        Me.BCheckedComboBoxEditZodpovedni.Name = "BCheckedComboBoxEditZodpovedni"
        Me.BCheckedComboBoxEditZodpovedni.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditZodpovedni.NoUpAndDown = False
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZodpovedni.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZodpovedni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditZodpovedni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditZodpovedni.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditZodpovedni.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditZodpovedni.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditZodpovedni.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditSmennost
        '
        Me.BImageComboBoxEditSmennost.EnterIndex = 0
        Me.BImageComboBoxEditSmennost.EnterStop = False
        Me.BImageComboBoxEditSmennost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSmennost, "BImageComboBoxEditSmennost")
        Me.BImageComboBoxEditSmennost.Name = "BImageComboBoxEditSmennost"
        Me.BImageComboBoxEditSmennost.NoUpAndDown = True
        Me.BImageComboBoxEditSmennost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSmennost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSmennost.StyleController = Me.BLayoutControl1
        '
        'BTextEditZacPracDna
        '
        Me.BTextEditZacPracDna.EnterIndex = 0
        Me.BTextEditZacPracDna.EnterStop = False
        Me.BTextEditZacPracDna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZacPracDna, "BTextEditZacPracDna")
        Me.BTextEditZacPracDna.Name = "BTextEditZacPracDna"
        Me.BTextEditZacPracDna.NoUpAndDown = True
        Me.BTextEditZacPracDna.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditZacPracDna.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditZacPracDna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZacPracDna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZacPracDna.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditZacPracDna.Properties.Mask.EditMask = resources.GetString("BTextEditZacPracDna.Properties.Mask.EditMask")
        Me.BTextEditZacPracDna.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditZacPracDna.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditZacPracDna.Properties.NullText = resources.GetString("BTextEditZacPracDna.Properties.NullText")
        Me.BTextEditZacPracDna.ReadOnlyKeepNormalColors = True
        Me.BTextEditZacPracDna.StyleController = Me.BLayoutControl1
        '
        'BTextEditObdobie
        '
        resources.ApplyResources(Me.BTextEditObdobie, "BTextEditObdobie")
        Me.BTextEditObdobie.EnterMoveNextControl = True
        Me.BTextEditObdobie.Name = "BTextEditObdobie"
        Me.BTextEditObdobie.NoUpAndDown = True
        Me.BTextEditObdobie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditObdobie.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObdobie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObdobie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObdobie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObdobie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditObdobie.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditObdobie.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditObdobie.Properties.MaxValue = New Decimal(New Integer() {240, 0, 0, 0})
        Me.BTextEditObdobie.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BTextEditObdobie.Properties.NullText = resources.GetString("BTextEditObdobie.Properties.NullText")
        Me.BTextEditObdobie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemObdobie, Me.LayoutControlItemZacPracDna, Me.LayoutControlItemSmennost, Me.SimpleLabelItem1, Me.BEmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(679, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(659, 187)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.BTextEditObdobie
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(298, 24)
        resources.ApplyResources(Me.LayoutControlItemObdobie, "LayoutControlItemObdobie")
        Me.LayoutControlItemObdobie.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItemZacPracDna
        '
        Me.LayoutControlItemZacPracDna.Control = Me.BTextEditZacPracDna
        Me.LayoutControlItemZacPracDna.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItemZacPracDna.Name = "LayoutControlItemZacPracDna"
        Me.LayoutControlItemZacPracDna.Size = New System.Drawing.Size(298, 24)
        resources.ApplyResources(Me.LayoutControlItemZacPracDna, "LayoutControlItemZacPracDna")
        Me.LayoutControlItemZacPracDna.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItemSmennost
        '
        Me.LayoutControlItemSmennost.Control = Me.BImageComboBoxEditSmennost
        Me.LayoutControlItemSmennost.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItemSmennost.Name = "LayoutControlItemSmennost"
        Me.LayoutControlItemSmennost.Size = New System.Drawing.Size(298, 24)
        resources.ApplyResources(Me.LayoutControlItemSmennost, "LayoutControlItemSmennost")
        Me.LayoutControlItemSmennost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSmennost.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItemSmennost.TextToControlDistance = 5
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(659, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(298, 65)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(361, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(298, 17)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(361, 48)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditZodpovedni
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(659, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'parCmms
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parCmms"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditZodpovedni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSmennost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZacPracDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZacPracDna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmennost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditObdobie As Fw.Win.bSpinEdit
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditZacPracDna As Fw.Win.bTextEdit
    Friend WithEvents BImageComboBoxEditSmennost As Fw.Win.bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemObdobie As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZacPracDna As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSmennost As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditZodpovedni As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
