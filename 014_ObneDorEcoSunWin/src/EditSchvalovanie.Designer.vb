<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSchvalovanie
    Inherits Fw.Win.bXtraForm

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
        Dim LookUpEditFunkcie3 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSchvalovanie))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoTyp = New Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BLookUpEditSchvalovatel = New Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonOK = New Fw.Win.bSimpleButton()
        Me.BMemoEditText = New Fw.Win.bMemoEdit()
        Me.BDateEditTerminDo = New Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTerminDo = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemText = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSchvalovatel = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTyp = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LCVykonal = New Fw.Win.bLayoutControlItem()
        Me.BSpinEditPoradie = New Fw.Win.bSpinEdit()
        Me.LayoutControlItemPoradie = New Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTerminDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSchvalovatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTyp)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSchvalovatel)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditText)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(241, 233)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoTyp
        '
        Me.BLookUpEditXnoTyp.DetailMember = Nothing
        Me.BLookUpEditXnoTyp.EditValueObject = Nothing
        Me.BLookUpEditXnoTyp.EnterMoveNextControl = True
        Me.BLookUpEditXnoTyp.Funkcie = Nothing
        Me.BLookUpEditXnoTyp.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTyp.Location = New System.Drawing.Point(76, 5)
        Me.BLookUpEditXnoTyp.Name = "BLookUpEditXnoTyp"
        Me.BLookUpEditXnoTyp.NoUpAndDown = True
        Me.BLookUpEditXnoTyp.ParentObject = Nothing
        Me.BLookUpEditXnoTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTyp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTyp.Properties.NullText = "-"
        Me.BLookUpEditXnoTyp.Size = New System.Drawing.Size(160, 20)
        Me.BLookUpEditXnoTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTyp.TabIndex = 116
        Me.BLookUpEditXnoTyp.VypniEditTlacitka = True
        Me.BLookUpEditXnoTyp.VypniGridTlacitko = False
        Me.BLookUpEditXnoTyp.VypniTriBodkyTlacitka = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(136, 206)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(45, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrusit.TabIndex = 112
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BLookUpEditSchvalovatel
        '
        Me.BLookUpEditSchvalovatel.DetailMember = Nothing
        Me.BLookUpEditSchvalovatel.EditValueObject = Nothing
        Me.BLookUpEditSchvalovatel.EnterMoveNextControl = True
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditSchvalovatel.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditSchvalovatel.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSchvalovatel.Location = New System.Drawing.Point(76, 65)
        Me.BLookUpEditSchvalovatel.Name = "BLookUpEditSchvalovatel"
        Me.BLookUpEditSchvalovatel.NoUpAndDown = True
        Me.BLookUpEditSchvalovatel.ParentObject = Nothing
        Me.BLookUpEditSchvalovatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSchvalovatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSchvalovatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSchvalovatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditSchvalovatel.Properties.NullText = "-"
        Me.BLookUpEditSchvalovatel.Size = New System.Drawing.Size(160, 20)
        Me.BLookUpEditSchvalovatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSchvalovatel.TabIndex = 111
        Me.BLookUpEditSchvalovatel.VypniEditTlacitka = True
        Me.BLookUpEditSchvalovatel.VypniGridTlacitko = False
        Me.BLookUpEditSchvalovatel.VypniTriBodkyTlacitka = True
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(191, 206)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(45, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 110
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BMemoEditText
        '
        Me.BMemoEditText.Location = New System.Drawing.Point(76, 125)
        Me.BMemoEditText.Name = "BMemoEditText"
        Me.BMemoEditText.NoUpAndDown = False
        Me.BMemoEditText.Size = New System.Drawing.Size(160, 71)
        Me.BMemoEditText.StyleController = Me.BLayoutControl1
        Me.BMemoEditText.TabIndex = 109
        '
        'BDateEditTerminDo
        '
        Me.BDateEditTerminDo.EditValue = Nothing
        Me.BDateEditTerminDo.EnterMoveNextControl = True
        Me.BDateEditTerminDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminDo.Location = New System.Drawing.Point(76, 95)
        Me.BDateEditTerminDo.Name = "BDateEditTerminDo"
        Me.BDateEditTerminDo.NoUpAndDown = True
        Me.BDateEditTerminDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTerminDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditTerminDo.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditTerminDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDo.Size = New System.Drawing.Size(160, 20)
        Me.BDateEditTerminDo.StyleController = Me.BLayoutControl1
        Me.BDateEditTerminDo.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTerminDo, Me.LayoutControlItemText, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItemSchvalovatel, Me.LayoutControlItem1, Me.LayoutControlItemTyp, Me.LayoutControlItemPoradie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(241, 233)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemTerminDo
        '
        Me.LayoutControlItemTerminDo.Control = Me.BDateEditTerminDo
        Me.LayoutControlItemTerminDo.CustomizationFormText = "Termín do"
        Me.LayoutControlItemTerminDo.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemTerminDo.Name = "LayoutControlItemTerminDo"
        Me.LayoutControlItemTerminDo.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItemTerminDo.Text = resources.GetString("LayoutControlItemTerminDo.Text")
        Me.LayoutControlItemTerminDo.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItemText
        '
        Me.LayoutControlItemText.Control = Me.BMemoEditText
        Me.LayoutControlItemText.CustomizationFormText = "Text"
        Me.LayoutControlItemText.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemText.Name = "LayoutControlItemText"
        Me.LayoutControlItemText.Size = New System.Drawing.Size(241, 81)
        Me.LayoutControlItemText.Text = "Text"
        Me.LayoutControlItemText.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(186, 201)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(55, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 201)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(131, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSchvalovatel
        '
        Me.LayoutControlItemSchvalovatel.Control = Me.BLookUpEditSchvalovatel
        Me.LayoutControlItemSchvalovatel.CustomizationFormText = "Schvaľovateľ"
        Me.LayoutControlItemSchvalovatel.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemSchvalovatel.Name = "LayoutControlItemSchvalovatel"
        Me.LayoutControlItemSchvalovatel.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItemSchvalovatel.Text = resources.GetString("LayoutControlItemSchvalovatel.Text")
        Me.LayoutControlItemSchvalovatel.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(131, 201)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(55, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.BLookUpEditXnoTyp
        Me.LayoutControlItemTyp.CustomizationFormText = "Typ"
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItemTyp.Text = resources.GetString("LayoutControlItemTyp.Text")
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditTerminDo
        Me.LayoutControlItem12.CustomizationFormText = "Termín do"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(296, 30)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(124, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BMemoEditText
        Me.LayoutControlItem5.CustomizationFormText = "Vyjadrenie schvaľovateľa"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(594, 46)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(124, 13)
        '
        'LCVykonal
        '
        Me.LCVykonal.Control = Me.BLookUpEditSchvalovatel
        Me.LCVykonal.CustomizationFormText = "Vykonal"
        Me.LCVykonal.Location = New System.Drawing.Point(228, 30)
        Me.LCVykonal.Name = "LCVykonal"
        Me.LCVykonal.Size = New System.Drawing.Size(290, 30)
        Me.LCVykonal.Text = resources.GetString("LCVykonal.Text")
        Me.LCVykonal.TextSize = New System.Drawing.Size(97, 13)
        '
        'BSpinEditPoradie
        '
        Me.BSpinEditPoradie.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPoradie.Location = New System.Drawing.Point(76, 35)
        Me.BSpinEditPoradie.Name = "BSpinEditPoradie"
        Me.BSpinEditPoradie.NoUpAndDown = True
        Me.BSpinEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPoradie.Size = New System.Drawing.Size(160, 20)
        Me.BSpinEditPoradie.StyleController = Me.BLayoutControl1
        Me.BSpinEditPoradie.TabIndex = 117
        '
        'LayoutControlItemPoradie
        '
        Me.LayoutControlItemPoradie.Control = Me.BSpinEditPoradie
        Me.LayoutControlItemPoradie.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemPoradie.Name = "LayoutControlItemPoradie"
        Me.LayoutControlItemPoradie.Size = New System.Drawing.Size(241, 30)
        Me.LayoutControlItemPoradie.Text = resources.GetString("LayoutControlItemPoradie.Text")
        Me.LayoutControlItemPoradie.TextSize = New System.Drawing.Size(66, 13)
        '
        'EditSchvalovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(241, 233)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditSchvalovanie"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTerminDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSchvalovatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditTerminDo As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemTerminDo As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditText As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemText As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSchvalovatel As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemSchvalovatel As Fw.Win.bLayoutControlItem
    Friend WithEvents LCVykonal As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTyp As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemTyp As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPoradie As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItemPoradie As Fw.Win.bLayoutControlItem
End Class
