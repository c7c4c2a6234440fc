Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormVyberDatumovApiTB
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        BCheckEditParovatLenAkZhoda = New ObneDor.Fw.Win.bCheckEdit()
        BCheckEditParovatUhrady = New ObneDor.Fw.Win.bCheckEdit()
        BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(dxValidationProvider1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BCheckEditParovatLenAkZhoda.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BCheckEditParovatUhrady.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BRadioGroupFA.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BCheckEditParovatLenAkZhoda)
        BLayoutControl1.Controls.Add(BCheckEditParovatUhrady)
        BLayoutControl1.Controls.Add(BDateEditDo)
        BLayoutControl1.Controls.Add(BDateEditOd)
        BLayoutControl1.Controls.Add(BRadioGroupFA)
        BLayoutControl1.Controls.Add(BSimpleButtonOK)
        BLayoutControl1.Controls.Add(BSimpleButtonZrus)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem4})
        BLayoutControl1.LayoutVersion = "2"
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(718, 590, 298, 395)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(350, 135)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' BCheckEditParovatLenAkZhoda
        ' 
        BCheckEditParovatLenAkZhoda.EnterIndex = 0
        BCheckEditParovatLenAkZhoda.EnterStop = False
        BCheckEditParovatLenAkZhoda.HodnotaAutomatickyPamatat = True
        BCheckEditParovatLenAkZhoda.Location = New Point(12, 60)
        BCheckEditParovatLenAkZhoda.Name = "BCheckEditParovatLenAkZhoda"
        BCheckEditParovatLenAkZhoda.Properties.Caption = "Párovať len ak je zhoda VS a Čiastka"
        BCheckEditParovatLenAkZhoda.Size = New Size(326, 20)
        BCheckEditParovatLenAkZhoda.StyleController = BLayoutControl1
        BCheckEditParovatLenAkZhoda.TabIndex = 23
        ' 
        ' BCheckEditParovatUhrady
        ' 
        BCheckEditParovatUhrady.EnterIndex = 0
        BCheckEditParovatUhrady.EnterStop = False
        BCheckEditParovatUhrady.HodnotaAutomatickyPamatat = True
        BCheckEditParovatUhrady.Location = New Point(12, 36)
        BCheckEditParovatUhrady.Name = "BCheckEditParovatUhrady"
        BCheckEditParovatUhrady.Properties.Caption = "Automaticky párovať úhrady"
        BCheckEditParovatUhrady.Size = New Size(326, 20)
        BCheckEditParovatUhrady.StyleController = BLayoutControl1
        BCheckEditParovatUhrady.TabIndex = 22
        ' 
        ' BDateEditDo
        ' 
        BDateEditDo.EditValue = Nothing
        BDateEditDo.EnterIndex = 0
        BDateEditDo.EnterStop = False
        BDateEditDo.HodnotaAutomatickyPamatat = False
        BDateEditDo.Location = New Point(198, 12)
        BDateEditDo.Name = "BDateEditDo"
        BDateEditDo.NoUpAndDown = True
        BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditDo.Size = New Size(140, 20)
        BDateEditDo.StyleController = BLayoutControl1
        BDateEditDo.TabIndex = 21
        ' 
        ' BDateEditOd
        ' 
        BDateEditOd.EditValue = Nothing
        BDateEditOd.EnterIndex = 0
        BDateEditOd.EnterStop = False
        BDateEditOd.HodnotaAutomatickyPamatat = False
        BDateEditOd.Location = New Point(35, 12)
        BDateEditOd.Name = "BDateEditOd"
        BDateEditOd.NoUpAndDown = True
        BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        BDateEditOd.Size = New Size(137, 20)
        BDateEditOd.StyleController = BLayoutControl1
        BDateEditOd.TabIndex = 20
        ' 
        ' BRadioGroupFA
        ' 
        BRadioGroupFA.Enabled = False
        BRadioGroupFA.HodnotaAutomatickyPamatat = True
        BRadioGroupFA.Location = New Point(131, 26)
        BRadioGroupFA.Name = "BRadioGroupFA"
        BRadioGroupFA.Properties.Appearance.BackColor = Color.Transparent
        BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        BRadioGroupFA.Size = New Size(166, 48)
        BRadioGroupFA.StyleController = BLayoutControl1
        BRadioGroupFA.TabIndex = 19
        ' 
        ' BSimpleButtonOK
        ' 
        BSimpleButtonOK.EnterIndex = 0
        BSimpleButtonOK.EnterMoveNextControl = False
        BSimpleButtonOK.EnterStop = False
        BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        BSimpleButtonOK.Location = New Point(162, 101)
        BSimpleButtonOK.Name = "BSimpleButtonOK"
        BSimpleButtonOK.PaintDisabledAsEnabled = False
        BSimpleButtonOK.Size = New Size(86, 22)
        BSimpleButtonOK.StyleController = BLayoutControl1
        BSimpleButtonOK.TabIndex = 6
        BSimpleButtonOK.Text = "OK"
        ' 
        ' BSimpleButtonZrus
        ' 
        BSimpleButtonZrus.CausesValidation = False
        BSimpleButtonZrus.EnterIndex = 0
        BSimpleButtonZrus.EnterMoveNextControl = False
        BSimpleButtonZrus.EnterStop = False
        BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        BSimpleButtonZrus.Location = New Point(252, 101)
        BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        BSimpleButtonZrus.PaintDisabledAsEnabled = False
        BSimpleButtonZrus.Size = New Size(86, 22)
        BSimpleButtonZrus.StyleController = BLayoutControl1
        BSimpleButtonZrus.TabIndex = 7
        BSimpleButtonZrus.Text = "Zrušiť"
        ' 
        ' LayoutControlItem4
        ' 
        LayoutControlItem4.Control = BRadioGroupFA
        LayoutControlItem4.Location = New Point(123, 0)
        LayoutControlItem4.MaxSize = New Size(176, 0)
        LayoutControlItem4.MinSize = New Size(176, 48)
        LayoutControlItem4.Name = "LayoutControlItem4"
        LayoutControlItem4.Size = New Size(176, 58)
        LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem4.TextSize = New Size(0, 0)
        LayoutControlItem4.TextVisible = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3, EmptySpaceItem11, LayoutControlItem2, EmptySpaceItem10, BLayoutControlItem1, BLayoutControlItem2, BLayoutControlItem3, BLayoutControlItem4})
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(350, 135)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = BSimpleButtonZrus
        LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        LayoutControlItem3.Location = New Point(240, 89)
        LayoutControlItem3.MaxSize = New Size(90, 26)
        LayoutControlItem3.MinSize = New Size(90, 26)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(90, 26)
        LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' EmptySpaceItem11
        ' 
        EmptySpaceItem11.AllowHotTrack = False
        EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        EmptySpaceItem11.Location = New Point(0, 89)
        EmptySpaceItem11.Name = "EmptySpaceItem11"
        EmptySpaceItem11.Size = New Size(150, 26)
        EmptySpaceItem11.TextSize = New Size(0, 0)
        ' 
        ' LayoutControlItem2
        ' 
        LayoutControlItem2.Control = BSimpleButtonOK
        LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        LayoutControlItem2.Location = New Point(150, 89)
        LayoutControlItem2.MaxSize = New Size(90, 26)
        LayoutControlItem2.MinSize = New Size(90, 26)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(90, 26)
        LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' 
        ' EmptySpaceItem10
        ' 
        EmptySpaceItem10.AllowHotTrack = False
        EmptySpaceItem10.Location = New Point(0, 72)
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New Size(330, 17)
        EmptySpaceItem10.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = BDateEditOd
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(164, 24)
        BLayoutControlItem1.Text = "Od:"
        BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem1.TextSize = New Size(18, 13)
        BLayoutControlItem1.TextToControlDistance = 5
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BDateEditDo
        BLayoutControlItem2.Location = New Point(164, 0)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New Size(166, 24)
        BLayoutControlItem2.Text = "Do:"
        BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem2.TextSize = New Size(17, 13)
        BLayoutControlItem2.TextToControlDistance = 5
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BCheckEditParovatUhrady
        BLayoutControlItem3.Location = New Point(0, 24)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(330, 24)
        BLayoutControlItem3.TextSize = New Size(0, 0)
        BLayoutControlItem3.TextVisible = False
        ' 
        ' BLayoutControlItem4
        ' 
        BLayoutControlItem4.Control = BCheckEditParovatLenAkZhoda
        BLayoutControlItem4.Location = New Point(0, 48)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New Size(330, 24)
        BLayoutControlItem4.TextSize = New Size(0, 0)
        BLayoutControlItem4.TextVisible = False
        ' 
        ' FormVyberDatumovApiTB
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(350, 135)
        Controls.Add(BLayoutControl1)
        Name = "FormVyberDatumovApiTB"
        Text = "Výber dátumov pre načítanie výpisov"
        CType(dxValidationProvider1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BCheckEditParovatLenAkZhoda.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditParovatUhrady.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDo.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditOd.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BRadioGroupFA.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem11, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem10, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As bSimpleButton
    Friend WithEvents BSimpleButtonZrus As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents BRadioGroupFA As bRadioGroup
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents BDateEditDo As bDateEdit
    Friend WithEvents BDateEditOd As bDateEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditParovatUhrady As bCheckEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditParovatLenAkZhoda As bCheckEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
End Class
End Namespace
