<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNastavenieEcoSun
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNastavenieEcoSun))
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BLookUpEditXpcVlastnaOrganizacia = New ObneDor.Fw.Win.bLookUpEditXpc()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(BarManagerEdit, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BLookUpEditXpcVlastnaOrganizacia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BarHlavny
        ' 
        BarHlavny.OptionsBar.DrawDragBorder = False
        BarHlavny.OptionsBar.UseWholeRow = True
        ' 
        ' UcStyriEditTlacitka1
        ' 
        resources.ApplyResources(UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BLookUpEditXpcVlastnaOrganizacia)
        resources.ApplyResources(BLayoutControl1, "BLayoutControl1")
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(703, 2, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        ' 
        ' BLookUpEditXpcVlastnaOrganizacia
        ' 
        BLookUpEditXpcVlastnaOrganizacia.EnterMoveNextControl = True
        resources.ApplyResources(BLookUpEditXpcVlastnaOrganizacia, "BLookUpEditXpcVlastnaOrganizacia")
        BLookUpEditXpcVlastnaOrganizacia.MenuManager = BarManagerEdit
        BLookUpEditXpcVlastnaOrganizacia.Name = "BLookUpEditXpcVlastnaOrganizacia"
        BLookUpEditXpcVlastnaOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        BLookUpEditXpcVlastnaOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcVlastnaOrganizacia.Properties.AppearanceDisabled.ForeColor"), Color)
        BLookUpEditXpcVlastnaOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        BLookUpEditXpcVlastnaOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVlastnaOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BLookUpEditXpcVlastnaOrganizacia.Properties.NullText = resources.GetString("BLookUpEditXpcVlastnaOrganizacia.Properties.NullText")
        BLookUpEditXpcVlastnaOrganizacia.StyleController = BLayoutControl1
        ' 
        ' LayoutControlGroup1
        ' 
        resources.ApplyResources(LayoutControlGroup1, "LayoutControlGroup1")
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1, EmptySpaceItem1})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(432, 127)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = BLookUpEditXpcVlastnaOrganizacia
        resources.ApplyResources(LayoutControlItem1, "LayoutControlItem1")
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(432, 30)
        LayoutControlItem1.TextSize = New Size(92, 13)
        LayoutControlItem1.TextToControlDistance = 5
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem1, "EmptySpaceItem1")
        EmptySpaceItem1.Location = New Point(0, 30)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(432, 97)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' EditNastavenieEcoSun
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLayoutControl1)
        Name = "EditNastavenieEcoSun"
        Controls.SetChildIndex(BLayoutControl1, 0)
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        CType(BarManagerEdit, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BLookUpEditXpcVlastnaOrganizacia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcVlastnaOrganizacia As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
