<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZmenaOpravneniaAgenda
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZmenaOpravneniaAgenda))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BImageComboBoxEditVymaz = New bImageComboBoxEdit()
        Me.BSimpleButtonZmenitOpravnenia = New bSimpleButton()
        Me.BImageComboBoxEditZmena = New bImageComboBoxEdit()
        Me.BImageComboBoxEditNovy = New bImageComboBoxEdit()
        Me.BImageComboBoxEditCitanie = New bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditVymaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZmena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditNovy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCitanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVymaz)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZmenitOpravnenia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZmena)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditNovy)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCitanie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BImageComboBoxEditVymaz
        '
        Me.BImageComboBoxEditVymaz.EnterIndex = 0
        Me.BImageComboBoxEditVymaz.EnterStop = False
        Me.BImageComboBoxEditVymaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditVymaz, "BImageComboBoxEditVymaz")
        Me.BImageComboBoxEditVymaz.Name = "BImageComboBoxEditVymaz"
        Me.BImageComboBoxEditVymaz.NoUpAndDown = True
        Me.BImageComboBoxEditVymaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditVymaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditVymaz.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZmenitOpravnenia
        '
        Me.BSimpleButtonZmenitOpravnenia.EnterIndex = 0
        Me.BSimpleButtonZmenitOpravnenia.EnterMoveNextControl = False
        Me.BSimpleButtonZmenitOpravnenia.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZmenitOpravnenia, "BSimpleButtonZmenitOpravnenia")
        Me.BSimpleButtonZmenitOpravnenia.Name = "BSimpleButtonZmenitOpravnenia"
        Me.BSimpleButtonZmenitOpravnenia.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZmenitOpravnenia.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZmena
        '
        Me.BImageComboBoxEditZmena.EnterIndex = 0
        Me.BImageComboBoxEditZmena.EnterStop = False
        Me.BImageComboBoxEditZmena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZmena, "BImageComboBoxEditZmena")
        Me.BImageComboBoxEditZmena.Name = "BImageComboBoxEditZmena"
        Me.BImageComboBoxEditZmena.NoUpAndDown = True
        Me.BImageComboBoxEditZmena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZmena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZmena.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditNovy
        '
        Me.BImageComboBoxEditNovy.EnterIndex = 0
        Me.BImageComboBoxEditNovy.EnterStop = False
        Me.BImageComboBoxEditNovy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditNovy, "BImageComboBoxEditNovy")
        Me.BImageComboBoxEditNovy.Name = "BImageComboBoxEditNovy"
        Me.BImageComboBoxEditNovy.NoUpAndDown = True
        Me.BImageComboBoxEditNovy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditNovy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditNovy.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditCitanie
        '
        Me.BImageComboBoxEditCitanie.EnterIndex = 0
        Me.BImageComboBoxEditCitanie.EnterStop = False
        Me.BImageComboBoxEditCitanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditCitanie, "BImageComboBoxEditCitanie")
        Me.BImageComboBoxEditCitanie.Name = "BImageComboBoxEditCitanie"
        Me.BImageComboBoxEditCitanie.NoUpAndDown = True
        Me.BImageComboBoxEditCitanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCitanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCitanie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(285, 152)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditCitanie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(265, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BImageComboBoxEditNovy
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(265, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxEditZmena
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(265, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(33, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonZmenitOpravnenia
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(265, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(265, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEditVymaz
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(265, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(33, 13)
        '
        'EditZmenaOpravneniaAgenda
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZmenaOpravneniaAgenda"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditVymaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZmena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditNovy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCitanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZmenitOpravnenia As bSimpleButton
    Friend WithEvents BImageComboBoxEditZmena As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditNovy As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditCitanie As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditVymaz As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
End Class
