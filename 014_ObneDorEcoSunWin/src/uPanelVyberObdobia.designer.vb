<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelVyberObdobia
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditAktualneObdobie = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupObdobie = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTextBox = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemLookup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktualneObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktualneObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupObdobie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupMain
        Me.BLayoutControl1.Size = New System.Drawing.Size(439, 155)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(322, 92)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDo.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDo.Properties.VistaCalendarViewStyle = DevExpress.XtraEditors.VistaCalendarViewStyle.YearView
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(96, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 8
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(165, 92)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOd.Properties.VistaCalendarViewStyle = DevExpress.XtraEditors.VistaCalendarViewStyle.YearView
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(92, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 7
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(120, 62)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdobie.Size = New System.Drawing.Size(60, 20)
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdobie.TabIndex = 6
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BTextEditAktualneObdobie
        '
        Me.BTextEditAktualneObdobie.EnterIndex = 0
        Me.BTextEditAktualneObdobie.EnterStop = False
        Me.BTextEditAktualneObdobie.HodnotaAutomatickyPamatat = True
        Me.BTextEditAktualneObdobie.Location = New System.Drawing.Point(120, 32)
        Me.BTextEditAktualneObdobie.Name = "BTextEditAktualneObdobie"
        Me.BTextEditAktualneObdobie.NoUpAndDown = True
        Me.BTextEditAktualneObdobie.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditAktualneObdobie.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditAktualneObdobie.Properties.DisplayFormat.FormatString = "#0"
        Me.BTextEditAktualneObdobie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BTextEditAktualneObdobie.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditAktualneObdobie.Properties.Mask.EditMask = "[1-9]|[0][0-9]|[1][0-2]"
        Me.BTextEditAktualneObdobie.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BTextEditAktualneObdobie.Properties.Mask.ShowPlaceHolders = False
        Me.BTextEditAktualneObdobie.Properties.NullText = "01"
        Me.BTextEditAktualneObdobie.ReadOnlyKeepNormalColors = True
        Me.BTextEditAktualneObdobie.Size = New System.Drawing.Size(60, 20)
        Me.BTextEditAktualneObdobie.StyleController = Me.BLayoutControl1
        Me.BTextEditAktualneObdobie.TabIndex = 5
        '
        'BRadioGroupObdobie
        '
        Me.BRadioGroupObdobie.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupObdobie.Location = New System.Drawing.Point(5, 23)
        Me.BRadioGroupObdobie.Name = "BRadioGroupObdobie"
        Me.BRadioGroupObdobie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupObdobie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupObdobie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupObdobie.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Aktuálne"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Vybrané"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Od - do"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Všetky")})
        Me.BRadioGroupObdobie.Size = New System.Drawing.Size(105, 127)
        Me.BRadioGroupObdobie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupObdobie.TabIndex = 4
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItemTextBox, Me.LayoutControlItemLookup, Me.LayoutControlItemDateOd, Me.LayoutControlItemDateDo, Me.EmptySpaceItem4, Me.EmptySpaceItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroupMain.Name = "LayoutControlGroupMain"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(439, 155)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(423, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(16, 155)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupObdobie
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(115, 155)
        Me.LayoutControlItem1.Text = "Obdobie"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(115, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(308, 27)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTextBox
        '
        Me.LayoutControlItemTextBox.Control = Me.BTextEditAktualneObdobie
        Me.LayoutControlItemTextBox.Location = New System.Drawing.Point(115, 27)
        Me.LayoutControlItemTextBox.Name = "LayoutControlItemTextBox"
        Me.LayoutControlItemTextBox.Size = New System.Drawing.Size(70, 30)
        Me.LayoutControlItemTextBox.Text = "Lasdasd"
        Me.LayoutControlItemTextBox.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTextBox.TextVisible = False
        '
        'LayoutControlItemLookup
        '
        Me.LayoutControlItemLookup.Control = Me.BLookUpEditObdobie
        Me.LayoutControlItemLookup.Location = New System.Drawing.Point(115, 57)
        Me.LayoutControlItemLookup.Name = "LayoutControlItemLookup"
        Me.LayoutControlItemLookup.Size = New System.Drawing.Size(70, 30)
        Me.LayoutControlItemLookup.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemLookup.TextVisible = False
        '
        'LayoutControlItemDateOd
        '
        Me.LayoutControlItemDateOd.Control = Me.BDateEditOd
        Me.LayoutControlItemDateOd.Location = New System.Drawing.Point(115, 87)
        Me.LayoutControlItemDateOd.MinSize = New System.Drawing.Size(105, 30)
        Me.LayoutControlItemDateOd.Name = "LayoutControlItemDateOd"
        Me.LayoutControlItemDateOd.Size = New System.Drawing.Size(147, 30)
        Me.LayoutControlItemDateOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDateOd.Text = "Od"
        Me.LayoutControlItemDateOd.TextSize = New System.Drawing.Size(40, 13)
        '
        'LayoutControlItemDateDo
        '
        Me.LayoutControlItemDateDo.Control = Me.BDateEditDo
        Me.LayoutControlItemDateDo.Location = New System.Drawing.Point(272, 87)
        Me.LayoutControlItemDateDo.Name = "LayoutControlItemDateDo"
        Me.LayoutControlItemDateDo.Size = New System.Drawing.Size(151, 30)
        Me.LayoutControlItemDateDo.Text = "Do"
        Me.LayoutControlItemDateDo.TextSize = New System.Drawing.Size(40, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(262, 87)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(185, 27)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(238, 60)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(115, 117)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(308, 38)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'uPanelVyberObdobia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(439, 155)
        Me.Name = "uPanelVyberObdobia"
        Me.Size = New System.Drawing.Size(439, 155)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktualneObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BRadioGroupObdobie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAktualneObdobie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTextBox As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemLookup As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemDateOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDateDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
