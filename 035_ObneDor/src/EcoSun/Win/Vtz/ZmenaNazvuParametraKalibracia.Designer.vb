Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZmenaNazvuParametraKalibracia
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.BTextEditNazov1 = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov2 = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov3 = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov4 = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BTextEditNazov5 = New ObneDor.Fw.Win.bTextEdit
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(349, 189)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(349, 189)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'BTextEditNazov1
        '
        Me.BTextEditNazov1.EnterMoveNextControl = True
        Me.BTextEditNazov1.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov1.Location = New System.Drawing.Point(106, 5)
        Me.BTextEditNazov1.Name = "BTextEditNazov1"
        Me.BTextEditNazov1.NoUpAndDown = True
        Me.BTextEditNazov1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov1.Size = New System.Drawing.Size(238, 20)
        Me.BTextEditNazov1.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov1.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov1
        Me.LayoutControlItem1.CustomizationFormText = "Názov1. parametra"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem1.Text = "Názov1. parametra"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'BTextEditNazov2
        '
        Me.BTextEditNazov2.EnterMoveNextControl = True
        Me.BTextEditNazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2.Location = New System.Drawing.Point(106, 35)
        Me.BTextEditNazov2.Name = "BTextEditNazov2"
        Me.BTextEditNazov2.NoUpAndDown = True
        Me.BTextEditNazov2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov2.Size = New System.Drawing.Size(238, 20)
        Me.BTextEditNazov2.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov2.TabIndex = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov2
        Me.LayoutControlItem2.CustomizationFormText = "Názov 2. parametra"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem2.Text = "Názov 2. parametra"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(96, 13)
        '
        'BTextEditNazov3
        '
        Me.BTextEditNazov3.EnterMoveNextControl = True
        Me.BTextEditNazov3.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov3.Location = New System.Drawing.Point(106, 65)
        Me.BTextEditNazov3.Name = "BTextEditNazov3"
        Me.BTextEditNazov3.NoUpAndDown = True
        Me.BTextEditNazov3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov3.Size = New System.Drawing.Size(238, 20)
        Me.BTextEditNazov3.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov3.TabIndex = 6
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov3
        Me.LayoutControlItem3.CustomizationFormText = "Názov3. parametra"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem3.Text = "Názov3. parametra"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'BTextEditNazov4
        '
        Me.BTextEditNazov4.EnterMoveNextControl = True
        Me.BTextEditNazov4.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov4.Location = New System.Drawing.Point(106, 95)
        Me.BTextEditNazov4.Name = "BTextEditNazov4"
        Me.BTextEditNazov4.NoUpAndDown = True
        Me.BTextEditNazov4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov4.Size = New System.Drawing.Size(238, 20)
        Me.BTextEditNazov4.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov4.TabIndex = 7
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov4
        Me.LayoutControlItem4.CustomizationFormText = "Názov4. parametra"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem4.Text = "Názov4. parametra"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'BTextEditNazov5
        '
        Me.BTextEditNazov5.EnterMoveNextControl = True
        Me.BTextEditNazov5.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov5.Location = New System.Drawing.Point(106, 125)
        Me.BTextEditNazov5.Name = "BTextEditNazov5"
        Me.BTextEditNazov5.NoUpAndDown = True
        Me.BTextEditNazov5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov5.Size = New System.Drawing.Size(238, 20)
        Me.BTextEditNazov5.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov5.TabIndex = 8
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditNazov5
        Me.LayoutControlItem5.CustomizationFormText = "Názov5. parametra"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(349, 30)
        Me.LayoutControlItem5.Text = "Názov5. parametra"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(96, 13)
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(5, 155)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(164, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 9
        Me.BSimpleButtonOK.Text = "OK"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(174, 39)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(179, 155)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(165, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 10
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(174, 150)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(175, 39)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'ZmenaNazvuParametraKalibracia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(349, 189)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ZmenaNazvuParametraKalibracia"
        Me.Text = "Názvy parametrov pre kalibráciu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNazov1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov5 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
