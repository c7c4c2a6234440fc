<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parEcoSun
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parEcoSun))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNacitKLpoStarte = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZakazky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonVybObrPath = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPathPict = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditVlastnaMena = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPosunutyRok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNacitKLpoStarte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPathPict.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVlastnaMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPosunutyRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPosunutyRok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNacitKLpoStarte)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZakazky)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVybObrPath)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPathPict)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVlastnaMena)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(685, 112, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNacitKLpoStarte
        '
        Me.BCheckEditNacitKLpoStarte.EnterIndex = 0
        Me.BCheckEditNacitKLpoStarte.EnterStop = False
        Me.BCheckEditNacitKLpoStarte.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNacitKLpoStarte, "BCheckEditNacitKLpoStarte")
        Me.BCheckEditNacitKLpoStarte.Name = "BCheckEditNacitKLpoStarte"
        Me.BCheckEditNacitKLpoStarte.Properties.Caption = resources.GetString("BCheckEditNacitKLpoStarte.Properties.Caption")
        Me.BCheckEditNacitKLpoStarte.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZakazky
        '
        Me.BCheckEditZakazky.EnterIndex = 0
        Me.BCheckEditZakazky.EnterStop = False
        Me.BCheckEditZakazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazky, "BCheckEditZakazky")
        Me.BCheckEditZakazky.Name = "BCheckEditZakazky"
        Me.BCheckEditZakazky.Properties.Caption = resources.GetString("BCheckEditZakazky.Properties.Caption")
        Me.BCheckEditZakazky.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonVybObrPath
        '
        Me.BSimpleButtonVybObrPath.EnterIndex = 0
        Me.BSimpleButtonVybObrPath.EnterMoveNextControl = False
        Me.BSimpleButtonVybObrPath.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonVybObrPath, "BSimpleButtonVybObrPath")
        Me.BSimpleButtonVybObrPath.Name = "BSimpleButtonVybObrPath"
        Me.BSimpleButtonVybObrPath.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVybObrPath.StyleController = Me.BLayoutControl1
        '
        'BTextEditPathPict
        '
        Me.BTextEditPathPict.EnterIndex = 0
        Me.BTextEditPathPict.EnterMoveNextControl = True
        Me.BTextEditPathPict.EnterStop = False
        Me.BTextEditPathPict.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPathPict, "BTextEditPathPict")
        Me.BTextEditPathPict.Name = "BTextEditPathPict"
        Me.BTextEditPathPict.NoUpAndDown = True
        Me.BTextEditPathPict.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPathPict.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPathPict.ReadOnlyKeepNormalColors = True
        Me.BTextEditPathPict.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditVlastnaMena
        '
        Me.BLookUpEditVlastnaMena.DajLenPrezeranie = False
        Me.BLookUpEditVlastnaMena.EditValueObject = Nothing
        Me.BLookUpEditVlastnaMena.EnterIndex = 0
        Me.BLookUpEditVlastnaMena.EnterMoveNextControl = True
        Me.BLookUpEditVlastnaMena.EnterStop = False
        Me.BLookUpEditVlastnaMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVlastnaMena, "BLookUpEditVlastnaMena")
        Me.BLookUpEditVlastnaMena.Name = "BLookUpEditVlastnaMena"
        Me.BLookUpEditVlastnaMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVlastnaMena.NoUpAndDown = True
        Me.BLookUpEditVlastnaMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVlastnaMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVlastnaMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVlastnaMena.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVlastnaMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVlastnaMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVlastnaMena.Properties.NullText = resources.GetString("BLookUpEditVlastnaMena.Properties.NullText")
        Me.BLookUpEditVlastnaMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVlastnaMena.VypniTriBodkyTlacitka = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SimpleLabelItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem4, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 408)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 151)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 237)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPathPict
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 125)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(345, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonVybObrPath
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(345, 125)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(25, 26)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 115)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(186, 17)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(314, 24)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditVlastnaMena
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(186, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditNacitKLpoStarte
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(232, 26)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(232, 41)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(114, 26)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(370, 125)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(130, 26)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(346, 41)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(154, 26)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditZakazky
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 67)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(500, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BCheckEditPosunutyRok
        '
        Me.BCheckEditPosunutyRok.EnterIndex = 0
        Me.BCheckEditPosunutyRok.EnterStop = False
        Me.BCheckEditPosunutyRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosunutyRok, "BCheckEditPosunutyRok")
        Me.BCheckEditPosunutyRok.Name = "BCheckEditPosunutyRok"
        Me.BCheckEditPosunutyRok.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditPosunutyRok.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPosunutyRok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 91)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'parEcoSun
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parEcoSun"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNacitKLpoStarte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPathPict.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVlastnaMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosunutyRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditVlastnaMena As Fw.Win.bLookUpEdit
    Friend WithEvents BTextEditPathPict As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVybObrPath As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZakazky As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNacitKLpoStarte As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPosunutyRok As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
