<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTicketPrirad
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(312, 98)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcZodpovedny
        '
        Me.BLookUpEditXpcZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXpcZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZodpovedny.Location = New System.Drawing.Point(71, 36)
        Me.BLookUpEditXpcZodpovedny.Name = "BLookUpEditXpcZodpovedny"
        Me.BLookUpEditXpcZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXpcZodpovedny.Properties.NullText = "-"
        Me.BLookUpEditXpcZodpovedny.Size = New System.Drawing.Size(235, 20)
        Me.BLookUpEditXpcZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZodpovedny.TabIndex = 4
        Me.BLookUpEditXpcZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(218, 66)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(88, 23)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 7
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(120, 66)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(88, 23)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 6
        Me.BSimpleButtonZrus.Text = "Zruš"
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.Location = New System.Drawing.Point(71, 6)
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditOrganizacia.Size = New System.Drawing.Size(235, 20)
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditOrganizacia.TabIndex = 8
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(312, 98)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(114, 60)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(98, 36)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(212, 60)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(98, 33)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(98, 36)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(114, 36)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcZodpovedny
        Me.LayoutControlItem6.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem6.Text = "Zodpovedný"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditOrganizacia
        Me.LayoutControlItem1.CustomizationFormText = "Zodpovedný"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(310, 30)
        Me.LayoutControlItem1.Text = "Organizácia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'frmTicketPrirad
        '
        Me.AcceptButton = Me.BSimpleButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonZrus
        Me.ClientSize = New System.Drawing.Size(312, 98)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(162, 62)
        Me.Name = "frmTicketPrirad"
        Me.Text = "Priradenie ticketu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
