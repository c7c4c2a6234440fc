<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parPeriferiaZebraMP7001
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPeriferiaZebraMP7001))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPrikazTest = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemPrikazy = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPrikazVymazanieVsetko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikazTest)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 297, 345, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonPrikazTest
        '
        Me.BSimpleButtonPrikazTest.EnterIndex = 0
        Me.BSimpleButtonPrikazTest.EnterMoveNextControl = False
        Me.BSimpleButtonPrikazTest.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPrikazTest, "BSimpleButtonPrikazTest")
        Me.BSimpleButtonPrikazTest.Name = "BSimpleButtonPrikazTest"
        Me.BSimpleButtonPrikazTest.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrikazTest.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.SimpleLabelItemPrikazy, Me.BLayoutControlItemPrikazVymazanieVsetko, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 43)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 257)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemPrikazy
        '
        Me.SimpleLabelItemPrikazy.AllowHotTrack = False
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItemPrikazy.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItemPrikazy.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPrikazy.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPrikazy.Name = "SimpleLabelItemPrikazy"
        Me.SimpleLabelItemPrikazy.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItemPrikazy, "SimpleLabelItemPrikazy")
        Me.SimpleLabelItemPrikazy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPrikazy.TextSize = New System.Drawing.Size(95, 13)
        '
        'BLayoutControlItemPrikazVymazanieVsetko
        '
        Me.BLayoutControlItemPrikazVymazanieVsetko.Control = Me.BSimpleButtonPrikazTest
        Me.BLayoutControlItemPrikazVymazanieVsetko.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemPrikazVymazanieVsetko.Name = "BLayoutControlItemPrikazVymazanieVsetko"
        Me.BLayoutControlItemPrikazVymazanieVsetko.Size = New System.Drawing.Size(250, 26)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrikazVymazanieVsetko.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(250, 17)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(250, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'parPeriferiaZebraMP7001
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPeriferiaZebraMP7001"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPrikazy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrikazVymazanieVsetko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPrikazTest As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItemPrikazy As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemPrikazVymazanieVsetko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
End Class
