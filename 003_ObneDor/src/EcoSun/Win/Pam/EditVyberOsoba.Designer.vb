Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVyberOsoba
  Inherits ObneDor.fw.Win.bXtraForm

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVyberOsoba))
    Me.BLayoutControl1 = New ObneDor.fw.Win.bLayoutControl()
    Me.BSimpleButtonVytvorit = New ObneDor.fw.Win.bSimpleButton()
    Me.bLookUpOsoba = New fw.Win.bLookUpEditXpc()
    Me.LayoutControlGroup1 = New ObneDor.fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem1 = New ObneDor.fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New ObneDor.fw.Win.bEmptySpaceItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.bLookUpOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVytvorit)
    Me.BLayoutControl1.Controls.Add(Me.bLookUpOsoba)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'BSimpleButtonVytvorit
    '
    Me.BSimpleButtonVytvorit.EnterIndex = 0
    Me.BSimpleButtonVytvorit.EnterMoveNextControl = False
    Me.BSimpleButtonVytvorit.EnterStop = False
    Me.BSimpleButtonVytvorit.ImageOptions.Image = My.Resources.Resources.Action_New
    Me.BSimpleButtonVytvorit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
    resources.ApplyResources(Me.BSimpleButtonVytvorit, "BSimpleButtonVytvorit")
    Me.BSimpleButtonVytvorit.Name = "BSimpleButtonVytvorit"
    Me.BSimpleButtonVytvorit.PaintDisabledAsEnabled = False
    Me.BSimpleButtonVytvorit.StyleController = Me.BLayoutControl1
    '
    'bLookUpOsoba
    '
    resources.ApplyResources(Me.bLookUpOsoba, "bLookUpOsoba")
    Me.bLookUpOsoba.DajLenPrezeranie = False
    Me.bLookUpOsoba.EditValueObject = Nothing
    Me.bLookUpOsoba.EnterIndex = 0
    Me.bLookUpOsoba.EnterMoveNextControl = True
    Me.bLookUpOsoba.EnterStop = False
    Me.bLookUpOsoba.HodnotaAutomatickyPamatat = False
    Me.bLookUpOsoba.Name = "bLookUpOsoba"
    Me.bLookUpOsoba.NoCriteriaAutoHodnota = False
    Me.bLookUpOsoba.NoUpAndDown = True
    Me.bLookUpOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.bLookUpOsoba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("bLookUpOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.bLookUpOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.bLookUpOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bLookUpOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.bLookUpOsoba.Properties.NullText = resources.GetString("bLookUpOrganizacia.Properties.NullText")
    Me.bLookUpOsoba.StyleController = Me.BLayoutControl1
    Me.bLookUpOsoba.VypniTriBodkyTlacitka = True
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(388, 65)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.bLookUpOsoba
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(388, 30)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(31, 13)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BSimpleButtonVytvorit
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(248, 30)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(140, 35)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(248, 35)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'EditVyberOsoba
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "EditVyberOsoba"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.bLookUpOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As ObneDor.fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As ObneDor.fw.Win.bLayoutControlGroup
  Public WithEvents bLookUpOsoba As fw.Win.bLookUpEditXpc
  Friend WithEvents LayoutControlItem1 As ObneDor.fw.Win.bLayoutControlItem
  Friend WithEvents BSimpleButtonVytvorit As ObneDor.fw.Win.bSimpleButton
  Friend WithEvents LayoutControlItem2 As ObneDor.fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As ObneDor.fw.Win.bEmptySpaceItem
End Class
End Namespace
