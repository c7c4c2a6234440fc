Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerujUkolOdchylky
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
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.BLookUpEditXnoGenOdchylku = New ObneDor.Fw.Win.bLookUpEditXno
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BSimpleButtonGenerovať = New ObneDor.Fw.Win.bSimpleButton
    Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditXnoGenOdchylku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerovať)
    Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoGenOdchylku)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 0, 650, 400)
    Me.BLayoutControl1.Root = Me.Root
    Me.BLayoutControl1.Size = New System.Drawing.Size(531, 164)
    Me.BLayoutControl1.TabIndex = 0
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = False
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(531, 164)
    Me.Root.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(511, 94)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'BLookUpEditXnoGenOdchylku
    '
    Me.BLookUpEditXnoGenOdchylku.DajLenPrezeranie = False
    Me.BLookUpEditXnoGenOdchylku.DetailMember = Nothing
    Me.BLookUpEditXnoGenOdchylku.EditValueObject = Nothing
    Me.BLookUpEditXnoGenOdchylku.EnterIndex = 0
    Me.BLookUpEditXnoGenOdchylku.EnterStop = False
    Me.BLookUpEditXnoGenOdchylku.Funkcie = Nothing
    Me.BLookUpEditXnoGenOdchylku.HodnotaAutomatickyPamatat = True
    Me.BLookUpEditXnoGenOdchylku.Location = New System.Drawing.Point(121, 12)
    Me.BLookUpEditXnoGenOdchylku.Name = "BLookUpEditXnoGenOdchylku"
    Me.BLookUpEditXnoGenOdchylku.NoCriteriaAutoHodnota = False
    Me.BLookUpEditXnoGenOdchylku.NoUpAndDown = True
    Me.BLookUpEditXnoGenOdchylku.ParentObject = Nothing
    Me.BLookUpEditXnoGenOdchylku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BLookUpEditXnoGenOdchylku.Size = New System.Drawing.Size(398, 20)
    Me.BLookUpEditXnoGenOdchylku.StyleController = Me.BLayoutControl1
    Me.BLookUpEditXnoGenOdchylku.TabIndex = 4
    Me.BLookUpEditXnoGenOdchylku.VypniEditTlacitka = False
    Me.BLookUpEditXnoGenOdchylku.VypniGridTlacitko = False
    Me.BLookUpEditXnoGenOdchylku.VypniNovy = False
    Me.BLookUpEditXnoGenOdchylku.VypniTriBodkyTlacitka = False
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoGenOdchylku
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(511, 24)
    Me.BLayoutControlItem1.Text = "Generovať odchýlku"
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(97, 13)
    '
    'BSimpleButtonGenerovať
    '
    Me.BSimpleButtonGenerovať.EnterIndex = 0
    Me.BSimpleButtonGenerovať.EnterMoveNextControl = False
    Me.BSimpleButtonGenerovať.EnterStop = False
    Me.BSimpleButtonGenerovať.Location = New System.Drawing.Point(275, 130)
    Me.BSimpleButtonGenerovať.Name = "BSimpleButtonGenerovať"
    Me.BSimpleButtonGenerovať.PaintDisabledAsEnabled = False
    Me.BSimpleButtonGenerovať.Size = New System.Drawing.Size(108, 22)
    Me.BSimpleButtonGenerovať.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonGenerovať.TabIndex = 5
    Me.BSimpleButtonGenerovať.Text = "Generovať"
    '
    'BLayoutControlItem2
    '
    Me.BLayoutControlItem2.Control = Me.BSimpleButtonGenerovať
    Me.BLayoutControlItem2.Location = New System.Drawing.Point(263, 118)
    Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(112, 26)
    Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(112, 26)
    Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
    Me.BLayoutControlItem2.Size = New System.Drawing.Size(112, 26)
    Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem2.TextVisible = False
    '
    'BSimpleButtonKoniec
    '
    Me.BSimpleButtonKoniec.EnterIndex = 0
    Me.BSimpleButtonKoniec.EnterMoveNextControl = False
    Me.BSimpleButtonKoniec.EnterStop = False
    Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(413, 130)
    Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
    Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
    Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(106, 22)
    Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
    Me.BSimpleButtonKoniec.TabIndex = 6
    Me.BSimpleButtonKoniec.Text = "Koniec"
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BSimpleButtonKoniec
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(401, 118)
    Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(110, 26)
    Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(110, 26)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(110, 26)
    Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 118)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(263, 26)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(375, 118)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(26, 26)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(26, 26)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(26, 26)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'GenerujUkolOdchylky
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(531, 164)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GenerujUkolOdchylky"
    Me.Text = "Generovanie odchýlok z úkolových listov"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditXnoGenOdchylku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BLookUpEditXnoGenOdchylku As ObneDor.Fw.Win.bLookUpEditXno
  Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents BSimpleButtonGenerovať As ObneDor.Fw.Win.bSimpleButton
  Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
