Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HromadnaReviznaSpravaPHP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HromadnaReviznaSpravaPHP))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZobrazitRS = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextUmiestnenie2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumPrehliadky = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextUmiestnenie2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPrehliadky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZobrazitRS)
        Me.BLayoutControl1.Controls.Add(Me.BTextUmiestnenie2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPrehliadky)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(360, 156)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonZobrazitRS
        '
        Me.BSimpleButtonZobrazitRS.Image = CType(resources.GetObject("BSimpleButtonZobrazitRS.Image"), System.Drawing.Image)
        Me.BSimpleButtonZobrazitRS.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BSimpleButtonZobrazitRS.Location = New System.Drawing.Point(185, 125)
        Me.BSimpleButtonZobrazitRS.Name = "BSimpleButtonZobrazitRS"
        Me.BSimpleButtonZobrazitRS.Size = New System.Drawing.Size(170, 22)
        Me.BSimpleButtonZobrazitRS.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZobrazitRS.TabIndex = 94
        Me.BSimpleButtonZobrazitRS.Text = "Zobraziť revíznu správu"
        '
        'BTextUmiestnenie2
        '
        Me.BTextUmiestnenie2.EnterMoveNextControl = True
        Me.BTextUmiestnenie2.HodnotaAutomatickyPamatat = False
        Me.BTextUmiestnenie2.Location = New System.Drawing.Point(107, 95)
        Me.BTextUmiestnenie2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextUmiestnenie2.Name = "BTextUmiestnenie2"
        Me.BTextUmiestnenie2.NoUpAndDown = False
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUmiestnenie2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUmiestnenie2.Size = New System.Drawing.Size(248, 20)
        Me.BTextUmiestnenie2.StyleController = Me.BLayoutControl1
        Me.BTextUmiestnenie2.TabIndex = 69
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoUmiestnenie.Location = New System.Drawing.Point(107, 65)
        Me.BLookUpEditXnoUmiestnenie.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = "-"
        Me.BLookUpEditXnoUmiestnenie.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.TabIndex = 86
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = True
        '
        'BLookUpEditXnoDruhPrehliadky
        '
        Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhPrehliadky.Funkcie = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhPrehliadky.Location = New System.Drawing.Point(107, 35)
        Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
        Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhPrehliadky.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = "-"
        Me.BLookUpEditXnoDruhPrehliadky.Size = New System.Drawing.Size(248, 20)
        Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhPrehliadky.TabIndex = 94
        Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhPrehliadky.VypniTriBodkyTlacitka = True
        '
        'BDateEditDatumPrehliadky
        '
        Me.BDateEditDatumPrehliadky.EditValue = Nothing
        Me.BDateEditDatumPrehliadky.EnterMoveNextControl = True
        Me.BDateEditDatumPrehliadky.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPrehliadky.Location = New System.Drawing.Point(107, 5)
        Me.BDateEditDatumPrehliadky.Name = "BDateEditDatumPrehliadky"
        Me.BDateEditDatumPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPrehliadky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPrehliadky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPrehliadky.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPrehliadky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPrehliadky.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPrehliadky.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumPrehliadky.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumPrehliadky.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPrehliadky.Size = New System.Drawing.Size(248, 20)
        Me.BDateEditDatumPrehliadky.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumPrehliadky.TabIndex = 67
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(360, 156)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumPrehliadky
        Me.LayoutControlItem2.CustomizationFormText = "Dátum prehliadky"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(360, 30)
        Me.LayoutControlItem2.Text = "Dátum prehliadky"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.LayoutControlItem3.CustomizationFormText = "Druh prehliadky"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(360, 30)
        Me.LayoutControlItem3.Text = "Druh prehliadky"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoUmiestnenie
        Me.LayoutControlItem5.CustomizationFormText = "Uniestnenie (objekt)"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(360, 30)
        Me.LayoutControlItem5.Text = "Uniestnenie (objekt)"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextUmiestnenie2
        Me.LayoutControlItem6.CustomizationFormText = "Umiestnenie PHP"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(360, 30)
        Me.LayoutControlItem6.Text = "Umiestnenie PHP"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZobrazitRS
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(180, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(180, 36)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(180, 36)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumPrehliadky
        Me.LayoutControlItem1.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem1.Text = "Dátum od"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItemDruhPrehliadky
        '
        Me.LayoutControlItemDruhPrehliadky.Control = Me.BLookUpEditXnoDruhPrehliadky
        Me.LayoutControlItemDruhPrehliadky.CustomizationFormText = "Druh prehliadky"
        Me.LayoutControlItemDruhPrehliadky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhPrehliadky.Name = "LayoutControlItemDruhPrehliadky"
        Me.LayoutControlItemDruhPrehliadky.Size = New System.Drawing.Size(408, 30)
        Me.LayoutControlItemDruhPrehliadky.Text = "Druh prehliadky"
        Me.LayoutControlItemDruhPrehliadky.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItemDruhPrehliadky.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoUmiestnenie
        Me.LayoutControlItem4.CustomizationFormText = "Uniestnenie (objekt)"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(375, 30)
        Me.LayoutControlItem4.Text = "Uniestnenie (objekt)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextUmiestnenie2
        Me.LayoutControlItem11.CustomizationFormText = "Umiestnenie"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(375, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(459, 30)
        Me.LayoutControlItem11.Text = "Umiestnenie PHP"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(97, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'HromadnaReviznaSpravaPHP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(360, 156)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HromadnaReviznaSpravaPHP"
        Me.Text = "Hromadná revízna správa PHP"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextUmiestnenie2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPrehliadky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumPrehliadky As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPrehliadky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDruhPrehliadky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextUmiestnenie2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZobrazitRS As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
