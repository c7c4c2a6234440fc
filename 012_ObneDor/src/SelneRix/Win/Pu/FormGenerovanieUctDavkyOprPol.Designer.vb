Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pu


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerovanieUctDavkyOprPol
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerovanieUctDavkyOprPol))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatum2 = New ObneDor.Fw.Win.bDateEdit()
        Me.RadioButtonDatumy = New System.Windows.Forms.RadioButton()
        Me.BDateEditDatum1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPredkont = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKontrola = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum2)
        Me.BLayoutControl1.Controls.Add(Me.RadioButtonDatumy)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum1)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFA)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKontrola)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 590, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(432, 188)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BDateEditDatum2
        '
        Me.BDateEditDatum2.EditValue = Nothing
        Me.BDateEditDatum2.EnterIndex = 0
        Me.BDateEditDatum2.EnterStop = False
        Me.BDateEditDatum2.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum2.Location = New System.Drawing.Point(273, 40)
        Me.BDateEditDatum2.Name = "BDateEditDatum2"
        Me.BDateEditDatum2.NoUpAndDown = True
        Me.BDateEditDatum2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum2.Size = New System.Drawing.Size(147, 20)
        Me.BDateEditDatum2.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum2.TabIndex = 23
        '
        'RadioButtonDatumy
        '
        Me.RadioButtonDatumy.Location = New System.Drawing.Point(12, 40)
        Me.RadioButtonDatumy.Name = "RadioButtonDatumy"
        Me.RadioButtonDatumy.Size = New System.Drawing.Size(104, 25)
        Me.RadioButtonDatumy.TabIndex = 22
        Me.RadioButtonDatumy.TabStop = True
        Me.RadioButtonDatumy.Text = "Podľa dátumu"
        Me.RadioButtonDatumy.UseVisualStyleBackColor = True
        '
        'BDateEditDatum1
        '
        Me.BDateEditDatum1.EditValue = Nothing
        Me.BDateEditDatum1.EnterIndex = 0
        Me.BDateEditDatum1.EnterStop = False
        Me.BDateEditDatum1.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum1.Location = New System.Drawing.Point(120, 40)
        Me.BDateEditDatum1.Name = "BDateEditDatum1"
        Me.BDateEditDatum1.NoUpAndDown = True
        Me.BDateEditDatum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum1.Size = New System.Drawing.Size(140, 20)
        Me.BDateEditDatum1.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum1.TabIndex = 20
        '
        'BRadioGroupFA
        '
        Me.BRadioGroupFA.Enabled = False
        Me.BRadioGroupFA.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupFA.Location = New System.Drawing.Point(131, 26)
        Me.BRadioGroupFA.Name = "BRadioGroupFA"
        Me.BRadioGroupFA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        Me.BRadioGroupFA.Size = New System.Drawing.Size(166, 48)
        Me.BRadioGroupFA.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFA.TabIndex = 19
        '
        'BSimpleButtonPredkont
        '
        Me.BSimpleButtonPredkont.EnterIndex = 0
        Me.BSimpleButtonPredkont.EnterMoveNextControl = False
        Me.BSimpleButtonPredkont.EnterStop = False
        Me.BSimpleButtonPredkont.Location = New System.Drawing.Point(166, 148)
        Me.BSimpleButtonPredkont.Name = "BSimpleButtonPredkont"
        Me.BSimpleButtonPredkont.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredkont.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonPredkont.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredkont.TabIndex = 6
        Me.BSimpleButtonPredkont.Text = "Generovať"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.CausesValidation = False
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(271, 148)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 7
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BSimpleButtonKontrola
        '
        Me.BSimpleButtonKontrola.EnterIndex = 0
        Me.BSimpleButtonKontrola.EnterMoveNextControl = False
        Me.BSimpleButtonKontrola.EnterStop = False
        Me.BSimpleButtonKontrola.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKontrola.Location = New System.Drawing.Point(61, 148)
        Me.BSimpleButtonKontrola.Name = "BSimpleButtonKontrola"
        Me.BSimpleButtonKontrola.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKontrola.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKontrola.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKontrola.TabIndex = 6
        Me.BSimpleButtonKontrola.Text = "Kontrola"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupFA
        Me.LayoutControlItem4.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(176, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(176, 58)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.EmptySpaceItem10, Me.SimpleLabelItem3, Me.BLayoutControlItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 188)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(259, 136)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 136)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(49, 32)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPredkont
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(154, 136)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(364, 136)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(48, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonKontrola
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(49, 136)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem2"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 57)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(412, 79)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(412, 28)
        Me.SimpleLabelItem3.Text = "Voľba rozsahu"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(81, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.RadioButtonDatumy
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 28)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(108, 29)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditDatum1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(108, 28)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(144, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEditDatum2
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(252, 28)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(160, 29)
        Me.BLayoutControlItem4.Text = "-"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(4, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'FormGenerovanieUctDavkyOprPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(432, 188)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormGenerovanieUctDavkyOprPol"
        Me.Text = "Generovanie účtovnej dávky opravných položiek"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatum2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonPredkont As bSimpleButton
    Friend WithEvents BSimpleButtonKoniec As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents BRadioGroupFA As bRadioGroup
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonKontrola As bSimpleButton
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents RadioButtonDatumy As System.Windows.Forms.RadioButton
    Friend WithEvents BDateEditDatum1 As bDateEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BDateEditDatum2 As bDateEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
End Class

End Namespace
