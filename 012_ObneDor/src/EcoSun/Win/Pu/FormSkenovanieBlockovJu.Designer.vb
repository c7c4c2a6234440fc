Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSkenovanieBlockovJu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSkenovanieBlockovJu))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupTypPD = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditOtvoritPD = New ObneDor.Fw.Win.bCheckEdit()
        Me.BMemoEditBlocek = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditZalozitOrganizaciu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditBlocekID = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditAgenda = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBlocekID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemBlocek = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOtvoritPD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BRadioGroupTypPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOtvoritPD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditBlocek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZalozitOrganizaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBlocekID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBlocekID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemBlocek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOtvoritPD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupTypPD)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOtvoritPD)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditBlocek)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZalozitOrganizaciu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditBlocekID)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditAgenda)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(789, 209, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(531, 427)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BRadioGroupTypPD
        '
        Me.BRadioGroupTypPD.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupTypPD.Location = New System.Drawing.Point(61, 305)
        Me.BRadioGroupTypPD.Name = "BRadioGroupTypPD"
        Me.BRadioGroupTypPD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTypPD.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTypPD.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTypPD.Size = New System.Drawing.Size(458, 42)
        Me.BRadioGroupTypPD.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupTypPD.TabIndex = 14
        '
        'BCheckEditOtvoritPD
        '
        Me.BCheckEditOtvoritPD.EnterIndex = 0
        Me.BCheckEditOtvoritPD.EnterStop = False
        Me.BCheckEditOtvoritPD.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOtvoritPD.Location = New System.Drawing.Point(267, 351)
        Me.BCheckEditOtvoritPD.Name = "BCheckEditOtvoritPD"
        Me.BCheckEditOtvoritPD.Properties.Caption = "Otvoriť vytvorený pokladničný doklad"
        Me.BCheckEditOtvoritPD.Size = New System.Drawing.Size(252, 20)
        Me.BCheckEditOtvoritPD.StyleController = Me.BLayoutControlMain
        Me.BCheckEditOtvoritPD.TabIndex = 13
        '
        'BMemoEditBlocek
        '
        Me.BMemoEditBlocek.Location = New System.Drawing.Point(12, 60)
        Me.BMemoEditBlocek.Name = "BMemoEditBlocek"
        Me.BMemoEditBlocek.NoUpAndDown = False
        Me.BMemoEditBlocek.Properties.Appearance.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BMemoEditBlocek.Properties.Appearance.Options.UseFont = True
        Me.BMemoEditBlocek.Properties.ReadOnly = True
        Me.BMemoEditBlocek.Size = New System.Drawing.Size(507, 241)
        Me.BMemoEditBlocek.StyleController = Me.BLayoutControlMain
        Me.BMemoEditBlocek.TabIndex = 12
        '
        'BCheckEditZalozitOrganizaciu
        '
        Me.BCheckEditZalozitOrganizaciu.EnterIndex = 0
        Me.BCheckEditZalozitOrganizaciu.EnterStop = False
        Me.BCheckEditZalozitOrganizaciu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZalozitOrganizaciu.Location = New System.Drawing.Point(12, 351)
        Me.BCheckEditZalozitOrganizaciu.Name = "BCheckEditZalozitOrganizaciu"
        Me.BCheckEditZalozitOrganizaciu.Properties.Caption = "Založiť organizáciu ak neexistuje"
        Me.BCheckEditZalozitOrganizaciu.Size = New System.Drawing.Size(251, 20)
        Me.BCheckEditZalozitOrganizaciu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZalozitOrganizaciu.TabIndex = 11
        '
        'BTextEditBlocekID
        '
        Me.BTextEditBlocekID.EditValue = ""
        Me.BTextEditBlocekID.EnterIndex = 0
        Me.BTextEditBlocekID.EnterStop = False
        Me.BTextEditBlocekID.HodnotaAutomatickyPamatat = False
        Me.BTextEditBlocekID.Location = New System.Drawing.Point(61, 36)
        Me.BTextEditBlocekID.Name = "BTextEditBlocekID"
        Me.BTextEditBlocekID.NoUpAndDown = True
        Me.BTextEditBlocekID.ReadOnlyKeepNormalColors = True
        Me.BTextEditBlocekID.Size = New System.Drawing.Size(458, 20)
        Me.BTextEditBlocekID.StyleController = Me.BLayoutControlMain
        Me.BTextEditBlocekID.TabIndex = 8
        '
        'BLookUpEditAgenda
        '
        Me.BLookUpEditAgenda.DajLenPrezeranie = False
        Me.BLookUpEditAgenda.EditValueObject = Nothing
        Me.BLookUpEditAgenda.EnterIndex = 0
        Me.BLookUpEditAgenda.EnterStop = False
        Me.BLookUpEditAgenda.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditAgenda.Location = New System.Drawing.Point(61, 12)
        Me.BLookUpEditAgenda.Name = "BLookUpEditAgenda"
        Me.BLookUpEditAgenda.NoCriteriaAutoHodnota = False
        Me.BLookUpEditAgenda.NoUpAndDown = True
        Me.BLookUpEditAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditAgenda.Size = New System.Drawing.Size(458, 20)
        Me.BLookUpEditAgenda.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditAgenda.TabIndex = 7
        Me.BLookUpEditAgenda.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(355, 393)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(164, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 6
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.Enabled = False
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(183, 393)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(168, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 5
        Me.BSimpleButtonOK.Text = "Vytvoriť PD"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItemPokladna, Me.BLayoutControlItemBlocekID, Me.BLayoutControlItem5, Me.BLayoutControlItemBlocek, Me.BLayoutControlItemOtvoritPD, Me.BLayoutControlItem1})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(531, 427)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(171, 381)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(87, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(343, 381)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 363)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 18)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 18)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(511, 18)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 381)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 26)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 26)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(171, 26)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPokladna
        '
        Me.BLayoutControlItemPokladna.Control = Me.BLookUpEditAgenda
        Me.BLayoutControlItemPokladna.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPokladna.Name = "BLayoutControlItemPokladna"
        Me.BLayoutControlItemPokladna.Size = New System.Drawing.Size(511, 24)
        Me.BLayoutControlItemPokladna.Text = "Agenda"
        Me.BLayoutControlItemPokladna.TextSize = New System.Drawing.Size(44, 13)
        '
        'BLayoutControlItemBlocekID
        '
        Me.BLayoutControlItemBlocekID.Control = Me.BTextEditBlocekID
        Me.BLayoutControlItemBlocekID.CustomizationFormText = "Bloček ID"
        Me.BLayoutControlItemBlocekID.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemBlocekID.Name = "BLayoutControlItemBlocekID"
        Me.BLayoutControlItemBlocekID.Size = New System.Drawing.Size(511, 24)
        Me.BLayoutControlItemBlocekID.Text = "Bloček ID"
        Me.BLayoutControlItemBlocekID.TextSize = New System.Drawing.Size(44, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditZalozitOrganizaciu
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 339)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(0, 23)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(182, 23)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(255, 24)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItemBlocek
        '
        Me.BLayoutControlItemBlocek.Control = Me.BMemoEditBlocek
        Me.BLayoutControlItemBlocek.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemBlocek.Name = "BLayoutControlItemBlocek"
        Me.BLayoutControlItemBlocek.Size = New System.Drawing.Size(511, 245)
        Me.BLayoutControlItemBlocek.Text = "Bločok"
        Me.BLayoutControlItemBlocek.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemBlocek.TextVisible = False
        '
        'BLayoutControlItemOtvoritPD
        '
        Me.BLayoutControlItemOtvoritPD.Control = Me.BCheckEditOtvoritPD
        Me.BLayoutControlItemOtvoritPD.Location = New System.Drawing.Point(255, 339)
        Me.BLayoutControlItemOtvoritPD.Name = "BLayoutControlItemOtvoritPD"
        Me.BLayoutControlItemOtvoritPD.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItemOtvoritPD.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOtvoritPD.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupTypPD
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 293)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(511, 46)
        Me.BLayoutControlItem1.Text = "Typ PD"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(44, 13)
        '
        'FormSkenovanieBlockovJu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 427)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormSkenovanieBlockovJu"
        Me.Text = "Skenovanie bločkov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BRadioGroupTypPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOtvoritPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditBlocek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZalozitOrganizaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBlocekID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBlocekID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemBlocek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOtvoritPD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents LayoutControlGroupMain As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonOK As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditZalozitOrganizaciu As bCheckEdit
    Friend WithEvents BTextEditBlocekID As bTextEdit
    Friend WithEvents BLookUpEditAgenda As bLookUpEdit
    Friend WithEvents BLayoutControlItemPokladna As bLayoutControlItem
    Friend WithEvents BLayoutControlItemBlocekID As bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BMemoEditBlocek As bMemoEdit
    Friend WithEvents BLayoutControlItemBlocek As bLayoutControlItem
    Friend WithEvents BCheckEditOtvoritPD As bCheckEdit
    Friend WithEvents BLayoutControlItemOtvoritPD As bLayoutControlItem
    Friend WithEvents BRadioGroupTypPD As bRadioGroup
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
