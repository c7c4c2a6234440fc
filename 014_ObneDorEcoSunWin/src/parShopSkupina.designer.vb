<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parShopSkupina
    Inherits _parEcoSun

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parShopSkupina))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditPovoleneSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPovoleneSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditPovoleneSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPovoleneSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPovoleneSklady)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(723, 149, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckedComboBoxEditPovoleneSklady
        '
        Me.BCheckedComboBoxEditPovoleneSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPovoleneSklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditPovoleneSklady, "BCheckedComboBoxEditPovoleneSklady")
        Me.BCheckedComboBoxEditPovoleneSklady.Name = "BCheckedComboBoxEditPovoleneSklady"
        Me.BCheckedComboBoxEditPovoleneSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPovoleneSklady.NoUpAndDown = False
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("BCheckedComboBoxEditPovoleneSklady.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditPovoleneSklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditPovoleneSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPovoleneSklady.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItemPovoleneSklady})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(527, 320)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(507, 276)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPovoleneSklady
        '
        Me.LayoutControlItemPovoleneSklady.Control = Me.BCheckedComboBoxEditPovoleneSklady
        Me.LayoutControlItemPovoleneSklady.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPovoleneSklady.Name = "LayoutControlItemPovoleneSklady"
        Me.LayoutControlItemPovoleneSklady.Size = New System.Drawing.Size(507, 24)
        resources.ApplyResources(Me.LayoutControlItemPovoleneSklady, "LayoutControlItemPovoleneSklady")
        Me.LayoutControlItemPovoleneSklady.TextSize = New System.Drawing.Size(77, 13)
        '
        'parShopSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parShopSkupina"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditPovoleneSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPovoleneSklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditPovoleneSklady As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItemPovoleneSklady As Fw.Win.bLayoutControlItem
End Class
