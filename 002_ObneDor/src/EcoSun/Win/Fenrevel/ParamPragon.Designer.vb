Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParamPragon
    Inherits Fw.Win._frmEditDetail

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
        Me.BTextEditVydavatZaCenu = New ObneDor.Fw.Win.bTextEdit()
        Me.ComboBoxMaskaPredjCeny = New System.Windows.Forms.ComboBox()
        Me.BGridLookUpEditXnoPolSklad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditAkoHladatEnter = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditVydavatZaCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPolSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditAkoHladatEnter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 316)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(457, 45)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVydavatZaCenu)
        Me.BLayoutControl1.Controls.Add(Me.ComboBoxMaskaPredjCeny)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPolSklad)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditAkoHladatCtrlEnter)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditAkoHladatEnter)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(457, 285)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditVydavatZaCenu
        '
        Me.BTextEditVydavatZaCenu.EnterMoveNextControl = True
        Me.BTextEditVydavatZaCenu.HodnotaAutomatickyPamatat = False
        Me.BTextEditVydavatZaCenu.Location = New System.Drawing.Point(185, 88)
        Me.BTextEditVydavatZaCenu.MenuManager = Me.BarManagerEdit
        Me.BTextEditVydavatZaCenu.Name = "BTextEditVydavatZaCenu"
        Me.BTextEditVydavatZaCenu.NoUpAndDown = False
        Me.BTextEditVydavatZaCenu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVydavatZaCenu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVydavatZaCenu.Properties.ReadOnly = True
        Me.BTextEditVydavatZaCenu.Size = New System.Drawing.Size(147, 20)
        Me.BTextEditVydavatZaCenu.StyleController = Me.BLayoutControl1
        Me.BTextEditVydavatZaCenu.TabIndex = 20
        Me.BTextEditVydavatZaCenu.TabStop = False
        '
        'ComboBoxMaskaPredjCeny
        '
        Me.ComboBoxMaskaPredjCeny.FormattingEnabled = True
        Me.ComboBoxMaskaPredjCeny.Location = New System.Drawing.Point(185, 57)
        Me.ComboBoxMaskaPredjCeny.Name = "ComboBoxMaskaPredjCeny"
        Me.ComboBoxMaskaPredjCeny.Size = New System.Drawing.Size(147, 21)
        Me.ComboBoxMaskaPredjCeny.TabIndex = 95
        '
        'BGridLookUpEditXnoPolSklad
        '
        Me.BGridLookUpEditXnoPolSklad.DetailMember = Nothing
        Me.BGridLookUpEditXnoPolSklad.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPolSklad.Funkcie = Nothing
        Me.BGridLookUpEditXnoPolSklad.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPolSklad.Location = New System.Drawing.Point(182, 5)
        Me.BGridLookUpEditXnoPolSklad.Name = "BGridLookUpEditXnoPolSklad"
        Me.BGridLookUpEditXnoPolSklad.NoUpAndDown = False
        Me.BGridLookUpEditXnoPolSklad.ParentObject = Nothing
        Me.BGridLookUpEditXnoPolSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPolSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPolSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPolSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPolSklad.Properties.NullText = "-"
        Me.BGridLookUpEditXnoPolSklad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BGridLookUpEditXnoPolSklad.Size = New System.Drawing.Size(153, 20)
        Me.BGridLookUpEditXnoPolSklad.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPolSklad.TabIndex = 21
        Me.BGridLookUpEditXnoPolSklad.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoPolSklad.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXnoPolSklad.ZapniPictureButtons = False
        '
        'BEnumGridLookUpEditAkoHladatCtrlEnter
        '
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.EditValue = "-"
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Location = New System.Drawing.Point(185, 173)
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Name = "BEnumGridLookUpEditAkoHladatCtrlEnter"
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Properties.NullText = "-"
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Size = New System.Drawing.Size(147, 20)
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditAkoHladatCtrlEnter.TabIndex = 92
        '
        'BEnumGridLookUpEditAkoHladatEnter
        '
        Me.BEnumGridLookUpEditAkoHladatEnter.EditValue = "-"
        Me.BEnumGridLookUpEditAkoHladatEnter.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditAkoHladatEnter.Location = New System.Drawing.Point(185, 143)
        Me.BEnumGridLookUpEditAkoHladatEnter.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditAkoHladatEnter.Name = "BEnumGridLookUpEditAkoHladatEnter"
        Me.BEnumGridLookUpEditAkoHladatEnter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditAkoHladatEnter.Properties.NullText = "-"
        Me.BEnumGridLookUpEditAkoHladatEnter.Size = New System.Drawing.Size(147, 20)
        Me.BEnumGridLookUpEditAkoHladatEnter.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditAkoHladatEnter.TabIndex = 92
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(457, 285)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditAkoHladatEnter
        Me.LayoutControlItem1.CustomizationFormText = "Vyhľadanie na ENTER"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(334, 30)
        Me.LayoutControlItem1.Text = "Na klav. [ENTER]"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(172, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(340, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(117, 285)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BEnumGridLookUpEditAkoHladatCtrlEnter
        Me.LayoutControlItem2.CustomizationFormText = "Vyhľadanie na Ctrl+ENTER"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(334, 114)
        Me.LayoutControlItem2.Text = "Na klav. [Ctrl+ENTER]"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(172, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridLookUpEditXnoPolSklad
        Me.LayoutControlItem3.CustomizationFormText = "Prednastavený sklad"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItem3.Text = "Prednastavený sklad"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(172, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxMaskaPredjCeny
        Me.LayoutControlItem4.CustomizationFormText = "Maska predajnej ceny"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(334, 31)
        Me.LayoutControlItem4.Text = "Maska "
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(172, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVydavatZaCenu
        Me.LayoutControlItem6.CustomizationFormText = "Zo skladovej karty vydávať za cenu"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(334, 30)
        Me.LayoutControlItem6.Text = "Zo skladovej karty vydávať za cenu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(172, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Predajná cena"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(340, 86)
        Me.LayoutControlGroup2.Text = "Predajná cena"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Vyhľadávanie"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(340, 169)
        Me.LayoutControlGroup3.Text = "Vyhľadávanie"
        '
        'ParamPragon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(457, 361)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ParamPragon"
        Me.Text = "Parametre predaja SHOP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditVydavatZaCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPolSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditAkoHladatCtrlEnter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditAkoHladatEnter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BEnumGridLookUpEditAkoHladatCtrlEnter As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditAkoHladatEnter As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPolSklad As Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxMaskaPredjCeny As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVydavatZaCenu As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup

End Class
End Namespace
