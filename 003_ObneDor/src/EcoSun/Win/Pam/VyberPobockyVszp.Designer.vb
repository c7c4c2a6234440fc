Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VyberPobockyVszp
    Inherits ObneDor.Fw.Win.bXtraForm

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
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BSearchLookUpEditXnoPobocka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        BSimpleButtonVyber = New ObneDor.Fw.Win.bSimpleButton()
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BSearchLookUpEditXnoPobocka.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BSearchLookUpEditXno1View, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BSimpleButtonZrus)
        BLayoutControl1.Controls.Add(BSimpleButtonVyber)
        BLayoutControl1.Controls.Add(BSearchLookUpEditXnoPobocka)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(1043, 167, 650, 400)
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(445, 152)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        ' 
        ' BSearchLookUpEditXnoPobocka
        ' 
        BSearchLookUpEditXnoPobocka.CriteriaIgnorovat = False
        BSearchLookUpEditXnoPobocka.DajLenPrezeranie = False
        BSearchLookUpEditXnoPobocka.DetailMember = Nothing
        BSearchLookUpEditXnoPobocka.EditValueObject = Nothing
        BSearchLookUpEditXnoPobocka.EnterIndex = 0
        BSearchLookUpEditXnoPobocka.EnterMoveNextControl = True
        BSearchLookUpEditXnoPobocka.EnterStop = False
        BSearchLookUpEditXnoPobocka.Funkcie = Nothing
        BSearchLookUpEditXnoPobocka.HodnotaAutomatickyPamatat = False
        BSearchLookUpEditXnoPobocka.Location = New Point(90, 12)
        BSearchLookUpEditXnoPobocka.Name = "BSearchLookUpEditXnoPobocka"
        BSearchLookUpEditXnoPobocka.NoUpAndDown = True
        BSearchLookUpEditXnoPobocka.OknoZVonka = False
        BSearchLookUpEditXnoPobocka.ParentObject = Nothing
        BSearchLookUpEditXnoPobocka.Properties.AllowMouseWheel = False
        BSearchLookUpEditXnoPobocka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        BSearchLookUpEditXnoPobocka.Properties.AppearanceDisabled.ForeColor = Color.Black
        BSearchLookUpEditXnoPobocka.Properties.AppearanceDisabled.Options.UseForeColor = True
        BSearchLookUpEditXnoPobocka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        BSearchLookUpEditXnoPobocka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        BSearchLookUpEditXnoPobocka.Properties.NullText = "-"
        BSearchLookUpEditXnoPobocka.Properties.PopupView = BSearchLookUpEditXno1View
        BSearchLookUpEditXnoPobocka.Size = New Size(343, 20)
        BSearchLookUpEditXnoPobocka.StyleController = BLayoutControl1
        BSearchLookUpEditXnoPobocka.TabIndex = 4
        BSearchLookUpEditXnoPobocka.VypniEditTlacitka = False
        BSearchLookUpEditXnoPobocka.VypniTriBodkyTlacitka = False
        BSearchLookUpEditXnoPobocka.ZapniPictureButtons = False
        ' 
        ' BSearchLookUpEditXno1View
        ' 
        BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1, EmptySpaceItem1, BLayoutControlItem2, BLayoutControlItem3, EmptySpaceItem2, EmptySpaceItem3})
        Root.Name = "Root"
        Root.Size = New Size(445, 152)
        Root.TextVisible = False
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = BSearchLookUpEditXnoPobocka
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(425, 24)
        BLayoutControlItem1.Text = "Pobočka VšZP"
        BLayoutControlItem1.TextSize = New Size(66, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.Location = New Point(0, 24)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(425, 82)
        ' 
        ' BSimpleButtonVyber
        ' 
        BSimpleButtonVyber.DialogResult = DialogResult.OK
        BSimpleButtonVyber.EnterIndex = 0
        BSimpleButtonVyber.EnterMoveNextControl = False
        BSimpleButtonVyber.EnterStop = False
        BSimpleButtonVyber.Location = New Point(227, 118)
        BSimpleButtonVyber.Name = "BSimpleButtonVyber"
        BSimpleButtonVyber.PaintDisabledAsEnabled = False
        BSimpleButtonVyber.Size = New Size(96, 22)
        BSimpleButtonVyber.StyleController = BLayoutControl1
        BSimpleButtonVyber.TabIndex = 5
        BSimpleButtonVyber.Text = "Výber"
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BSimpleButtonVyber
        BLayoutControlItem2.Location = New Point(215, 106)
        BLayoutControlItem2.MaxSize = New Size(100, 26)
        BLayoutControlItem2.MinSize = New Size(100, 26)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(100, 26)
        BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BLayoutControlItem2.TextVisible = False
        ' 
        ' BSimpleButtonZrus
        ' 
        BSimpleButtonZrus.DialogResult = DialogResult.Cancel
        BSimpleButtonZrus.EnterIndex = 0
        BSimpleButtonZrus.EnterMoveNextControl = False
        BSimpleButtonZrus.EnterStop = False
        BSimpleButtonZrus.Location = New Point(337, 118)
        BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        BSimpleButtonZrus.PaintDisabledAsEnabled = False
        BSimpleButtonZrus.Size = New Size(96, 22)
        BSimpleButtonZrus.StyleController = BLayoutControl1
        BSimpleButtonZrus.TabIndex = 6
        BSimpleButtonZrus.Text = "Zruš"
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BSimpleButtonZrus
        BLayoutControlItem3.Location = New Point(325, 106)
        BLayoutControlItem3.MaxSize = New Size(100, 26)
        BLayoutControlItem3.MinSize = New Size(100, 26)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(100, 26)
        BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BLayoutControlItem3.TextVisible = False
        ' 
        ' EmptySpaceItem2
        ' 
        EmptySpaceItem2.Location = New Point(315, 106)
        EmptySpaceItem2.MaxSize = New Size(10, 0)
        EmptySpaceItem2.MinSize = New Size(10, 10)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(10, 26)
        EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.Location = New Point(0, 106)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(215, 26)
        ' 
        ' VyberPobockyVszp
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(445, 152)
        Controls.Add(BLayoutControl1)
        Name = "VyberPobockyVszp"
        Text = "Výber pobočky VšZP"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BSearchLookUpEditXnoPobocka.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditXno1View, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditXnoPobocka As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonZrus As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVyber As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
