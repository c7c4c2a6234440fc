Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditNahradeneSkolenie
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
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNahradeneSkolenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoNahradeneSkolenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNahradzaDatPoslSkol = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNahradzaDatNaslSkol = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoNahradeneSkolenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNahradzaDatPoslSkol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNahradzaDatNaslSkol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 120)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(414, 45)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahradzaDatNaslSkol)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahradzaDatPoslSkol)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoNahradeneSkolenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(414, 89)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoNahradeneSkolenie
        '
        Me.BLookUpEditXnoNahradeneSkolenie.DetailMember = Nothing
        Me.BLookUpEditXnoNahradeneSkolenie.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoNahradeneSkolenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoNahradeneSkolenie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoNahradeneSkolenie.Location = New System.Drawing.Point(104, 5)
        Me.BLookUpEditXnoNahradeneSkolenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoNahradeneSkolenie.Name = "BLookUpEditXnoNahradeneSkolenie"
        Me.BLookUpEditXnoNahradeneSkolenie.ParentObject = Nothing
        Me.BLookUpEditXnoNahradeneSkolenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoNahradeneSkolenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoNahradeneSkolenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoNahradeneSkolenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoNahradeneSkolenie.Properties.NullText = "-"
        Me.BLookUpEditXnoNahradeneSkolenie.Size = New System.Drawing.Size(305, 20)
        Me.BLookUpEditXnoNahradeneSkolenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoNahradeneSkolenie.TabIndex = 73
        Me.BLookUpEditXnoNahradeneSkolenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoNahradeneSkolenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoNahradeneSkolenie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(414, 89)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoNahradeneSkolenie
        Me.LayoutControlItem2.CustomizationFormText = "Nahradené školenie"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(414, 30)
        Me.LayoutControlItem2.Text = "Nahradené školenie"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoNahradeneSkolenie
        Me.LayoutControlItem1.CustomizationFormText = "Nahradená prehliadka"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(424, 72)
        Me.LayoutControlItem1.Text = "Nahradená prehliadka"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(105, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'BCheckEditNahradzaDatPoslSkol
        '
        Me.BCheckEditNahradzaDatPoslSkol.EnterMoveNextControl = True
        Me.BCheckEditNahradzaDatPoslSkol.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahradzaDatPoslSkol.Location = New System.Drawing.Point(5, 35)
        Me.BCheckEditNahradzaDatPoslSkol.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNahradzaDatPoslSkol.Name = "BCheckEditNahradzaDatPoslSkol"
        Me.BCheckEditNahradzaDatPoslSkol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNahradzaDatPoslSkol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNahradzaDatPoslSkol.Properties.Caption = "Nahrádza dátum posledného školenia"
        Me.BCheckEditNahradzaDatPoslSkol.Size = New System.Drawing.Size(404, 19)
        Me.BCheckEditNahradzaDatPoslSkol.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahradzaDatPoslSkol.TabIndex = 99
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditNahradzaDatPoslSkol
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(414, 29)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'BCheckEditNahradzaDatNaslSkol
        '
        Me.BCheckEditNahradzaDatNaslSkol.EnterMoveNextControl = True
        Me.BCheckEditNahradzaDatNaslSkol.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahradzaDatNaslSkol.Location = New System.Drawing.Point(5, 64)
        Me.BCheckEditNahradzaDatNaslSkol.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNahradzaDatNaslSkol.Name = "BCheckEditNahradzaDatNaslSkol"
        Me.BCheckEditNahradzaDatNaslSkol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNahradzaDatNaslSkol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNahradzaDatNaslSkol.Properties.Caption = "Nahrádza dátum nasledujúceho školenia"
        Me.BCheckEditNahradzaDatNaslSkol.Size = New System.Drawing.Size(404, 19)
        Me.BCheckEditNahradzaDatNaslSkol.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahradzaDatNaslSkol.TabIndex = 99
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditNahradzaDatNaslSkol
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(414, 30)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EditNahradeneSkolenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(414, 165)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditNahradeneSkolenie"
        Me.Text = "Nahradené školenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoNahradeneSkolenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNahradzaDatPoslSkol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNahradzaDatNaslSkol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoNahradeneSkolenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNahradzaDatPoslSkol As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNahradzaDatNaslSkol As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
