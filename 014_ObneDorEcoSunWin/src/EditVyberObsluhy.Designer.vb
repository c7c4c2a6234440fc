<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyberObsluhy
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyberObsluhy))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPridatOsobu = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcOsvedceniaOsoby = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcOsvedceniaOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPridatOsobu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcOsvedceniaOsoby)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(334, 64)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPridatOsobu
        '
        Me.BSimpleButtonPridatOsobu.EnterIndex = 0
        Me.BSimpleButtonPridatOsobu.EnterMoveNextControl = False
        Me.BSimpleButtonPridatOsobu.EnterStop = False
        Me.BSimpleButtonPridatOsobu.Location = New System.Drawing.Point(172, 35)
        Me.BSimpleButtonPridatOsobu.Name = "BSimpleButtonPridatOsobu"
        Me.BSimpleButtonPridatOsobu.Size = New System.Drawing.Size(157, 22)
        Me.BSimpleButtonPridatOsobu.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPridatOsobu.TabIndex = 5
        Me.BSimpleButtonPridatOsobu.Text = "Pridať osobu"
        '
        'BLookUpEditXpcOsvedceniaOsoby
        '
        Me.BLookUpEditXpcOsvedceniaOsoby.DajLenPrezeranie = False
        Me.BLookUpEditXpcOsvedceniaOsoby.EditValueObject = Nothing
        Me.BLookUpEditXpcOsvedceniaOsoby.EnterIndex = 0
        Me.BLookUpEditXpcOsvedceniaOsoby.EnterStop = False
        Me.BLookUpEditXpcOsvedceniaOsoby.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcOsvedceniaOsoby.Location = New System.Drawing.Point(98, 5)
        Me.BLookUpEditXpcOsvedceniaOsoby.Name = "BLookUpEditXpcOsvedceniaOsoby"
        Me.BLookUpEditXpcOsvedceniaOsoby.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOsvedceniaOsoby.NoUpAndDown = True
        Me.BLookUpEditXpcOsvedceniaOsoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BLookUpEditXpcOsvedceniaOsoby.Size = New System.Drawing.Size(231, 20)
        Me.BLookUpEditXpcOsvedceniaOsoby.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOsvedceniaOsoby.TabIndex = 4
        Me.BLookUpEditXpcOsvedceniaOsoby.VypniTriBodkyTlacitka = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(334, 64)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcOsvedceniaOsoby
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(334, 30)
        Me.LayoutControlItem1.Text = "Osvedčenie osoby"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(167, 34)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPridatOsobu
        Me.LayoutControlItem2.Location = New System.Drawing.Point(167, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(167, 34)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EditVyberObsluhy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(334, 64)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditVyberObsluhy"
        Me.Text = "Výber obsluhy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcOsvedceniaOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPridatOsobu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditXpcOsvedceniaOsoby As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
